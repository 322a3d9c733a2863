' Edits the customer part of a document header: a name combo and thirteen text boxes are bound to
' the first table of the document's DataSet, while the combo's drop-down list comes from
' OCliente.DTClienti. Init must run before anything else, because it stores the DataDocument and
' CurrencyManager that SetBind and CurrentTesta depend on. Every edit passes through
' ClientiTextChanged to SetButtonCli, which looks up the typed name in the customer list and sets
' the mode and enabled state of the two buttons. The load button copies the list row into the
' panel, or clears the panel, and commits the header row. The refresh button adds or updates the
' list entry and raises ClienteChanged.
Option Explicit On
Public Class Cliente
#Region "Proprietà"
    ''' <summary>
    ''' Raised only after OCliente.Update or OCliente.Insert reports success, so listeners learn
    ''' that the customer list has changed.
    ''' </summary>
    Protected Friend Event ClienteChanged()
    ''' <summary>
    ''' Set in the Load event. DataCliModified reads it to pick what it compares against the list
    ''' row: the header row before the panel has loaded, and the text boxes after.
    ''' </summary>
    Private Loaded As Boolean = False
    Private DSDoc As DataSet
    Private mlblClienti As Label
    Private mDD As DataDocument
    Private mCMTesta As CurrencyManager
    ''' <summary>
    ''' Setting this also caches the document's DataSet in DSDoc, and SetBind binds to that
    ''' DataSet's first table. It must therefore be set before SetBind runs.
    ''' </summary>
    Friend Property DD() As DataDocument
        Get
            Return mDD
        End Get
        Set(ByVal value As DataDocument)
            mDD = value
            DSDoc = mDD.DSDoc
        End Set
    End Property
    ''' <summary>
    ''' The manager over the header rows. CurrentTesta reads its current position, and the load
    ''' button commits its pending edit.
    ''' </summary>
    Friend Property CMTesta() As CurrencyManager
        Get
            Return mCMTesta
        End Get
        Set(ByVal value As CurrencyManager)
            mCMTesta = value
        End Set
    End Property

    ''' <summary>
    ''' The combo's text, which can be a typed name that matches no row in the customer list.
    ''' </summary>
    Friend ReadOnly Property Denominazione() As String
        Get
            Return cmbCliente.Text
        End Get
    End Property
    Friend Property lblCliente() As System.Windows.Forms.Label
        Get
            Return mlblClienti
        End Get
        Set(ByVal value As System.Windows.Forms.Label)
            mlblClienti = value
        End Set
    End Property
#End Region
#Region "Initialize"
    ''' <summary>
    ''' Init's order matters. DD must be assigned before SetBind reads DSDoc, and CMTesta before any
    ''' handler calls CurrentTesta. The label is optional; when it is given, it mirrors the customer
    ''' name.
    ''' </summary>
    Friend Sub Init(ByVal DD As DataDocument, ByVal CMTesta As CurrencyManager, Optional ByVal lblCliente As Label = Nothing)
        Me.DD = DD
        Me.CMTesta = CMTesta
        Me.lblCliente = lblCliente

        ' DropDown style lets the user type a new name that is not in the list, while autocomplete
        ' suggests names from the list items.
        cmbCliente.DropDownStyle = ComboBoxStyle.DropDown
        cmbCliente.DisplayMember = "Denominazione"
        cmbCliente.ValueMember = "ID"
        cmbCliente.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cmbCliente.AutoCompleteSource = AutoCompleteSource.ListItems
        cmbCliente.DataSource = OCliente.DTClienti

        SetBind()
        ' An empty box selects no customer, so that picking the first one is a change: Mono keeps
        ' the first item selected after DataSource is set, also while the bound Text is empty.
        If cmbCliente.Text = String.Empty Then cmbCliente.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Binds the Text of the combo and of each field box to the column of the same name in the
    ''' header table, so that typing writes into the current header row.
    ''' </summary>
    Protected Friend Sub SetBind()
        Dim DTclienti As New DSClienti.ClientiDataTable
        ' The typed customer table is created only to read the name column's MaxLength. That limit
        ' goes on the combo, so a typed name cannot exceed what the list column holds.
        Dim maxLen As Integer = DTclienti.DenominazioneColumn.MaxLength
        DTclienti = Nothing

        With DSDoc.Tables(0)
            cmbCliente.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Denominazione"))
            cmbCliente.MaxLength = maxLen
            CAPTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "CAP"))
            IndirizzoTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Indirizzo"))
            CittaTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Citta"))
            ProvinciaTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Provincia"))
            ComuneTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Comune"))
            CodiceFiscaleTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "CodiceFiscale"))
            IVATextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "IVA"))
            NoteTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Nota"))
            TelefonoTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Telefono"))
            CellulareTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Cellulare"))
            EmailTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Email"))
            FaxTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "fax"))
            PagamentoTextBox.DataBindings.Add(New Binding("Text", DSDoc.Tables(0), "Pagamento"))
        End With
    End Sub
    ''' <summary>
    ''' Returns the header row at the manager's current position. The cast assumes the manager is
    ''' bound to a DataView, which yields DataRowView items.
    ''' </summary>
    Protected Friend Function CurrentTesta() As DataRow
        Return CType(Me.CMTesta.Current, DataRowView).Row
    End Function
