''' <summary>
''' Builds and runs the price list query on the shared cnnListino connection. Refill asks
''' SearchSQLString for the full statement. That statement starts from the fixed select of
''' SQLSelectString, adds an optional word search, an optional category or sector filter and an
''' ORDER BY, and then fills the Listino table of a new DSListino. The recalculated price is
''' computed inside the query from a factor made by ScontoString. GetNumListino reads a caption from
''' DatiAzienda on the same connection.
''' </summary>
Public Class ListinoData

    ''' <summary>
    ''' Returns the select and joins with no WHERE, so callers append the filters. The RIGHT JOINs
    ''' keep articles that have no image or unit. The INNER JOINs keep only articles whose category
    ''' group has a parent group.
    ''' </summary>
    Private Function SQLSelectString(ByVal Sconto As Decimal, ByVal Ricarico As Decimal) As String
        Dim strSQL As String

        strSQL = "SELECT  Articoli.Codice, Articoli.Descrizione, Articoli.Prezzo, " & _
        "Round(Articoli.Prezzo + (Articoli.Prezzo * " & ScontoString(Sconto, Ricarico) & "),2) AS Ricalcolato, " & _
        " Articoli.PercentualeIVA as PercIVA,'' AS Testo, Categorie.Descrizione AS Categoria, Immagini.Immagine, " & _
        "UnitaMisura.Descrizione AS UM, " & _
        " 1.23 as Sconto1, 1.23 as Sconto2, 1.23 as Ricarico1, 1.23 as Ricarico2,Articoli.CodFornitore " & _
        " FROM  (UnitaMisura RIGHT JOIN (Immagini RIGHT JOIN (Gruppi AS Categorie INNER JOIN Articoli " & _
        "ON Categorie.ID = Articoli.idGruppo) ON Immagini.ID = Articoli.idImmagine) " & _
        "ON UnitaMisura.ID = Articoli.idUM) INNER JOIN Gruppi AS Settori ON Categorie.Genitore = Settori.ID "
        Return strSQL
    End Function
    Private Function ScontoString(ByVal Sconto As Decimal, ByVal Ricarico As Decimal) As String
        ' The factor is -(S + S*R - R), so Prezzo + Prezzo*factor equals Prezzo*(1 - S)*(1 + R).
        ' Example: S = 0.1 and R = 0.2 give 0.08, which turns a price of 100 into 108 = 100 * 0.9
        ' * 1.2.
        Sconto = (Sconto + (Sconto * Ricarico) - Ricarico) * -1
        ' The conversion follows the current culture, which may write a decimal comma, but the
        ' literal inlined into the SQL needs a dot.
        Return Convert.ToString(Sconto).Replace(",", ".")
    End Function
 
    ''' <summary>
    ''' With search words the WHERE reads ( description tests OR Codice tests OR CodFornitore tests
    ''' ), inside one outer parenthesis so that a later AND covers all of it. Example: 'vite 8' with
    ''' every Find option at 0 gives Like 'vite%' OR Like '8%' on each of the three columns.
    ''' </summary>
    Private Function SearchSQLString(ByVal Sconto As Decimal, ByVal Ricarico As Decimal, _
                                     ByVal Settore As Integer, ByVal Categoria As Integer, _
                                     ByVal Cerca As String) As String
        Dim OperatoreFindMulti As String
        Dim strSQL As String
        Dim CerBuffer As String
        Dim MultiFind() As String
        Dim Fld As String
        Dim i As Integer

        strSQL = SQLSelectString(Sconto, Ricarico)

        CerBuffer = ""

        If Cerca = String.Empty Then
            GoTo nocerca
        End If

        Cerca = Cerca.Replace("'", "''")

        ' Spaces and commas both split words and empty pieces are dropped, so text made only of
        ' separators behaves like no search at all.
        MultiFind = Cerca.Split(New [Char]() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
        If MultiFind.Length = 0 Then
            GoTo nocerca
        End If

        Fld = " Articoli.Descrizione Like "
        ' FindTutte = 1 requires every word in the description, otherwise one word suffices; the
        ' two code columns always join words with OR.
        If CfgValues.GetValueInt("FindTutte", 0) = 1 Then
            OperatoreFindMulti = " AND "
        Else
            OperatoreFindMulti = " OR "
        End If
        strSQL = strSQL & " WHERE  ( ( (" & Fld
        For i = 0 To MultiFind.GetUpperBound(0)
            If i > 0 Then strSQL = strSQL & OperatoreFindMulti & " (" & Fld
            ' FindContengono matches the word at the start, middle or end of the description.
            ' FindParola adds spaces, as in 'vite %', '% vite %' and '% vite', so only whole words
            ' match. Without FindContengono only the start is tested.
            If CfgValues.GetValueInt("FindContengono", 0) = 1 Then
                If CfgValues.GetValueInt("FindParola", 0) = 1 Then
                    CerBuffer = " '" & MultiFind(i) & " %' OR " & _
                        Fld & "'% " & MultiFind(i) & " %' OR " & _
                        Fld & "'% " & MultiFind(i) & "') "
                Else
                    CerBuffer = " '" & MultiFind(i) & "%' OR " & _
                        Fld & "'%" & MultiFind(i) & "%' OR " & _
                        Fld & "'%" & MultiFind(i) & "') "
                End If
            ElseIf CfgValues.GetValueInt("FindParola", 0) = 1 Then
                CerBuffer = "'" & MultiFind(i) & " %')"
            Else
                CerBuffer = "'" & MultiFind(i) & "%')"
            End If
            strSQL = strSQL & CerBuffer
        Next i
        strSQL = strSQL & ") "

        Fld = " Articoli.Codice Like "
        strSQL = strSQL & " OR ( (" & Fld
        For i = 0 To MultiFind.GetUpperBound(0)
            If i > 0 Then strSQL = strSQL & " OR (" & Fld
            CerBuffer = "'" & MultiFind(i) & "%')"
            strSQL = strSQL & CerBuffer
        Next i
        strSQL = strSQL & ") "

        Fld = " Articoli.CodFornitore Like "
        strSQL = strSQL & " OR ( (" & Fld
        For i = 0 To MultiFind.GetUpperBound(0)
            If i > 0 Then strSQL = strSQL & " OR (" & Fld
            CerBuffer = "'" & MultiFind(i) & "%')"
            strSQL = strSQL & CerBuffer
        Next i
        strSQL = strSQL & ") )"

nocerca:

        ' CerBuffer is set only inside the search loop, so it tells whether WHERE was already
        ' written. Categoria takes precedence over Settore.
        If Categoria > 0 Or Settore > 0 Then
            If CerBuffer <> "" Then
                strSQL = strSQL & " AND "
            Else
                strSQL = strSQL & " WHERE "
            End If
            If Categoria > 0 Then
                strSQL = strSQL & " Categorie.ID = " & Categoria
            Else
                strSQL = strSQL & " Settori.ID = " & Settore
            End If
        End If

        strSQL = strSQL & " ORDER BY Articoli.Descrizione"

        Return strSQL
    End Function
    ''' <summary>
    ''' Returns a new DSListino on each call. On failure the error is shown and the dataset is still
    ''' returned, so an empty result can also mean an error.
    ''' </summary>
    Public Function Refill(ByVal Sconto As Decimal, ByVal Ricarico As Decimal, _
                           ByVal Settore As Integer, ByVal Categoria As Integer, _
                           ByVal Cerca As String) As DSListino

        Dim cmdRefill As New OleDb.OleDbCommand
        Dim daRefill As New OleDb.OleDbDataAdapter
        Dim dsRefill As New DSListino

        cmdRefill.CommandType = CommandType.Text
        cmdRefill.Connection = cnnListino

        Try
            dsRefill.Clear()
            cmdRefill.CommandText = SearchSQLString(Sconto, Ricarico, Settore, Categoria, Cerca)
            daRefill.SelectCommand = cmdRefill
            daRefill.Fill(dsRefill.Listino)
        Catch ex As Exception
            GeneralMsg("Errore recupero dati. ListinoData.Refill: " & ControlChars.NewLine & ex.Message)
        Finally
            daRefill = Nothing
            cmdRefill = Nothing
        End Try

        Return dsRefill
    End Function

    ''' <summary>
    ''' Returns 'Listino ' plus the number and the date formatted by the database. Returns an empty
    ''' string when the value is empty, and a fixed fallback text on any exception.
    ''' </summary>
    Public Function GetNumListino() As String
        Dim ObjRet1 As Object
        Dim ret1 As String
        Try
            ObjRet1 = ExecuteScalarOLEDB("SELECT NumberListino & ' del: ' & FORMAT(LastUpdateListino,'dd/mm/yyyy')  FROM DatiAzienda", cnnListino, String.Empty)
            ret1 = CStr(ObjRet1)
            If ret1 = String.Empty Then Return String.Empty
            Return "Listino " & ret1
        Catch ex As Exception
            Return "Listino indeterminato"
        End Try
    End Function

End Class
