' Loads, duplicates, fills and saves one invoice, made of a header row in Fatture and its lines in
' FattureRig, held in a typed DSFattura dataset. Refill or Duplica builds the dataset and sets the
' shared fields DS, DTTesta and DTRighe, along with the inherited DSMain and DTMain.
' CopyPreventivo, CopyDichiarazione, Update and GetPrezziNew all work on those fields, so one of
' the first two must run before them. New documents take the current year and the next number from
' NextNumDoc. Update writes the header and then the lines through SQLite adapters, while
' GetPrezziNew reads prices for the current line codes from a separate OleDb list.
Option Explicit On

Imports System.Data.SQLite
Imports System.Data.OleDb

Friend Class FatturaData
    Inherits DataDocument

    ''' <summary>
    ''' Built by Refill or Duplica; every other method reads it, so calling them first finds
    ''' Nothing.
    ''' </summary>
    Dim DS As DSFattura
    ''' <summary>
    ''' Header table of DS; the code only ever uses row 0, so a dataset holds one invoice header.
    ''' </summary>
    Dim DTTesta As DSFattura.FattureDataTable
    ''' <summary>
    ''' Line table of DS: Refill fills it, the Copy methods append to it, Update saves it and
    ''' GetPrezziNew reads its codes.
    ''' </summary>
    Dim DTRighe As DSFattura.FattureRigDataTable


    ''' <summary>
    ''' IDDoc -1 asks for a new document: a header row is built in memory with the current year and
    ''' next number. Any other value loads that header by ID. In both cases the lines are then
    ''' loaded with IdFattura = IDDoc, so for a new document only stored lines carrying -1 would
    ''' appear.
    ''' </summary>
    Friend Overrides Function Refill(ByVal IDDoc As Integer) As DataSet
        Dim da As New SQLiteDataAdapter
        Dim cmd As New SQLiteCommand


        ' A fresh dataset on each call drops any earlier unsaved edits, and DSMain gives the base
        ' class the same object.
        DS = New DSFattura
        DSMain = DS

        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnGespre

        Try
            DS.Clear()
            DTTesta = DS.Fatture
            DTMain = DTTesta
            If IDDoc = -1 Then
                ' When the OnNewDocCopy setting is on, the new header inherits notes and discount,
                ' markup and VAT percentages from a stored invoice.
                If CfgValues.GetValueBoolean("OnNewDocCopy", True) Then
                    ' ************* Nuovo Documento CON copia dei dati dall'ultimo inserito *************
                    Dim LastCmd As New SQLite.SQLiteCommand
                    ' The reader gets its own connection built from the same connection string,
                    ' leaving cnnGespre free for NextNumDoc, which runs on it while the reader is
                    ' still open.
                    Dim lastCnn As New SQLite.SQLiteConnection
                    Dim r As SQLite.SQLiteDataReader

                    LastCmd.CommandType = CommandType.Text
                    lastCnn.ConnectionString = cnnGespre.ConnectionString
                    LastCmd.Connection = lastCnn
                    ' The sort picks the highest year and then the highest number in it, not the
                    ' row inserted last: Anno 3 Numero 12 wins over Anno 3 Numero 9 and over Anno
                    ' 2 Numero 40.
                    LastCmd.CommandText = "SELECT NotaFatt,NoteInterne ,ScontoTotale1 ,ScontoTotale2 ,RicaricoTotale1 ,RicaricoTotale2 ,ScontoRiga1 ,ScontoRiga2 ,RicaricoRiga1 ,RicaricoRiga2 ,PercIVARiga FROM Fatture ORDER BY Anno DESC, Numero DESC LIMIT 1" 'Recupera gli ultimi dati inseriti 
                    SQLiteConnectionOpen(lastCnn)
                    Try
                        r = LastCmd.ExecuteReader()
                        If r.HasRows Then
                            r.Read()

                            ' Arguments are positional and must follow the generated AddFattureRow
                            ' signature: year, next number, two dates set to today, type "F", the
                            ' copied notes and nine copied percentages, then a False flag, blank
                            ' strings and two zero decimals.
                            DTTesta.AddFattureRow(Now.Year _
                                                , NextNumDoc(Now.Year) _
                                                , Now.Date _
                                                , "F" _
                                                , r.GetString(r.GetOrdinal("NotaFatt")) _
                                                , Now.Date _
                                                , r.GetString(r.GetOrdinal("NoteInterne")) _
                                                , r.GetDecimal(r.GetOrdinal("ScontoTotale1")) _
                                                , r.GetDecimal(r.GetOrdinal("ScontoTotale2")) _
                                                , r.GetDecimal(r.GetOrdinal("RicaricoTotale1")) _
                                                , r.GetDecimal(r.GetOrdinal("RicaricoTotale2")) _
                                                , r.GetDecimal(r.GetOrdinal("ScontoRiga1")) _
                                                , r.GetDecimal(r.GetOrdinal("ScontoRiga2")) _
                                                , r.GetDecimal(r.GetOrdinal("RicaricoRiga1")) _
                                                , r.GetDecimal(r.GetOrdinal("RicaricoRiga2")) _
                                                , r.GetDecimal(r.GetOrdinal("PercIVARiga")) _
                                                , False _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                )
                        Else
                            ' With no stored invoice to copy from, the header gets the same blank
                            ' notes and zero percentages as the branch without copying.
                            DTTesta.AddFattureRow(Now.Year _
                                                , NextNumDoc(Now.Year) _
                                                , Now.Date _
                                                , "F" _
                                                , String.Empty _
                                                , Now.Date _
                                                , String.Empty _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                , False _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , String.Empty _
                                                , Decimal.Zero _
                                                , Decimal.Zero _
                                                )
                        End If
                    Finally
                        ' The reader is closed before its connection, and both steps run even when
                        ' reading or numbering throws.
                        If r IsNot Nothing Then r.Close()
                        SQLiteConnectionClose(lastCnn)
                    End Try
                Else
                    ' ************* Nuovo Documento senza copia dati dall'ultimo inserito *************

                    DTTesta.AddFattureRow(Now.Year _
                                        , NextNumDoc(Now.Year) _
                                        , Now.Date _
                                        , "F" _
                                        , String.Empty _
                                        , Now.Date _
                                        , String.Empty _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        , False _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , String.Empty _
                                        , Decimal.Zero _
                                        , Decimal.Zero _
                                        )
                End If

            Else
                ' An ID with no matching row leaves DTTesta empty, so Rows(0) throws and the outer
                ' handler wraps the error.
                cmd.CommandText = "SELECT * FROM Fatture WHERE ID=" & IDDoc
                da.SelectCommand = cmd
                da.Fill(DTTesta)
                Dim r As DSFattura.FattureRow
                r = CType(DTTesta.Rows(0), DSFattura.FattureRow)
                ' An unpaid invoice gets DataSaldo preset to today; changing the field marks the
                ' loaded row Modified, so DS.HasChanges is already true before the user edits
                ' anything.
                If r.Saldata = False Then
                    r.DataSaldo = Now.Date
                End If
            End If

            ' The same command and adapter are reused for the lines once the header has been
            ' handled.
            cmd.CommandText = "SELECT * FROM FattureRig WHERE IdFattura=" & IDDoc
            da.SelectCommand = cmd

            DTRighe = DS.FattureRig
            da.Fill(DTRighe)

        Catch ex As Exception
            ' Every failure is rethrown with the method name added and the original kept as the
            ' inner exception.
            Throw New Exception("Errore recupero dati. FattureData.Refill: " & vbCrLf & ex.Message, ex)
        Finally
            da = Nothing
            cmd = Nothing
        End Try

        Return DS

    End Function

    ''' <summary>
    ''' Copies the whole dataset with DataSet.Copy, gives the copy ID -1 and the next number in the
    ''' same year, then marks the header and all lines as Added so Update inserts them instead of
    ''' updating the source rows.
    ''' </summary>
    Friend Overrides Function Duplica(ByVal dtSet As System.Data.DataSet) As System.Data.DataSet
        DS = CType(dtSet.Copy, DSFattura)
        DSMain = DS
        DTMain = DS.Fatture
        DTTesta = DS.Fatture
        DTRighe = DS.FattureRig

        ' If the copied year's highest stored number is 7, the copy becomes number 8 of that year.
        DTTesta(0).ID = -1
        DTTesta(0).Numero = NextNumDoc(DS.Fatture(0).Anno)

        ' AcceptChanges first makes every row Unchanged and discards rows marked deleted; SetAdded
        ' only works on Unchanged rows and would throw otherwise.
        DS.AcceptChanges()
        DTTesta(0).SetAdded()
        Dim r As DSFattura.FattureRigRow
        For Each r In DTRighe
            r.SetAdded()
        Next

        Return DS
    End Function

    ''' <summary>
    ''' Fills the current header from the first quote row and appends one invoice line per
    ''' non-deleted quote line. It also records this invoice in the quote's RifFatture, so the quote
    ''' dataset is changed as well.
    ''' </summary>
    Friend Sub CopyPreventivo(ByVal DsP As DSPreventivo)
        Dim RTest As DataRow
        Dim RP As DataRow
        RTest = DS.Fatture.Rows(0)
        RP = DsP.Preventivi.Rows(0)

        Dim cnt As Integer
        Dim RifDoc As String = ""
        ' The reference has the form Anno-Numero, such as "5-12", and is added to RifFatture with
        ' a leading space only when ListsRef does not report it as already listed, so repeated
        ' copies do not add it twice.
        RifDoc = RTest.Item("Anno").ToString & "-" & RTest.Item("Numero").ToString
        If Not ListsRef(RP.Item("RifFatture"), RifDoc) Then
            RP.Item("RifFatture") = RP.Item("RifFatture").ToString & " " & RifDoc
        End If

        ' The header keeps a reference to the quote and takes over the quote's own declaration
        ' references.
        RTest.Item("RifPreventivi") = RP.Item("Anno").ToString & "-" & RP.Item("Numero").ToString
        RTest.Item("RifDichiarazioni") = RP.Item("RifDichiarazioni").ToString
        RTest.Item("NoteInterne") = RP.Item("NoteInterne").ToString
        RTest.Item("Notafatt") = RP.Item("Descrizione").ToString
        RTest.Item("ScontoTotale1") = RP.Item("ScontoTotale1").ToString
        RTest.Item("ScontoTotale2") = RP.Item("ScontoTotale2").ToString
        RTest.Item("RicaricoTotale1") = RP.Item("RicaricoTotale1").ToString
        RTest.Item("RicaricoTotale2") = RP.Item("RicaricoTotale2").ToString
        RTest.Item("ScontoRiga1") = RP.Item("Scontoriga1").ToString
        RTest.Item("ScontoRiga2") = RP.Item("Scontoriga2").ToString
        RTest.Item("RicaricoRiga1") = RP.Item("RicaricoRiga1").ToString
        RTest.Item("RicaricoRiga2") = RP.Item("RicaricoRiga2").ToString
        RTest.Item("PercIVARiga") = RP.Item("PercIVARiga").ToString

        CopyCliente(RP, RTest)

        ' cnt counts only the copied lines, so idRiga runs from 1 with no gaps: quote lines A,
        ' deleted B and C become idRiga 1 and 2. Numbering starts at 1 even when DTRighe already
        ' holds lines.
        For Each RPreve As DSPreventivo.RighePreventiviRow In DsP.RighePreventivi
            ' Deleted rows are skipped, since reading fields of a row in the Deleted state throws.
            If Not RPreve.RowState = DataRowState.Deleted Then
                cnt += 1
                Dim r As DSFattura.FattureRigRow
                r = DS.FattureRig.NewFattureRigRow()
                r.idRiga = cnt
                ' -1 matches the ID given to a new header by Refill and Duplica.
                r.idFattura = -1
                r.Codice = RPreve("Codice").ToString
                r.Descrizione = RPreve("Descrizione").ToString
                r.Testo = RPreve("Testo").ToString
                r.UM = RPreve("UM").ToString
                r.Qta = CDec(RPreve("Qta"))
                r.Prezzo = CDec(RPreve("Prezzo"))
                r.Ricarico1 = CDec(RPreve("Ricarico1"))
                r.Ricarico2 = CDec(RPreve("Ricarico2"))
                r.Sconto1 = CDec(RPreve("Sconto1"))
                r.Sconto2 = CDec(RPreve("Sconto2"))
                r.Totale = CDec(RPreve("Totale"))
                r.PercIVA = CDec(RPreve("PercIVA"))
                r.TotaleIvato = CDec(RPreve("TotaleIvato"))
                DS.FattureRig.AddFattureRigRow(r)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works like CopyPreventivo for a declaration, but it copies only references, the note, and
    ''' each line's code, texts, unit and quantity; prices, discounts and VAT stay at the new row's
    ''' defaults.
    ''' </summary>
    Friend Sub CopyDichiarazione(ByVal DsD As DSDich)
        Dim RTest As DataRow
        Dim RD As DataRow

        RTest = DS.Fatture.Rows(0)
        RD = DsD.Dichiarazioni.Rows(0)

        Dim cnt As Integer
        Dim RifDoc As String = ""
        RifDoc = RTest.Item("Anno").ToString & "-" & RTest.Item("Numero").ToString
        If Not ListsRef(RD.Item("RifFatture"), RifDoc) Then
            RD.Item("RifFatture") = RD.Item("RifFatture").ToString & " " & RifDoc
        End If

        ' The header points to the declaration and takes over the declaration's quote references.
        RTest.Item("RifDichiarazioni") = RD.Item("Anno").ToString & "-" & RD.Item("Numero").ToString
        RTest.Item("RifPreventivi") = RD.Item("RifPreventivi").ToString
        RTest.Item("NotaFatt") = RD.Item("NotaDich").ToString

        CopyCliente(RD, RTest)

        For Each r As DSDich.DichProdottiRow In DsD.DichProdotti
            If Not r.RowState = DataRowState.Deleted Then
                cnt += 1
                Dim rr As DSFattura.FattureRigRow
                rr = DS.FattureRig.NewFattureRigRow()
                rr.idRiga = cnt
                rr.idFattura = -1
                rr.Codice = r("Codice").ToString
                rr.Descrizione = r("Descrizione").ToString
                rr.Testo = r("Testo").ToString
                rr.UM = r("UM").ToString
                rr.Qta = CDec(r("Qta"))
                DS.FattureRig.AddFattureRigRow(rr)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Numbering restarts each year at the stored maximum plus one: if Anno 5 already has number
    ''' 14, the next is 15.
    ''' </summary>
    Friend Overrides Function NextNumDoc(ByVal Anno As Integer) As Integer
        Return CInt(ExecuteScalarSQL("SELECT MAX(Numero) AS LastNum FROM Fatture WHERE Anno = " & Anno, cnnGespre, 0)) + 1
    End Function

    ''' <summary>
    ''' Returns True with no database access when nothing changed. Otherwise it saves the header and
    ''' then the lines, and reports failure through a message and a False result instead of an
    ''' exception. The header adapter gets update and insert commands only, while the lines adapter
    ''' also gets a delete command, so removed lines are deleted from FattureRig.
    ''' </summary>
    Friend Overrides Function Update() As Boolean
        Dim cmd As New SQLiteCommand
        Dim daTesta As New SQLiteDataAdapter
        Dim daRig As New SQLiteDataAdapter

        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnGespre

        If DS.HasChanges Then
            WaitCursor(True)
            Try

                cmd.CommandText = "SELECT * FROM Fatture"
                daTesta.SelectCommand = cmd

                ' The command builder derives the update and delete statements from the SELECT *
                ' query; inserts come from GetInsertCommandSQLite on the same connection.
                Dim cb As New SQLiteCommandBuilder(daTesta)
                daTesta.UpdateCommand = cb.GetUpdateCommand
                daTesta.InsertCommand = GetInsertCommandSQLite(daTesta, cnnGespre)
                ' The header is written before the lines.
                daTesta.Update(DTTesta)

                cmd.CommandText = "SELECT * FROM FattureRig"
                daRig.SelectCommand = cmd
                Dim cbRig As New SQLiteCommandBuilder(daRig)
                daRig.DeleteCommand = cbRig.GetDeleteCommand
                daRig.UpdateCommand = cbRig.GetUpdateCommand
                daRig.InsertCommand = GetInsertCommandSQLite(daRig, cnnGespre)
                daRig.Update(DTRighe)

                'Sono riscontrati errori durante il salvataggio dei dati.
                If DS.HasErrors Then
                    ' HasErrors is true when any row carries an error after the adapters run; the
                    ' user sees a general message and the save counts as failed.
                    GeneralMsg("Sono stati riscontrati errori durante il salvataggio dei dati.")
                    Return False
                End If


                Return True
            Catch ex As DBConcurrencyException
                ' The adapter raises DBConcurrencyException when an update or delete affects no
                ' rows, meaning the stored row no longer matches the original values.
                GeneralMsg("Impossibile salvare con questi dati: alcuni dati non sono coerenti.")
                Return False
            Catch sqlex As SQLiteException
                ' The unique index IX_Fatture is recognised by its columns in the SQLite message
                ' ("UNIQUE constraint failed: Fatture.Anno, Fatture.Numero"). If that wording
                ' changes, the error falls through to the generic message.
                If sqlex.Message.Contains("Fatture.Anno, Fatture.Numero") Then
                    GeneralMsg("Impossibile salvare: Una fattura o nota di credito con questo numero esiste già. Cambiare numero di documento.")
                Else
                    DataErrorSQLMsg(sqlex)
                End If
                Return False
            Finally
                ' Runs on every path, including each Return inside the Try, so the wait cursor is
                ' always reset.
                WaitCursor(False)
            End Try
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Builds an IN list with one positional ? placeholder per non-deleted line, adding parameters
    ''' in the same order, and reads Codice and Prezzo from Articoli over cnnListino. A code used on
    ''' several lines is sent several times, and IN matches it once. Errors are shown as a message
    ''' rather than thrown.
    ''' </summary>
    Friend Function GetPrezziNew() As DataTable
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable
        Dim cmd As New OleDbCommand
        Dim row As DataRow

        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnListino

        Try
            If DTRighe.Rows.Count > 0 Then
                dt.Clear()
                cmd.CommandText = "SELECT Codice, Prezzo FROM Articoli WHERE Codice IN("
                For Each row In DTRighe.Rows
                    If Not row.RowState = DataRowState.Deleted Then
                        cmd.CommandText &= "?,"
                        cmd.Parameters.AddWithValue("?", row.Item("Codice").ToString)
                    End If
                Next
                ' When every line is deleted, no parameters were added and no query runs.
                If cmd.Parameters.Count > 0 Then
                    ' Removes the trailing comma and closes the list: three lines give "IN(?,?,?"
                    ' followed by ")".
                    cmd.CommandText = cmd.CommandText.Substring(0, cmd.CommandText.Length - 1) & ")"
                    da.SelectCommand = cmd
                    da.Fill(dt)
                End If
            End If
        Catch ex As Exception
            GeneralMsg("Errore recupero dati. FatturaData.GetPrezziNew: " & vbCrLf & ex.Message)
        Finally
            da = Nothing
            cmd = Nothing
        End Try

        ' Returns Nothing, not an empty table, when no price was found, the table had no lines or
        ' the query failed, so callers must check for Nothing.
        If dt.Rows.Count > 0 Then Return dt Else Return Nothing

    End Function

End Class
