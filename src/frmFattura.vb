' Edits one invoice in a Windows Forms window: a header row in DS.Fatture and its lines in
' DS.FattureRig, both bound to controls and loaded or saved through the FatturaData held in DD. A
' constructor builds DS in one of four ways: by loading an id, by duplicating a dataset, or by
' starting a new document and copying an estimate or a declaration into it. Init then binds the
' controls and DisplayInfo fills in the totals. Each line edit (add, open, bulk markup, discount,
' VAT or price refresh) recomputes Totale and TotaleIvato per line, and every line action,
' including delete and move, that changes the lines calls DisplayInfo to write the sums into the
' header. The add, delete and move code keeps idRiga running 1..n, so a line's currency manager
' position is its id minus one. Saving validates, calls DD.Update and reads back the stored ID,
' while export and import go through XML files.
Imports System.IO
Imports System.Xml
Imports Microsoft.Reporting.WinForms

Public Class frmFattura
    Inherits FormDoc

    ''' <summary>
    ''' Dataset holding the header table Fatture and the lines table FattureRig; every binding,
    ''' total, export and print reads from it.
    ''' </summary>
    Private DS As DSFattura
    ''' <summary>
    ''' Data object that loads, copies, numbers and saves the document; it is also handed to the
    ''' base class as DataDoc and to the customer control in SetBind.
    ''' </summary>
    Private DD As FatturaData

#Region " New frmFattura "

    ''' <summary>
    ''' Setup shared by every public constructor through Me.New(). It wires the base class to this
    ''' form's grid, customer control and documents button but leaves DS unset, so each caller must
    ''' fill DS and then run Init before the form is used.
    ''' </summary>
    Private Sub New()
        Me.InitializeComponent()

        Me.ChildType = ChildTypes.Fattura

        Me.DD = New FatturaData
        ' DataDoc and DD refer to the same FatturaData, so base class operations and this form act
        ' on one data object.
        Me.DataDoc = Me.DD
        MyBase.DataGridViewDefault = Me.dgv
        Me.stlMsg.Text = "Caricamento " & Me.DocName & "..."
        '
        Me.dgbAnno.ShowThousandSeparator = False
        '
        Me.dgv.DataSource = Nothing
        MyBase.ControlCliente = Me.ctrlCliente

        MyBase.ToolStripButtonComboDocs = Me.tsbComboDocs

        Me.dgv.Refresh()


    End Sub

#End Region

#Region " FattureNew(IdFatt) "

    ''' <summary>
    ''' Loads the invoice with id IdFatt, or starts a new one when IdFatt is -1. For a new document
    ''' the number proposed by Refill goes through CheckNumber for its year before binding, and
    ''' import is enabled; for a saved one import stays off. Any failure is rethrown as a plain
    ''' Exception that carries only the message.
    ''' </summary>
    Public Sub New(ByVal IdFatt As Integer)
        Me.New()

        Me.IDDoc = IdFatt
        Try
            Me.DS = Me.DD.Refill(Me.IDDoc)
            '
            If Me.IDDoc = -1 Then
                Me.DS.Fatture(0).Numero = Me.CheckNumber(Me.DS.Fatture(0).Numero, Me.DS.Fatture(0).Anno)
                Me.tsbImporta.Enabled = True
            Else
                Me.tsbImporta.Enabled = False
            End If
            '
            Me.Init()
            '
        Catch ex As System.Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region " New(DSFatt) "

    ''' <summary>
    ''' Opens a copy of another invoice dataset as a new, unsaved document (IDDoc -1). Here Init
    ''' binds first, and CheckNumber runs afterwards on the header row that is already bound.
    ''' </summary>
    Public Sub New(ByVal DSFatt As DSFattura)
        Me.New()
        Me.IDDoc = -1
        'Attivo il pulsante di importazione
        Me.tsbImporta.Enabled = True
        Try
            'Duplico il dataset di origine per evitare conflitti con le costrains...
            Me.DS = Me.DD.Duplica(DSFatt)
            Me.Init()
            Me.DS.Fatture(0).Numero = Me.CheckNumber(Me.DS.Fatture(0).Numero, Me.DS.Fatture(0).Anno)
            '
        Catch ex As System.Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region " New(DSPreventivo) "

    ''' <summary>
    ''' New invoice filled from an estimate: Me.New(-1) creates and binds an empty document, then DD
    ''' copies the estimate's data into it. The status totals are refreshed when the form is first
    ''' activated, because Loaded is still False then.
    ''' </summary>
    Public Sub New(ByVal DSPreventivo As DSPreventivo)
        Me.New(-1)
        Me.DD.CopyPreventivo(DSPreventivo)
    End Sub

#End Region