#End Region
#Region "Fields Event"
    Public Sub New()
        InitializeComponent()
        ' LostFocus, TextChanged and every field box share one handler, so the button state is
        ' recomputed after each keystroke and again when the combo loses focus.
        AddHandler cmbCliente.LostFocus, AddressOf ClientiTextChanged
        AddHandler cmbCliente.TextChanged, AddressOf ClientiTextChanged
        ' A pick from the list: Mono raises no TextChanged when the pick gives back the combo's
        ' earlier text, as it does for the first customer picked into an empty box.
        AddHandler cmbCliente.SelectionChangeCommitted, AddressOf ClientiTextChanged
        AddHandler CittaTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler CAPTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler IndirizzoTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler ProvinciaTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler ComuneTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler CodiceFiscaleTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler IVATextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler TelefonoTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler CellulareTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler EmailTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler FaxTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler PagamentoTextBox.TextChanged, AddressOf ClientiTextChanged
        AddHandler NoteTextBox.TextChanged, AddressOf ClientiTextChanged
    End Sub

    ''' <summary>
    ''' Copies the combo text into the optional label, then re-evaluates the buttons. Rebind later
    ''' restores the name from this label.
    ''' </summary>
    Private Sub ClientiTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not lblCliente Is Nothing Then
            lblCliente.Text = cmbCliente.Text
        End If
        Me.SetButtonCli()
    End Sub
