''' <summary>
''' Looks up one article of the price list by its code, for the document line dialogs.
''' </summary>
Public Class CercaCodice

    Private ReadOnly Codice As String

    Public Sub New(ByVal Codice As String)
        Me.Codice = Codice
    End Sub

    ''' <summary>
    ''' The article with the code (columns Codice, Descrizione, UM, Prezzo, IVA), or Nothing when there is none.
    ''' </summary>
    Public Function GetArticolo() As DataRow
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim dt As New DataTable

        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnListino
        cmd.CommandText = "SELECT Articoli.Codice, Articoli.Descrizione, UnitaMisura.Descrizione AS UM, " & _
            "Articoli.Prezzo, Articoli.PercentualeIVA AS IVA " & _
            "FROM Articoli LEFT JOIN UnitaMisura ON UnitaMisura.ID = Articoli.idUM WHERE Articoli.Codice = ?"
        cmd.Parameters.AddWithValue("?", Codice)
        Try
            da.SelectCommand = cmd
            da.Fill(dt)
        Catch ex As Exception
            GeneralMsg("Errore recupero dati. CercaCodice.GetArticolo: " & ControlChars.NewLine & ex.Message)
        End Try

        If dt.Rows.Count > 0 Then Return dt.Rows(0)
        Return Nothing
    End Function

End Class