#Region " New(DSDichiarazione) "

    ''' <summary>
    ''' Same as the estimate constructor but from a declaration. After copying, line prices are
    ''' refreshed through RicalcolaPrezzi with WithMessage False, so no message box appears during
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal DSDichiarazione As DSDich)
        Me.New(-1)
        Me.DD.CopyDichiarazione(DSDichiarazione)
        Me.RicalcolaPrezzi(False)
    End Sub

#End Region

    ''' <summary>
    ''' Binds the grid to the lines and the header controls to the Fatture table, so all header
    ''' bindings follow one currency manager, CMTesta, taken from the form's BindingContext. It is
    ''' called from Init and runs once on each constructor path. The lines view is sorted by idRiga
    ''' before CMRighe is taken, which is what lets the move code treat a position as id minus one.
    ''' </summary>
    Protected Friend Overrides Sub SetBind()
        'Databind sui oggetti:
        '   - Datagrid
        '   - Combo Tipi
        '   - Campi standard 

        'Databind sul Datagrid
        Me.dgv.DataSource = Me.DS.FattureRig

        'Campi standard
        Me.dgbNumero.DataBindings.Add(New Binding("AsInt32", Me.DS.Fatture, "Numero"))
        Me.dgbAnno.DataBindings.Add(New Binding("AsInt32", Me.DS.Fatture, "Anno"))
        Me.dtpData.DataBindings.Add(New Binding("Value", Me.DS.Fatture, "Data"))
        Me.dtpSaldo.DataBindings.Add(New Binding("Value", Me.DS.Fatture, "DataSaldo"))
        Me.dtpSaldo.DataBindings.Add(New Binding("Checked", Me.DS.Fatture, "Saldata"))

        'Combo
        Dim ftypes As New FatturaTipi
        ' The type combo lists FatturaTipi entries, shows Description and stores Tipo into the
        ' header; cmbTipo_SelectedIndexChanged and PrintFattura read the selected entry back as a
        ' FatturaTipo.
        Me.cmbTipo.DataSource = ftypes
        Me.cmbTipo.DisplayMember = "Description"
        Me.cmbTipo.ValueMember = "Tipo"
        Me.cmbTipo.DataBindings.Add(New Binding("SelectedValue", Me.DS.Fatture, "Tipo"))
        'Note - Rif.Preventivi - Rif.dichiarazioni
        Me.txtNota.DataBindings.Add(New Binding("Text", Me.DS.Fatture, "NotaFatt"))
        Me.txtNoteInterne.DataBindings.Add(New Binding("Text", Me.DS.Fatture, "NoteInterne"))
        Me.txtRifDichiarazioni.DataBindings.Add(New Binding("Text", Me.DS.Fatture, "RifDichiarazioni"))
        Me.txtRifPreventivi.DataBindings.Add(New Binding("Text", Me.DS.Fatture, "RifPreventivi"))

        'Ricarichi e sconti nuove righe
        Me.prcRicaricoRiga.DataBindings.Add(New Binding("Percentuale1", Me.DS.Fatture, "RicaricoRiga1"))
        Me.prcRicaricoRiga.DataBindings.Add(New Binding("Percentuale2", Me.DS.Fatture, "RicaricoRiga2"))
        Me.prcScontoRiga.DataBindings.Add(New Binding("Percentuale1", Me.DS.Fatture, "ScontoRiga1"))
        Me.prcScontoRiga.DataBindings.Add(New Binding("Percentuale2", Me.DS.Fatture, "ScontoRiga2"))

        'Percentuale IVA nuove righe
        Me.dgbPercIVARiga.DataBindings.Add(New Binding("AsDecimal", Me.DS.Fatture, "PercIVARiga"))

        'Ordino la BindingManager dei dati dataset
        Me.DS.FattureRig.DefaultView.Sort = "idRiga"
        'Inizializzo le Currency Manager
        Me.CMRighe = Me.BindingContext(Me.dgv.DataSource)
        Me.CMTesta = Me.BindingContext(Me.DS.Fatture)
        ' CMClienti follows the shared customer table in MainMod.OCliente, not a table of this
        ' dataset.
        Me.CMClienti = Me.BindingContext(MainMod.OCliente.DTClienti)
        'inizializzo il Databinding sul controllo del cliente
        Me.ctrlCliente.Init(Me.DD, Me.CMTesta, Me.lblCliente)
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and DD.Update succeeds. EndEdit runs first, so
    ''' values still being typed in bound controls reach the dataset before they are checked and
    ''' saved. After a successful update the header's ID is copied into IDDoc. A new document then
    ''' stops being -1, so dtpData_ValueChanged no longer renumbers it. Import is switched off, as
    ''' the constructor does for any saved document.
    ''' </summary>
    Protected Friend Overrides Function SaveData() As Boolean
        'Ritorno True se si è effettuato il salvataggio
        'Ritorno False se ci sono dei dati errati
        Dim ReturnValue As Boolean = False

        'hack per effettuare il salvataggio
        Me.EndEdit()

        If Me.ValidateData Then
            DeltaLib.WaitCursor(True)
            '
            Dim Curr As DataRow = Me.CurrentTesta
            If Me.DD.Update Then
                ReturnValue = True
                Me.IDDoc = CInt(Curr.Item("ID"))
                Me.tsbImporta.Enabled = False
            End If
            '
            DeltaLib.WaitCursor(False)

            Return ReturnValue
        Else
            Return ReturnValue 'False
        End If
    End Function

    ''' <summary>
    ''' The checks run in order, and each later one is skipped once one fails, so the user sees only
    ''' the first problem, with its tab selected and its field focused. The rules are: the customer
    ''' name is not empty, the number is not zero, and the payment date is not before the document
    ''' date.
    ''' </summary>
    Protected Friend Overrides Function ValidateData() As Boolean
        Dim ReturnValue As Boolean = True

        'Controllo se il testo del cliente è valorizzato
        If Me.ctrlCliente.Denominazione = String.Empty Then
            Me.Focus()
            Me.SelectTabPage(Me.tpCliente, Me.tsbClienti)
            DeltaLib.GeneralMsg("Inserire un nome di cliente valido.")
            ReturnValue = False
        End If

        'Controllo se il numero è valorizzato
        If ReturnValue AndAlso Me.dgbNumero.AsInt32 = 0 Then
            Me.Focus()
            DeltaLib.GeneralMsg("Inserire un numero di " & Me.DocName & " valido.")
            Me.dgbNumero.Focus()
            ReturnValue = False
        End If

        'Controllo se la data di saldo è maggiore o uguale alla data del documento
        If ReturnValue AndAlso Me.dtpSaldo.Value < Me.dtpData.Value Then
            Me.Focus()
            Me.SelectTabPage(Me.tpDati, Me.tsbDati)
            DeltaLib.GeneralMsg("La data di saldo " & Me.DocName & " deve essere uguale o superiore alla data " & Me.DocName & ".")
            Me.dtpSaldo.Focus()
            ReturnValue = False
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' The year text directly followed by the number with no separator, so number 15 gives the year
    ''' digits then "15". The constructor turns thousand separators off on dgbAnno, so the year part
    ''' carries none.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property Number() As String
        Get
            Return Me.dgbAnno.Text + Me.dgbNumero.AsInt32.ToString
        End Get
    End Property

    ''' <summary>
    ''' Adds one line per selected price-list row. With StopDuplicate set, a row whose Codice
    ''' matches any non-deleted line is skipped. Each added line is committed before the next row is
    ''' checked, so a code repeated within drListino is also added only once. A skipped row only
    ''' sets Duplicate, which produces a single message at the end.
    ''' </summary>
    Friend Overrides Sub AddListinoRows(ByVal drListino() As DataRow, ByVal StopDuplicate As Boolean)
        Dim CurrRowListino, CurrRowFatt As DataRow
        Dim TotaleRiga, TotaleRiga_Ricarico, Imponibile As Decimal
        Dim TotaleRiga_Sconto As Decimal = 0
        Dim TotaleRigaIvato As Decimal = 0
        Dim drFattRow As DSFattura.FattureRigRow
        Dim RowDuplicate, Duplicate As Boolean

        RowDuplicate = False
        Duplicate = False

        'Faccio il giro delle righe del listino
        For Each CurrRowListino In drListino
            ' Reset for each price-list row, while Duplicate stays True once any row has been
            ' skipped.
            RowDuplicate = False
            'Verifico se l'articolo non è già presente nelle righe della fattura
            If StopDuplicate Then
                For Each CurrRowFatt In Me.DS.FattureRig.Rows
                    If CurrRowFatt.RowState <> DataRowState.Deleted Then
                        If CurrRowFatt.Item("Codice").ToString = CurrRowListino.Item("Codice").ToString Then
                            'Trovata riga duplicata
                            RowDuplicate = True
                            '-------------------------------
                            Exit For
                        End If
                    End If
                Next
            End If
            'Se non è una riga duplicata allora inserisco la riga
            If Not RowDuplicate Then
                ' AddNew creates the line through CMRighe, so it becomes the current row, taken
                ' below as CurrentRiga; it stays pending until EndCurrentEdit.
                Me.CMRighe.AddNew()
                drFattRow = Me.CurrentRiga
                'Carico l'id_riga massimo e lo incremento di 1
                drFattRow.idRiga = Me.LastRiga + 1
                '-----------------------------------------------------
                'Must be first.......
                Try
                    ' These casts run in order inside one Try. If one fails, for example on
                    ' DBNull, the fields after it keep their defaults and the error is shown. A
                    ' zero or null markup or discount in the price list falls back to the form's
                    ' default row percentages.
                    drFattRow.PercIVA = CType(CurrRowListino.Item("PercIVA"), Decimal)
                    'Nel caso di valori nulli, uso quelli fissi della Riga
                    drFattRow.Ricarico1 = If(IsDBNull(CurrRowListino.Item("Ricarico1")) OrElse CType(CurrRowListino.Item("Ricarico1"), Decimal) = 0, Me.prcRicaricoRiga.Percentuale1, CType(CurrRowListino.Item("Ricarico1"), Decimal))
                    drFattRow.Ricarico2 = If(IsDBNull(CurrRowListino.Item("Ricarico2")) OrElse CType(CurrRowListino.Item("Ricarico2"), Decimal) = 0, Me.prcRicaricoRiga.Percentuale2, CType(CurrRowListino.Item("Ricarico2"), Decimal))
                    drFattRow.Sconto1 = If(IsDBNull(CurrRowListino.Item("Sconto1")) OrElse CType(CurrRowListino.Item("Sconto1"), Decimal) = 0, Me.prcScontoRiga.Percentuale1, CType(CurrRowListino.Item("Sconto1"), Decimal))
                    drFattRow.Sconto2 = If(IsDBNull(CurrRowListino.Item("Sconto2")) OrElse CType(CurrRowListino.Item("Sconto2"), Decimal) = 0, Me.prcScontoRiga.Percentuale2, CType(CurrRowListino.Item("Sconto2"), Decimal))
                    drFattRow.Prezzo = CType(CurrRowListino.Item("Prezzo"), Decimal)
                Catch ex As Exception
                    DeltaLib.GeneralMsg(ex.Message)
                End Try
                '-----------------------------------------------------
                'Mapping dei valori
                '-----------------------------------------------------
                drFattRow.idFattura = IDDoc
                drFattRow.Qta = CType(CurrRowListino.Item("Qta"), Decimal)
                ' Text fields take ToString of each column, so a null price-list value becomes an
                ' empty string rather than DBNull.
                drFattRow.Descrizione = CurrRowListino.Item("Descrizione").ToString
                drFattRow.Testo = CurrRowListino.Item("Testo").ToString
                drFattRow.Codice = CurrRowListino.Item("Codice").ToString
                drFattRow.UM = CurrRowListino.Item("UM").ToString
                '-----------------------------------------------------
                'Calcolo il totale della riga
                'Imponibile
                Imponibile = drFattRow.Prezzo * drFattRow.Qta
                ' Line total: markup on Prezzo times Qta, discount on the marked-up amount, then
                ' VAT on the result. UniquePercent's result is multiplied in directly, while
                ' PercIVA is divided by 100. Example, if UniquePercent gives 0.1 for markup and 0
                ' for discount: Prezzo 10 and Qta 3 give 30, plus 3 is 33, so Totale is 33. At
                ' PercIVA 22 the VAT is 7.26, so TotaleIvato is 40.26. The recalculation methods
                ' below use the same steps.
                TotaleRiga_Ricarico = Imponibile * UniquePercent(drFattRow.Ricarico1, drFattRow.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                TotaleRiga = Imponibile + TotaleRiga_Ricarico
                'Calcolo il totale dello sconto
                TotaleRiga_Sconto = TotaleRiga * UniquePercent(drFattRow.Sconto1, drFattRow.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                '---------------------------------------------
                drFattRow.Totale = TotaleRiga - TotaleRiga_Sconto

                'Calcolo il totale ivato della riga
                TotaleRigaIvato = (drFattRow.Totale * drFattRow.PercIVA) / 100
                drFattRow.TotaleIvato = drFattRow.Totale + TotaleRigaIvato
                ' Commits the pending line into FattureRig, so LastRiga and the duplicate check
                ' see it when the next price-list row is handled.
                Me.CMRighe.EndCurrentEdit()
            Else
                Duplicate = True

            End If
        Next CurrRowListino
        'Display info della riga
        Me.DisplayInfo()
        ' Switches to the lines tab so the added lines are in view.
        Me.SelectTabPage(Me.tpRighe, Me.tsbRighe)
        'Rendo Visibile il Messaggio per le eventuali righe duplicate trovate
        If Duplicate Then
            DeltaLib.GeneralMsg("Alcune righe non sono state inserite perchè già presenti in " & Me.DocName & ".")
        End If
    End Sub

    ''' <summary>
    ''' Base Init first, then the bindings, the field lengths and the totals. Any failure propagates
    ''' to the constructor, which rethrows it as a plain Exception.
    ''' </summary>
    Protected Friend Overrides Sub Init()
        MyBase.Init()
        Try
            '-----------------------------------------------
            Me.SetBind()
            '-----------------------------------------------
            Me.SetMaxLength(Me)
            '-----------------------------------------------
            Dim row As DataRow = Me.CurrentTesta
            'Display info
            Me.DisplayInfo()
            ' Replaces the loading message set in the private constructor.
            Me.stlMsg.Text = Me.StatusMsg
            '-----------------------------------------------
        Catch ex As System.Exception
            Throw ex
        End Try
    End Sub

#Region " ToolStripMenu Method "

    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Me.SaveData()
    End Sub

#End Region

#Region " Form Event"

    ''' <summary>
    ''' DisplayInfo runs on the first activation only. Loaded then stays True, which also turns on
    ''' the renumbering in dtpData_ValueChanged.
    ''' </summary>
    Private Sub frmFattura_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Me.Loaded = False Then
            Me.DisplayInfo()
        End If
        '
        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' EndEdit runs first so that a value still in an editor counts in HasChanges. Yes saves, and
    ''' an invalid or failed save keeps the form open; No closes without saving; Cancel keeps the
    ''' form open. The outcome is copied to MainMod.CloseAbort whether or not there were changes.
    ''' </summary>
    Private Sub frmFattura_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ans As Integer
        Me.EndEdit()
        If Me.DD.HasChanges Then
            ' The year in the question comes from the document date, not from dgbAnno.
            ans = MessageBox.Show("Vuoi salvare " & Me.DocNameArt & " Nr. " & Me.dgbNumero.Text & " - " & Me.dtpData.Value.Year.ToString & " ?", Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case ans
                Case DialogResult.Yes
                    If Me.SaveData() = False Then e.Cancel = True
                Case DialogResult.No
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
        MainMod.CloseAbort = e.Cancel
    End Sub

    ''' <summary>
    ''' For an unsaved document after loading, moving the date into another year asks DD for that
    ''' year's next number. The year comparison has to come before dgbAnno is updated below, because
    ''' only then does dgbAnno still hold the old year. While Loaded is False only the year box is
    ''' synced, so binding the stored date does not renumber the document.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        If Me.Loaded AndAlso Me.IDDoc = -1 Then
            If Me.dtpData.Value.Year <> Me.dgbAnno.AsInt32 Then
                Me.dgbNumero.AsInt32 = DD.NextNumDoc(Me.dtpData.Value.Year)
            End If
        End If
        'aggiorno la textBox dell'anno di riferimento
        Me.dgbAnno.AsInt32 = Me.dtpData.Value.Year
    End Sub

#End Region

#Region " tsbAddRiga "

    ''' <summary>
    ''' Builds a detached line with the default VAT, markup and discount and the next idRiga, and
    ''' lets frmFatturaRiga edit it. The line is added to FattureRig only on OK; on any other result
    ''' it is never attached, so nothing has to be undone. A new line has the highest id, so it
    ''' sorts last, and the position moves to Count - 1.
    ''' </summary>
    Private Sub tsbAddRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbAddRiga.Click
        DeltaLib.WaitCursor(True)
        '
        'Istanzio una nuova riga patch con la proprietà PercIVA non modificabile.
        Dim drFattRow As DSFattura.FattureRigRow = Me.DS.FattureRig.NewFattureRigRow
        drFattRow.idRiga = LastRiga() + 1 'Carico l'id_riga massimo e lo incremento di 1
        drFattRow.UM = "N"
        drFattRow.PercIVA = Me.dgbPercIVARiga.AsDecimal
        'Nuovi parametri senza default nel DB
        drFattRow.Ricarico1 = Me.prcRicaricoRiga.Percentuale1
        drFattRow.Ricarico2 = Me.prcRicaricoRiga.Percentuale2
        drFattRow.Sconto1 = Me.prcScontoRiga.Percentuale1
        drFattRow.Sconto2 = Me.prcScontoRiga.Percentuale2
        drFattRow.idFattura = IDDoc


        Dim Rigaform As New frmFatturaRiga(Me.DS.FattureRig, drFattRow)

        Rigaform.ShowDialog()

        Try
            If Rigaform.DialogResult = DialogResult.OK Then
                ' An error from adding the row is shown as a message, and the line is left out.
                Me.DS.FattureRig.AddFattureRigRow(drFattRow)
                Me.DisplayInfo()
                Me.CMRighe.Position = Me.CMRighe.Count - 1
            End If
        Catch ex As Exception
            DeltaLib.GeneralMsg(ex.Message)
        End Try
        Rigaform.Dispose()
        DeltaLib.WaitCursor(False)

    End Sub

#End Region

#Region " OpenRow "

    ''' <summary>
    ''' Edits the current line in place through frmFatturaRiga. The position is saved and restored
    ''' around the dialog, and the totals are summed again afterwards whatever the dialog result
    ''' was.
    ''' </summary>
    Protected Friend Overrides Sub OpenRow()
        DeltaLib.WaitCursor(True)
        '
        If Me.CMRighe.Count = 0 OrElse Me.CMRighe.Current Is Nothing Then
            DeltaLib.GeneralMsg("Selezionare prima la riga da aprire.")
        Else
            Dim pos As Integer
            Dim Rigaform As New frmFatturaRiga(Me.DS.FattureRig, Me.CurrentRiga)
            pos = Me.CMRighe.Position
            Rigaform.ShowDialog()
            Rigaform.Dispose()
            Me.CMRighe.Position = pos
            '
            Me.DisplayInfo()
        End If

        DeltaLib.WaitCursor(False)
    End Sub

    Private Sub tsbOpenRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOpenRiga.Click
        Me.OpenRow()
    End Sub

#End Region

#Region " tsbDelRiga + shiftIdRighe "

    ''' <summary>
    ''' Highest idRiga among current, non-deleted lines, or 0 when there are none, so the first line
    ''' gets id 1. Deleted rows are left out because a deleted row keeps its old id, which a live
    ''' row may hold after renumbering.
    ''' </summary>
    Private Function LastRiga() As Integer
        Dim tmp As Integer = 0

        'Carico tutte le righe non cancellate
        Dim DRS() As DataRow = Me.DS.FattureRig.Select(Nothing, Nothing, DataViewRowState.CurrentRows)
        'Inizializzo variabili temporanee che riutilizzerò nel ciclo
        Dim DR As DataRow
        Dim CurrValue As Integer
        'Cerco il valore massimo di idRiga
        For Each DR In DRS
            CurrValue = CType(DR.Item("idRiga"), Integer)
            If CurrValue > tmp Then tmp = CurrValue
        Next DR

        Return tmp
    End Function

    ''' <summary>
    ''' Deletes the current row and closes the gap in idRiga. If a row is left at the deleted row's
    ''' position, it took the deleted row's place, so it and every row after it move down by one.
    ''' Example: with ids 1,2,3,4 and 2 deleted, rows 3 and 4 become 2 and 3.
    ''' Deleting the last row leaves no row there, and then nothing needs renumbering.
    ''' </summary>
    Private Sub tsbDelRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDelRiga.Click
        Dim CurrPosition As Integer = 0
        Dim CurrIdRiga As Integer = 0
        'Se non ci sono righe segnalo all'utente che non può eliminare
        If Me.CMRighe.Count = 0 OrElse Me.CMRighe.Current Is Nothing Then
            DeltaLib.GeneralMsg("Selezionare prima la riga da eliminare.")
        Else
            Try
                'Confronto la posizione con le righe rimaste dopo la cancellazione
                CurrPosition = Me.CMRighe.Position
                CurrIdRiga = CInt(Me.CurrentRiga.Item("idRiga"))
                Me.CurrentRiga.Delete()
            Catch ex As ArgumentOutOfRangeException
                DeltaLib.GeneralMsg(ex.Message)
                Exit Sub
            Catch ex As NotSupportedException
                DeltaLib.GeneralMsg(ex.Message)
                Exit Sub
            Catch ex As InvalidOperationException
                DeltaLib.GeneralMsg(ex.Message)
                Exit Sub
            End Try
            '
            If CurrPosition < Me.CMRighe.Count Then
                'Una riga ha preso il posto di quella cancellata: rinumero le righe successive
                'Disabilito binding al CMRighe prima di tutte le modifiche
                Me.CMRighe.SuspendBinding()
                Me.DecreaseIdRiga(CurrIdRiga)
                Me.CMRighe.ResumeBinding()
                'Position the curr manager to last position
                Me.CMRighe.Position = CurrPosition
            End If
            ' The totals drop the deleted line in every case, including when no renumbering was
            ' needed.
            Me.DisplayInfo()
        End If
    End Sub

    ''' <summary>
    ''' Lowers idRiga by one on every live line whose idRiga is at least CurrentidRiga. The deleted
    ''' line still carries that id but is skipped because of its state.
    ''' </summary>
    Private Sub DecreaseIdRiga(ByVal CurrentidRiga As Integer)
        Dim dr As DataRow
        Dim drsRighe() As DataRow
        ' The filter is built from an integer, so the comparison is numeric.
        drsRighe = Me.DS.FattureRig.Select("idRiga>=" & CurrentidRiga)
        For Each dr In drsRighe
            If dr.RowState <> DataRowState.Deleted Then
                dr.Item("idRiga") = CInt(dr.Item("idRiga")) - 1
            End If
        Next dr
    End Sub

#End Region

#Region " tsbRigaUp + tsbRigaDown "

    ''' <summary>
    ''' Swaps idRiga with the line above, so the sorted view moves the current line up one place;
    ''' the line above is found by stepping the position back by one. Example: with the current id
    ''' at 3 and the id above at 2, the upper row is parked at 0, the current row becomes 2, the
    ''' upper row becomes 3, and the position becomes 1. No real line holds id 0, so no two live
    ''' lines share an id at any step.
    ''' </summary>
    Private Sub tsbRigaUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRigaUp.Click
        If Me.CMRighe.Count = 0 OrElse Me.CMRighe.Current Is Nothing Then
            DeltaLib.GeneralMsg("Selezionare prima la riga da spostare.")
        Else
            'Carico la riga attuale...
            Dim RigaAttuale As DataRow = Me.CurrentRiga
            Dim currentRigaId As Integer = CInt(RigaAttuale.Item("idRiga"))
            If currentRigaId > 0 Then
                Dim RigaSopra As DataRow
                Me.CMRighe.Position -= 1
                RigaSopra = Me.CurrentRiga
                '----------------------------------------------
                'Sfruttiamo la modalità locale 0 -> 1 -> 0 -> 1
                '----------------------------------------------
                'Azzero la riga sopra
                RigaSopra.Item("idRiga") = 0
                'Abbasso di una riga l'Id nell'Id attuale
                RigaAttuale.Item("idRiga") = currentRigaId - 1
                'Alzo di una riga l'Id nell'Id nella riga sopra
                RigaSopra.Item("idRiga") = currentRigaId
                '-----------------------------------------------
                ' The moved row's own place in the view (ids run 1..n): Mono's CurrencyManager, unlike
                ' .NET's, does not follow the current row as the sorted view moves it.
                Me.CMRighe.Position = CInt(RigaAttuale.Item("idRiga")) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of tsbRigaUp, swapping with the line below. Example: with the current id at 2 and the
    ''' id below at 3, the lower row is parked at 0, the current row becomes 3, the lower row
    ''' becomes 2, and the position becomes 2. A line whose id is not below the grid's row count is
    ''' not moved.
    ''' </summary>
    Private Sub tsbRigaDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRigaDown.Click
        If Me.CMRighe.Count = 0 OrElse Me.CMRighe.Current Is Nothing Then
            DeltaLib.GeneralMsg("Selezionare prima la riga da spostare.")
        Else
            'Carico la riga attuale...
            Dim RigaAttuale As DataRow = Me.CurrentRiga
            Dim currentRigaId As Integer = CInt(RigaAttuale.Item("idRiga"))
            If currentRigaId < Me.dgv.Rows.Count Then
                Dim RigaSotto As DataRow
                Me.CMRighe.Position += 1
                RigaSotto = Me.CurrentRiga
                '----------------------------------------------
                'Sfruttiamo la modalità locale 0 -> 1 -> 0 -> 1
                '----------------------------------------------
                'Azzero la riga sotto
                RigaSotto.Item("idRiga") = 0
                'Alzo di una riga l'Id nella riga attuale
                RigaAttuale.Item("idRiga") = currentRigaId + 1
                'Abbasso di una riga l'Id nella riga sotto
                RigaSotto.Item("idRiga") = currentRigaId
                '-----------------------------------------------
                Me.CMRighe.Position = CInt(RigaAttuale.Item("idRiga")) - 1
            End If
        End If
    End Sub

#End Region

#Region " DisplayInfo "

    ''' <summary>
    ''' Sums stored line values without recomputing any line: it adds Totale and TotaleIvato over
    ''' non-deleted lines and counts them. Example: two lines with Totale 33 and 10 show 2 Righe and
    ''' a net total of 43. The results go to the status strip, formatted as currency for the current
    ''' culture, and into the header row. Every line change therefore has to be followed by this
    ''' call for the header totals to stay in step.
    ''' </summary>
    Private Sub DisplayInfo()
        'Fucntion di ricalcolo di Voci - Totale Netto - Totale ivato

        Dim TotaleNetto, TotaleIvato As Decimal
        Dim Voci As Integer

        'Inizializzo le variabili
        TotaleNetto = 0
        TotaleIvato = 0
        Voci = 0

        'Faccio il giro delle righe fattura e le sommo
        Dim CurrRow As DSFattura.FattureRigRow
        For Each CurrRow In Me.DS.FattureRig.Rows
            If CurrRow.RowState <> DataRowState.Deleted Then

                TotaleNetto = TotaleNetto + CurrRow.Totale
                TotaleIvato = TotaleIvato + CurrRow.TotaleIvato
                Voci += 1
            End If
        Next

        'Aggiorno le labels di visualizzazione
        Me.stlVoci.Text = Voci & " Righe"
        Me.stlNetto.Text = "Totale netto: " & TotaleNetto.ToString("C")
        Me.stlIvato.Text = "Totale ivato: " & TotaleIvato.ToString("C")

        'Aggiorno i totali nella tabella Fatture
        Me.CurrentTesta()("TotaleNetto") = TotaleNetto
        Me.CurrentTesta()("TotaleIvato") = TotaleIvato
    End Sub

#End Region

#Region " Ricalcolo (Ricarico - Sconto - IVA)"

    ''' <summary>
    ''' Writes the default markup into every live line, then recomputes each line with the control's
    ''' combined markup and the line's own discount. Both markup values were just copied into the
    ''' line, so this gives the same result as using the line's own values.
    ''' </summary>
    Private Sub btnRicaricoAllRighe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRicaricoAllRighe.Click
        Dim CurrRow As DSFattura.FattureRigRow
        Dim TotaleRiga, TotaleRiga_Ricarico, Imponibile As Decimal
        Dim TotaleRiga_Sconto As Decimal = 0
        Dim TotaleRigaIvato As Decimal = 0

        'Faccio il giro delle righe Fatture
        For Each CurrRow In Me.DS.FattureRig.Rows
            If CurrRow.RowState <> DataRowState.Deleted Then
                'Applico il ricarico su tutte le righe
                CurrRow.Ricarico1 = Me.prcRicaricoRiga.Percentuale1
                CurrRow.Ricarico2 = Me.prcRicaricoRiga.Percentuale2
                '---------------------------------------------
                'Calcolo il ricarico
                'Imponibile
                Imponibile = CurrRow.Prezzo * CurrRow.Qta
                TotaleRiga_Ricarico = Imponibile * Me.prcRicaricoRiga.UniquePercent(Percentage.TypePercentUnion.RECHARGE)
                TotaleRiga = Imponibile + TotaleRiga_Ricarico
                'Calcolo il totale dello sconto
                TotaleRiga_Sconto = TotaleRiga * UniquePercent(CurrRow.Sconto1, CurrRow.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                '--------------------------------------------
                CurrRow.Totale = TotaleRiga - TotaleRiga_Sconto
                'Calcolo il totale ivato della riga
                TotaleRigaIvato = (CurrRow.Totale * CurrRow.PercIVA) / 100
                CurrRow.TotaleIvato = CurrRow.Totale + TotaleRigaIvato
            End If
        Next

        'Ricalcolo le informazioni di testata
        Me.DisplayInfo()
        Me.MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Mirror of the markup button: writes the default discount into every live line, then
    ''' recomputes each line with its own markup and the control's combined discount.
    ''' </summary>
    Private Sub btnScontoAllRighe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScontoAllRighe.Click
        Dim CurrRow As DSFattura.FattureRigRow
        Dim TotaleRiga, TotaleRiga_Ricarico, Imponibile As Decimal
        Dim TotaleRiga_Sconto As Decimal = 0
        Dim TotaleRigaIvato As Decimal = 0

        'Faccio il giro delle righe fattura
        For Each CurrRow In Me.DS.FattureRig.Rows
            If CurrRow.RowState <> DataRowState.Deleted Then
                'Applico lo Sconto su tutte le righe
                CurrRow.Sconto1 = Me.prcScontoRiga.Percentuale1
                CurrRow.Sconto2 = Me.prcScontoRiga.Percentuale2
                '----------------------------------------------
                'Calcolo il ricarico
                'Imponibile
                Imponibile = CurrRow.Prezzo * CurrRow.Qta
                TotaleRiga_Ricarico = Imponibile * UniquePercent(CurrRow.Ricarico1, CurrRow.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                TotaleRiga = Imponibile + TotaleRiga_Ricarico
                '----------------------------------------------
                TotaleRiga_Sconto = TotaleRiga * Me.prcScontoRiga.UniquePercent(Percentage.TypePercentUnion.DISCOUNT)
                CurrRow.Totale = TotaleRiga - TotaleRiga_Sconto
                'Calcolo il totale ivato della riga
                TotaleRigaIvato = (CurrRow.Totale * CurrRow.PercIVA) / 100
                CurrRow.TotaleIvato = CurrRow.Totale + TotaleRigaIvato
            End If
        Next

        'Ricalcolo le informazioni di testata
        Me.DisplayInfo()
        Me.MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Sets every live line's VAT to dgbPercIVARiga and recomputes its totals, leaving markup and
    ''' discount as they were.
    ''' </summary>
    Private Sub btnApplicaIVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApplicaIVA.Click
        Dim CurrRow As DSFattura.FattureRigRow
        Dim TotaleRiga, TotaleRiga_Ricarico, Imponibile As Decimal
        Dim TotaleRiga_Sconto As Decimal = 0
        Dim TotaleRigaIvato As Decimal = 0

        'Faccio il giro delle righe fattura
        For Each CurrRow In Me.DS.FattureRig.Rows
            If CurrRow.RowState <> DataRowState.Deleted Then
                'Applico l'IVA su tutte le righe
                CurrRow.PercIVA = Me.dgbPercIVARiga.AsDecimal
                '----------------------------------------------
                'Calcolo il totale della riga
                'Imponibile
                Imponibile = CurrRow.Prezzo * CurrRow.Qta
                TotaleRiga_Ricarico = Imponibile * UniquePercent(CurrRow.Ricarico1, CurrRow.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                TotaleRiga = Imponibile + TotaleRiga_Ricarico
                'Calcolo il totale dello sconto
                TotaleRiga_Sconto = TotaleRiga * UniquePercent(CurrRow.Sconto1, CurrRow.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                '--------------------------------------------
                CurrRow.Totale = TotaleRiga - TotaleRiga_Sconto
                'Calcolo il totale ivato della riga
                TotaleRigaIvato = (CurrRow.Totale * CurrRow.PercIVA) / 100
                CurrRow.TotaleIvato = CurrRow.Totale + TotaleRigaIvato
            End If
        Next

        'Ricalcolo le informazioni di testata
        Me.DisplayInfo()
        Me.MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' ChangeCaption runs here and again in dgbNumero_TextChanged, which also handles
    ''' dgbAnno.TextChanged. The tooltip names the year that btnNextNumber will search.
    ''' </summary>
    Private Sub dgbAnno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgbAnno.TextChanged
        Me.ChangeCaption(Me.dgbNumero.Text, Me.dgbAnno.Text)
        'Update tool tip nextNumber button
        Me.TTip.SetToolTip(Me.btnNextNumber, "Imposta il primo numero libero nell'anno " & Me.dgbAnno.AsInt32.ToString)
    End Sub

    ''' <summary>
    ''' Handles changes in either box, so the caption always shows the current number and year
    ''' together.
    ''' </summary>
    Private Sub dgbNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgbNumero.TextChanged, dgbAnno.TextChanged
        Me.ChangeCaption(Me.dgbNumero.Text, Me.dgbAnno.Text)
    End Sub

    Private Sub btnRicalcolaPrezzi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRicalcolaPrezzi.Click
        Me.RicalcolaPrezzi(True)
    End Sub

    ''' <summary>
    ''' Sets a new price on each live line whose Codice appears in DD.GetPrezziNew and whose price
    ''' differs, then recomputes its totals with its own markup, discount and VAT. Lines with no
    ''' matching code, or with the same price, are left as they are. Nothing happens when the table
    ''' has no rows at all or GetPrezziNew returns Nothing. An empty price table still refreshes the
    ''' totals and, when asked, shows the message.
    ''' </summary>
    Private Sub RicalcolaPrezzi(ByVal WithMessage As Boolean)
        If Me.DS.FattureRig.Rows.Count > 0 Then
            Dim DT As DataTable = Me.DD.GetPrezziNew
            Dim currentPrezzoNew As Decimal = 0
            Dim TotaleRiga, TotaleRiga_Ricarico, Imponibile As Decimal
            Dim TotaleRiga_Sconto As Decimal = 0
            Dim TotaleRigaIvato As Decimal = 0

            If Not IsNothing(DT) Then
                Dim drPrezziNew As DataRow
                For Each drPrezziNew In DT.Rows
                    'Scorro le righe della fattura
                    Dim drFatt As DSFattura.FattureRigRow
                    For Each drFatt In Me.DS.FattureRig.Rows
                        If drFatt.RowState <> DataRowState.Deleted AndAlso drFatt.Item("Codice").ToString = drPrezziNew.Item("Codice").ToString Then
                            ' If a code appears more than once in the price table, the later row's
                            ' price wins, since the outer loop runs in table order.
                            currentPrezzoNew = CDec(drPrezziNew.Item("Prezzo"))
                            'Cerco le differenze di prezzo per modificarle nelle righe
                            If drFatt.Prezzo <> currentPrezzoNew Then
                                drFatt.Prezzo = currentPrezzoNew
                                'Ricalcolo il totale
                                Imponibile = drFatt.Prezzo * drFatt.Qta
                                TotaleRiga_Ricarico = Imponibile * UniquePercent(drFatt.Ricarico1, drFatt.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                                TotaleRiga = Imponibile + TotaleRiga_Ricarico
                                'Calcolo il totale dello sconto
                                TotaleRiga_Sconto = TotaleRiga * UniquePercent(drFatt.Sconto1, drFatt.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                                '----------------------------------------------------
                                drFatt.Totale = TotaleRiga - TotaleRiga_Sconto
                                'Calcolo il totale ivato della riga
                                TotaleRigaIvato = (drFatt.Totale * drFatt.PercIVA) / 100
                                drFatt.TotaleIvato = drFatt.Totale + TotaleRigaIvato
                            End If
                        End If
                    Next drFatt
                Next drPrezziNew
                'Updato il display
                Me.DisplayInfo()
                If WithMessage Then
                    Me.MessageEndRicalcolo()
                End If
            End If
        End If
    End Sub

#End Region

#Region " Export to Excel "

    ''' <summary>
    ''' Exports the lines in idRiga order with a fixed set of columns. GetChanges with Unchanged,
    ''' Added and Modified gives a copy of the table without deleted rows, and the CMRighe.Count
    ''' check before it ensures there is at least one line to copy. Constructing ExcelTool with the
    ''' table is the whole export call; the instance is not used afterwards.
    ''' </summary>
    Private Sub tbsExportExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbsExportExcel.Click
        DeltaLib.WaitCursor(True)

        If Me.CMRighe.Count = 0 Then
            DeltaLib.GeneralMsg("Non ci sono righe da esportare.")
        Else
            Dim dt As DataTable
            Dim dv As DataView = Me.DS.FattureRig.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
            dv.Sort = "idRiga"
            dt = dv.ToTable(False, "Codice", "Descrizione", "Testo", "UM", "Qta", "Prezzo", "Sconto1", "Sconto2", "Ricarico1", "Ricarico2", "PercIVA", "Totale", "TotaleIvato")

            Dim exxls As New ExcelTool(dt)
            exxls = Nothing

        End If

        DeltaLib.WaitCursor(False)

    End Sub

#End Region

#Region " Print "

    ''' <summary>
    ''' Prints only after ReportCheck accepts the report's company header, and runs EndEdit first so
    ''' that pending edits reach the tables. The report gets two tables, the header table and a
    ''' sorted copy of the live lines. It also gets eight parameters: the company parameters from
    ''' MainMod.CfgValues fill the leading slots, and slot 7 carries the description of the invoice
    ''' type. Errors are shown as a message.
    ''' </summary>
    Private Sub PrintFattura(ByVal ReportName As String)
        Dim Check As New ReportCheck
        '
        If Check.ValidHeaderAzienda(ReportName) Then
            Try
                If Me.CMRighe.Count = 0 Then
                    DeltaLib.GeneralMsg("Non ci sono righe da stampare.")
                Else
                    'hackrighe
                    Me.EndEdit()

                    ' Declares two elements, indices 0 and 1: the header table and the lines.
                    Dim lst(1) As System.Data.DataTable
                    lst(0) = Me.DS.Fatture
                    Dim dv As DataView = Me.DS.FattureRig.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
                    dv.Sort = "idRiga"
                    lst(1) = dv.ToTable
                    '
                    'Assegnamento dei parametri
                    Dim origAzPrms() As ReportParameter = MainMod.CfgValues.AzParameters
                    ' Eight parameter slots, indices 0 to 7.
                    Dim FtPrms(7) As ReportParameter
                    For i As Integer = 0 To origAzPrms.Length - 1
                        FtPrms(i) = origAzPrms(i)
                    Next
                    FtPrms(7) = New ReportParameter("Tipo", CType(cmbTipo.SelectedItem, FatturaTipi.FatturaTipo).Description)
                    '
                    Dim frm As FPrintPreview = New FPrintPreview(lst, MainMod.CfgValues.RepDir(ReportName), FtPrms)
                    frm.ShowDialog()
                    frm.Dispose()
                End If

            Catch ex As System.Exception
                DeltaLib.GeneralMsg(ex.Message)
            End Try
        Else
            DeltaLib.GeneralMsg("Non è possibile stampare " & Me.DocNameArt & ". La definizione di stampa è stata modificata.")
        End If
    End Sub


#End Region

#Region " Tab Selection Menu "

    Private Sub tsbDati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDati.Click
        Me.SelectTabPage(Me.tpDati, Me.tsbDati)
    End Sub

    Private Sub tsbCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClienti.Click
        Me.SelectTabPage(Me.tpCliente, Me.tsbClienti)
    End Sub

    Private Sub tsbVarie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbVarie.Click
        Me.SelectTabPage(Me.tpVarie, Me.tsbVarie)
    End Sub

    Private Sub tsbRighe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRighe.Click
        Me.SelectTabPage(Me.tpRighe, Me.tsbRighe)
    End Sub

    ''' <summary>
    ''' Unchecks all four tab buttons and then checks only tbs, so exactly one tool strip button
    ''' stays checked, the one matching the tab shown in TabCtrl.
    ''' </summary>
    Private Sub SelectTabPage(ByVal tp As TabPage, ByVal tbs As ToolStripButton)
        Me.TabCtrl.SelectedTab = tp
        Me.tsbClienti.Checked = False
        Me.tsbDati.Checked = False
        Me.tsbVarie.Checked = False
        Me.tsbRighe.Checked = False
        tbs.Checked = True
        tbs.CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' Places the tab control relative to the tool strip width and opens the form on the data tab.
    ''' </summary>
    Private Sub frmFattura_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TabCtrl.Left = Me.TStripGeneral.Width - 23
        Me.SelectTabPage(Me.tpDati, Me.tsbDati)
    End Sub

#End Region

    ''' <summary>
    ''' Only sums the stored line totals again; the lines themselves are not recomputed.
    ''' </summary>
    Private Sub btnRicalcola_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRicalcola.Click
        Me.DisplayInfo()
        Me.MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Shared confirmation for the recalculation actions; RicalcolaPrezzi shows it only when
    ''' WithMessage is True.
    ''' </summary>
    Private Sub MessageEndRicalcolo()
        DeltaLib.GeneralMsg("Fattura ricalcolata.")
    End Sub

    ''' <summary>
    ''' DocName follows the type description, so captions and messages use the chosen type's name.
    ''' </summary>
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        Me.lblCaption.Text = CType(Me.cmbTipo.SelectedItem, FatturaTipi.FatturaTipo).Description
        Me.DocName = Me.lblCaption.Text
        Me.ChangeCaption(Me.dgbNumero.Text, Me.dgbAnno.Text)
    End Sub

    ''' <summary>
    ''' Asks DD for the first free number in the year shown in dgbAnno; the bound header row takes
    ''' the new number.
    ''' </summary>
    Private Sub btnNextNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextNumber.Click
        Me.dgbNumero.AsInt32 = Me.DD.NextFreeNumber(Me.dgbAnno.AsInt32)
    End Sub

    ''' <summary>
    ''' The two print items differ only in the report file they pass to PrintFattura.
    ''' </summary>
    Private Sub mnuPrintFatturaConCodici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintFatturaConCodici.Click
        Me.PrintFattura("Fattura2.rdlc")
    End Sub

    Private Sub mnuPrintFatturaSenzaCodici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintFatturaSenzaCodici.Click
        Me.PrintFattura("Fattura1.rdlc")
    End Sub

#Region " Duplica "

    ''' <summary>
    ''' Each duplicate item passes this form's dataset to the base DuplicaDoc; the other two items
    ''' also pass the target document type.
    ''' </summary>
    Private Sub ComeFatturaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComeFatturaToolStripMenuItem.Click
        Me.DuplicaDoc(Me.DS)
    End Sub

    Private Sub ComePreventivoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComePreventivoToolStripMenuItem.Click
        Me.DuplicaDoc(Me.DS, ChildTypes.Preventivo)
    End Sub

    Private Sub ComeDichiarazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComeDichiarazioneToolStripMenuItem.Click
        Me.DuplicaDoc(Me.DS, ChildTypes.Dichiarazione)
    End Sub

#End Region

#Region " Copy Rows "

    Private Sub tsbCopyRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopyRows.Click
        Me.CopyRows()
    End Sub

    Private Sub tsbInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInvertiSelezione.Click
        Me.InvertiSelezione()
    End Sub

    Private Sub tsbSelDeselAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSelDeselAll.Click
        Me.SelDeselAll()
    End Sub

#End Region

#Region " Esporta in a formato XML "

    ''' <summary>
    ''' Export requires a saved document: a refused or failed save ends it, and so does an empty
    ''' file name. WriteXml writes the whole dataset, header and lines, and the user is told whether
    ''' it succeeded or failed.
    ''' </summary>
    Private Sub tsbEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEsporta.Click
        If MessageBox.Show("Prima di esportare è necessario salvare i dati. Vuoi proseguire salvando i dati?", "Esportazione documento", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            If Not Me.SaveData() Then Return
            '
            Dim fn As String = MainMod.GetImportExportFileName(FileActions.Export, ChildTypes.Fattura)
            If fn <> "" Then
                Try
                    Me.DS.WriteXml(fn)
                    MessageBox.Show("Esportazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'esportazione del file.{0}{1}", vbNewLine, ex.Message))
                End Try
            End If
        End If
    End Sub

#End Region

#Region " Importa da formato XML"

    ''' <summary>
    ''' Reachable only while tsbImporta is enabled, which the code allows only for unsaved
    ''' documents. ReadXml loads the file's data into DS, then the header row at index 0 is marked
    ''' deleted before the totals are refreshed. Any failure is reported, together with its message.
    ''' </summary>
    Private Sub tsbImporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImporta.Click
        If MessageBox.Show("L'importazione sostituirà tutti i dati di questo documento con i dati importati. Vuoi proseguire?", "Importazione documento", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim fn As String = MainMod.GetImportExportFileName(FileActions.Import, ChildTypes.Fattura)
            If fn <> "" Then
                Try
                    Dim settings As New XmlReaderSettings()
                    ' With DTDs prohibited and no resolver, the reader does not fetch external
                    ' entities or documents named in the file.
                    settings.DtdProcessing = DtdProcessing.Prohibit
                    settings.XmlResolver = Nothing
                    Using xr As XmlReader = XmlReader.Create(fn, settings)
                        Me.DS.ReadXml(xr)
                    End Using
                    Me.DS.Fatture.Rows(0).Delete()
                    Me.DisplayInfo()
                    MessageBox.Show("Importazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'importazione del file.{0}{1}", vbNewLine, ex.Message))
                End Try
            End If
        End If
    End Sub

#End Region

End Class
