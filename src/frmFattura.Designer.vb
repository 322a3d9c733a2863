<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFattura
    Inherits DI.FormDoc

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label12 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFattura))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.stlMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlVoci = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlNetto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlIvato = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.tsbClienti = New System.Windows.Forms.ToolStripButton()
        Me.tsbDati = New System.Windows.Forms.ToolStripButton()
        Me.tsbRighe = New System.Windows.Forms.ToolStripButton()
        Me.tsbVarie = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDuplica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComeFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComePreventivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComeDichiarazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPrintPreventivo = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuPrintFatturaConCodici = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintFatturaSenzaCodici = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImporta = New System.Windows.Forms.ToolStripButton()
        Me.tsbEsporta = New System.Windows.Forms.ToolStripButton()
        Me.TabCtrl = New System.Windows.Forms.TabControl()
        Me.tpCliente = New System.Windows.Forms.TabPage()
        Me.ctrlCliente = New DI.Cliente()
        Me.tpDati = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRifDichiarazioni = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRifPreventivi = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNoteInterne = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNota = New System.Windows.Forms.TextBox()
        Me.dtpSaldo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tpRighe = New System.Windows.Forms.TabPage()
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
        Me.Totale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpVarie = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.prcRicaricoTotale = New DI.Percentage()
        Me.prcScontoTotale = New DI.Percentage()
        Me.btnApplicaIVA = New System.Windows.Forms.Button()
        Me.dgbPercIVARiga = New DI.DigitBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRicalcola = New System.Windows.Forms.Button()
        Me.btnRicalcolaPrezzi = New System.Windows.Forms.Button()
        Me.btnRicaricoAllRighe = New System.Windows.Forms.Button()
        Me.btnScontoAllRighe = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.prcRicaricoRiga = New DI.Percentage()
        Me.prcScontoRiga = New DI.Percentage()
        Me.dgbNumero = New DI.DigitBox()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageListTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNextNumber = New System.Windows.Forms.Button()
        Me.dgbAnno = New DI.DigitBox()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Label12 = New System.Windows.Forms.Label()
        Me.Status.SuspendLayout()
        Me.TStripGeneral.SuspendLayout()
        Me.TabCtrl.SuspendLayout()
        Me.tpCliente.SuspendLayout()
        Me.tpDati.SuspendLayout()
        Me.tpRighe.SuspendLayout()
        Me.TStripGrid.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpVarie.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(163, 38)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(42, 13)
        Label12.TabIndex = 0
        Label12.Text = "Cliente:"
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg, Me.stlVoci, Me.stlNetto, Me.stlIvato})
        Me.Status.Location = New System.Drawing.Point(0, 483)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(762, 22)
        Me.Status.TabIndex = 65
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(186, 17)
        Me.stlMsg.Spring = True
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlVoci
        '
        Me.stlVoci.Image = CType(resources.GetObject("stlVoci.Image"), System.Drawing.Image)
        Me.stlVoci.Name = "stlVoci"
        Me.stlVoci.Size = New System.Drawing.Size(186, 17)
        Me.stlVoci.Spring = True
        Me.stlVoci.Text = "0 Voci"
        '
        'stlNetto
        '
        Me.stlNetto.Image = CType(resources.GetObject("stlNetto.Image"), System.Drawing.Image)
        Me.stlNetto.Name = "stlNetto"
        Me.stlNetto.Size = New System.Drawing.Size(186, 17)
        Me.stlNetto.Spring = True
        Me.stlNetto.Text = "Totale netto €:"
        '
        'stlIvato
        '
        Me.stlIvato.Image = CType(resources.GetObject("stlIvato.Image"), System.Drawing.Image)
        Me.stlIvato.Name = "stlIvato"
        Me.stlIvato.Size = New System.Drawing.Size(186, 17)
        Me.stlIvato.Spring = True
        Me.stlIvato.Text = "Totale ivato €:"
        '
        'TStripGeneral
        '
        Me.TStripGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TStripGeneral.AutoSize = False
        Me.TStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.TStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripGeneral.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClienti, Me.tsbDati, Me.tsbRighe, Me.tsbVarie, Me.ToolStripSeparator4, Me.tsbDuplica, Me.tsbPrintPreventivo, Me.ToolStripSeparator3, Me.tsbSave, Me.tsbClose, Me.ToolStripSeparator1, Me.tsbImporta, Me.tsbEsporta})
        Me.TStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.TStripGeneral.Location = New System.Drawing.Point(0, 0)
        Me.TStripGeneral.Name = "TStripGeneral"
        Me.TStripGeneral.Size = New System.Drawing.Size(96, 510)
        Me.TStripGeneral.Stretch = True
        Me.TStripGeneral.TabIndex = 66
        '
        'tsbClienti
        '
        Me.tsbClienti.CheckOnClick = True
        Me.tsbClienti.Image = CType(resources.GetObject("tsbClienti.Image"), System.Drawing.Image)
        Me.tsbClienti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbClienti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClienti.Name = "tsbClienti"
        Me.tsbClienti.Size = New System.Drawing.Size(94, 36)
        Me.tsbClienti.Text = "Cliente"
        '
        'tsbDati
        '
        Me.tsbDati.CheckOnClick = True
        Me.tsbDati.Image = CType(resources.GetObject("tsbDati.Image"), System.Drawing.Image)
        Me.tsbDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbDati.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDati.Name = "tsbDati"
        Me.tsbDati.Size = New System.Drawing.Size(94, 36)
        Me.tsbDati.Text = "Dati"
        '
        'tsbRighe
        '
        Me.tsbRighe.CheckOnClick = True
        Me.tsbRighe.Image = CType(resources.GetObject("tsbRighe.Image"), System.Drawing.Image)
        Me.tsbRighe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbRighe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRighe.Name = "tsbRighe"
        Me.tsbRighe.Size = New System.Drawing.Size(94, 36)
        Me.tsbRighe.Text = "Righe"
        '
        'tsbVarie
        '
        Me.tsbVarie.CheckOnClick = True
        Me.tsbVarie.Image = CType(resources.GetObject("tsbVarie.Image"), System.Drawing.Image)
        Me.tsbVarie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbVarie.Name = "tsbVarie"
        Me.tsbVarie.Size = New System.Drawing.Size(94, 36)
        Me.tsbVarie.Text = "Calcoli"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(94, 6)
        '
        'tsbDuplica
        '
        Me.tsbDuplica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComeFatturaToolStripMenuItem, Me.ComePreventivoToolStripMenuItem, Me.ComeDichiarazioneToolStripMenuItem})
        Me.tsbDuplica.Image = CType(resources.GetObject("tsbDuplica.Image"), System.Drawing.Image)
        Me.tsbDuplica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDuplica.Name = "tsbDuplica"
        Me.tsbDuplica.Size = New System.Drawing.Size(94, 36)
        Me.tsbDuplica.Text = "Duplica"
        Me.tsbDuplica.ToolTipText = "Crea un nuovo documento copiando i dati di questo"
        '
        'ComeFatturaToolStripMenuItem
        '
        Me.ComeFatturaToolStripMenuItem.Name = "ComeFatturaToolStripMenuItem"
        Me.ComeFatturaToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComeFatturaToolStripMenuItem.Text = "Come fattura"
        '
        'ComePreventivoToolStripMenuItem
        '
        Me.ComePreventivoToolStripMenuItem.Name = "ComePreventivoToolStripMenuItem"
        Me.ComePreventivoToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComePreventivoToolStripMenuItem.Text = "Come preventivo"
        '
        'ComeDichiarazioneToolStripMenuItem
        '
        Me.ComeDichiarazioneToolStripMenuItem.Name = "ComeDichiarazioneToolStripMenuItem"
        Me.ComeDichiarazioneToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComeDichiarazioneToolStripMenuItem.Text = "Come dichiarazione"
        '
        'tsbPrintPreventivo
        '
        Me.tsbPrintPreventivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintFatturaConCodici, Me.mnuPrintFatturaSenzaCodici})
        Me.tsbPrintPreventivo.Image = CType(resources.GetObject("tsbPrintPreventivo.Image"), System.Drawing.Image)
        Me.tsbPrintPreventivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreventivo.Name = "tsbPrintPreventivo"
        Me.tsbPrintPreventivo.Size = New System.Drawing.Size(94, 36)
        Me.tsbPrintPreventivo.Text = "Stampa"
        '
        'mnuPrintFatturaConCodici
        '
        Me.mnuPrintFatturaConCodici.Name = "mnuPrintFatturaConCodici"
        Me.mnuPrintFatturaConCodici.Size = New System.Drawing.Size(188, 22)
        Me.mnuPrintFatturaConCodici.Text = "Con i codici articolo"
        '
        'mnuPrintFatturaSenzaCodici
        '
        Me.mnuPrintFatturaSenzaCodici.Name = "mnuPrintFatturaSenzaCodici"
        Me.mnuPrintFatturaSenzaCodici.Size = New System.Drawing.Size(188, 22)
        Me.mnuPrintFatturaSenzaCodici.Text = "Senza i codici articolo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(94, 6)
        '
        'tsbSave
        '
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(94, 36)
        Me.tsbSave.Text = "Salva"
        Me.tsbSave.ToolTipText = "Salva il preventivo"
        '
        'tsbClose
        '
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Size = New System.Drawing.Size(94, 36)
        Me.tsbClose.Text = "Chiudi"
        Me.tsbClose.ToolTipText = "Chiude il preventivo e chiede di salvare se ci sono state modifiche"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(94, 6)
        '
        'tsbImporta
        '
        Me.tsbImporta.Image = CType(resources.GetObject("tsbImporta.Image"), System.Drawing.Image)
        Me.tsbImporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImporta.Name = "tsbImporta"
        Me.tsbImporta.Size = New System.Drawing.Size(94, 36)
        Me.tsbImporta.Text = "Importa"
        '
        'tsbEsporta
        '
        Me.tsbEsporta.Image = CType(resources.GetObject("tsbEsporta.Image"), System.Drawing.Image)
        Me.tsbEsporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEsporta.Name = "tsbEsporta"
        Me.tsbEsporta.Size = New System.Drawing.Size(94, 36)
        Me.tsbEsporta.Text = "Esporta"
        '
        'TabCtrl
        '
        Me.TabCtrl.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCtrl.Controls.Add(Me.tpCliente)
        Me.TabCtrl.Controls.Add(Me.tpDati)
        Me.TabCtrl.Controls.Add(Me.tpRighe)
        Me.TabCtrl.Controls.Add(Me.tpVarie)
        Me.TabCtrl.Location = New System.Drawing.Point(97, 66)
        Me.TabCtrl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabCtrl.Multiline = True
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SelectedIndex = 0
        Me.TabCtrl.Size = New System.Drawing.Size(676, 378)
        Me.TabCtrl.TabIndex = 0
        '
        'tpCliente
        '
        Me.tpCliente.AutoScroll = True
        Me.tpCliente.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpCliente.Controls.Add(Me.ctrlCliente)
        Me.tpCliente.Location = New System.Drawing.Point(23, 4)
        Me.tpCliente.Name = "tpCliente"
        Me.tpCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCliente.Size = New System.Drawing.Size(649, 370)
        Me.tpCliente.TabIndex = 0
        Me.tpCliente.Text = "Cliente"
        Me.tpCliente.UseVisualStyleBackColor = True
        '
        'ctrlCliente
        '
        Me.ctrlCliente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctrlCliente.Location = New System.Drawing.Point(3, 3)
        Me.ctrlCliente.Name = "ctrlCliente"
        Me.ctrlCliente.Size = New System.Drawing.Size(626, 367)
        Me.ctrlCliente.TabIndex = 1
        '
        'tpDati
        '
        Me.tpDati.AutoScroll = True
        Me.tpDati.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpDati.Controls.Add(Me.Label10)
        Me.tpDati.Controls.Add(Me.txtRifDichiarazioni)
        Me.tpDati.Controls.Add(Me.Label7)
        Me.tpDati.Controls.Add(Me.txtRifPreventivi)
        Me.tpDati.Controls.Add(Me.Label8)
        Me.tpDati.Controls.Add(Me.txtNoteInterne)
        Me.tpDati.Controls.Add(Me.Label9)
        Me.tpDati.Controls.Add(Me.txtNota)
        Me.tpDati.Controls.Add(Me.dtpSaldo)
        Me.tpDati.Controls.Add(Me.Label3)
        Me.tpDati.Location = New System.Drawing.Point(23, 4)
        Me.tpDati.Name = "tpDati"
        Me.tpDati.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDati.Size = New System.Drawing.Size(649, 370)
        Me.tpDati.TabIndex = 1
        Me.tpDati.Text = "Dati"
        Me.tpDati.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 332)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Rif. dichiarazioni:"
        '
        'txtRifDichiarazioni
        '
        Me.txtRifDichiarazioni.AcceptsReturn = True
        Me.txtRifDichiarazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRifDichiarazioni.Location = New System.Drawing.Point(100, 329)
        Me.txtRifDichiarazioni.Name = "txtRifDichiarazioni"
        Me.txtRifDichiarazioni.Size = New System.Drawing.Size(532, 20)
        Me.txtRifDichiarazioni.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Rif. preventivi:"
        '
        'txtRifPreventivi
        '
        Me.txtRifPreventivi.AcceptsReturn = True
        Me.txtRifPreventivi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRifPreventivi.Location = New System.Drawing.Point(100, 293)
        Me.txtRifPreventivi.Name = "txtRifPreventivi"
        Me.txtRifPreventivi.Size = New System.Drawing.Size(532, 20)
        Me.txtRifPreventivi.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Note interne:"
        '
        'txtNoteInterne
        '
        Me.txtNoteInterne.AcceptsReturn = True
        Me.txtNoteInterne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteInterne.Location = New System.Drawing.Point(99, 128)
        Me.txtNoteInterne.Multiline = True
        Me.txtNoteInterne.Name = "txtNoteInterne"
        Me.txtNoteInterne.Size = New System.Drawing.Size(533, 89)
        Me.txtNoteInterne.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Note:"
        '
        'txtNota
        '
        Me.txtNota.AcceptsReturn = True
        Me.txtNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNota.Location = New System.Drawing.Point(99, 22)
        Me.txtNota.Multiline = True
        Me.txtNota.Name = "txtNota"
        Me.txtNota.Size = New System.Drawing.Size(533, 89)
        Me.txtNota.TabIndex = 0
        '
        'dtpSaldo
        '
        Me.dtpSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSaldo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSaldo.Location = New System.Drawing.Point(99, 246)
        Me.dtpSaldo.Name = "dtpSaldo"
        Me.dtpSaldo.ShowCheckBox = True
        Me.dtpSaldo.Size = New System.Drawing.Size(110, 23)
        Me.dtpSaldo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Saldata il:"
        '
        'tpRighe
        '
        Me.tpRighe.Controls.Add(Me.TStripGrid)
        Me.tpRighe.Controls.Add(Me.dgv)
        Me.tpRighe.Location = New System.Drawing.Point(23, 4)
        Me.tpRighe.Name = "tpRighe"
        Me.tpRighe.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRighe.Size = New System.Drawing.Size(649, 370)
        Me.tpRighe.TabIndex = 2
        Me.tpRighe.Text = "Righe"
        Me.tpRighe.UseVisualStyleBackColor = True
        '
        'TStripGrid
        '
        Me.TStripGrid.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddRiga, Me.tsbOpenRiga, Me.tsbRigaUp, Me.tsbRigaDown, Me.tsbDelRiga, Me.ToolStripSeparator2, Me.tbsExportExcel, Me.tsbCopyRows, Me.tsbComboDocs, Me.tsbInvertiSelezione, Me.tsbSelDeselAll})
        Me.TStripGrid.Location = New System.Drawing.Point(3, 3)
        Me.TStripGrid.Name = "TStripGrid"
        Me.TStripGrid.Size = New System.Drawing.Size(643, 25)
        Me.TStripGrid.TabIndex = 80
        '
        'tsbAddRiga
        '
        Me.tsbAddRiga.Image = CType(resources.GetObject("tsbAddRiga.Image"), System.Drawing.Image)
        Me.tsbAddRiga.Name = "tsbAddRiga"
        Me.tsbAddRiga.RightToLeftAutoMirrorImage = True
        Me.tsbAddRiga.Size = New System.Drawing.Size(76, 22)
        Me.tsbAddRiga.Text = "Aggiungi"
        Me.tsbAddRiga.ToolTipText = "Aggiungi una nuova  voce alla fattura"
        '
        'tsbOpenRiga
        '
        Me.tsbOpenRiga.Image = CType(resources.GetObject("tsbOpenRiga.Image"), System.Drawing.Image)
        Me.tsbOpenRiga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenRiga.Name = "tsbOpenRiga"
        Me.tsbOpenRiga.Size = New System.Drawing.Size(49, 22)
        Me.tsbOpenRiga.Text = "Apri"
        Me.tsbOpenRiga.ToolTipText = "Apri la voce di fattura selezionata"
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
        Me.tsbDelRiga.ToolTipText = "Elimina la voce di fattura selezionata"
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
        Me.tsbSelDeselAll.Size = New System.Drawing.Size(23, 20)
        Me.tsbSelDeselAll.Text = "ToolStripButton1"
        Me.tsbSelDeselAll.ToolTipText = "Seleziona / Deseleziona tutto"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv.ColumnHeadersHeight = 38
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Seleziona, Me.Codice, Me.Descrizione, Me.Qta, Me.Totale, Me.TotaleIvato})
        Me.dgv.Location = New System.Drawing.Point(0, 28)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersWidth = 20
        Me.dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv.RowTemplate.Height = 20
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(638, 342)
        Me.dgv.TabIndex = 84
        '
        'Seleziona
        '
        Me.Seleziona.DataPropertyName = "Seleziona"
        Me.Seleziona.HeaderText = ""
        Me.Seleziona.MinimumWidth = 30
        Me.Seleziona.Name = "Seleziona"
        Me.Seleziona.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Seleziona.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Seleziona.Width = 30
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 70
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle5
        Me.Qta.HeaderText = "Q.tà"
        Me.Qta.Name = "Qta"
        Me.Qta.ReadOnly = True
        Me.Qta.Width = 50
        '
        'Totale
        '
        Me.Totale.DataPropertyName = "Totale"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.Totale.DefaultCellStyle = DataGridViewCellStyle6
        Me.Totale.HeaderText = "Totale"
        Me.Totale.Name = "Totale"
        Me.Totale.ReadOnly = True
        Me.Totale.Width = 70
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.TotaleIvato.DefaultCellStyle = DataGridViewCellStyle7
        Me.TotaleIvato.HeaderText = "Tot. Ivato"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.ReadOnly = True
        Me.TotaleIvato.Width = 80
        '
        'tpVarie
        '
        Me.tpVarie.AutoScroll = True
        Me.tpVarie.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpVarie.Controls.Add(Me.Label6)
        Me.tpVarie.Controls.Add(Me.Label5)
        Me.tpVarie.Controls.Add(Me.prcRicaricoTotale)
        Me.tpVarie.Controls.Add(Me.prcScontoTotale)
        Me.tpVarie.Controls.Add(Me.btnApplicaIVA)
        Me.tpVarie.Controls.Add(Me.dgbPercIVARiga)
        Me.tpVarie.Controls.Add(Me.Label15)
        Me.tpVarie.Controls.Add(Me.btnRicalcola)
        Me.tpVarie.Controls.Add(Me.btnRicalcolaPrezzi)
        Me.tpVarie.Controls.Add(Me.btnRicaricoAllRighe)
        Me.tpVarie.Controls.Add(Me.btnScontoAllRighe)
        Me.tpVarie.Controls.Add(Me.Label13)
        Me.tpVarie.Controls.Add(Me.Label14)
        Me.tpVarie.Controls.Add(Me.prcRicaricoRiga)
        Me.tpVarie.Controls.Add(Me.prcScontoRiga)
        Me.tpVarie.Location = New System.Drawing.Point(23, 4)
        Me.tpVarie.Name = "tpVarie"
        Me.tpVarie.Padding = New System.Windows.Forms.Padding(3)
        Me.tpVarie.Size = New System.Drawing.Size(649, 370)
        Me.tpVarie.TabIndex = 3
        Me.tpVarie.Text = "Varie"
        Me.tpVarie.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ricarico totale finale %:"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Sconto totale finale: %"
        Me.Label5.Visible = False
        '
        'prcRicaricoTotale
        '
        Me.prcRicaricoTotale.BackColor = System.Drawing.Color.Transparent
        Me.prcRicaricoTotale.Location = New System.Drawing.Point(170, 241)
        Me.prcRicaricoTotale.Name = "prcRicaricoTotale"
        Me.prcRicaricoTotale.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicaricoTotale.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicaricoTotale.Size = New System.Drawing.Size(102, 24)
        Me.prcRicaricoTotale.TabIndex = 7
        Me.TTip.SetToolTip(Me.prcRicaricoTotale, "Ricarico ulteriore applicato al totale finale del preventivo")
        Me.prcRicaricoTotale.Visible = False
        '
        'prcScontoTotale
        '
        Me.prcScontoTotale.BackColor = System.Drawing.Color.Transparent
        Me.prcScontoTotale.Location = New System.Drawing.Point(170, 274)
        Me.prcScontoTotale.Name = "prcScontoTotale"
        Me.prcScontoTotale.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcScontoTotale.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcScontoTotale.Size = New System.Drawing.Size(102, 24)
        Me.prcScontoTotale.TabIndex = 8
        Me.TTip.SetToolTip(Me.prcScontoTotale, "Sconto ulteriore applicato al totale finale del preventivo")
        Me.prcScontoTotale.Visible = False
        '
        'btnApplicaIVA
        '
        Me.btnApplicaIVA.Location = New System.Drawing.Point(276, 80)
        Me.btnApplicaIVA.Name = "btnApplicaIVA"
        Me.btnApplicaIVA.Size = New System.Drawing.Size(206, 26)
        Me.btnApplicaIVA.TabIndex = 5
        Me.btnApplicaIVA.Text = "Applica IVA a tutte le righe presenti"
        Me.btnApplicaIVA.UseVisualStyleBackColor = True
        '
        'dgbPercIVARiga
        '
        Me.dgbPercIVARiga.AllowNegative = False
        Me.dgbPercIVARiga.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPercIVARiga.AsDouble = 0.0R
        Me.dgbPercIVARiga.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
        Me.dgbPercIVARiga.Location = New System.Drawing.Point(169, 83)
        Me.dgbPercIVARiga.MaxIntegerLength = 2
        Me.dgbPercIVARiga.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPercIVARiga.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPercIVARiga.Name = "dgbPercIVARiga"
        Me.dgbPercIVARiga.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbPercIVARiga.SelectionOnFocus = True
        Me.dgbPercIVARiga.ShowThousandSeparator = True
        Me.dgbPercIVARiga.Size = New System.Drawing.Size(39, 20)
        Me.dgbPercIVARiga.TabIndex = 4
        Me.dgbPercIVARiga.Text = "0"
        Me.dgbPercIVARiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTip.SetToolTip(Me.dgbPercIVARiga, "Percentuale IVA che viene applicata automaticamente ad ogni riga nuova")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 86)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "IVA predefinita %:"
        '
        'btnRicalcola
        '
        Me.btnRicalcola.Location = New System.Drawing.Point(278, 241)
        Me.btnRicalcola.Name = "btnRicalcola"
        Me.btnRicalcola.Size = New System.Drawing.Size(206, 57)
        Me.btnRicalcola.TabIndex = 9
        Me.btnRicalcola.Text = "Ricalcola totali"
        Me.btnRicalcola.UseVisualStyleBackColor = True
        Me.btnRicalcola.Visible = False
        '
        'btnRicalcolaPrezzi
        '
        Me.btnRicalcolaPrezzi.Location = New System.Drawing.Point(10, 154)
        Me.btnRicalcolaPrezzi.Name = "btnRicalcolaPrezzi"
        Me.btnRicalcolaPrezzi.Size = New System.Drawing.Size(473, 41)
        Me.btnRicalcolaPrezzi.TabIndex = 6
        Me.btnRicalcolaPrezzi.Text = "Ricalcola tutto in base ai nuovi prezzi di listino"
        Me.TTip.SetToolTip(Me.btnRicalcolaPrezzi, "Sostituisce il prezzo di ogni riga con il prezzo di listino aggiornato del listino")
        Me.btnRicalcolaPrezzi.UseVisualStyleBackColor = True
        '
        'btnRicaricoAllRighe
        '
        Me.btnRicaricoAllRighe.Location = New System.Drawing.Point(277, 12)
        Me.btnRicaricoAllRighe.Name = "btnRicaricoAllRighe"
        Me.btnRicaricoAllRighe.Size = New System.Drawing.Size(206, 26)
        Me.btnRicaricoAllRighe.TabIndex = 1
        Me.btnRicaricoAllRighe.Text = "Applica ricarico a tutte le righe presenti"
        Me.btnRicaricoAllRighe.UseVisualStyleBackColor = True
        '
        'btnScontoAllRighe
        '
        Me.btnScontoAllRighe.Location = New System.Drawing.Point(277, 45)
        Me.btnScontoAllRighe.Name = "btnScontoAllRighe"
        Me.btnScontoAllRighe.Size = New System.Drawing.Size(206, 26)
        Me.btnScontoAllRighe.TabIndex = 3
        Me.btnScontoAllRighe.Text = "Applica sconto a tutte le righe presenti"
        Me.btnScontoAllRighe.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Ricarico riga predefinito %:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(6, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Sconto riga predefinito %:"
        '
        'prcRicaricoRiga
        '
        Me.prcRicaricoRiga.BackColor = System.Drawing.Color.Transparent
        Me.prcRicaricoRiga.Location = New System.Drawing.Point(169, 14)
        Me.prcRicaricoRiga.Name = "prcRicaricoRiga"
        Me.prcRicaricoRiga.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicaricoRiga.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicaricoRiga.Size = New System.Drawing.Size(102, 24)
        Me.prcRicaricoRiga.TabIndex = 0
        Me.TTip.SetToolTip(Me.prcRicaricoRiga, "Ricarico che viene applicato automaticamente su ogni riga nuova")
        '
        'prcScontoRiga
        '
        Me.prcScontoRiga.BackColor = System.Drawing.Color.Transparent
        Me.prcScontoRiga.Location = New System.Drawing.Point(170, 46)
        Me.prcScontoRiga.Name = "prcScontoRiga"
        Me.prcScontoRiga.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcScontoRiga.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcScontoRiga.Size = New System.Drawing.Size(102, 24)
        Me.prcScontoRiga.TabIndex = 2
        Me.TTip.SetToolTip(Me.prcScontoRiga, "Sconto che viene applicato automaticamente su ogni riga nuova")
        '
        'dgbNumero
        '
        Me.dgbNumero.AllowNegative = False
        Me.dgbNumero.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.AsDouble = 0.0R
        Me.dgbNumero.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
        Me.dgbNumero.Location = New System.Drawing.Point(335, 8)
        Me.dgbNumero.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.Name = "dgbNumero"
        Me.dgbNumero.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbNumero.SelectionOnFocus = True
        Me.dgbNumero.ShowThousandSeparator = True
        Me.dgbNumero.Size = New System.Drawing.Size(51, 20)
        Me.dgbNumero.TabIndex = 0
        Me.dgbNumero.Text = "0"
        Me.dgbNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(463, 8)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(109, 20)
        Me.dtpData.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(424, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Data:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(282, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Numero:"
        '
        'ImageListTab
        '
        Me.ImageListTab.ImageStream = CType(resources.GetObject("ImageListTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTab.Images.SetKeyName(0, "people16.png")
        Me.ImageListTab.Images.SetKeyName(1, "List_BulletsHS.png")
        Me.ImageListTab.Images.SetKeyName(2, "ShowRulelinesHS.png")
        Me.ImageListTab.Images.SetKeyName(3, "PropertiesHS.png")
        Me.ImageListTab.Images.SetKeyName(4, "Plus64Green.png")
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
        Me.btnNextNumber.Location = New System.Drawing.Point(391, 4)
        Me.btnNextNumber.Name = "btnNextNumber"
        Me.btnNextNumber.Size = New System.Drawing.Size(25, 22)
        Me.btnNextNumber.TabIndex = 132
        Me.btnNextNumber.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TTip.SetToolTip(Me.btnNextNumber, "Imposta il primo numero libero nell'anno selezionato")
        Me.btnNextNumber.UseVisualStyleBackColor = True
        '
        'dgbAnno
        '
        Me.dgbAnno.AllowNegative = False
        Me.dgbAnno.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.AsDouble = 0.0R
        Me.dgbAnno.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
        Me.dgbAnno.Location = New System.Drawing.Point(-500, -500)
        Me.dgbAnno.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.Name = "dgbAnno"
        Me.dgbAnno.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbAnno.ReadOnly = True
        Me.dgbAnno.SelectionOnFocus = True
        Me.dgbAnno.ShowThousandSeparator = True
        Me.dgbAnno.Size = New System.Drawing.Size(65, 20)
        Me.dgbAnno.TabIndex = 121
        Me.dgbAnno.TabStop = False
        Me.dgbAnno.Text = "0"
        Me.dgbAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipo
        '
        Me.cmbTipo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTipo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.Location = New System.Drawing.Point(626, 7)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(129, 21)
        Me.cmbTipo.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(587, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tipo:"
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Font = New System.Drawing.Font("Candara", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.Location = New System.Drawing.Point(152, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(124, 29)
        Me.lblCaption.TabIndex = 122
        Me.lblCaption.Text = " F a t t u r a"
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(102, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(39, 33)
        Me.PictureBox1.TabIndex = 123
        Me.PictureBox1.TabStop = False
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Black
        Me.lblCliente.Location = New System.Drawing.Point(223, 38)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(0, 13)
        Me.lblCliente.TabIndex = 128
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmFattura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 505)
        Me.Controls.Add(Me.btnNextNumber)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.TStripGeneral)
        Me.Controls.Add(Me.dgbAnno)
        Me.Controls.Add(Me.dgbNumero)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.lblCaption)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFattura"
        Me.Text = "Fattura"
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.TStripGeneral.ResumeLayout(False)
        Me.TStripGeneral.PerformLayout()
        Me.TabCtrl.ResumeLayout(False)
        Me.tpCliente.ResumeLayout(False)
        Me.tpDati.ResumeLayout(False)
        Me.tpDati.PerformLayout()
        Me.tpRighe.ResumeLayout(False)
        Me.tpRighe.PerformLayout()
        Me.TStripGrid.ResumeLayout(False)
        Me.TStripGrid.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpVarie.ResumeLayout(False)
        Me.tpVarie.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents stlMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlVoci As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlNetto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlIvato As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClienti As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDati As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRighe As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbVarie As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrintPreventivo As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuPrintFatturaConCodici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintFatturaSenzaCodici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents tpCliente As System.Windows.Forms.TabPage
    Friend WithEvents tpDati As System.Windows.Forms.TabPage
    Friend WithEvents tpRighe As System.Windows.Forms.TabPage
    Friend WithEvents tpVarie As System.Windows.Forms.TabPage
    Friend WithEvents dgbNumero As DI.DigitBox
    Friend WithEvents dtpSaldo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNota As System.Windows.Forms.TextBox
    Friend WithEvents TStripGrid As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpenRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRigaUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRigaDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelRiga As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbsExportExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents ImageListTab As System.Windows.Forms.ImageList
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents prcRicaricoTotale As DI.Percentage
    Friend WithEvents prcScontoTotale As DI.Percentage
    Friend WithEvents btnApplicaIVA As System.Windows.Forms.Button
    Friend WithEvents dgbPercIVARiga As DI.DigitBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRicalcolaPrezzi As System.Windows.Forms.Button
    Friend WithEvents btnRicaricoAllRighe As System.Windows.Forms.Button
    Friend WithEvents btnScontoAllRighe As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents prcRicaricoRiga As DI.Percentage
    Friend WithEvents prcScontoRiga As DI.Percentage
    Friend WithEvents dgbAnno As DI.DigitBox
    Friend WithEvents btnRicalcola As System.Windows.Forms.Button
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNoteInterne As System.Windows.Forms.TextBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents ctrlCliente As DI.Cliente
    Friend WithEvents btnNextNumber As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRifDichiarazioni As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRifPreventivi As System.Windows.Forms.TextBox
    Friend WithEvents tsbDuplica As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ComeFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComePreventivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComeDichiarazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCopyRows As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbComboDocs As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsbInvertiSelezione As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSelDeselAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents Seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Totale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEsporta As System.Windows.Forms.ToolStripButton
End Class
