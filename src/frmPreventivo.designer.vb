<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreventivo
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreventivo))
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
        Me.tsbStampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDuplica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComePreventivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComeFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComeDichiarazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImporta = New System.Windows.Forms.ToolStripButton()
        Me.tsbEsporta = New System.Windows.Forms.ToolStripButton()
        Me.TabCtrl = New System.Windows.Forms.TabControl()
        Me.tpCliente = New System.Windows.Forms.TabPage()
        Me.ctrlCliente = New Cliente()
        Me.tpDati = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtRifDichiarazioni = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRifFatture = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNoteFinali = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTitolo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNoteInterne = New System.Windows.Forms.TextBox()
        Me.tpVarie = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.prcRicaricoTotale = New Percentage()
        Me.prcScontoTotale = New Percentage()
        Me.btnApplicaIVA = New System.Windows.Forms.Button()
        Me.dgbPercIVARiga = New DigitBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRicalcola = New System.Windows.Forms.Button()
        Me.btnRicalcolaPrezzi = New System.Windows.Forms.Button()
        Me.btnRicaricoAllRighe = New System.Windows.Forms.Button()
        Me.btnScontoAllRighe = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.prcRicaricoRiga = New Percentage()
        Me.prcScontoRiga = New Percentage()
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
        Me.tpStampa = New System.Windows.Forms.TabPage()
        Me.btnStampaListaSenzaPrezzi = New System.Windows.Forms.Button()
        Me.btnStampaListaConPrezzi = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.chkStampaPrezzi = New System.Windows.Forms.CheckBox()
        Me.chkStampaCodice = New System.Windows.Forms.CheckBox()
        Me.chkStampaIVA = New System.Windows.Forms.CheckBox()
        Me.dgbNumero = New DigitBox()
        Me.dtpValido = New System.Windows.Forms.DateTimePicker()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageListTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNextNumber = New System.Windows.Forms.Button()
        Me.dgbAnno = New DigitBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.Status.SuspendLayout()
        Me.TStripGeneral.SuspendLayout()
        Me.TabCtrl.SuspendLayout()
        Me.tpCliente.SuspendLayout()
        Me.tpDati.SuspendLayout()
        Me.tpVarie.SuspendLayout()
        Me.tpRighe.SuspendLayout()
        Me.TStripGrid.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpStampa.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg, Me.stlVoci, Me.stlNetto, Me.stlIvato})
        Me.Status.Location = New System.Drawing.Point(0, 485)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(787, 22)
        Me.Status.TabIndex = 65
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(193, 17)
        Me.stlMsg.Spring = True
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlVoci
        '
        Me.stlVoci.Image = CType(resources.GetObject("stlVoci.Image"), System.Drawing.Image)
        Me.stlVoci.Name = "stlVoci"
        Me.stlVoci.Size = New System.Drawing.Size(193, 17)
        Me.stlVoci.Spring = True
        Me.stlVoci.Text = "0 Voci"
        '
        'stlNetto
        '
        Me.stlNetto.Image = CType(resources.GetObject("stlNetto.Image"), System.Drawing.Image)
        Me.stlNetto.Name = "stlNetto"
        Me.stlNetto.Size = New System.Drawing.Size(193, 17)
        Me.stlNetto.Spring = True
        Me.stlNetto.Text = "Totale netto €:"
        '
        'stlIvato
        '
        Me.stlIvato.Image = CType(resources.GetObject("stlIvato.Image"), System.Drawing.Image)
        Me.stlIvato.Name = "stlIvato"
        Me.stlIvato.Size = New System.Drawing.Size(193, 17)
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
        Me.TStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClienti, Me.tsbDati, Me.tsbRighe, Me.tsbVarie, Me.tsbStampa, Me.ToolStripSeparator4, Me.tsbDuplica, Me.ToolStripSeparator3, Me.tsbSave, Me.tsbClose, Me.ToolStripSeparator1, Me.tsbImporta, Me.tsbEsporta})
        Me.TStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.TStripGeneral.Location = New System.Drawing.Point(0, 0)
        Me.TStripGeneral.Name = "TStripGeneral"
        Me.TStripGeneral.Size = New System.Drawing.Size(96, 485)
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
        Me.tsbVarie.ToolTipText = "Calcoli e opzioni di stampa"
        '
        'tsbStampa
        '
        Me.tsbStampa.Image = CType(resources.GetObject("tsbStampa.Image"), System.Drawing.Image)
        Me.tsbStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStampa.Name = "tsbStampa"
        Me.tsbStampa.Size = New System.Drawing.Size(94, 36)
        Me.tsbStampa.Text = "Stampa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(94, 6)
        '
        'tsbDuplica
        '
        Me.tsbDuplica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComePreventivoToolStripMenuItem, Me.ComeFatturaToolStripMenuItem, Me.ComeDichiarazioneToolStripMenuItem})
        Me.tsbDuplica.Image = CType(resources.GetObject("tsbDuplica.Image"), System.Drawing.Image)
        Me.tsbDuplica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDuplica.Name = "tsbDuplica"
        Me.tsbDuplica.Size = New System.Drawing.Size(94, 36)
        Me.tsbDuplica.Text = "Duplica"
        Me.tsbDuplica.ToolTipText = "Crea un nuovo documento copiando i dati di questo"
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
        'ComeDichiarazioneToolStripMenuItem
        '
        Me.ComeDichiarazioneToolStripMenuItem.Name = "ComeDichiarazioneToolStripMenuItem"
        Me.ComeDichiarazioneToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ComeDichiarazioneToolStripMenuItem.Text = "Come dichiarazione"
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
        Me.TabCtrl.Controls.Add(Me.tpVarie)
        Me.TabCtrl.Controls.Add(Me.tpRighe)
        Me.TabCtrl.Controls.Add(Me.tpStampa)
        Me.TabCtrl.Location = New System.Drawing.Point(97, 68)
        Me.TabCtrl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabCtrl.Multiline = True
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SelectedIndex = 0
        Me.TabCtrl.Size = New System.Drawing.Size(701, 378)
        Me.TabCtrl.TabIndex = 0
        Me.TabCtrl.TabStop = False
        '
        'tpCliente
        '
        Me.tpCliente.AutoScroll = True
        Me.tpCliente.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpCliente.Controls.Add(Me.ctrlCliente)
        Me.tpCliente.Location = New System.Drawing.Point(23, 4)
        Me.tpCliente.Name = "tpCliente"
        Me.tpCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCliente.Size = New System.Drawing.Size(674, 370)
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
        Me.ctrlCliente.Size = New System.Drawing.Size(671, 367)
        Me.ctrlCliente.TabIndex = 0
        '
        'tpDati
        '
        Me.tpDati.AutoScroll = True
        Me.tpDati.AutoScrollMinSize = New System.Drawing.Size(0, 350)
        Me.tpDati.Controls.Add(Me.Label12)
        Me.tpDati.Controls.Add(Me.txtRifDichiarazioni)
        Me.tpDati.Controls.Add(Me.Label11)
        Me.tpDati.Controls.Add(Me.txtRifFatture)
        Me.tpDati.Controls.Add(Me.Label9)
        Me.tpDati.Controls.Add(Me.txtNoteFinali)
        Me.tpDati.Controls.Add(Me.Label8)
        Me.tpDati.Controls.Add(Me.txtDescrizione)
        Me.tpDati.Controls.Add(Me.Label7)
        Me.tpDati.Controls.Add(Me.txtTitolo)
        Me.tpDati.Controls.Add(Me.Label4)
        Me.tpDati.Controls.Add(Me.txtNoteInterne)
        Me.tpDati.Location = New System.Drawing.Point(23, 4)
        Me.tpDati.Name = "tpDati"
        Me.tpDati.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDati.Size = New System.Drawing.Size(674, 370)
        Me.tpDati.TabIndex = 1
        Me.tpDati.Text = "Dati"
        Me.tpDati.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(5, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 124
        Me.Label12.Text = "Rif. dichiarazioni:"
        '
        'txtRifDichiarazioni
        '
        Me.txtRifDichiarazioni.AcceptsReturn = True
        Me.txtRifDichiarazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRifDichiarazioni.Location = New System.Drawing.Point(9, 335)
        Me.txtRifDichiarazioni.Multiline = True
        Me.txtRifDichiarazioni.Name = "txtRifDichiarazioni"
        Me.txtRifDichiarazioni.Size = New System.Drawing.Size(638, 20)
        Me.txtRifDichiarazioni.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(5, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "Rif. fatture:"
        '
        'txtRifFatture
        '
        Me.txtRifFatture.AcceptsReturn = True
        Me.txtRifFatture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRifFatture.Location = New System.Drawing.Point(9, 285)
        Me.txtRifFatture.Multiline = True
        Me.txtRifFatture.Name = "txtRifFatture"
        Me.txtRifFatture.Size = New System.Drawing.Size(638, 20)
        Me.txtRifFatture.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 121
        Me.Label9.Text = "Note finali:"
        '
        'txtNoteFinali
        '
        Me.txtNoteFinali.AcceptsReturn = True
        Me.txtNoteFinali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteFinali.Location = New System.Drawing.Point(6, 138)
        Me.txtNoteFinali.Multiline = True
        Me.txtNoteFinali.Name = "txtNoteFinali"
        Me.txtNoteFinali.Size = New System.Drawing.Size(641, 47)
        Me.txtNoteFinali.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "Descrizione iniziale:"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.AcceptsReturn = True
        Me.txtDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.Location = New System.Drawing.Point(6, 62)
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(641, 47)
        Me.txtDescrizione.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "Titolo:"
        '
        'txtTitolo
        '
        Me.txtTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitolo.Location = New System.Drawing.Point(6, 19)
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(641, 20)
        Me.txtTitolo.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 13)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Note interne (non sono stampate):"
        '
        'txtNoteInterne
        '
        Me.txtNoteInterne.AcceptsReturn = True
        Me.txtNoteInterne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteInterne.Location = New System.Drawing.Point(6, 213)
        Me.txtNoteInterne.Multiline = True
        Me.txtNoteInterne.Name = "txtNoteInterne"
        Me.txtNoteInterne.Size = New System.Drawing.Size(641, 47)
        Me.txtNoteInterne.TabIndex = 3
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
        Me.tpVarie.Size = New System.Drawing.Size(674, 370)
        Me.tpVarie.TabIndex = 3
        Me.tpVarie.Text = "Varie"
        Me.tpVarie.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Ricarico totale finale %:"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Sconto totale finale: %"
        Me.Label5.Visible = False
        '
        'prcRicaricoTotale
        '
        Me.prcRicaricoTotale.BackColor = System.Drawing.Color.Transparent
        Me.prcRicaricoTotale.Location = New System.Drawing.Point(171, 183)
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
        Me.prcScontoTotale.Location = New System.Drawing.Point(171, 216)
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
        Me.dgbPercIVARiga.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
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
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "IVA predefinita %:"
        '
        'btnRicalcola
        '
        Me.btnRicalcola.Location = New System.Drawing.Point(279, 183)
        Me.btnRicalcola.Name = "btnRicalcola"
        Me.btnRicalcola.Size = New System.Drawing.Size(206, 57)
        Me.btnRicalcola.TabIndex = 9
        Me.btnRicalcola.Text = "Ricalcola totali"
        Me.btnRicalcola.UseVisualStyleBackColor = True
        Me.btnRicalcola.Visible = False
        '
        'btnRicalcolaPrezzi
        '
        Me.btnRicalcolaPrezzi.Location = New System.Drawing.Point(11, 126)
        Me.btnRicalcolaPrezzi.Name = "btnRicalcolaPrezzi"
        Me.btnRicalcolaPrezzi.Size = New System.Drawing.Size(473, 38)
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
        Me.Label13.TabIndex = 117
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
        Me.Label14.TabIndex = 116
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
        'tpRighe
        '
        Me.tpRighe.Controls.Add(Me.TStripGrid)
        Me.tpRighe.Controls.Add(Me.dgv)
        Me.tpRighe.Location = New System.Drawing.Point(23, 4)
        Me.tpRighe.Name = "tpRighe"
        Me.tpRighe.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRighe.Size = New System.Drawing.Size(674, 370)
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
        Me.TStripGrid.Size = New System.Drawing.Size(668, 25)
        Me.TStripGrid.TabIndex = 80
        '
        'tsbAddRiga
        '
        Me.tsbAddRiga.Image = CType(resources.GetObject("tsbAddRiga.Image"), System.Drawing.Image)
        Me.tsbAddRiga.Name = "tsbAddRiga"
        Me.tsbAddRiga.RightToLeftAutoMirrorImage = True
        Me.tsbAddRiga.Size = New System.Drawing.Size(76, 22)
        Me.tsbAddRiga.Text = "Aggiungi"
        Me.tsbAddRiga.ToolTipText = "Aggiungi una nuova  voce al preventivo"
        '
        'tsbOpenRiga
        '
        Me.tsbOpenRiga.Image = CType(resources.GetObject("tsbOpenRiga.Image"), System.Drawing.Image)
        Me.tsbOpenRiga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenRiga.Name = "tsbOpenRiga"
        Me.tsbOpenRiga.Size = New System.Drawing.Size(49, 22)
        Me.tsbOpenRiga.Text = "Apri"
        Me.tsbOpenRiga.ToolTipText = "Apri la voce di preventivo selezionata"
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
        Me.tsbDelRiga.ToolTipText = "Elimina la voce di preventivo selezionata"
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
        Me.dgv.AllowUserToOrderColumns = True
        Me.dgv.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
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
        Me.dgv.Size = New System.Drawing.Size(667, 342)
        Me.dgv.TabIndex = 84
        '
        'Seleziona
        '
        Me.Seleziona.DataPropertyName = "Seleziona"
        Me.Seleziona.Frozen = True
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
        Me.Codice.Width = 60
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle3
        Me.Qta.HeaderText = "Q.tà"
        Me.Qta.Name = "Qta"
        Me.Qta.ReadOnly = True
        Me.Qta.Width = 50
        '
        'Totale
        '
        Me.Totale.DataPropertyName = "Totale"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.Totale.DefaultCellStyle = DataGridViewCellStyle4
        Me.Totale.HeaderText = "Totale"
        Me.Totale.Name = "Totale"
        Me.Totale.ReadOnly = True
        Me.Totale.Width = 60
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.TotaleIvato.DefaultCellStyle = DataGridViewCellStyle5
        Me.TotaleIvato.HeaderText = "Tot. Ivato"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.ReadOnly = True
        Me.TotaleIvato.Width = 80
        '
        'tpStampa
        '
        Me.tpStampa.Controls.Add(Me.btnStampaListaSenzaPrezzi)
        Me.tpStampa.Controls.Add(Me.btnStampaListaConPrezzi)
        Me.tpStampa.Controls.Add(Me.GroupBox1)
        Me.tpStampa.Location = New System.Drawing.Point(23, 4)
        Me.tpStampa.Name = "tpStampa"
        Me.tpStampa.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStampa.Size = New System.Drawing.Size(674, 370)
        Me.tpStampa.TabIndex = 4
        Me.tpStampa.Text = "Stampa"
        Me.tpStampa.UseVisualStyleBackColor = True
        '
        'btnStampaListaSenzaPrezzi
        '
        Me.btnStampaListaSenzaPrezzi.BackColor = System.Drawing.Color.Transparent
        Me.btnStampaListaSenzaPrezzi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaListaSenzaPrezzi.FlatAppearance.BorderSize = 0
        Me.btnStampaListaSenzaPrezzi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnStampaListaSenzaPrezzi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnStampaListaSenzaPrezzi.Image = CType(resources.GetObject("btnStampaListaSenzaPrezzi.Image"), System.Drawing.Image)
        Me.btnStampaListaSenzaPrezzi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaListaSenzaPrezzi.Location = New System.Drawing.Point(278, 241)
        Me.btnStampaListaSenzaPrezzi.Name = "btnStampaListaSenzaPrezzi"
        Me.btnStampaListaSenzaPrezzi.Size = New System.Drawing.Size(204, 41)
        Me.btnStampaListaSenzaPrezzi.TabIndex = 129
        Me.btnStampaListaSenzaPrezzi.Text = "Stampa lista articoli Senza i prezzi"
        Me.btnStampaListaSenzaPrezzi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaListaSenzaPrezzi.UseVisualStyleBackColor = False
        '
        'btnStampaListaConPrezzi
        '
        Me.btnStampaListaConPrezzi.BackColor = System.Drawing.Color.Transparent
        Me.btnStampaListaConPrezzi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampaListaConPrezzi.FlatAppearance.BorderSize = 0
        Me.btnStampaListaConPrezzi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnStampaListaConPrezzi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnStampaListaConPrezzi.Image = CType(resources.GetObject("btnStampaListaConPrezzi.Image"), System.Drawing.Image)
        Me.btnStampaListaConPrezzi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampaListaConPrezzi.Location = New System.Drawing.Point(44, 241)
        Me.btnStampaListaConPrezzi.Name = "btnStampaListaConPrezzi"
        Me.btnStampaListaConPrezzi.Size = New System.Drawing.Size(204, 41)
        Me.btnStampaListaConPrezzi.TabIndex = 129
        Me.btnStampaListaConPrezzi.Text = "Stampa lista articoli con i prezzi"
        Me.btnStampaListaConPrezzi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampaListaConPrezzi.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnStampa)
        Me.GroupBox1.Controls.Add(Me.chkStampaPrezzi)
        Me.GroupBox1.Controls.Add(Me.chkStampaCodice)
        Me.GroupBox1.Controls.Add(Me.chkStampaIVA)
        Me.GroupBox1.Location = New System.Drawing.Point(44, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(587, 118)
        Me.GroupBox1.TabIndex = 130
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opzioni di stampa del preventivo"
        '
        'btnStampa
        '
        Me.btnStampa.BackColor = System.Drawing.Color.Transparent
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatAppearance.BorderSize = 0
        Me.btnStampa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnStampa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnStampa.Image = CType(resources.GetObject("btnStampa.Image"), System.Drawing.Image)
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStampa.Location = New System.Drawing.Point(234, 34)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(204, 57)
        Me.btnStampa.TabIndex = 129
        Me.btnStampa.Text = "Stampa preventivo"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'chkStampaPrezzi
        '
        Me.chkStampaPrezzi.AutoSize = True
        Me.chkStampaPrezzi.Location = New System.Drawing.Point(22, 51)
        Me.chkStampaPrezzi.Name = "chkStampaPrezzi"
        Me.chkStampaPrezzi.Size = New System.Drawing.Size(190, 17)
        Me.chkStampaPrezzi.TabIndex = 128
        Me.chkStampaPrezzi.Text = "Stampa il prezzo delle singole righe"
        Me.chkStampaPrezzi.UseVisualStyleBackColor = True
        '
        'chkStampaCodice
        '
        Me.chkStampaCodice.AutoSize = True
        Me.chkStampaCodice.Location = New System.Drawing.Point(22, 74)
        Me.chkStampaCodice.Name = "chkStampaCodice"
        Me.chkStampaCodice.Size = New System.Drawing.Size(156, 17)
        Me.chkStampaCodice.TabIndex = 128
        Me.chkStampaCodice.Text = "Stampa i codici degli articoli"
        Me.chkStampaCodice.UseVisualStyleBackColor = True
        '
        'chkStampaIVA
        '
        Me.chkStampaIVA.AutoSize = True
        Me.chkStampaIVA.Location = New System.Drawing.Point(22, 28)
        Me.chkStampaIVA.Name = "chkStampaIVA"
        Me.chkStampaIVA.Size = New System.Drawing.Size(153, 17)
        Me.chkStampaIVA.TabIndex = 128
        Me.chkStampaIVA.Text = "Stampa i prezzi IVA inclusa"
        Me.chkStampaIVA.UseVisualStyleBackColor = True
        '
        'dgbNumero
        '
        Me.dgbNumero.AllowNegative = False
        Me.dgbNumero.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.AsDouble = 0.0R
        Me.dgbNumero.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbNumero.Location = New System.Drawing.Point(370, 10)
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
        'dtpValido
        '
        Me.dtpValido.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValido.Location = New System.Drawing.Point(678, 10)
        Me.dtpValido.Name = "dtpValido"
        Me.dtpValido.Size = New System.Drawing.Size(97, 20)
        Me.dtpValido.TabIndex = 2
        '
        'dtpData
        '
        Me.dtpData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpData.Location = New System.Drawing.Point(497, 10)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(99, 20)
        Me.dtpData.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(602, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Valido fino al:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(461, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Data:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(320, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 118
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
        Me.btnNextNumber.Location = New System.Drawing.Point(427, 7)
        Me.btnNextNumber.Name = "btnNextNumber"
        Me.btnNextNumber.Size = New System.Drawing.Size(25, 22)
        Me.btnNextNumber.TabIndex = 133
        Me.btnNextNumber.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TTip.SetToolTip(Me.btnNextNumber, "Imposta il primo numero libero nell'anno selezionato")
        Me.btnNextNumber.UseVisualStyleBackColor = True
        '
        'dgbAnno
        '
        Me.dgbAnno.AllowNegative = False
        Me.dgbAnno.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbAnno.AsDouble = 0.0R
        Me.dgbAnno.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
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
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(100, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 33)
        Me.PictureBox1.TabIndex = 125
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Candara", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(141, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 29)
        Me.Label17.TabIndex = 124
        Me.Label17.Text = "P r e v e n t i v o"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(143, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "Cliente:"
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Black
        Me.lblCliente.Location = New System.Drawing.Point(210, 44)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(0, 13)
        Me.lblCliente.TabIndex = 127
        '
        'frmPreventivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 507)
        Me.Controls.Add(Me.btnNextNumber)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TStripGeneral)
        Me.Controls.Add(Me.dgbAnno)
        Me.Controls.Add(Me.dgbNumero)
        Me.Controls.Add(Me.dtpValido)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.TabCtrl)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPreventivo"
        Me.Text = "Preventivo2"
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.TStripGeneral.ResumeLayout(False)
        Me.TStripGeneral.PerformLayout()
        Me.TabCtrl.ResumeLayout(False)
        Me.tpCliente.ResumeLayout(False)
        Me.tpDati.ResumeLayout(False)
        Me.tpDati.PerformLayout()
        Me.tpVarie.ResumeLayout(False)
        Me.tpVarie.PerformLayout()
        Me.tpRighe.ResumeLayout(False)
        Me.tpRighe.PerformLayout()
        Me.TStripGrid.ResumeLayout(False)
        Me.TStripGrid.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpStampa.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents tpCliente As System.Windows.Forms.TabPage
    Friend WithEvents tpDati As System.Windows.Forms.TabPage
    Friend WithEvents tpRighe As System.Windows.Forms.TabPage
    Friend WithEvents tpVarie As System.Windows.Forms.TabPage
    Friend WithEvents dgbNumero As DigitBox
    Friend WithEvents dtpValido As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNoteFinali As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTitolo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNoteInterne As System.Windows.Forms.TextBox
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
    Friend WithEvents prcRicaricoTotale As Percentage
    Friend WithEvents prcScontoTotale As Percentage
    Friend WithEvents btnApplicaIVA As System.Windows.Forms.Button
    Friend WithEvents dgbPercIVARiga As DigitBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnRicalcolaPrezzi As System.Windows.Forms.Button
    Friend WithEvents btnRicaricoAllRighe As System.Windows.Forms.Button
    Friend WithEvents btnScontoAllRighe As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents prcRicaricoRiga As Percentage
    Friend WithEvents prcScontoRiga As Percentage
    Friend WithEvents dgbAnno As DigitBox
    Friend WithEvents btnRicalcola As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ctrlCliente As Cliente
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents btnNextNumber As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtRifDichiarazioni As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRifFatture As System.Windows.Forms.TextBox
    Friend WithEvents tsbDuplica As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ComePreventivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComeFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents tsbEsporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbImporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tpStampa As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStampaPrezzi As System.Windows.Forms.CheckBox
    Friend WithEvents chkStampaCodice As System.Windows.Forms.CheckBox
    Friend WithEvents chkStampaIVA As System.Windows.Forms.CheckBox
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnStampaListaSenzaPrezzi As System.Windows.Forms.Button
    Friend WithEvents btnStampaListaConPrezzi As System.Windows.Forms.Button
    Friend WithEvents tsbStampa As System.Windows.Forms.ToolStripButton

End Class