#End Region
#Region "SetButton"
    ''' <summary>
    ''' True only when every one of the thirteen field boxes is blank after trimming. The name combo
    ''' is not part of this check.
    ''' </summary>
    Private Function AllClienteFieldEmpty() As Boolean
        If CAPTextBox.Text.Trim = String.Empty And _
            IndirizzoTextBox.Text.Trim = String.Empty And _
            CittaTextBox.Text.Trim = String.Empty And _
            ProvinciaTextBox.Text.Trim = String.Empty And _
            ComuneTextBox.Text.Trim = String.Empty And _
            CodiceFiscaleTextBox.Text.Trim = String.Empty And _
            IVATextBox.Text.Trim = String.Empty And _
            TelefonoTextBox.Text.Trim = String.Empty And _
            CellulareTextBox.Text.Trim = String.Empty And _
            EmailTextBox.Text.Trim = String.Empty And _
            FaxTextBox.Text.Trim = String.Empty And _
            PagamentoTextBox.Text.Trim = String.Empty And _
            NoteTextBox.Text.Trim = String.Empty Then
            Return True
        Else
            Return False
        End If
    End Function
    
    ''' <summary>
    ''' Returns the first customer-list row whose name equals the trimmed combo text, or Nothing if
    ''' none matches. Single quotes are doubled for the Select filter, so a name such as D'Amico
    ''' becomes Denominazione='D''Amico'.
    ''' </summary>
    Private Function CheckClienteNew() As DataRow
        Dim ResRow As DataRow = Nothing
        Dim rows() As DataRow = OCliente.DTClienti.Select("Denominazione='" & cmbCliente.Text.Trim.Replace("'", "''") & "'")
        If rows.Length > 0 Then
            ResRow = rows(0)
        End If
        Return ResRow
    End Function

    ''' <summary>
    ''' Without a matching list row, the button clears the boxes; with one, it fills them from that
    ''' row. Each assignment fires ClientiTextChanged, but the last two lines leave both buttons
    ''' disabled, because the panel now equals the list row or is blank.
    ''' </summary>
    Private Sub btnLoadCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadCliente.Click
        Dim CliRow As DataRow = CheckClienteNew()
        If CliRow Is Nothing Then
            CAPTextBox.Text = ""
            IndirizzoTextBox.Text = ""
            CittaTextBox.Text = ""
            ProvinciaTextBox.Text = ""
            ComuneTextBox.Text = ""
            CodiceFiscaleTextBox.Text = ""
            IVATextBox.Text = ""
            TelefonoTextBox.Text = ""
            CellulareTextBox.Text = ""
            EmailTextBox.Text = ""
            FaxTextBox.Text = ""
            PagamentoTextBox.Text = ""
            NoteTextBox.Text = ""
        Else
            CAPTextBox.Text = CliRow.Item("CAP").ToString
            IndirizzoTextBox.Text = CliRow.Item("Indirizzo").ToString
            CittaTextBox.Text = CliRow.Item("Citta").ToString
            ProvinciaTextBox.Text = CliRow.Item("Provincia").ToString
            ComuneTextBox.Text = CliRow.Item("Comune").ToString
            CodiceFiscaleTextBox.Text = CliRow.Item("CodiceFiscale").ToString
            IVATextBox.Text = CliRow.Item("IVA").ToString
            TelefonoTextBox.Text = CliRow.Item("Telefono").ToString
            CellulareTextBox.Text = CliRow.Item("Cellulare").ToString
            EmailTextBox.Text = CliRow.Item("Email").ToString
            FaxTextBox.Text = CliRow.Item("Fax").ToString
            PagamentoTextBox.Text = CliRow.Item("Pagamento").ToString
            NoteTextBox.Text = CliRow.Item("Nota").ToString
        End If
        ' Commits the text box values into the bound header row, so the row that CurrentTesta
        ' returns matches what the panel now shows. Mono's EndCurrentEdit does not read the
        ' controls back, so the panel's bindings write their values first.
        For Each b As Binding In Me.CMTesta.Bindings
            ' Only bindings whose control lies inside this panel are written. Other controls bound
            ' through the same manager are left alone.
            If Me.Contains(b.Control) Then b.WriteValue()
        Next
        Me.CMTesta.EndCurrentEdit()
        btnLoadCliente.Enabled = False
        btnRefreshCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' The Tag holds the mode last set by SetRefreshButtonCli: "MOD" updates the matching list row,
    ''' and anything else inserts a new customer built from the header row.
    ''' </summary>
    Private Sub btnRefreshCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCliente.Click
        ' The name is captured first, because reassigning the combo's DataSource below can change
        ' its text.
        Dim actCliente As String = cmbCliente.Text
        Dim index As Integer

        If btnRefreshCliente.Tag.ToString() = "MOD" Then
            If MessageBox.Show(String.Format("Sei sicuro di cambiare i dati di '{0}' presente nella tua lista clienti, con questi?", CurrentTesta.Item("Denominazione").ToString), _
                               Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question _
                               ) = DialogResult.Yes Then

                ' The customer ID comes from the list row that matches the typed name.
                If OCliente.Update(CInt(CheckClienteNew().Item("ID")), CurrentTesta) Then
                    btnRefreshCliente.Enabled = False
                    btnLoadCliente.Enabled = False
                    RaiseEvent ClienteChanged()
                End If

                ' Reloads the combo list so it includes the change. The captured name is then
                ' written back into the header row and the combo, so whatever item the reload
                ' selects does not replace it.
                cmbCliente.DataSource = OCliente.DTClienti
                CurrentTesta.Item("Denominazione") = actCliente
                cmbCliente.Text = actCliente
            End If
        Else
            If MessageBox.Show(String.Format("Vuoi aggiungere il nuovo cliente '{0}' nella tua lista clienti?", cmbCliente.Text), _
                               Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question _
                               ) = DialogResult.Yes Then
                index = OCliente.Insert(CurrentTesta)
                ' Only a positive result from Insert counts as success; otherwise the buttons stay
                ' as they were and no event is raised.
                If index > 0 Then
                    btnRefreshCliente.Enabled = False
                    btnLoadCliente.Enabled = False
                    RaiseEvent ClienteChanged()
                End If

                cmbCliente.DataSource = OCliente.DTClienti
                CurrentTesta.Item("Denominazione") = actCliente
                cmbCliente.Text = actCliente
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the customer list into the combo. If a label exists, restores its last mirrored name
    ''' into the header row and the combo, then recomputes the buttons.
    ''' </summary>
    Protected Friend Sub Rebind()
        cmbCliente.DataSource = OCliente.DTClienti
        If Not lblCliente Is Nothing Then
            CurrentTesta.Item("Denominazione") = lblCliente.Text
            cmbCliente.Text = lblCliente.Text
        End If
        SetButtonCli()
    End Sub

    ''' <summary>
    ''' Empty name: both buttons off. Unknown name: NEW mode; add is enabled, and clear is enabled
    ''' only when some field has text. Known name: MOD mode; both stay off unless the fields differ
    ''' from the list row. For example, if the list has CAP 00100 and the box shows 00118, load is
    ''' enabled, and refresh is enabled too unless every field is blank.
    ''' </summary>
    Private Sub SetButtonCli()
        If cmbCliente.Text = String.Empty Then
            btnLoadCliente.Enabled = False
            btnRefreshCliente.Enabled = False
            Exit Sub
        End If

        Dim CliRow As DataRow = CheckClienteNew()
        If CliRow Is Nothing Then
            SetRefreshButtonCli(True)

            If Me.AllClienteFieldEmpty Then
                btnLoadCliente.Enabled = False
            Else
                btnLoadCliente.Enabled = True
            End If
            btnRefreshCliente.Enabled = True
        Else
            SetRefreshButtonCli(False)
            If DataCliModified(CliRow) Then
                btnLoadCliente.Enabled = True
                If Not AllClienteFieldEmpty() Then
                    btnRefreshCliente.Enabled = True
                Else
                    btnRefreshCliente.Enabled = False
                End If
            Else
                btnLoadCliente.Enabled = False
                btnRefreshCliente.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True if any of the thirteen fields differs from the list row dr. After Load, the
    ''' trimmed box text is compared; before Load, the header row values are compared, since the
    ''' boxes may not yet show them.
    ''' </summary>
    Private Function DataCliModified(ByVal dr As DataRow) As Boolean
        If Loaded Then
            If Not CAPTextBox.Text.Trim = dr.Item("CAP").ToString Or _
                Not IndirizzoTextBox.Text.Trim = dr.Item("Indirizzo").ToString Or _
                Not CittaTextBox.Text.Trim = dr.Item("Citta").ToString Or _
                Not ProvinciaTextBox.Text.Trim = dr.Item("Provincia").ToString Or _
                Not ComuneTextBox.Text.Trim = dr.Item("Comune").ToString Or _
                Not CodiceFiscaleTextBox.Text.Trim = dr.Item("CodiceFiscale").ToString Or _
                Not IVATextBox.Text.Trim = dr.Item("IVA").ToString Or _
                Not TelefonoTextBox.Text.Trim = dr.Item("Telefono").ToString Or _
                Not CellulareTextBox.Text.Trim = dr.Item("Cellulare").ToString Or _
                Not EmailTextBox.Text.Trim = dr.Item("Email").ToString Or _
                Not FaxTextBox.Text.Trim = dr.Item("Fax").ToString Or _
                Not PagamentoTextBox.Text.Trim = dr.Item("Pagamento").ToString Or _
                Not NoteTextBox.Text.Trim = dr.Item("Nota").ToString Then
                Return True
            Else
                Return False
            End If
        Else
            If Not CurrentTesta.Item("CAP").ToString = dr.Item("CAP").ToString Or _
                Not CurrentTesta.Item("Indirizzo").ToString = dr.Item("Indirizzo").ToString Or _
                Not CurrentTesta.Item("Citta").ToString = dr.Item("Citta").ToString Or _
                Not CurrentTesta.Item("Provincia").ToString = dr.Item("Provincia").ToString Or _
                Not CurrentTesta.Item("Comune").ToString = dr.Item("Comune").ToString Or _
                Not CurrentTesta.Item("CodiceFiscale").ToString = dr.Item("CodiceFiscale").ToString Or _
                Not CurrentTesta.Item("IVA").ToString = dr.Item("IVA").ToString Or _
                Not CurrentTesta.Item("Telefono").ToString = dr.Item("Telefono").ToString Or _
                Not CurrentTesta.Item("Cellulare").ToString = dr.Item("Cellulare").ToString Or _
                Not CurrentTesta.Item("Email").ToString = dr.Item("Email").ToString Or _
                Not CurrentTesta.Item("Fax").ToString = dr.Item("Fax").ToString Or _
                Not CurrentTesta.Item("Pagamento").ToString = dr.Item("Pagamento").ToString Or _
                Not CurrentTesta.Item("Nota").ToString = dr.Item("Nota").ToString Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Switches both buttons between the add/clear set (NEW) and the update/load set (MOD): text,
    ''' image and tooltip. It also stores the mode in the refresh button's Tag, which the refresh
    ''' click reads.
    ''' </summary>
    Private Sub SetRefreshButtonCli(ByVal NewCli As Boolean)
        Dim RefreshText As String
        Dim RefreshTip As String
        Dim LoadText As String
        Dim LoadTip As String

        If NewCli Then
            RefreshText = "Aggiungi il nuovo cliente alla lista clienti"
            RefreshTip = "Aggiungi il nuovo cliente alla lista dei tuoi clienti"
            btnRefreshCliente.Image = My.Resources.Add
            btnRefreshCliente.Tag = "NEW"

            LoadText = "Svuota i dati cliente"
            LoadTip = "Azzera i campi relativi al cliente solo in questa finestra"
            btnLoadCliente.Image = My.Resources.Svuota
        Else
            RefreshText = "Aggiorna i dati nella lista clienti"
            RefreshTip = "Aggiorna i dati presenti nella lista dei tuoi clienti, con quelli impostati in questa finestra"
            btnRefreshCliente.Image = My.Resources.Refresh
            btnRefreshCliente.Tag = "MOD"

            LoadText = "Carica i dati cliente"
            LoadTip = "Carica i dati cliente copiandoli dalla lista dei tuoi clienti"
            btnLoadCliente.Image = My.Resources.Load
        End If
        btnRefreshCliente.Text = RefreshText
        TTip.SetToolTip(btnRefreshCliente, RefreshTip)

        btnLoadCliente.Text = LoadText
        TTip.SetToolTip(btnLoadCliente, LoadTip)
    End Sub

#End Region

    ''' <summary>
    ''' From this point on, DataCliModified compares against what the text boxes show.
    ''' </summary>
    Private Sub Cliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Loaded = True
    End Sub
End Class
