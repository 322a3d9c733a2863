Partial Public Class frmDichiarazione
    Inherits DI.FormDoc

    ''' <summary>
    ''' Every public constructor chains here first. It creates DD and hands the grid, the customer
    ''' control and the combo button to the base form. DS is not loaded yet.
    ''' </summary>
    Private Sub New()

        'Aggiunta chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().

        ChildType = ChildTypes.Dichiarazione

        ' DD must exist before the public constructors call Refill or Duplica on it. DataDoc and
        ' DD refer to the same object.
        DD = New DichData
        DataDoc = DD
        DataGridViewDefault = dgv
        stlMsg.Text = "Caricamento " & DocName & "..."
        dgbAnno.ShowThousandSeparator = False
        ControlCliente = ctrlCliente
        ToolStripButtonComboDocs = tsbComboDocs
    End Sub


    ''' <summary>
    ''' The code treats an IDDocumento of -1 as a new document. For a new document the number is
    ''' checked and import is enabled; otherwise import is disabled.
    ''' </summary>
    Public Sub New(ByVal IDDocumento As Integer)

        Me.New()
        IDDoc = IDDocumento
        Try

            ' DS must be loaded before Init, because SetBind binds every control to the DS tables.
            DS = CType(DD.Refill(IDDoc), DSDich)

            Init()
            If IDDoc = -1 Then
                ' CheckNumber receives the proposed number and year of header row 0, and its
                ' result replaces the number.
                DS.Dichiarazioni(0).Numero = CheckNumber(DS.Dichiarazioni(0).Numero, DS.Dichiarazioni(0).Anno)
                tsbImporta.Enabled = True 'importa
            Else
                tsbImporta.Enabled = False
            End If
        Catch ex As Exception

            ' Only the message of the failure is passed on to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A duplicate is always saved as a new document, whatever its source. So IDDoc is -1, import
    ''' is enabled and the copied number goes through CheckNumber.
    ''' </summary>
    Public Sub New(ByVal DSDoc As DSDich)

        Me.New()
        IDDoc = -1
        tsbImporta.Enabled = True 'importa


        Try
            DS = CType(DD.Duplica(DSDoc), DSDich)
            Init()
            DS.Dichiarazioni(0).Numero = CheckNumber(DS.Dichiarazioni(0).Numero, DS.Dichiarazioni(0).Anno)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' New(-1) first loads and binds an empty new declaration. CopyPreventivo then fills DD from
    ''' the estimate after Init has run, so the data it copies is already bound.
    ''' </summary>
    Public Sub New(ByVal DSPreventivo As DSPreventivo)
        Me.New(-1)
        DD.CopyPreventivo(DSPreventivo)

    End Sub


    ''' <summary>
    ''' Same order as the estimate constructor, with the copy taken from an invoice.
    ''' </summary>
    Public Sub New(ByVal DSFattura As DSFattura)
        Me.New(-1)
        DD.CopyFattura(DSFattura)
    End Sub


    ''' <summary>
    ''' Init runs once per constructor, after DS is set. SetBind adds bindings, and adding a second
    ''' binding for the same control property throws.
    ''' </summary>
    Protected Friend Overrides Sub Init()
        MyBase.Init()

        Try
            SetBind()
            SetMaxLength(Me)

            Dim RowTestaD As DataRow = CurrentTesta()

            If IDDoc = -1 Then
                ' For example, with Numero 7 the caption reads "Nuova", DocName, then 7, a dash
                ' and the Anno value.
                Me.Text = String.Format("Nuova " & DocName & " {0}-{1}", RowTestaD.Item("Numero").ToString, RowTestaD.Item("Anno").ToString)
            Else
                Me.Text = String.Format("{0} {1}-{2}", DocName, RowTestaD.Item("Numero").ToString, RowTestaD.Item("Anno").ToString)
            End If


            ' These handlers keep the StampaProdotti flag and its checkbox in step with whether
            ' any product rows exist. The direct call sets the starting state for the rows just
            ' loaded.
            AddHandler DS.DichProdotti.RowDeleted, AddressOf Me.EnablePrintProdotti
            AddHandler DS.DichProdotti.RowChanged, AddressOf Me.EnablePrintProdotti
            EnablePrintProdotti(Nothing, Nothing)
            stlMsg.Text = StatusMsg

        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Protected Friend Overrides Sub SetBind()
        dgv.DataSource = DS.DichProdotti
        dgbNumero.DataBindings.Add(New Binding("AsInt32", DS.Dichiarazioni, "Numero"))
        dtpData.DataBindings.Add(New Binding("Value", DS.Dichiarazioni, "Data"))
        dgbAnno.DataBindings.Add(New Binding("AsInt32", DS.Dichiarazioni, "Anno"))
        CommittenteTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "Committente"))
        NotaTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "NotaDich"))
        txtRifFatture.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "RifFatture"))
        txtRifPreventivi.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "RifPreventivi"))
        StampaCopertinaCheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "StampaCopertina"))
        StampaModuloCheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "StampaModulo"))
        StampaLegendaCheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "StampaLegenda"))
        StampaProdottiCheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "StampaProdotti"))
        FileAllegatoTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "FileAllegato"))
        NumCopieDigitBox.DataBindings.Add(New Binding("AsInt32", DS.Dichiarazioni, "NumCopie"))
        Allegati1CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati1"))
        Allegati2CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati2"))
        Allegati3CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati3"))
        Allegati4CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati4"))
        Allegati5CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati5"))
        Allegati6CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Allegati6"))
        RiferimentiPrecedentiTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "RiferimentiPrecedenti"))
        ' Each dependent field starts enabled only when its checkbox, just bound, is checked. The
        ' CheckedChanged handlers keep this rule afterwards.
        RiferimentiPrecedentiTextBox.Enabled = Allegati4CheckBox.Checked
        AllegatiFacoltativiTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "AllegatiFacoltativi"))

        Dichiarazione1CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Dichiarazione1"))
        Dichiarazione2CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Dichiarazione2"))
        Dichiarazione3CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Dichiarazione3"))
        Dichiarazione4CheckBox.DataBindings.Add(New Binding("Checked", DS.Dichiarazioni, "Dichiarazione4"))
        RispettatoTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "Rispettato"))
        RispettatoTextBox.Enabled = Dichiarazione1CheckBox.Checked
        ImpiegoTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "Impiego"))
        ImpiegoTextBox.Enabled = Dichiarazione2CheckBox.Checked

        cmbTipoImpianto.DataBindings.Add(New Binding("SelectedValue", DS.Dichiarazioni, "TipoImpianto"))
        ' LoadDefaultList receives the fixed choices together with the value stored in row 0, so
        ' Dichiarazioni must have a row at this point.
        cmbTipoImpianto.LoadDefaultList({"Nuovo impianto", "Trasformazione", "Ampliamento", "Manutenzione straordinaria"}, DS.Dichiarazioni.Rows(0).Item("TipoImpianto").ToString())
        cmbUso.DataBindings.Add(New Binding("SelectedValue", DS.Dichiarazioni, "UsoEdificio"))
        cmbUso.LoadDefaultList({"Industriale", "Civile", "Commercio", "Altri usi"}, DS.Dichiarazioni.Rows(0).Item("UsoEdificio").ToString())

        DescImpiantoTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "DescImpianto"))

        ComuneInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "ComuneInst"))
        ProvInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "ProvInst"))
        IndirizzoInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "IndirizzoInst"))
        NumeroCivicoInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "NumeroCivicoInst"))
        ScalaInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "ScalaInst"))
        PianoInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "PianoInst"))
        InternoInstTextBox.DataBindings.Add(New Binding("Text", DS.Dichiarazioni, "InternoInst"))

        ' Sorting on idRiga makes grid positions follow row numbers. The move handlers rely on a
        ' row's position being idRiga - 1.
        DS.DichProdotti.DefaultView.Sort = "idRiga" 'ordina i Dataview
        ' The CurrencyManagers come from the same BindingContext as the controls, so their
        ' positions match what the controls show.
        CMRighe = CType(Me.BindingContext(dgv.DataSource), CurrencyManager)
        CMTesta = CType(Me.BindingContext(DS.Dichiarazioni), CurrencyManager)
        CMClienti = CType(Me.BindingContext(MainMod.OCliente.DTClienti), CurrencyManager)
        ctrlCliente.Init(DD, CMTesta, Nothing)

    End Sub

    Protected Friend Overrides Function SaveData() As Boolean
        Dim ret As Boolean = False
        ' Validate and EndEdit push pending control and grid edits into DS before the checks and
        ' the save.
        Me.Validate()
        Me.EndEdit()
        ' When validation fails, nothing is saved. The function then reaches its end without a
        ' Return and yields False.
        If ValidateData() Then
            DeltaLib.WaitCursor(True)
            Dim RigaD As DataRow = CurrentTesta()
            If DD.Update() Then
                ret = True
                ' The header's ID is read back after Update, so IDDoc stops being -1. Import is
                ' then disabled and dtpData no longer renumbers.
                IDDoc = CType(RigaD.Item("ID"), Integer)
                tsbImporta.Enabled = False 'importa
            End If

            DeltaLib.WaitCursor(False)
            Return ret
        End If
    End Function


    Protected Friend Overrides Function ValidateData() As Boolean

        ' Each later check is guarded by ret, so only the first failure shows a message and gets
        ' focus.
        Dim ret As Boolean = True
        If CommittenteTextBox.Text = String.Empty Then
            Me.Focus()
            CommittenteTextBox.Focus()
            DeltaLib.GeneralMsg("Inserire un nome di committente valido.")
            ret = False
        End If
        If ret AndAlso dgbNumero.AsInt32 = 0 Then
            Me.Focus()
            DeltaLib.GeneralMsg("Inserire un numero di " & DocName & " valido.")
            dgbNumero.Focus()
            ret = False
        End If
        If ret AndAlso cmbTipoImpianto.Text = String.Empty Then
            Me.Focus()
            SelectTabPage(tpImpianto, tsbImpianto)
            DeltaLib.GeneralMsg("Selezionare o scrivere un tipo di impianto.")
            cmbTipoImpianto.ShowDropDown()
            ret = False
        End If

        If ret AndAlso cmbUso.Text = String.Empty Then
            Me.Focus()
            SelectTabPage(tpImpianto, tsbImpianto)
            DeltaLib.GeneralMsg("Selezionare l'uso a cui è adibito l'edificio.")
            cmbUso.ShowDropDown()
            ret = False
        End If

        Return ret

    End Function

    Protected Friend Overrides ReadOnly Property Number() As String
        Get
            ' Year text and number are joined with no separator. For example, an Anno text of "24"
            ' and number 5 give "245".
            Return dgbAnno.Text + dgbNumero.AsInt32.ToString
        End Get
    End Property

    ''' <summary>
    ''' Rows are appended in order, and LastRiga is recomputed on each pass. For example, with rows
    ''' 1 to 3 and two new codes, the new rows get 4 and 5. With StopDuplicate set, a code already
    ''' in the list is skipped.
    ''' </summary>
    Friend Overrides Sub AddListinoRows(ByVal drListino() As DataRow, ByVal StopDuplicate As Boolean)
        Dim IsDuplicate As Boolean = False
        Dim ATLeastOneDuplicate As Boolean = False

        For Each drList As DataRow In drListino

            IsDuplicate = False
            If StopDuplicate Then
                For Each dr As DataRow In DS.DichProdotti.Rows
                    ' Deleted rows are skipped because reading their values throws. Rows added
                    ' earlier in this call are already in the table, so the list's own repeats are
                    ' caught too.
                    If dr.RowState <> DataRowState.Deleted AndAlso dr.Item("Codice").ToString = drList("Codice").ToString Then
                        IsDuplicate = True
                        Exit For
                    End If
                Next
            End If
            If Not IsDuplicate Then
                ' AddNew makes the new row current, so CurrentRiga returns it. EndCurrentEdit then
                ' commits it to the table.
                CMRighe.AddNew()
                Dim CurrRigaD As DSDich.DichProdottiRow = CType(CurrentRiga(), DSDich.DichProdottiRow)
                CurrRigaD.idRiga = LastRiga() + 1
                CurrRigaD.idDichiarazione = IDDoc
                CurrRigaD.Qta = CType(drList.Item("Qta"), Decimal)
                CurrRigaD.Descrizione = drList.Item("Descrizione").ToString
                CurrRigaD.Codice = drList.Item("Codice").ToString
                CurrRigaD.UM = drList.Item("UM").ToString
                CMRighe.EndCurrentEdit()
            Else
                ATLeastOneDuplicate = True
            End If 'IsDuplicate
        Next

        SelectTabPage(tpProdotti, tsbProdotti)
        If ATLeastOneDuplicate Then
            DeltaLib.GeneralMsg("Alcune righe non sono state inserite perchè già presenti in " & DocName & ".")
        End If
    End Sub

    Private Sub frmDichiarazione_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Loaded becomes True only on activation, so date changes made while binding during load
        ' do not renumber the document.
        Loaded = True
    End Sub

    Private Sub frmDichiarazione_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending edits are committed first so that HasChanges counts them.
        EndEdit()
        If DD.HasChanges() Then

            Select Case MessageBox.Show("Vuoi salvare " & DocNameArt & " Nr. " & dgbNumero.Text & " - " & dtpData.Value.Year.ToString & " ?", _
                                                Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    ' If Yes is chosen and the save fails, the form stays open, as it does on
                    ' Cancel. No closes the form and discards the changes.
                    If Not SaveData() Then e.Cancel = True
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select

        End If
        ' CloseAbort receives the outcome in every case, including False when there was nothing to
        ' save.
        MainMod.CloseAbort = e.Cancel
    End Sub


    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        ' Only for a new document after loading: when the date moves to a year other than Anno,
        ' the number becomes NextNumDoc of that year. Anno then follows the date's year for every
        ' document.
        If Loaded AndAlso IDDoc = -1 Then
            If dtpData.Value.Year <> dgbAnno.AsInt32 Then dgbNumero.AsInt32 = DD.NextNumDoc(dtpData.Value.Year)
        End If
        dgbAnno.AsInt32 = dtpData.Value.Year
    End Sub

End Class
