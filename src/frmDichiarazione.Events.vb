' Handles the events of the declaration form: editing, deleting, reordering and exporting its
' product rows, printing, attachment handling, XML import/export and switching between the
' toolbar-selected tab pages. Product rows live in DS.DichProdotti and are reached through the
' CMRighe binding manager. The row handlers rely on idRiga running 1..n, one more than each row's
' position in the grid. They keep that numbering on add, delete and move, and set CMRighe.Position
' from it afterwards. The header record is DS.Dichiarazioni, read by printing and by
' EnablePrintProdotti.
Imports System.IO
Imports System.Xml

Partial Public Class frmDichiarazione
    Inherits FormDoc

    ''' <summary>
    ''' Builds a detached row numbered one past the highest idRiga and fills it through the detail
    ''' dialog. It is added to the table only if the dialog returns OK, so a cancelled dialog leaves
    ''' the table untouched. For example, with rows 1, 2 and 5 the new row gets 6.
    ''' </summary>
    Private Sub tsbAddRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbAddRiga.Click
        WaitCursor(True)
        Dim R As DSDich.DichProdottiRow
        R = DS.DichProdotti.NewDichProdottiRow
        R.idRiga = LastRiga() + 1
        R.idDichiarazione = IDDoc

        Dim RowDetail As New frmDichProdotto(DS.DichProdotti, R)
        RowDetail.ShowDialog()

        Try
            If RowDetail.DialogResult = Windows.Forms.DialogResult.OK Then
                DS.DichProdotti.AddDichProdottiRow(R)
                ' The new row has the highest idRiga, so it is the last entry in the
                ' idRiga-ordered view; moving there selects it.
                CMRighe.Position = (CMRighe.Count - 1)
            End If

        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
        ' The dialog is disposed and the wait cursor reset on both the OK and the cancel path.
        RowDetail.Dispose()
        WaitCursor(False)

    End Sub

    ''' <summary>
    ''' Edits the selected row in place through the detail dialog; there is no OK check, since the
    ''' dialog works on the live row rather than on a detached copy.
    ''' </summary>
    Protected Friend Overrides Sub OpenRow()
        WaitCursor(True)
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da aprire.")
        Else
            Dim RowDetail As New frmDichProdotto(DS.DichProdotti, CurrentRiga())
            ' The position is saved before the dialog and restored after it, so the same grid slot
            ' stays selected even if the edits shift the binding.
            Dim myPosition As Integer = CMRighe.Position
            RowDetail.ShowDialog()
            RowDetail.Dispose()
            CMRighe.Position = myPosition
        End If
        WaitCursor(False)
    End Sub

    Private Sub tsbOpenRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOpenRiga.Click
        OpenRow()
    End Sub

    ''' <summary>
    ''' Scans only current rows, leaving out deleted ones, and returns the highest idRiga, or 0 when
    ''' the table has no current rows. The first added row then gets 1.
    ''' </summary>
    Private Function LastRiga() As Integer
        Dim R As DataRow() = DS.DichProdotti.Select(Nothing, Nothing, DataViewRowState.CurrentRows)

        Dim iLastRiga As Integer = 0
        Dim iRiga As Integer

        For Each row As DataRow In R
            iRiga = CType(row("idRiga"), Integer)
            If iRiga > iLastRiga Then iLastRiga = iRiga
        Next
        Return iLastRiga
    End Function

    Private Sub tsbDelRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDelRiga.Click
        Dim index As Integer = 0
        Dim idRiga As Integer = 0

        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da eliminare.")
        Else
            Try
                ' Both the position and the idRiga are read before Delete, because after Delete
                ' the current row is no longer the deleted one.
                index = CMRighe.Position
                idRiga = CType(CurrentRiga()("idRiga"), Integer)
                CurrentRiga().Delete()
            Catch exArgEx As ArgumentOutOfRangeException
                GeneralMsg(exArgEx.Message)
                Exit Sub
            Catch exNotSupp As NotSupportedException
                GeneralMsg(exNotSupp.Message)
                Exit Sub
            Catch exInvOp As InvalidOperationException
                GeneralMsg(exInvOp.Message)
                Exit Sub
            End Try

            ' A row is left at the deleted one's position only when it slid into its place, so
            ' renumbering starts from the deleted row's idRiga. For example, with rows 1 to 4 and 2
            ' deleted, rows 3 and 4 become 2 and 3. If the last row was deleted nothing is
            ' renumbered.
            If index < CMRighe.Count Then
                ' Binding is suspended while several idRiga values change, so the grid does not
                ' react to each change before renumbering is done.
                CMRighe.SuspendBinding()
                Me.DecreaseIdRiga(idRiga)
                CMRighe.ResumeBinding()

                ' Puts the selection on the row that slid into the deleted row's slot.
                CMRighe.Position = index
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shifts down by one every row whose idRiga is at least CurrentidRiga. Select with only a
    ''' filter returns current rows, and the RowState check also skips a deleted row. Deleting id 2
    ''' from 1..4 selects rows 3 and 4, which become 2 and 3.
    ''' </summary>
    Private Sub DecreaseIdRiga(ByVal CurrentidRiga As Integer)
        Dim rowCollection As DataRow() = DS.DichProdotti.Select("idRiga>=" & CurrentidRiga)
        Dim row As DataRow
        For Each row In rowCollection
            If row.RowState <> DataRowState.Deleted Then
                row("idRiga") = CType(row("idRiga"), Integer) - 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Swaps the selected row with the one above it by exchanging their idRiga values.
    ''' </summary>
    Private Sub tsbRigaUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRigaUp.Click
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da spostare.")
        Else
            Dim myRow As DataRow = CurrentRiga()
            Dim iCurrentIdRiga As Integer

            iCurrentIdRiga = CType(myRow("idRiga"), Integer)

            ' For example, moving row 3 up: the row above (2) is set to 0, the selected row to 2,
            ' and the row above to 3. Position becomes 2 - 1 = 1.
            If iCurrentIdRiga > 0 Then
                CMRighe.Position = CMRighe.Position - 1
                ' Going through 0 means the two rows never hold the same idRiga at the same step
                ' of the swap.
                Dim vecchia As DataRow = CurrentRiga()
                ' Assegna idriga 0
                vecchia("idRiga") = 0
                ' Assegna id -1 alla nuova riga
                myRow("idRiga") = iCurrentIdRiga - 1
                ' Anticipa la vecchia riga
                vecchia("idRiga") = iCurrentIdRiga
                ' sale di una riga
                ' The moved row's own place in the view (ids run 1..n): Mono's CurrencyManager, unlike
                ' .NET's, does not follow the current row as the sorted view moves it.
                CMRighe.Position = CType(myRow("idRiga"), Integer) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of tsbRigaUp: swaps the selected row with the one below it through a temporary idRiga
    ''' of 0.
    ''' </summary>
    Private Sub tsbRigaDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRigaDown.Click
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da spostare.")
        Else
            Dim myRow As DataRow = CurrentRiga()
            Dim iCurrentIdRiga As Integer

            iCurrentIdRiga = CType(myRow("idRiga"), Integer)

            ' Only rows whose idRiga is below the grid's row count move. For example, row 2 of 4:
            ' the next row goes 3 → 0, the selected row 2 → 3, then the next row 0 → 2, and the
            ' position becomes 3 - 1 = 2.
            If iCurrentIdRiga < dgv.Rows.Count Then
                CMRighe.Position = CMRighe.Position + 1
                Dim [Next] As DataRow = CurrentRiga()
                ' Assegna idriga 0
                [Next]("idRiga") = 0
                ' Assegna id +1 alla riga precedente
                myRow("idRiga") = iCurrentIdRiga + 1
                ' Anticipa la vecchia riga
                [Next]("idRiga") = iCurrentIdRiga
                ' Scende di una riga
                CMRighe.Position = CType(myRow("idRiga"), Integer) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the form caption in step with number and year, and puts the typed year in the tooltip
    ''' of the next-number button.
    ''' </summary>
    Private Sub dgbAnno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ChangeCaption(dgbNumero.Text, dgbAnno.Text)
        TTip.SetToolTip(btnNextNumber, "Imposta il primo numero libero nell'anno " & dgbAnno.AsInt32.ToString)
    End Sub

    Private Sub dgbNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ChangeCaption(dgbNumero.Text, dgbAnno.Text)
    End Sub

    ''' <summary>
    ''' Exports the product rows to a spreadsheet in their on-screen order.
    ''' </summary>
    Private Sub tbsExportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbsExportExcel.Click
        WaitCursor(True)
        If CMRighe.Count = 0 Then
            GeneralMsg("Non ci sono righe da esportare.")
        Else
            Dim dtProdotti As DataTable
            ' The row-state mask takes every row except deleted ones into the copy, so rows
            ' deleted but not yet saved are not exported.
            Dim dvProdotti As DataView = DS.DichProdotti.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
            dvProdotti.Sort = "idRiga"
            ' ToTable with False keeps duplicate rows and keeps only these five columns, in this
            ' order.
            dtProdotti = dvProdotti.ToTable(False, "Codice", "Descrizione", "Testo", "UM", "Qta")
            Dim XL As New ExcelTool(dtProdotti)
            XL = Nothing
        End If
        WaitCursor(False)
    End Sub

    ''' <summary>
    ''' The text box is usable only while its option is checked; unchecking clears it so no stale
    ''' text stays in the record.
    ''' </summary>
    Private Sub Dichiarazione1CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dichiarazione1CheckBox.CheckedChanged
        RispettatoTextBox.Enabled = Dichiarazione1CheckBox.Checked
        If Not RispettatoTextBox.Enabled Then RispettatoTextBox.Text = ""
    End Sub

    Private Sub Dichiarazione2CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dichiarazione2CheckBox.CheckedChanged
        ImpiegoTextBox.Enabled = Dichiarazione2CheckBox.Checked
        If Not ImpiegoTextBox.Enabled Then ImpiegoTextBox.Text = ""
    End Sub

    Private Sub btnStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ' Printing runs only when at least one of the four sections is chosen; otherwise the click
        ' does nothing.
        If StampaCopertinaCheckBox.Checked Or StampaModuloCheckBox.Checked Or StampaProdottiCheckBox.Checked Or StampaLegendaCheckBox.Checked Then
            PrintAll("DichMaster.rdlc")
        End If
    End Sub

    ''' <summary>
    ''' Gathers three tables for the report, in this order: company, the current header, and the
    ''' products. Any error is shown as a message instead of being thrown.
    ''' </summary>
    Private Sub PrintAll(ByVal ReportName As String)
        Try
            ' Commits pending edits from bound controls before the tables are read, so the report
            ' shows what is on screen.
            EndEdit()

            Dim ListDs As DataTable()
            ReDim ListDs(2)
            Dim AziendaTable As New DSAzienda.AziendaDataTable

            AziendaTable = Azienda.DataTable

            ListDs(0) = AziendaTable

            Dim DichTable As New DSDich.DichiarazioniDataTable
            ' ImportRow copies the current header row into a fresh table, so the report sees only
            ' this document.
            DichTable.ImportRow(CurrentTesta())
            ListDs(1) = DichTable

            Dim DichProdottiTable As New DSDich.DichProdottiDataTable
            DichProdottiTable = DS.DichProdotti
            ListDs(2) = DichProdottiTable


            Dim FP As New FPrintPreview(ListDs, CfgValues.RepDir(ReportName), CfgValues.AzParameters)

            FP.ShowDialog()
            FP.Dispose()
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
    End Sub

    Private Sub frmDichiarazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nasconde il tabcontrol
        TabCtrl.Left = TStripGeneral.Width - 25
        ' The form opens on the plant page with its toolbar button pressed.
        SelectTabPage(tpImpianto, tsbImpianto)
    End Sub


    Private Sub tsbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        SelectTabPage(tpStampa, tsbPrint)
    End Sub

    Private Sub tsbProprietario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbProprietario.Click
        SelectTabPage(tpProprietario, tsbProprietario)
    End Sub

    Private Sub tsbImpianto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImpianto.Click
        SelectTabPage(tpImpianto, tsbImpianto)
    End Sub

    Private Sub tsbDichiarazioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDichiarazioni.Click
        SelectTabPage(tpDichiarazione, tsbDichiarazioni)
    End Sub

    Private Sub tsbAllegati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbAllegati.Click
        SelectTabPage(tpAllegati, tsbAllegati)
    End Sub

    Private Sub tsbProdotti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbProdotti.Click
        SelectTabPage(tpProdotti, tsbProdotti)
    End Sub

    ''' <summary>
    ''' Selects the page and clears all six tab buttons before checking the given one, so only the
    ''' button passed in shows as pressed.
    ''' </summary>
    Private Sub SelectTabPage(ByVal tp As TabPage, ByVal tbs As ToolStripButton)
        TabCtrl.SelectedTab = tp
        tsbProprietario.Checked = False
        tsbPrint.Checked = False
        tsbImpianto.Checked = False
        tsbAllegati.Checked = False
        tsbDichiarazioni.Checked = False
        tsbProdotti.Checked = False

        tbs.Checked = True
        tbs.CheckState = CheckState.Checked
    End Sub

    Private Sub btnFileAllegato_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFileAllegato.Click
        ' The dialog starts from the path already in the box, and the box changes only when the
        ' user confirms.
        With OpenFileDialog1
            .Filter = "Tutti i file (*.*)|*.*"
            .FileName = FileAllegatoTextBox.Text
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                FileAllegatoTextBox.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the attachment with the system's default program through the shell "open" verb.
    ''' </summary>
    Private Sub btnOpenDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDoc.Click

        Dim startInfo As New ProcessStartInfo()
        Dim ex As System.Exception

        Try   'to execute file

            With startInfo
                .Verb = "open" 'excute (command)
                .WindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized       'run 
                .FileName = FileAllegatoTextBox.Text
                .UseShellExecute = True
            End With
            ' Mono's shell-execute finds the desktop's opener but does not run it: it is named.
            If Environment.OSVersion.Platform = PlatformID.Unix Then startInfo = New ProcessStartInfo("xdg-open", """" & startInfo.FileName & """")
            Process.Start(startInfo)

        Catch ex
            GeneralMsg(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the attachment to the default program through the shell "print" verb, with no visible
    ''' window.
    ''' </summary>
    Private Sub btnPrintFileAllegato_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintFileAllegato.Click

        Dim startInfo As New ProcessStartInfo()
        Dim ex As System.Exception

        Try 'to execute file

            With startInfo
                .Verb = "print" 'excute (command)
                .WindowStyle = System.Diagnostics.ProcessWindowStyle.Hidden      'run in background
                .FileName = FileAllegatoTextBox.Text
                .UseShellExecute = True
            End With
            ' Mono's shell-execute finds the desktop's opener but does not run it: it is named.
            If Environment.OSVersion.Platform = PlatformID.Unix Then startInfo = New ProcessStartInfo("xdg-open", """" & startInfo.FileName & """")
            Process.Start(startInfo)

        Catch ex
            GeneralMsg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A blank path disables the open and print buttons; nothing in this handler enables them
    ''' again.
    ''' </summary>
    Private Sub FileAllegatoTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileAllegatoTextBox.TextChanged
        If FileAllegatoTextBox.Text.Trim = "" Then
            btnOpenDoc.Enabled = False
            btnPrintFileAllegato.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits a data-row change event. It sets the header's StampaProdotti flag to
    ''' whether any product row exists, then repaints the checkbox and enables it only in that case.
    ''' </summary>
    Private Sub EnablePrintProdotti(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
        Dim bNewValue As Boolean = Me.CMRighe.Count > 0
        Me.DS.Dichiarazioni(0).StampaProdotti = bNewValue
        Me.StampaProdottiCheckBox.Refresh()
        Me.StampaProdottiCheckBox.Enabled = bNewValue
    End Sub

    Private Sub Allegati4CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Allegati4CheckBox.CheckedChanged
        RiferimentiPrecedentiTextBox.Enabled = Allegati4CheckBox.Checked
        If Not RiferimentiPrecedentiTextBox.Enabled Then RiferimentiPrecedentiTextBox.Text = ""
    End Sub

    Private Sub btnNextNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextNumber.Click
        ' Asks DD for the first free number in the year shown and writes it into the number box.
        Me.dgbNumero.AsInt32 = DD.NextFreeNumber(dgbAnno.AsInt32)
    End Sub

    Private Sub ComePreventivoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComePreventivoToolStripMenuItem.Click
        ' Each menu item duplicates the document through DuplicaDoc; this one and the invoice one
        ' pass a target type, the declaration one passes none.
        DuplicaDoc(DS, ChildTypes.Preventivo)
    End Sub

    Private Sub ComeFatturaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComeFatturaToolStripMenuItem.Click
        DuplicaDoc(DS, ChildTypes.Fattura)
    End Sub


    Private Sub ComeDichiarazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComeDichiarazioneToolStripMenuItem.Click
        DuplicaDoc(DS)
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        SaveData()
    End Sub

    Private Sub tsbCopyRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopyRows.Click
        CopyRows()
    End Sub

    Private Sub tsbInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInvertiSelezione.Click
        InvertiSelezione()
    End Sub

    Private Sub tsbSelDeselAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSelDeselAll.Click
        SelDeselAll()
    End Sub

    ''' <summary>
    ''' Export needs saved data, so the user must agree to a save first; a failed SaveData stops the
    ''' export.
    ''' </summary>
    Private Sub tsbEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEsporta.Click
        If MessageBox.Show("Prima di esportare è necessario salvare i dati. Vuoi proseguire salvando i dati?", "Esportazione documento", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            If Not SaveData() Then Exit Sub
            Dim iFile As String = GetImportExportFileName(FileActions.Export, ChildTypes.Dichiarazione)
            ' An empty file name skips the export.
            If iFile <> "" Then
                Try
                    ' WriteXml writes the whole dataset, header and product tables together.
                    DS.WriteXml(iFile)

                    MessageBox.Show("Esportazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'esportazione del file.{0}{1}", vbCrLf, ex.Message))
                End Try
            End If
        End If
    End Sub

    Private Sub tsbImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImporta.Click
        If MessageBox.Show("L'importazione sostituirà tutti i dati di questo documento con i dati importati. Vuoi proseguire?", "Importazione documento", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim iFile As String = GetImportExportFileName(FileActions.Import, ChildTypes.Dichiarazione)
            If iFile <> "" Then
                Try
                    ' With DTD processing prohibited and no resolver, the file cannot bring in a
                    ' DTD or fetch outside resources while it is read.
                    Dim settings As New XmlReaderSettings()
                    settings.DtdProcessing = DtdProcessing.Prohibit
                    settings.XmlResolver = Nothing
                    Using reader As XmlReader = XmlReader.Create(iFile, settings)
                        DS.ReadXml(reader)
                    End Using
                    ' After the read, the header row at index 0 is marked deleted and drops out of
                    ' the current rows.
                    DS.Dichiarazioni.Rows(0).Delete()

                    MessageBox.Show("Importazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'importazione del file.{0}{1}", vbCrLf, ex.Message))
                End Try
            End If
        End If
    End Sub

End Class
