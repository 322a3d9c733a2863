' PreventivoData loads, copies, fills in and saves one Preventivi header row and its
' RighePreventivi rows, kept together in one DSPreventivo dataset. Refill or Duplica must run
' first, because they set the DS, DTTesta and DTRighe fields that every later method uses.
' CopyFattura and CopyDichiarazione then fill the header and add lines from another document.
' Update writes the header table first and the lines second. GetPrezziNew uses the line codes to
' read current prices from a separate OleDb source.
Partial Friend Class PreventivoData
    Inherits DataDocument

    ''' <summary>
    ''' Set only by Refill and Duplica, together with the inherited DSMain and DTMain, so those
    ''' members always point at the same dataset and header table.
    ''' </summary>
    Private DS As DSPreventivo
    Private DTTesta As DSPreventivo.PreventiviDataTable
    Private DTRighe As DSPreventivo.RighePreventiviDataTable

    Public Sub New()
    End Sub

    ''' <summary>
    ''' An IDDoc of -1 builds one unsaved header row; any other value loads that ID from the
    ''' database. Lines are then filled with the same IDDoc, so a new document gets only rows whose
    ''' IDPreventivo is -1. Any failure is rethrown with a "PreventivoData.Refill" prefix, and the
    ''' original exception is kept as the inner exception.
    ''' </summary>
    Friend Overrides Function Refill(IDDoc As Integer) As DataSet
        Dim DAM As SQLite.SQLiteDataAdapter = New SQLite.SQLiteDataAdapter
        Dim CMM As SQLite.SQLiteCommand = New SQLite.SQLiteCommand

        DS = New DSPreventivo
        DSMain = DS

        CMM.CommandType = CommandType.Text
        CMM.Connection = cnnGespre

        Try

            DS.Clear()
            DTTesta = DS.Preventivi
            DTMain = DTTesta

            If IDDoc = -1 Then
                ' True is passed as the second argument. When the result is True, a new document
                ' takes its title, notes, percentages and print flags from the most recent saved
                ' quote instead of blank defaults.
                If CfgValues.GetValueBoolean("OnNewDocCopy", True) Then
                    Dim SelCMM As New SQLite.SQLiteCommand
                    SelCMM.CommandType = CommandType.Text
                    ' This query runs on its own connection, built from cnnGespre's connection
                    ' string and opened and closed around the reader, so cnnGespre itself is not
                    ' opened here.
                    Dim SelCnn As New SQLite.SQLiteConnection
                    SelCnn.ConnectionString = cnnGespre.ConnectionString
                    SelCMM.Connection = SelCnn

                    ' Sorting by Anno and then Numero, both descending, with LIMIT 1 picks the
                    ' highest-numbered quote of the latest year.
                    SelCMM.CommandText = "SELECT Titolo, NoteFinali ,NoteInterne ,ScontoTotale1 ,ScontoTotale2 ,RicaricoTotale1 ,RicaricoTotale2 ,ScontoRiga1 ,ScontoRiga2 ,RicaricoRiga1 ,RicaricoRiga2 ,PercIVARiga,StampaIVA,StampaCodice,StampaPrezzi FROM  Preventivi ORDER BY Anno DESC, Numero DESC LIMIT 1"
                    DeltaLib.SQLiteConnectionOpen(SelCnn)
                    Dim RSTmp As SQLite.SQLiteDataReader = SelCMM.ExecuteReader
                    If RSTmp.HasRows Then
                        RSTmp.Read()
                        ' The new row gets the current year, the next free number in that year,
                        ' today's date and a date one month later. The other text fields are empty
                        ' and two further decimals are zero. GetString, GetDecimal and GetBoolean
                        ' read the copied columns directly.
                        DTTesta.AddPreventiviRow(Now.Year, Me.NextNumDoc(Now.Year), Now.Date, DateAdd(DateInterval.Month, 1, Now.Date), RSTmp.GetString(RSTmp.GetOrdinal("Titolo")), String.Empty, RSTmp.GetString(RSTmp.GetOrdinal("NoteFinali")), RSTmp.GetString(RSTmp.GetOrdinal("NoteInterne")), RSTmp.GetDecimal(RSTmp.GetOrdinal("ScontoTotale1")), RSTmp.GetDecimal(RSTmp.GetOrdinal("ScontoTotale2")), RSTmp.GetDecimal(RSTmp.GetOrdinal("RicaricoTotale1")), RSTmp.GetDecimal(RSTmp.GetOrdinal("RicaricoTotale2")), RSTmp.GetDecimal(RSTmp.GetOrdinal("ScontoRiga1")), RSTmp.GetDecimal(RSTmp.GetOrdinal("ScontoRiga2")), RSTmp.GetDecimal(RSTmp.GetOrdinal("RicaricoRiga1")), RSTmp.GetDecimal(RSTmp.GetOrdinal("RicaricoRiga2")), RSTmp.GetDecimal(RSTmp.GetOrdinal("PercIVARiga")), String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Decimal.Zero, Decimal.Zero, RSTmp.GetBoolean(RSTmp.GetOrdinal("StampaIVA")), RSTmp.GetBoolean(RSTmp.GetOrdinal("StampaCodice")), RSTmp.GetBoolean(RSTmp.GetOrdinal("StampaPrezzi")))
                    Else
                        ' With no earlier quote, every text is empty, every percentage is zero and
                        ' the three print flags start True.
                        DTTesta.AddPreventiviRow(Now.Year, Me.NextNumDoc(Now.Year), Now.Date, DateAdd(DateInterval.Month, 1, Now.Date), String.Empty, String.Empty, String.Empty, String.Empty, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Decimal.Zero, Decimal.Zero, True, True, True)
                    End If
                    RSTmp.Close()
                    DeltaLib.SQLiteConnectionClose(SelCnn)
                Else
                    DTTesta.AddPreventiviRow(Now.Year, Me.NextNumDoc(Now.Year), Now.Date, DateAdd(DateInterval.Month, 1, Now.Date), String.Empty, String.Empty, String.Empty, String.Empty, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Decimal.Zero, Decimal.Zero, True, True, True)
                End If
            Else
                CMM.CommandText = "SELECT * FROM Preventivi WHERE ID=" & IDDoc
                DAM.SelectCommand = CMM
                DAM.Fill(DTTesta)
            End If

            CMM.CommandText = "SELECT * FROM RighePreventivi WHERE IDPreventivo=" & IDDoc
            DAM.SelectCommand = CMM
            DTRighe = DS.RighePreventivi
            DAM.Fill(DTRighe)

        Catch ex As Exception
            Throw New Exception("Errore recupero dati. PreventivoData.Refill: " & vbCrLf & ex.Message, ex)
        Finally
            DAM = Nothing
            CMM = Nothing
        End Try

        Return DS
    End Function

    Friend Overrides Function Duplica(dtSet As DataSet) As DataSet
        DS = dtSet.Copy
        DSMain = DS

        DTMain = DS.Preventivi
        DTTesta = DS.Preventivi
        DTRighe = DS.RighePreventivi
        Dim RigaDoc As DSPreventivo.RighePreventiviRow

        ' The copy gets -1 as its ID and a fresh Numero in its existing Anno. The method needs at
        ' least one header row.
        DTTesta(0).ID = -1
        DTTesta(0).Numero = Me.NextNumDoc(DS.Preventivi(0).Anno)
        ' AcceptChanges first makes every row Unchanged, because SetAdded only works on Unchanged
        ' rows. Marking the header and each line as Added makes Update insert them as new records.
        DS.AcceptChanges()
        DTTesta(0).SetAdded()
        For Each RigaDoc In DTRighe
            RigaDoc.SetAdded()
        Next
        Return DS
    End Function

    ''' <summary>
    ''' Row 0 of each table is used, so both datasets must already hold a header row.
    ''' </summary>
    Friend Sub CopyFattura(DsF As DSFattura)
        Dim FatRow As DataRow
        Dim ToRow As DataRow

        FatRow = DsF.Fatture.Rows(0)
        ToRow = DS.Preventivi.Rows(0)

        Dim IdRiga As Int32
        Dim TmpRiferimento As String = ""

        TmpRiferimento = ToRow("Anno").ToString & "-" & ToRow("Numero").ToString
        ' The quote's reference, written as "Anno-Numero", is appended after a space to the
        ' invoice's RifPreventivi only when ListsRef returns False for it. This changes DsF as
        ' well as this dataset.
        If Not ListsRef(FatRow("RifPreventivi"), TmpRiferimento) Then
            FatRow("RifPreventivi") = FatRow("RifPreventivi").ToString & " " & TmpRiferimento
        End If

        ' RifFatture is replaced, not appended, by the invoice's reference. RifDichiarazioni,
        ' NoteInterne and the invoice note are copied over unchanged.
        ToRow("RifFatture") = FatRow("Anno").ToString & "-" & FatRow("Numero").ToString
        ToRow("RifDichiarazioni") = FatRow("RifDichiarazioni").ToString
        ToRow("NoteInterne") = FatRow("NoteInterne").ToString
        ToRow("Descrizione") = FatRow("NotaFatt").ToString

        ToRow("ScontoTotale1") = FatRow("ScontoTotale1").ToString
        ToRow("ScontoTotale2") = FatRow("ScontoTotale2").ToString
        ToRow("RicaricoTotale1") = FatRow("RicaricoTotale1").ToString
        ToRow("RicaricoTotale2") = FatRow("RicaricoTotale2").ToString
        ToRow("ScontoRiga1") = FatRow("Scontoriga1").ToString
        ToRow("ScontoRiga2") = FatRow("Scontoriga2").ToString
        ToRow("RicaricoRiga1") = FatRow("RicaricoRiga1").ToString
        ToRow("RicaricoRiga2") = FatRow("RicaricoRiga2").ToString
        ToRow("PercIVARiga") = FatRow("PercIVARiga").ToString

        Me.CopyCliente(FatRow, ToRow)

        ' Deleted invoice rows are skipped, because reading a deleted row's fields throws. IdRiga
        ' starts at 0, so the copied lines are numbered 1, 2, 3 and so on with no gaps. The new
        ' lines are added after any lines the quote already has.
        For Each RigaFatt As DSFattura.FattureRigRow In DsF.FattureRig
            If RigaFatt.RowState <> DataRowState.Deleted Then
                IdRiga += 1

                Dim TmpRowRE As DSPreventivo.RighePreventiviRow

                TmpRowRE = DS.RighePreventivi.NewRighePreventiviRow
                TmpRowRE.idRiga = IdRiga
                TmpRowRE.idPreventivo = -1

                TmpRowRE.Codice = RigaFatt("Codice").ToString
                TmpRowRE.Descrizione = RigaFatt("Descrizione").ToString
                TmpRowRE.Testo = RigaFatt("Testo").ToString
                TmpRowRE.UM = RigaFatt("UM").ToString
                ' CDec throws on DBNull, so these numeric invoice columns must hold values.
                TmpRowRE.Qta = CDec(RigaFatt("Qta"))
                TmpRowRE.Prezzo = CDec(RigaFatt("Prezzo"))
                TmpRowRE.Ricarico1 = CDec(RigaFatt("Ricarico1"))
                TmpRowRE.Ricarico2 = CDec(RigaFatt("Ricarico2"))
                TmpRowRE.Sconto1 = CDec(RigaFatt("Sconto1"))
                TmpRowRE.Sconto2 = CDec(RigaFatt("Sconto2"))
                TmpRowRE.Totale = CDec(RigaFatt("Totale"))
                TmpRowRE.PercIVA = CDec(RigaFatt("PercIVA"))
                TmpRowRE.TotaleIvato = CDec(RigaFatt("TotaleIvato"))
                DS.RighePreventivi.AddRighePreventiviRow(TmpRowRE)

            End If
        Next


    End Sub

    ''' <summary>
    ''' Works like CopyFattura. Only the text fields and Qta of each line are copied, so price,
    ''' discount and total fields are not set here.
    ''' </summary>
    Friend Sub CopyDichiarazione(DsD As DSDich)
        Dim DichRow As DataRow
        Dim ToRow As DataRow

        DichRow = DsD.Dichiarazioni.Rows(0)
        ToRow = DS.Preventivi.Rows(0)

        Dim IdRiga As Int32
        Dim TmpRiferimento As String = ""

        TmpRiferimento = ToRow("Anno").ToString & "-" & ToRow("Numero").ToString
        If Not ListsRef(DichRow("RifPreventivi"), TmpRiferimento) Then
            DichRow("RifPreventivi") = DichRow("RifPreventivi").ToString & " " & TmpRiferimento
        End If

        ToRow("RifDichiarazioni") = DichRow("Anno").ToString & "-" & DichRow("Numero").ToString
        ToRow("RifFatture") = DichRow("RifFatture").ToString
        ToRow("Descrizione") = DichRow("NotaDich").ToString

        Me.CopyCliente(DichRow, ToRow)

        For Each RigaDich As DSDich.DichProdottiRow In DsD.DichProdotti
            If RigaDich.RowState <> DataRowState.Deleted Then
                IdRiga += 1

                Dim TmpRowRE As DSPreventivo.RighePreventiviRow

                TmpRowRE = DS.RighePreventivi.NewRighePreventiviRow
                TmpRowRE.idRiga = IdRiga
                TmpRowRE.idPreventivo = -1

                TmpRowRE.Codice = RigaDich("Codice").ToString
                TmpRowRE.Descrizione = RigaDich("Descrizione").ToString
                TmpRowRE.Testo = RigaDich("Testo").ToString
                TmpRowRE.UM = RigaDich("UM").ToString
                TmpRowRE.Qta = CDec(RigaDich("Qta"))
                DS.RighePreventivi.AddRighePreventiviRow(TmpRowRE)

            End If
        Next

    End Sub

    Friend Overrides Function NextNumDoc(ByVal Anno As Integer) As Integer
        ' The highest Numero stored for the year plus one. For example, if a year's highest Numero
        ' is 17, the result is 18.
        Return CInt(DeltaLib.ExecuteScalarSQL("SELECT MAX(Numero) AS LastNum FROM Preventivi WHERE Anno = " & Anno, cnnGespre, 0)) + 1
    End Function

    ''' <summary>
    ''' Returns True when there is nothing to save or the save succeeds. It returns False after
    ''' showing a message when rows carry errors, a concurrency check fails or SQLite rejects the
    ''' save. The wait cursor is always reset in Finally.
    ''' </summary>
    Friend Overrides Function Update() As Boolean
        Dim DAM As SQLite.SQLiteDataAdapter = New SQLite.SQLiteDataAdapter
        Dim DAR As SQLite.SQLiteDataAdapter = New SQLite.SQLiteDataAdapter
        Dim CMM As SQLite.SQLiteCommand = New SQLite.SQLiteCommand

        CMM.CommandType = CommandType.Text
        CMM.Connection = cnnGespre

        If DS.HasChanges Then
            DeltaLib.WaitCursor(True)
            Try

                CMM.CommandText = "SELECT * FROM Preventivi"
                DAM.SelectCommand = CMM
                ' The command builder creates the UPDATE from the schema of the SELECT * query.
                ' The INSERT comes from DeltaLib.GetInsertCommandSQLite. No DeleteCommand is given
                ' for the header table.
                Dim cb As New SQLite.SQLiteCommandBuilder(DAM)
                DAM.UpdateCommand = cb.GetUpdateCommand()
                DAM.InsertCommand = DeltaLib.GetInsertCommandSQLite(DAM, cnnGespre)
                DAM.Update(DTTesta)

                ' Lines are saved only after the header update has returned. If the header save
                ' throws, the lines are not written.
                CMM.CommandText = "SELECT * FROM RighePreventivi"
                DAR.SelectCommand = CMM
                Dim cbR As New SQLite.SQLiteCommandBuilder(DAR)
                DAR.UpdateCommand = cbR.GetUpdateCommand()
                DAR.DeleteCommand = cbR.GetDeleteCommand()
                DAR.InsertCommand = DeltaLib.GetInsertCommandSQLite(DAR, cnnGespre)
                DAR.Update(DTRighe)

                If DS.HasErrors Then
                    DeltaLib.GeneralMsg("Sono stati riscontrati errori durante il salvataggio dei dati preventivo.")
                    Return False
                Else
                    Return True
                End If

            Catch cEx As DBConcurrencyException
                DeltaLib.GeneralMsg("Impossibile salvare con questi dati: alcuni dati non sono coerenti.")
                Return False
            Catch ADOSex As SQLite.SQLiteException
                'Duplicazione: the unique index IX_Preventivi, named by its columns in SQLite's message
                If ADOSex.Message.Contains("Preventivi.Anno, Preventivi.Numero") Then
                    DeltaLib.GeneralMsg("Impossibile salvare: Un preventivo con questo numero esiste già. Cambiare numero di preventivo.")
                Else
                    DeltaLib.DataErrorSQLMsg(ADOSex)
                End If
                Return False
            Finally
                DeltaLib.WaitCursor(False)
            End Try

        End If

        Return True

    End Function


    ''' <summary>
    ''' Builds one positional "?" parameter for each line that is not deleted, and returns Codice
    ''' and Prezzo for the matching Articoli. It returns Nothing when there are no lines, no matches
    ''' or an error. Errors are shown as a message, not thrown.
    ''' </summary>
    Friend Function GetPrezziNew() As DataTable

        Dim DAM As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DTM As DataTable = New DataTable
        Dim CMM As OleDb.OleDbCommand = New OleDb.OleDbCommand
        CMM.CommandType = CommandType.Text
        CMM.Connection = cnnListino

        Try

            Dim DRM As DataRow

            If DTRighe.Rows.Count > 0 Then

                DTM.Clear()
                CMM.CommandText = "SELECT Codice, Prezzo FROM Articoli WHERE Codice IN("

                For Each DRM In DTRighe.Rows
                    If DRM.RowState <> DataRowState.Deleted Then
                        CMM.CommandText &= "?,"
                        CMM.Parameters.AddWithValue("?", DRM("Codice").ToString)
                    End If
                Next

                ' This drops the trailing comma. For example, with three lines of which one is
                ' deleted, the text ends "IN(?,?," and becomes "IN(?,?)", with two parameters
                ' added in line order.
                CMM.CommandText = CMM.CommandText.Substring(0, CMM.CommandText.Length - 1) & ")"
                DAM.SelectCommand = CMM
                DAM.Fill(DTM)

            End If
        Catch ex As Exception
            DeltaLib.GeneralMsg("Errore recupero dati. PreventiviData.GetPrezziNew: " & vbCrLf & ex.Message)
        Finally
            DAM = Nothing
            CMM = Nothing
        End Try

        If DTM.Rows.Count > 0 Then
            Return DTM
        Else
            Return Nothing
        End If

    End Function


End Class
