Partial Class frmDichiarazione
    Inherits FormDoc

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDichiarazione))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabCtrl = New System.Windows.Forms.TabControl()
        Me.tpImpianto = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRifFatture = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRifPreventivi = New System.Windows.Forms.TextBox()
        Me.RadioGroup1 = New RadioGroup()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbUso = New ComboDropDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbTipoImpianto = New ComboDropDown()
        Me.DescImpiantoTextBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.InternoInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PianoInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ScalaInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NumeroCivicoInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.IndirizzoInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ProvInstTextBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComuneInstTextBox = New System.Windows.Forms.TextBox()
        Me.tpProprietario = New System.Windows.Forms.TabPage()
        Me.ctrlCliente = New Cliente()
        Me.tpDichiarazione = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RispettatoTextBox = New System.Windows.Forms.TextBox()
        Me.ImpiegoTextBox = New System.Windows.Forms.TextBox()
        Me.Dichiarazione4CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dichiarazione3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dichiarazione2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dichiarazione1CheckBox = New System.Windows.Forms.CheckBox()
        Me.tpAllegati = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Allegati6CheckBox = New System.Windows.Forms.CheckBox()
        Me.Allegati5CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.RiferimentiPrecedentiTextBox = New System.Windows.Forms.TextBox()
        Me.Allegati4CheckBox = New System.Windows.Forms.CheckBox()
        Me.Allegati3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Allegati2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Allegati1CheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.AllegatiFacoltativiTextBox = New System.Windows.Forms.TextBox()
        Me.tpStampa = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.FileAllegatoTextBox = New System.Windows.Forms.TextBox()
        Me.btnFileAllegato = New System.Windows.Forms.Button()
        Me.btnPrintFileAllegato = New System.Windows.Forms.Button()
        Me.btnOpenDoc = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumCopieDigitBox = New DigitBox()
        Me.StampaProdottiCheckBox = New System.Windows.Forms.CheckBox()
        Me.StampaModuloCheckBox = New System.Windows.Forms.CheckBox()
        Me.StampaLegendaCheckBox = New System.Windows.Forms.CheckBox()
        Me.StampaCopertinaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NotaTextBox = New System.Windows.Forms.TextBox()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.tpProdotti = New System.Windows.Forms.TabPage()
        Me.TStripGrid = New System.Windows.Forms.ToolStrip()
        Me.tsbAddRiga = New System.Windows.Forms.ToolStripButton()
        Me.tsbOpenRiga = New System.Windows.Forms.ToolStripButton()
        Me.tsbRigaUp = New System.Windows.Forms.ToolStripButton()
        Me.tsbRigaDown = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelRiga = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbsExportExcel = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopyRows = New System.Windows.Forms.ToolStripButton()
        Me.tsbComboDocs = New System.Windows.Forms.ToolStripComboBox()
        Me.tsbInvertiSelezione = New System.Windows.Forms.ToolStripButton()
        Me.tsbSelDeselAll = New System.Windows.Forms.ToolStripButton()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.Seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CommittenteTextBox = New System.Windows.Forms.TextBox()
        Me.dgbNumero = New DigitBox()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.stlMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.dgbAnno = New DigitBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNextNumber = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.tsbImpianto = New System.Windows.Forms.ToolStripButton()
        Me.tsbProprietario = New System.Windows.Forms.ToolStripButton()
        Me.tsbDichiarazioni = New System.Windows.Forms.ToolStripButton()
        Me.tsbAllegati = New System.Windows.Forms.ToolStripButton()
        Me.tsbProdotti = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbDuplica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComeDichiarazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComePreventivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComeFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImporta = New System.Windows.Forms.ToolStripButton()
        Me.tsbEsporta = New System.Windows.Forms.ToolStripButton()
        Me.TabCtrl.SuspendLayout()
        Me.tpImpianto.SuspendLayout()
        Me.RadioGroup1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpProprietario.SuspendLayout()
        Me.tpDichiarazione.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpAllegati.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpStampa.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpProdotti.SuspendLayout()
        Me.TStripGrid.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Status.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TStripGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCtrl
        '
        Me.TabCtrl.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCtrl.Controls.Add(Me.tpImpianto)
        Me.TabCtrl.Controls.Add(Me.tpProprietario)
        Me.TabCtrl.Controls.Add(Me.tpDichiarazione)
        Me.TabCtrl.Controls.Add(Me.tpAllegati)
        Me.TabCtrl.Controls.Add(Me.tpStampa)
        Me.TabCtrl.Controls.Add(Me.tpProdotti)
        Me.TabCtrl.Location = New System.Drawing.Point(113, 65)
        Me.TabCtrl.Multiline = True
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SelectedIndex = 0
        Me.TabCtrl.Size = New System.Drawing.Size(695, 358)
        Me.TabCtrl.TabIndex = 0
        '
        'tpImpianto
        '
        Me.tpImpianto.AutoScroll = True
        Me.tpImpianto.Controls.Add(Me.Label10)
        Me.tpImpianto.Controls.Add(Me.txtRifFatture)
        Me.tpImpianto.Controls.Add(Me.Label7)
        Me.tpImpianto.Controls.Add(Me.txtRifPreventivi)
        Me.tpImpianto.Controls.Add(Me.RadioGroup1)
        Me.tpImpianto.Controls.Add(Me.GroupBox1)
        Me.tpImpianto.Location = New System.Drawing.Point(23, 4)
        Me.tpImpianto.Name = "tpImpianto"
        Me.tpImpianto.Padding = New System.Windows.Forms.Padding(3)
        Me.tpImpianto.Size = New System.Drawing.Size(668, 350)
        Me.tpImpianto.TabIndex = 2
        Me.tpImpianto.Text = "Impianto"
        Me.tpImpianto.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(403, 331)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Rif. fatture:"
        '
        'txtRifFatture
        '
        Me.txtRifFatture.AcceptsReturn = True
        Me.txtRifFatture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRifFatture.Location = New System.Drawing.Point(468, 328)
        Me.txtRifFatture.Name = "txtRifFatture"
        Me.txtRifFatture.Size = New System.Drawing.Size(170, 20)
        Me.txtRifFatture.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 331)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Rif. preventivi:"
        '
        'txtRifPreventivi
        '
        Me.txtRifPreventivi.AcceptsReturn = True
        Me.txtRifPreventivi.Location = New System.Drawing.Point(131, 328)
        Me.txtRifPreventivi.Name = "txtRifPreventivi"
        Me.txtRifPreventivi.Size = New System.Drawing.Size(250, 20)
        Me.txtRifPreventivi.TabIndex = 0
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroup1.Controls.Add(Me.Label24)
        Me.RadioGroup1.Controls.Add(Me.cmbUso)
        Me.RadioGroup1.Controls.Add(Me.Label25)
        Me.RadioGroup1.Controls.Add(Me.cmbTipoImpianto)
        Me.RadioGroup1.Controls.Add(Me.DescImpiantoTextBox)
        Me.RadioGroup1.Controls.Add(Me.Label26)
        Me.RadioGroup1.Controls.Add(Me.Label27)
        Me.RadioGroup1.Location = New System.Drawing.Point(6, 6)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.SelectedIndex = -1
        Me.RadioGroup1.Size = New System.Drawing.Size(642, 183)
        Me.RadioGroup1.TabIndex = 14
        Me.RadioGroup1.TabStop = False
        Me.RadioGroup1.Text = "Impianto"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(7, 148)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(113, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Edificio adibito ad uso:"
        '
        'cmbUso
        '
        Me.cmbUso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUso.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbUso.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUso.DisplayMember = "Description"
        Me.cmbUso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUso.FormattingEnabled = True
        Me.cmbUso.Location = New System.Drawing.Point(125, 145)
        Me.cmbUso.Name = "cmbUso"
        Me.cmbUso.Size = New System.Drawing.Size(511, 21)
        Me.cmbUso.TabIndex = 3
        Me.cmbUso.ValueMember = "Description"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Tipo:"
        '
        'cmbTipoImpianto
        '
        Me.cmbTipoImpianto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoImpianto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipoImpianto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoImpianto.DisplayMember = "Description"
        Me.cmbTipoImpianto.FormattingEnabled = True
        Me.cmbTipoImpianto.Location = New System.Drawing.Point(125, 79)
        Me.cmbTipoImpianto.Name = "cmbTipoImpianto"
        Me.cmbTipoImpianto.Size = New System.Drawing.Size(510, 21)
        Me.cmbTipoImpianto.TabIndex = 1
        Me.cmbTipoImpianto.ValueMember = "Description"
        '
        'DescImpiantoTextBox
        '
        Me.DescImpiantoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescImpiantoTextBox.Location = New System.Drawing.Point(125, 19)
        Me.DescImpiantoTextBox.Multiline = True
        Me.DescImpiantoTextBox.Name = "DescImpiantoTextBox"
        Me.DescImpiantoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescImpiantoTextBox.Size = New System.Drawing.Size(511, 55)
        Me.DescImpiantoTextBox.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(5, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Descrizione:"
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(122, 103)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(510, 39)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = resources.GetString("Label27.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.InternoInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.PianoInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.ScalaInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.NumeroCivicoInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.IndirizzoInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.ProvInstTextBox)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.ComuneInstTextBox)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(641, 127)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Luogo di installazione"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(432, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Interno:"
        '
        'InternoInstTextBox
        '
        Me.InternoInstTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InternoInstTextBox.Location = New System.Drawing.Point(481, 97)
        Me.InternoInstTextBox.Name = "InternoInstTextBox"
        Me.InternoInstTextBox.Size = New System.Drawing.Size(150, 20)
        Me.InternoInstTextBox.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(319, 100)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(37, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Piano:"
        '
        'PianoInstTextBox
        '
        Me.PianoInstTextBox.Location = New System.Drawing.Point(362, 97)
        Me.PianoInstTextBox.Name = "PianoInstTextBox"
        Me.PianoInstTextBox.Size = New System.Drawing.Size(55, 20)
        Me.PianoInstTextBox.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(202, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 13)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Scala:"
        '
        'ScalaInstTextBox
        '
        Me.ScalaInstTextBox.Location = New System.Drawing.Point(243, 97)
        Me.ScalaInstTextBox.Name = "ScalaInstTextBox"
        Me.ScalaInstTextBox.Size = New System.Drawing.Size(55, 20)
        Me.ScalaInstTextBox.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(6, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Num Civico:"
        '
        'NumeroCivicoInstTextBox
        '
        Me.NumeroCivicoInstTextBox.Location = New System.Drawing.Point(124, 97)
        Me.NumeroCivicoInstTextBox.Name = "NumeroCivicoInstTextBox"
        Me.NumeroCivicoInstTextBox.Size = New System.Drawing.Size(55, 20)
        Me.NumeroCivicoInstTextBox.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(7, 74)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 13)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Indirizzo:"
        '
        'IndirizzoInstTextBox
        '
        Me.IndirizzoInstTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IndirizzoInstTextBox.Location = New System.Drawing.Point(124, 71)
        Me.IndirizzoInstTextBox.Name = "IndirizzoInstTextBox"
        Me.IndirizzoInstTextBox.Size = New System.Drawing.Size(508, 20)
        Me.IndirizzoInstTextBox.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(6, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Provincia:"
        '
        'ProvInstTextBox
        '
        Me.ProvInstTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProvInstTextBox.Location = New System.Drawing.Point(124, 45)
        Me.ProvInstTextBox.Name = "ProvInstTextBox"
        Me.ProvInstTextBox.Size = New System.Drawing.Size(508, 20)
        Me.ProvInstTextBox.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(6, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(49, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Comune:"
        '
        'ComuneInstTextBox
        '
        Me.ComuneInstTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComuneInstTextBox.Location = New System.Drawing.Point(124, 19)
        Me.ComuneInstTextBox.Name = "ComuneInstTextBox"
        Me.ComuneInstTextBox.Size = New System.Drawing.Size(508, 20)
        Me.ComuneInstTextBox.TabIndex = 0
        '
        'tpProprietario
        '
        Me.tpProprietario.AutoScroll = True
        Me.tpProprietario.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpProprietario.BackColor = System.Drawing.Color.Lime
        Me.tpProprietario.Controls.Add(Me.ctrlCliente)
        Me.tpProprietario.Location = New System.Drawing.Point(23, 4)
        Me.tpProprietario.Name = "tpProprietario"
        Me.tpProprietario.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProprietario.Size = New System.Drawing.Size(668, 350)
        Me.tpProprietario.TabIndex = 1
        Me.tpProprietario.Text = "Proprietario"
        Me.tpProprietario.UseVisualStyleBackColor = True
        '
        'ctrlCliente
        '
        Me.ctrlCliente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrlCliente.BackColor = System.Drawing.Color.Transparent
        Me.ctrlCliente.Location = New System.Drawing.Point(3, 3)
        Me.ctrlCliente.Name = "ctrlCliente"
        Me.ctrlCliente.Size = New System.Drawing.Size(661, 361)
        Me.ctrlCliente.TabIndex = 0
        '
        'tpDichiarazione
        '
        Me.tpDichiarazione.Controls.Add(Me.GroupBox2)
        Me.tpDichiarazione.Location = New System.Drawing.Point(23, 4)
        Me.tpDichiarazione.Name = "tpDichiarazione"
        Me.tpDichiarazione.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDichiarazione.Size = New System.Drawing.Size(668, 350)
        Me.tpDichiarazione.TabIndex = 3
        Me.tpDichiarazione.Text = "Dichiarazione"
        Me.tpDichiarazione.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RispettatoTextBox)
        Me.GroupBox2.Controls.Add(Me.ImpiegoTextBox)
        Me.GroupBox2.Controls.Add(Me.Dichiarazione4CheckBox)
        Me.GroupBox2.Controls.Add(Me.Dichiarazione3CheckBox)
        Me.GroupBox2.Controls.Add(Me.Dichiarazione2CheckBox)
        Me.GroupBox2.Controls.Add(Me.Dichiarazione1CheckBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(633, 200)
        Me.GroupBox2.TabIndex = 124
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dichiara di avere:"
        '
        'RispettatoTextBox
        '
        Me.RispettatoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RispettatoTextBox.Location = New System.Drawing.Point(275, 20)
        Me.RispettatoTextBox.Name = "RispettatoTextBox"
        Me.RispettatoTextBox.Size = New System.Drawing.Size(341, 20)
        Me.RispettatoTextBox.TabIndex = 1
        '
        'ImpiegoTextBox
        '
        Me.ImpiegoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImpiegoTextBox.Location = New System.Drawing.Point(275, 58)
        Me.ImpiegoTextBox.Name = "ImpiegoTextBox"
        Me.ImpiegoTextBox.Size = New System.Drawing.Size(341, 20)
        Me.ImpiegoTextBox.TabIndex = 3
        '
        'Dichiarazione4CheckBox
        '
        Me.Dichiarazione4CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dichiarazione4CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dichiarazione4CheckBox.Location = New System.Drawing.Point(8, 132)
        Me.Dichiarazione4CheckBox.Name = "Dichiarazione4CheckBox"
        Me.Dichiarazione4CheckBox.Size = New System.Drawing.Size(608, 46)
        Me.Dichiarazione4CheckBox.TabIndex = 5
        Me.Dichiarazione4CheckBox.Text = "Controllato l'impianto ai fini della sicurezza e della funzionalità con esito pos" & _
            "itivo, avendo eseguito le verifiche richieste dalle norme e dalle disposizioni d" & _
            "i legge."
        '
        'Dichiarazione3CheckBox
        '
        Me.Dichiarazione3CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dichiarazione3CheckBox.AutoSize = True
        Me.Dichiarazione3CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dichiarazione3CheckBox.Location = New System.Drawing.Point(9, 90)
        Me.Dichiarazione3CheckBox.Name = "Dichiarazione3CheckBox"
        Me.Dichiarazione3CheckBox.Size = New System.Drawing.Size(367, 17)
        Me.Dichiarazione3CheckBox.TabIndex = 4
        Me.Dichiarazione3CheckBox.Text = "Installato componenti e materiali adatti al luogo di installazione (art. 5 e 6)"
        '
        'Dichiarazione2CheckBox
        '
        Me.Dichiarazione2CheckBox.AutoSize = True
        Me.Dichiarazione2CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dichiarazione2CheckBox.Location = New System.Drawing.Point(9, 58)
        Me.Dichiarazione2CheckBox.Name = "Dichiarazione2CheckBox"
        Me.Dichiarazione2CheckBox.Size = New System.Drawing.Size(267, 17)
        Me.Dichiarazione2CheckBox.TabIndex = 2
        Me.Dichiarazione2CheckBox.Text = "Seguito la normativa tecnica applicabile all'impiego:"
        '
        'Dichiarazione1CheckBox
        '
        Me.Dichiarazione1CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dichiarazione1CheckBox.AutoSize = True
        Me.Dichiarazione1CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dichiarazione1CheckBox.Location = New System.Drawing.Point(9, 19)
        Me.Dichiarazione1CheckBox.Name = "Dichiarazione1CheckBox"
        Me.Dichiarazione1CheckBox.Size = New System.Drawing.Size(260, 17)
        Me.Dichiarazione1CheckBox.TabIndex = 0
        Me.Dichiarazione1CheckBox.Text = "Rispettato il progetto redatto ai sensi dell'art. 5 da:"
        '
        'tpAllegati
        '
        Me.tpAllegati.AutoScroll = True
        Me.tpAllegati.Controls.Add(Me.GroupBox3)
        Me.tpAllegati.Controls.Add(Me.GroupBox4)
        Me.tpAllegati.Location = New System.Drawing.Point(23, 4)
        Me.tpAllegati.Name = "tpAllegati"
        Me.tpAllegati.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAllegati.Size = New System.Drawing.Size(668, 350)
        Me.tpAllegati.TabIndex = 4
        Me.tpAllegati.Text = "Allegati"
        Me.tpAllegati.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Allegati6CheckBox)
        Me.GroupBox3.Controls.Add(Me.Allegati5CheckBox)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.RiferimentiPrecedentiTextBox)
        Me.GroupBox3.Controls.Add(Me.Allegati4CheckBox)
        Me.GroupBox3.Controls.Add(Me.Allegati3CheckBox)
        Me.GroupBox3.Controls.Add(Me.Allegati2CheckBox)
        Me.GroupBox3.Controls.Add(Me.Allegati1CheckBox)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(624, 220)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Allegati obbligatori"
        '
        'Allegati6CheckBox
        '
        Me.Allegati6CheckBox.Location = New System.Drawing.Point(7, 182)
        Me.Allegati6CheckBox.Name = "Allegati6CheckBox"
        Me.Allegati6CheckBox.Size = New System.Drawing.Size(496, 24)
        Me.Allegati6CheckBox.TabIndex = 6
        Me.Allegati6CheckBox.Text = "Attestazione di conformità per impianto realizzato con materiali o sistemi non no" & _
            "rmalizzati"
        '
        'Allegati5CheckBox
        '
        Me.Allegati5CheckBox.Location = New System.Drawing.Point(7, 152)
        Me.Allegati5CheckBox.Name = "Allegati5CheckBox"
        Me.Allegati5CheckBox.Size = New System.Drawing.Size(405, 24)
        Me.Allegati5CheckBox.TabIndex = 5
        Me.Allegati5CheckBox.Text = "Copie di certificato di riconoscimento dei requisiti tecnico-professionali."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(29, 118)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 13)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Riferimenti:"
        '
        'RiferimentiPrecedentiTextBox
        '
        Me.RiferimentiPrecedentiTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RiferimentiPrecedentiTextBox.Location = New System.Drawing.Point(106, 115)
        Me.RiferimentiPrecedentiTextBox.Name = "RiferimentiPrecedentiTextBox"
        Me.RiferimentiPrecedentiTextBox.Size = New System.Drawing.Size(499, 20)
        Me.RiferimentiPrecedentiTextBox.TabIndex = 4
        '
        'Allegati4CheckBox
        '
        Me.Allegati4CheckBox.Location = New System.Drawing.Point(7, 94)
        Me.Allegati4CheckBox.Name = "Allegati4CheckBox"
        Me.Allegati4CheckBox.Size = New System.Drawing.Size(394, 24)
        Me.Allegati4CheckBox.TabIndex = 3
        Me.Allegati4CheckBox.Text = "Riferimento a dichiarazione di conformità precedenti o parziali già esistenti."
        '
        'Allegati3CheckBox
        '
        Me.Allegati3CheckBox.Location = New System.Drawing.Point(7, 69)
        Me.Allegati3CheckBox.Name = "Allegati3CheckBox"
        Me.Allegati3CheckBox.Size = New System.Drawing.Size(353, 24)
        Me.Allegati3CheckBox.TabIndex = 2
        Me.Allegati3CheckBox.Text = "Schema di impianto realizzato."
        '
        'Allegati2CheckBox
        '
        Me.Allegati2CheckBox.Location = New System.Drawing.Point(7, 44)
        Me.Allegati2CheckBox.Name = "Allegati2CheckBox"
        Me.Allegati2CheckBox.Size = New System.Drawing.Size(353, 24)
        Me.Allegati2CheckBox.TabIndex = 1
        Me.Allegati2CheckBox.Text = "Relazione con tipologie dei materiali utilizzati."
        '
        'Allegati1CheckBox
        '
        Me.Allegati1CheckBox.Location = New System.Drawing.Point(7, 19)
        Me.Allegati1CheckBox.Name = "Allegati1CheckBox"
        Me.Allegati1CheckBox.Size = New System.Drawing.Size(353, 24)
        Me.Allegati1CheckBox.TabIndex = 0
        Me.Allegati1CheckBox.Text = "Progetto ai sensi degli articoli 5 e 7."
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.AllegatiFacoltativiTextBox)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 249)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(624, 109)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Allegati facoltativi"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(4, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(101, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Descrizione allegati:"
        '
        'AllegatiFacoltativiTextBox
        '
        Me.AllegatiFacoltativiTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllegatiFacoltativiTextBox.Location = New System.Drawing.Point(106, 13)
        Me.AllegatiFacoltativiTextBox.Multiline = True
        Me.AllegatiFacoltativiTextBox.Name = "AllegatiFacoltativiTextBox"
        Me.AllegatiFacoltativiTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AllegatiFacoltativiTextBox.Size = New System.Drawing.Size(512, 69)
        Me.AllegatiFacoltativiTextBox.TabIndex = 0
        '
        'tpStampa
        '
        Me.tpStampa.AutoScroll = True
        Me.tpStampa.BackColor = System.Drawing.Color.Red
        Me.tpStampa.Controls.Add(Me.GroupBox5)
        Me.tpStampa.Controls.Add(Me.Label22)
        Me.tpStampa.Controls.Add(Me.NumCopieDigitBox)
        Me.tpStampa.Controls.Add(Me.StampaProdottiCheckBox)
        Me.tpStampa.Controls.Add(Me.StampaModuloCheckBox)
        Me.tpStampa.Controls.Add(Me.StampaLegendaCheckBox)
        Me.tpStampa.Controls.Add(Me.StampaCopertinaCheckBox)
        Me.tpStampa.Controls.Add(Me.Label23)
        Me.tpStampa.Controls.Add(Me.NotaTextBox)
        Me.tpStampa.Controls.Add(Me.btnStampa)
        Me.tpStampa.Location = New System.Drawing.Point(23, 4)
        Me.tpStampa.Name = "tpStampa"
        Me.tpStampa.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStampa.Size = New System.Drawing.Size(668, 350)
        Me.tpStampa.TabIndex = 0
        Me.tpStampa.Text = "Stampa"
        Me.tpStampa.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.FileAllegatoTextBox)
        Me.GroupBox5.Controls.Add(Me.btnFileAllegato)
        Me.GroupBox5.Controls.Add(Me.btnPrintFileAllegato)
        Me.GroupBox5.Controls.Add(Me.btnOpenDoc)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 273)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(589, 79)
        Me.GroupBox5.TabIndex = 143
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Documento allegato"
        '
        'FileAllegatoTextBox
        '
        Me.FileAllegatoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileAllegatoTextBox.Location = New System.Drawing.Point(11, 19)
        Me.FileAllegatoTextBox.Name = "FileAllegatoTextBox"
        Me.FileAllegatoTextBox.Size = New System.Drawing.Size(567, 20)
        Me.FileAllegatoTextBox.TabIndex = 0
        '
        'btnFileAllegato
        '
        Me.btnFileAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnFileAllegato.Location = New System.Drawing.Point(11, 45)
        Me.btnFileAllegato.Name = "btnFileAllegato"
        Me.btnFileAllegato.Size = New System.Drawing.Size(178, 26)
        Me.btnFileAllegato.TabIndex = 1
        Me.btnFileAllegato.Text = "Seleziona documento allegato ..."
        Me.btnFileAllegato.UseVisualStyleBackColor = True
        '
        'btnPrintFileAllegato
        '
        Me.btnPrintFileAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnPrintFileAllegato.Location = New System.Drawing.Point(432, 45)
        Me.btnPrintFileAllegato.Name = "btnPrintFileAllegato"
        Me.btnPrintFileAllegato.Size = New System.Drawing.Size(178, 26)
        Me.btnPrintFileAllegato.TabIndex = 3
        Me.btnPrintFileAllegato.Text = "Stampa documento allegato"
        Me.btnPrintFileAllegato.UseVisualStyleBackColor = True
        '
        'btnOpenDoc
        '
        Me.btnOpenDoc.ForeColor = System.Drawing.Color.Black
        Me.btnOpenDoc.Location = New System.Drawing.Point(220, 45)
        Me.btnOpenDoc.Name = "btnOpenDoc"
        Me.btnOpenDoc.Size = New System.Drawing.Size(178, 26)
        Me.btnOpenDoc.TabIndex = 2
        Me.btnOpenDoc.Text = "Apri documento allegato"
        Me.btnOpenDoc.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(382, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Copie da stampare:"
        Me.Label22.Visible = False
        '
        'NumCopieDigitBox
        '
        Me.NumCopieDigitBox.AllowNegative = False
        Me.NumCopieDigitBox.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumCopieDigitBox.AsDouble = CType(0, Double)
        Me.NumCopieDigitBox.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumCopieDigitBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NumCopieDigitBox.Location = New System.Drawing.Point(441, 127)
        Me.NumCopieDigitBox.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumCopieDigitBox.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumCopieDigitBox.Name = "NumCopieDigitBox"
        Me.NumCopieDigitBox.NegativeForeColor = System.Drawing.Color.Red
        Me.NumCopieDigitBox.SelectionOnFocus = True
        Me.NumCopieDigitBox.ShowThousandSeparator = True
        Me.NumCopieDigitBox.Size = New System.Drawing.Size(39, 20)
        Me.NumCopieDigitBox.TabIndex = 7
        Me.NumCopieDigitBox.Text = "0"
        Me.NumCopieDigitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumCopieDigitBox.Visible = False
        '
        'StampaProdottiCheckBox
        '
        Me.StampaProdottiCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.StampaProdottiCheckBox.ForeColor = System.Drawing.Color.Black
        Me.StampaProdottiCheckBox.Location = New System.Drawing.Point(98, 149)
        Me.StampaProdottiCheckBox.Name = "StampaProdottiCheckBox"
        Me.StampaProdottiCheckBox.Size = New System.Drawing.Size(222, 24)
        Me.StampaProdottiCheckBox.TabIndex = 3
        Me.StampaProdottiCheckBox.Text = "Stampa la lista dei prodotti"
        Me.StampaProdottiCheckBox.UseVisualStyleBackColor = False
        '
        'StampaModuloCheckBox
        '
        Me.StampaModuloCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.StampaModuloCheckBox.ForeColor = System.Drawing.Color.Black
        Me.StampaModuloCheckBox.Location = New System.Drawing.Point(98, 125)
        Me.StampaModuloCheckBox.Name = "StampaModuloCheckBox"
        Me.StampaModuloCheckBox.Size = New System.Drawing.Size(222, 24)
        Me.StampaModuloCheckBox.TabIndex = 2
        Me.StampaModuloCheckBox.Text = "Stampa il modulo di dichiarazione"
        Me.StampaModuloCheckBox.UseVisualStyleBackColor = False
        '
        'StampaLegendaCheckBox
        '
        Me.StampaLegendaCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.StampaLegendaCheckBox.ForeColor = System.Drawing.Color.Black
        Me.StampaLegendaCheckBox.Location = New System.Drawing.Point(98, 173)
        Me.StampaLegendaCheckBox.Name = "StampaLegendaCheckBox"
        Me.StampaLegendaCheckBox.Size = New System.Drawing.Size(235, 24)
        Me.StampaLegendaCheckBox.TabIndex = 4
        Me.StampaLegendaCheckBox.Text = "Stampa la legenda"
        Me.StampaLegendaCheckBox.UseVisualStyleBackColor = False
        '
        'StampaCopertinaCheckBox
        '
        Me.StampaCopertinaCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.StampaCopertinaCheckBox.ForeColor = System.Drawing.Color.Black
        Me.StampaCopertinaCheckBox.Location = New System.Drawing.Point(98, 101)
        Me.StampaCopertinaCheckBox.Name = "StampaCopertinaCheckBox"
        Me.StampaCopertinaCheckBox.Size = New System.Drawing.Size(235, 24)
        Me.StampaCopertinaCheckBox.TabIndex = 1
        Me.StampaCopertinaCheckBox.Text = "Stampa la copertina"
        Me.StampaCopertinaCheckBox.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 129
        Me.Label23.Text = "Note in copertina:"
        '
        'NotaTextBox
        '
        Me.NotaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotaTextBox.Location = New System.Drawing.Point(98, 7)
        Me.NotaTextBox.Multiline = True
        Me.NotaTextBox.Name = "NotaTextBox"
        Me.NotaTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotaTextBox.Size = New System.Drawing.Size(500, 88)
        Me.NotaTextBox.TabIndex = 0
        '
        'btnStampa
        '
        Me.btnStampa.BackColor = System.Drawing.Color.Transparent
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatAppearance.BorderSize = 0
        Me.btnStampa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnStampa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnStampa.Image = CType(resources.GetObject("btnStampa.Image"), System.Drawing.Image)
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(98, 203)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(154, 49)
        Me.btnStampa.TabIndex = 5
        Me.btnStampa.Text = "Stampa dichiarazione"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'tpProdotti
        '
        Me.tpProdotti.Controls.Add(Me.TStripGrid)
        Me.tpProdotti.Controls.Add(Me.dgv)
        Me.tpProdotti.Location = New System.Drawing.Point(23, 4)
        Me.tpProdotti.Name = "tpProdotti"
        Me.tpProdotti.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProdotti.Size = New System.Drawing.Size(668, 350)
        Me.tpProdotti.TabIndex = 5
        Me.tpProdotti.Text = "Prodotti"
        Me.tpProdotti.UseVisualStyleBackColor = True
        '
        'TStripGrid
        '
        Me.TStripGrid.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddRiga, Me.tsbOpenRiga, Me.tsbRigaUp, Me.tsbRigaDown, Me.tsbDelRiga, Me.ToolStripSeparator2, Me.tbsExportExcel, Me.tsbCopyRows, Me.tsbComboDocs, Me.tsbInvertiSelezione, Me.tsbSelDeselAll})
        Me.TStripGrid.Location = New System.Drawing.Point(3, 3)
        Me.TStripGrid.Name = "TStripGrid"
        Me.TStripGrid.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.TStripGrid.Size = New System.Drawing.Size(662, 25)
        Me.TStripGrid.TabIndex = 83
        '
        'tsbAddRiga
        '
        Me.tsbAddRiga.Image = CType(resources.GetObject("tsbAddRiga.Image"), System.Drawing.Image)
        Me.tsbAddRiga.Name = "tsbAddRiga"
        Me.tsbAddRiga.RightToLeftAutoMirrorImage = True
        Me.tsbAddRiga.Size = New System.Drawing.Size(76, 22)
        Me.tsbAddRiga.Text = "Aggiungi"
        Me.tsbAddRiga.ToolTipText = "Aggiungi una nuova voce"
        '
        'tsbOpenRiga
        '
        Me.tsbOpenRiga.Image = CType(resources.GetObject("tsbOpenRiga.Image"), System.Drawing.Image)
        Me.tsbOpenRiga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenRiga.Name = "tsbOpenRiga"
        Me.tsbOpenRiga.Size = New System.Drawing.Size(49, 22)
        Me.tsbOpenRiga.Text = "Apri"
        Me.tsbOpenRiga.ToolTipText = "Apri la voce selezionata"
        '
        'tsbRigaUp
        '
        Me.tsbRigaUp.Image = CType(resources.GetObject("tsbRigaUp.Image"), System.Drawing.Image)
        Me.tsbRigaUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRigaUp.Name = "tsbRigaUp"
        Me.tsbRigaUp.Size = New System.Drawing.Size(40, 22)
        Me.tsbRigaUp.Text = "Sù"
        Me.tsbRigaUp.ToolTipText = "Sposta riga sopra"
        '
        'tsbRigaDown
        '
        Me.tsbRigaDown.Image = CType(resources.GetObject("tsbRigaDown.Image"), System.Drawing.Image)
        Me.tsbRigaDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRigaDown.Name = "tsbRigaDown"
        Me.tsbRigaDown.Size = New System.Drawing.Size(45, 22)
        Me.tsbRigaDown.Text = "Giù"
        Me.tsbRigaDown.ToolTipText = "sposta riga sotto"
        '
        'tsbDelRiga
        '
        Me.tsbDelRiga.Image = CType(resources.GetObject("tsbDelRiga.Image"), System.Drawing.Image)
        Me.tsbDelRiga.Name = "tsbDelRiga"
        Me.tsbDelRiga.RightToLeftAutoMirrorImage = True
        Me.tsbDelRiga.Size = New System.Drawing.Size(66, 22)
        Me.tsbDelRiga.Text = "Elimina"
        Me.tsbDelRiga.ToolTipText = "Elimina la voce selezionata"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tbsExportExcel
        '
        Me.tbsExportExcel.Image = CType(resources.GetObject("tbsExportExcel.Image"), System.Drawing.Image)
        Me.tbsExportExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbsExportExcel.Name = "tbsExportExcel"
        Me.tbsExportExcel.Size = New System.Drawing.Size(53, 22)
        Me.tbsExportExcel.Text = "Excel"
        Me.tbsExportExcel.ToolTipText = "Esporta le righe in Excel"
        '
        'tsbCopyRows
        '
        Me.tsbCopyRows.Image = CType(resources.GetObject("tsbCopyRows.Image"), System.Drawing.Image)
        Me.tsbCopyRows.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopyRows.Name = "tsbCopyRows"
        Me.tsbCopyRows.Size = New System.Drawing.Size(74, 22)
        Me.tsbCopyRows.Text = "Copia in:"
        Me.tsbCopyRows.ToolTipText = "Copia gli articoli selezionati nel documento specificato"
        '
        'tsbComboDocs
        '
        Me.tsbComboDocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsbComboDocs.Name = "tsbComboDocs"
        Me.tsbComboDocs.Size = New System.Drawing.Size(190, 25)
        '
        'tsbInvertiSelezione
        '
        Me.tsbInvertiSelezione.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInvertiSelezione.Image = CType(resources.GetObject("tsbInvertiSelezione.Image"), System.Drawing.Image)
        Me.tsbInvertiSelezione.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInvertiSelezione.Name = "tsbInvertiSelezione"
        Me.tsbInvertiSelezione.Size = New System.Drawing.Size(23, 22)
        Me.tsbInvertiSelezione.ToolTipText = "Inverti la selezione"
        '
        'tsbSelDeselAll
        '
        Me.tsbSelDeselAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSelDeselAll.Image = CType(resources.GetObject("tsbSelDeselAll.Image"), System.Drawing.Image)
        Me.tsbSelDeselAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSelDeselAll.Name = "tsbSelDeselAll"
        Me.tsbSelDeselAll.Size = New System.Drawing.Size(23, 22)
        Me.tsbSelDeselAll.Text = "ToolStripButton1"
        Me.tsbSelDeselAll.ToolTipText = "Seleziona / Deseleziona tutto"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.ColumnHeadersHeight = 38
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Seleziona, Me.Codice, Me.Descrizione, Me.Qta})
        Me.dgv.Location = New System.Drawing.Point(0, 31)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersWidth = 20
        Me.dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv.RowTemplate.Height = 20
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(668, 333)
        Me.dgv.TabIndex = 82
        '
        'Seleziona
        '
        Me.Seleziona.DataPropertyName = "Seleziona"
        Me.Seleziona.HeaderText = ""
        Me.Seleziona.MinimumWidth = 30
        Me.Seleziona.Name = "Seleziona"
        Me.Seleziona.Width = 30
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 150
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'Qta
        '
        Me.Qta.DataPropertyName = "Qta"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle4
        Me.Qta.HeaderText = "Q.tà"
        Me.Qta.Name = "Qta"
        Me.Qta.ReadOnly = True
        Me.Qta.Width = 80
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(591, 8)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(101, 20)
        Me.dtpData.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(547, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Data:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(391, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "Numero:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(157, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 124
        Me.Label21.Text = "Committente:"
        '
        'CommittenteTextBox
        '
        Me.CommittenteTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommittenteTextBox.Location = New System.Drawing.Point(229, 36)
        Me.CommittenteTextBox.Name = "CommittenteTextBox"
        Me.CommittenteTextBox.Size = New System.Drawing.Size(567, 20)
        Me.CommittenteTextBox.TabIndex = 2
        '
        'dgbNumero
        '
        Me.dgbNumero.AllowNegative = False
        Me.dgbNumero.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.AsDouble = CType(0, Double)
        Me.dgbNumero.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgbNumero.Location = New System.Drawing.Point(444, 8)
        Me.dgbNumero.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.Name = "dgbNumero"
        Me.dgbNumero.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbNumero.SelectionOnFocus = True
        Me.dgbNumero.ShowThousandSeparator = True
        Me.dgbNumero.Size = New System.Drawing.Size(55, 20)
        Me.dgbNumero.TabIndex = 0
        Me.dgbNumero.Text = "0"
        Me.dgbNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg})
        Me.Status.Location = New System.Drawing.Point(0, 466)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(808, 22)
        Me.Status.TabIndex = 126
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(793, 17)
        Me.stlMsg.Spring = True
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(10, 179)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(405, 24)
        Me.CheckBox5.TabIndex = 7
        Me.CheckBox5.Text = "Copie di certificato di riconoscimento dei requisiti tecnico-professionali."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(30, 152)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 13)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Riferimenti:"
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.Location = New System.Drawing.Point(107, 149)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(464, 20)
        Me.TextBox11.TabIndex = 5
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(394, 24)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "Riferimento a dichiarazione di conformità precedenti o parziali già esistenti."
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 85)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(353, 24)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "Schema di impianto realizzato."
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 52)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(353, 24)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Text = "Relazione con tipologie dei materiali utilizzati."
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(10, 19)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(353, 24)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Text = "Progetto ai sensi degli articoli 5 e 7."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(4, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(101, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Descrizione allegati:"
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox12.Location = New System.Drawing.Point(106, 13)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox12.Size = New System.Drawing.Size(465, 357)
        Me.TextBox12.TabIndex = 1
        '
        'dgbAnno
        '
        Me.dgbAnno.AllowNegative = False
        Me.dgbAnno.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.AsDouble = CType(0, Double)
        Me.dgbAnno.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgbAnno.Location = New System.Drawing.Point(-500, -500)
        Me.dgbAnno.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.Name = "dgbAnno"
        Me.dgbAnno.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbAnno.ReadOnly = True
        Me.dgbAnno.SelectionOnFocus = True
        Me.dgbAnno.ShowThousandSeparator = True
        Me.dgbAnno.Size = New System.Drawing.Size(74, 20)
        Me.dgbAnno.TabIndex = 127
        Me.dgbAnno.TabStop = False
        Me.dgbAnno.Text = "0"
        Me.dgbAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnNextNumber
        '
        Me.btnNextNumber.FlatAppearance.BorderSize = 0
        Me.btnNextNumber.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnNextNumber.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnNextNumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextNumber.ForeColor = System.Drawing.Color.Black
        Me.btnNextNumber.Image = CType(resources.GetObject("btnNextNumber.Image"), System.Drawing.Image)
        Me.btnNextNumber.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNextNumber.Location = New System.Drawing.Point(505, 6)
        Me.btnNextNumber.Name = "btnNextNumber"
        Me.btnNextNumber.Size = New System.Drawing.Size(25, 22)
        Me.btnNextNumber.TabIndex = 131
        Me.btnNextNumber.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TTip.SetToolTip(Me.btnNextNumber, "Imposta il primo numero libero nell'anno selezionato")
        Me.btnNextNumber.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Candara", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(153, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(214, 29)
        Me.Label17.TabIndex = 128
        Me.Label17.Text = "D i c h i a r a z i o n e "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(116, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 33)
        Me.PictureBox1.TabIndex = 129
        Me.PictureBox1.TabStop = False
        '
        'TStripGeneral
        '
        Me.TStripGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TStripGeneral.AutoSize = False
        Me.TStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.TStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripGeneral.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbImpianto, Me.tsbProprietario, Me.tsbDichiarazioni, Me.tsbAllegati, Me.tsbProdotti, Me.tsbPrint, Me.tsbDuplica, Me.ToolStripSeparator3, Me.tsbSave, Me.tsbClose, Me.ToolStripSeparator1, Me.tsbImporta, Me.tsbEsporta})
        Me.TStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.TStripGeneral.Location = New System.Drawing.Point(1, 0)
        Me.TStripGeneral.Name = "TStripGeneral"
        Me.TStripGeneral.Size = New System.Drawing.Size(112, 466)
        Me.TStripGeneral.Stretch = True
        Me.TStripGeneral.TabIndex = 132
        '
        'tsbImpianto
        '
        Me.tsbImpianto.CheckOnClick = True
        Me.tsbImpianto.Image = CType(resources.GetObject("tsbImpianto.Image"), System.Drawing.Image)
        Me.tsbImpianto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbImpianto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImpianto.Name = "tsbImpianto"
        Me.tsbImpianto.Size = New System.Drawing.Size(110, 36)
        Me.tsbImpianto.Text = "Impianto"
        Me.tsbImpianto.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'tsbProprietario
        '
        Me.tsbProprietario.CheckOnClick = True
        Me.tsbProprietario.Image = CType(resources.GetObject("tsbProprietario.Image"), System.Drawing.Image)
        Me.tsbProprietario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbProprietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProprietario.Name = "tsbProprietario"
        Me.tsbProprietario.Size = New System.Drawing.Size(110, 36)
        Me.tsbProprietario.Text = "Proprietario"
        '
        'tsbDichiarazioni
        '
        Me.tsbDichiarazioni.CheckOnClick = True
        Me.tsbDichiarazioni.Image = CType(resources.GetObject("tsbDichiarazioni.Image"), System.Drawing.Image)
        Me.tsbDichiarazioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbDichiarazioni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDichiarazioni.Name = "tsbDichiarazioni"
        Me.tsbDichiarazioni.Size = New System.Drawing.Size(110, 36)
        Me.tsbDichiarazioni.Text = "Dichiarazioni"
        '
        'tsbAllegati
        '
        Me.tsbAllegati.CheckOnClick = True
        Me.tsbAllegati.Image = CType(resources.GetObject("tsbAllegati.Image"), System.Drawing.Image)
        Me.tsbAllegati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAllegati.Name = "tsbAllegati"
        Me.tsbAllegati.Size = New System.Drawing.Size(110, 36)
        Me.tsbAllegati.Text = "Allegati"
        '
        'tsbProdotti
        '
        Me.tsbProdotti.CheckOnClick = True
        Me.tsbProdotti.Image = CType(resources.GetObject("tsbProdotti.Image"), System.Drawing.Image)
        Me.tsbProdotti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProdotti.Name = "tsbProdotti"
        Me.tsbProdotti.Size = New System.Drawing.Size(110, 36)
        Me.tsbProdotti.Text = "Prodotti"
        '
        'tsbPrint
        '
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(110, 36)
        Me.tsbPrint.Text = "Stampa"
        '
        'tsbDuplica
        '
        Me.tsbDuplica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComeDichiarazioneToolStripMenuItem, Me.ComePreventivoToolStripMenuItem, Me.ComeFatturaToolStripMenuItem})
        Me.tsbDuplica.Image = CType(resources.GetObject("tsbDuplica.Image"), System.Drawing.Image)
        Me.tsbDuplica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDuplica.Name = "tsbDuplica"
        Me.tsbDuplica.Size = New System.Drawing.Size(110, 36)
        Me.tsbDuplica.Text = "Duplica"
        Me.tsbDuplica.ToolTipText = "Crea un nuovo documento copiando i dati di questo"
        '
        'ComeDichiarazioneToolStripMenuItem
        '
        Me.ComeDichiarazioneToolStripMenuItem.Name = "ComeDichiarazioneToolStripMenuItem"
        Me.ComeDichiarazioneToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComeDichiarazioneToolStripMenuItem.Text = "Come dichiarazione"
        '
        'ComePreventivoToolStripMenuItem
        '
        Me.ComePreventivoToolStripMenuItem.Name = "ComePreventivoToolStripMenuItem"
        Me.ComePreventivoToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComePreventivoToolStripMenuItem.Text = "Come preventivo"
        '
        'ComeFatturaToolStripMenuItem
        '
        Me.ComeFatturaToolStripMenuItem.Name = "ComeFatturaToolStripMenuItem"
        Me.ComeFatturaToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComeFatturaToolStripMenuItem.Text = "Come fattura"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(110, 6)
        '
        'tsbSave
        '
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(110, 36)
        Me.tsbSave.Text = "Salva"
        Me.tsbSave.ToolTipText = "Salva la dichiarazione"
        '
        'tsbClose
        '
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Size = New System.Drawing.Size(110, 36)
        Me.tsbClose.Text = "Chiudi"
        Me.tsbClose.ToolTipText = "Chiude la dichiarazione e chiede di salvare se ci sono state modifiche"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(110, 6)
        '
        'tsbImporta
        '
        Me.tsbImporta.Image = CType(resources.GetObject("tsbImporta.Image"), System.Drawing.Image)
        Me.tsbImporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImporta.Name = "tsbImporta"
        Me.tsbImporta.Size = New System.Drawing.Size(110, 36)
        Me.tsbImporta.Text = "Importa"
        '
        'tsbEsporta
        '
        Me.tsbEsporta.Image = CType(resources.GetObject("tsbEsporta.Image"), System.Drawing.Image)
        Me.tsbEsporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEsporta.Name = "tsbEsporta"
        Me.tsbEsporta.Size = New System.Drawing.Size(110, 36)
        Me.tsbEsporta.Text = "Esporta"
        '
        'frmDichiarazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 488)
        Me.Controls.Add(Me.btnNextNumber)
        Me.Controls.Add(Me.TStripGeneral)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.dgbAnno)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CommittenteTextBox)
        Me.Controls.Add(Me.dgbNumero)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabCtrl)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDichiarazione"
        Me.Text = "Form1"
        Me.TabCtrl.ResumeLayout(False)
        Me.tpImpianto.ResumeLayout(False)
        Me.tpImpianto.PerformLayout()
        Me.RadioGroup1.ResumeLayout(False)
        Me.RadioGroup1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpProprietario.ResumeLayout(False)
        Me.tpDichiarazione.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpAllegati.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpStampa.ResumeLayout(False)
        Me.tpStampa.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tpProdotti.ResumeLayout(False)
        Me.tpProdotti.PerformLayout()
        Me.TStripGrid.ResumeLayout(False)
        Me.TStripGrid.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TStripGeneral.ResumeLayout(False)
        Me.TStripGeneral.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
