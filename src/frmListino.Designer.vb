<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListino
    Inherits FormChild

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListino))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmbSettori = New System.Windows.Forms.ComboBox
        Me.cmbCategorie = New System.Windows.Forms.ComboBox
        Me.txtCerca = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TStrip = New System.Windows.Forms.ToolStrip
        Me.tsbCopiaArticoli = New System.Windows.Forms.ToolStripButton
        Me.cmbDocs = New System.Windows.Forms.ToolStripComboBox
        Me.tsbInvertiSelezione = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbStampaUno = New System.Windows.Forms.ToolStripButton
        Me.tsbStampaAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCerca = New System.Windows.Forms.Button
        Me.chkCopyScontieRic = New System.Windows.Forms.CheckBox
        Me.chkImg = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.prcRicarico = New Percentage
        Me.prcSconto = New Percentage
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Status = New System.Windows.Forms.StatusStrip
        Me.stlMsg = New System.Windows.Forms.ToolStripStatusLabel
        Me.stlListino = New System.Windows.Forms.ToolStripStatusLabel
        Me.pcb = New System.Windows.Forms.PictureBox
        Me.BindingSourceList = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.Seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Qta = New TNumEditDataGridViewColumn
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ricalcolato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Immagine = New System.Windows.Forms.DataGridViewImageColumn
        Me.Panel1.SuspendLayout()
        Me.TStrip.SuspendLayout()
        Me.Status.SuspendLayout()
        CType(Me.pcb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbSettori
        '
        Me.cmbSettori.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbSettori.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSettori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSettori.Location = New System.Drawing.Point(3, 5)
        Me.cmbSettori.Name = "cmbSettori"
        Me.cmbSettori.Size = New System.Drawing.Size(160, 21)
        Me.cmbSettori.TabIndex = 0
        Me.TTip.SetToolTip(Me.cmbSettori, "Settori")
        '
        'cmbCategorie
        '
        Me.cmbCategorie.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCategorie.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategorie.DropDownHeight = 250
        Me.cmbCategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategorie.DropDownWidth = 200
        Me.cmbCategorie.IntegralHeight = False
        Me.cmbCategorie.Location = New System.Drawing.Point(169, 5)
        Me.cmbCategorie.Name = "cmbCategorie"
        Me.cmbCategorie.Size = New System.Drawing.Size(252, 21)
        Me.cmbCategorie.TabIndex = 1
        Me.TTip.SetToolTip(Me.cmbCategorie, "Categorie")
        '
        'txtCerca
        '
        Me.txtCerca.ForeColor = System.Drawing.Color.Black
        Me.txtCerca.Location = New System.Drawing.Point(3, 32)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(418, 20)
        Me.txtCerca.TabIndex = 2
        Me.TTip.SetToolTip(Me.txtCerca, "Inserire i codici e/o il testo da ricercare")
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TStrip)
        Me.Panel1.Controls.Add(Me.btnCerca)
        Me.Panel1.Controls.Add(Me.chkCopyScontieRic)
        Me.Panel1.Controls.Add(Me.chkImg)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.prcRicarico)
        Me.Panel1.Controls.Add(Me.prcSconto)
        Me.Panel1.Controls.Add(Me.txtCerca)
        Me.Panel1.Controls.Add(Me.cmbSettori)
        Me.Panel1.Controls.Add(Me.cmbCategorie)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 86)
        Me.Panel1.TabIndex = 58
        '
        'TStrip
        '
        Me.TStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCopiaArticoli, Me.cmbDocs, Me.tsbInvertiSelezione, Me.ToolStripSeparator2, Me.tsbStampaUno, Me.tsbStampaAll, Me.ToolStripSeparator1})
        Me.TStrip.Location = New System.Drawing.Point(0, 61)
        Me.TStrip.Name = "TStrip"
        Me.TStrip.Size = New System.Drawing.Size(864, 25)
        Me.TStrip.TabIndex = 65
        Me.TStrip.Text = "ToolStrip1"
        '
        'tsbCopiaArticoli
        '
        Me.tsbCopiaArticoli.Image = CType(resources.GetObject("tsbCopiaArticoli.Image"), System.Drawing.Image)
        Me.tsbCopiaArticoli.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopiaArticoli.Name = "tsbCopiaArticoli"
        Me.tsbCopiaArticoli.Size = New System.Drawing.Size(74, 22)
        Me.tsbCopiaArticoli.Text = "Copia in:"
        Me.tsbCopiaArticoli.ToolTipText = "Copia gli articoli selezionati nel documento specificato"
        '
        'cmbDocs
        '
        Me.cmbDocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocs.Name = "cmbDocs"
        Me.cmbDocs.Size = New System.Drawing.Size(200, 25)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbStampaUno
        '
        Me.tsbStampaUno.Image = CType(resources.GetObject("tsbStampaUno.Image"), System.Drawing.Image)
        Me.tsbStampaUno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStampaUno.Name = "tsbStampaUno"
        Me.tsbStampaUno.Size = New System.Drawing.Size(110, 22)
        Me.tsbStampaUno.Text = "Stampa articolo"
        Me.tsbStampaUno.ToolTipText = "Stampa l'articolo selezionato"
        '
        'tsbStampaAll
        '
        Me.tsbStampaAll.Image = CType(resources.GetObject("tsbStampaAll.Image"), System.Drawing.Image)
        Me.tsbStampaAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStampaAll.Name = "tsbStampaAll"
        Me.tsbStampaAll.Size = New System.Drawing.Size(92, 22)
        Me.tsbStampaAll.Text = "Stampa tutti"
        Me.tsbStampaAll.ToolTipText = "Stampa tutti gli articoli nella griglia"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnCerca
        '
        Me.btnCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerca.FlatAppearance.BorderSize = 0
        Me.btnCerca.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnCerca.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerca.Image = CType(resources.GetObject("btnCerca.Image"), System.Drawing.Image)
        Me.btnCerca.Location = New System.Drawing.Point(427, 3)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(77, 49)
        Me.btnCerca.TabIndex = 3
        Me.TTip.SetToolTip(Me.btnCerca, "Cerca")
        Me.btnCerca.UseVisualStyleBackColor = True
        '
        'chkCopyScontieRic
        '
        Me.chkCopyScontieRic.AutoSize = True
        Me.chkCopyScontieRic.Location = New System.Drawing.Point(686, 34)
        Me.chkCopyScontieRic.Name = "chkCopyScontieRic"
        Me.chkCopyScontieRic.Size = New System.Drawing.Size(167, 17)
        Me.chkCopyScontieRic.TabIndex = 6
        Me.chkCopyScontieRic.Text = "Copia anche sconto e ricarico"
        Me.TTip.SetToolTip(Me.chkCopyScontieRic, resources.GetString("chkCopyScontieRic.ToolTip"))
        Me.chkCopyScontieRic.UseVisualStyleBackColor = True
        '
        'chkImg
        '
        Me.chkImg.AutoSize = True
        Me.chkImg.Location = New System.Drawing.Point(686, 8)
        Me.chkImg.Name = "chkImg"
        Me.chkImg.Size = New System.Drawing.Size(101, 17)
        Me.chkImg.TabIndex = 6
        Me.chkImg.Text = "Mostra immagini"
        Me.chkImg.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(505, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Ricarico:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(510, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Sconto:"
        '
        'prcRicarico
        '
        Me.prcRicarico.BackColor = System.Drawing.Color.Transparent
        Me.prcRicarico.Location = New System.Drawing.Point(560, 29)
        Me.prcRicarico.Name = "prcRicarico"
        Me.prcRicarico.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicarico.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicarico.Size = New System.Drawing.Size(100, 24)
        Me.prcRicarico.TabIndex = 5
        '
        'prcSconto
        '
        Me.prcSconto.BackColor = System.Drawing.Color.Transparent
        Me.prcSconto.Location = New System.Drawing.Point(560, 4)
        Me.prcSconto.Name = "prcSconto"
        Me.prcSconto.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcSconto.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcSconto.Size = New System.Drawing.Size(100, 24)
        Me.prcSconto.TabIndex = 4
        '
        'TTip
        '
        Me.TTip.IsBalloon = True
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg, Me.stlListino})
        Me.Status.Location = New System.Drawing.Point(0, 557)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(865, 22)
        Me.Status.TabIndex = 63
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.AutoSize = False
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(200, 17)
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlListino
        '
        Me.stlListino.Name = "stlListino"
        Me.stlListino.Size = New System.Drawing.Size(45, 17)
        Me.stlListino.Text = "Listino:"
        '
        'pcb
        '
        Me.pcb.BackColor = System.Drawing.Color.White
        Me.pcb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb.Location = New System.Drawing.Point(45, 151)
        Me.pcb.Name = "pcb"
        Me.pcb.Size = New System.Drawing.Size(113, 41)
        Me.pcb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb.TabIndex = 66
        Me.pcb.TabStop = False
        Me.pcb.Visible = False
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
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
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Seleziona, Me.Qta, Me.Codice, Me.CodFornitore, Me.Descrizione, Me.Prezzo, Me.Ricalcolato, Me.Categoria, Me.Immagine})
        Me.dgv.Location = New System.Drawing.Point(0, 89)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersWidth = 20
        Me.dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv.RowTemplate.Height = 20
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(864, 469)
        Me.dgv.TabIndex = 67
        '
        'Seleziona
        '
        Me.Seleziona.DataPropertyName = "Seleziona"
        Me.Seleziona.Frozen = True
        Me.Seleziona.HeaderText = ""
        Me.Seleziona.MinimumWidth = 30
        Me.Seleziona.Name = "Seleziona"
        Me.Seleziona.Width = 30
        '
        'Qta
        '
        Me.Qta.AllowNegative = False
        Me.Qta.DataPropertyName = "Qta"
        Me.Qta.DecimalLength = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle3
        Me.Qta.Frozen = True
        Me.Qta.HeaderText = "Q.tà"
        Me.Qta.MinimumWidth = 40
        Me.Qta.Name = "Qta"
        Me.Qta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Qta.Width = 40
        '
        'Codice
        '
        Me.Codice.DataPropertyName = "Codice"
        Me.Codice.HeaderText = "Codice"
        Me.Codice.MinimumWidth = 70
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 70
        '
        'CodFornitore
        '
        Me.CodFornitore.DataPropertyName = "CodFornitore"
        Me.CodFornitore.HeaderText = "Cod.Fornitore"
        Me.CodFornitore.MinimumWidth = 70
        Me.CodFornitore.Name = "CodFornitore"
        Me.CodFornitore.ReadOnly = True
        Me.CodFornitore.Width = 70
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 300
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'Prezzo
        '
        Me.Prezzo.DataPropertyName = "Prezzo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle4
        Me.Prezzo.HeaderText = "Prz. Listino"
        Me.Prezzo.MinimumWidth = 70
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 70
        '
        'Ricalcolato
        '
        Me.Ricalcolato.DataPropertyName = "Ricalcolato"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Ricalcolato.DefaultCellStyle = DataGridViewCellStyle5
        Me.Ricalcolato.HeaderText = "Prz. Finale"
        Me.Ricalcolato.MinimumWidth = 70
        Me.Ricalcolato.Name = "Ricalcolato"
        Me.Ricalcolato.ReadOnly = True
        Me.Ricalcolato.Width = 70
        '
        'Categoria
        '
        Me.Categoria.DataPropertyName = "Categoria"
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.MinimumWidth = 80
        Me.Categoria.Name = "Categoria"
        Me.Categoria.ReadOnly = True
        Me.Categoria.Width = 80
        '
        'Immagine
        '
        Me.Immagine.DataPropertyName = "Immagine"
        Me.Immagine.HeaderText = "Immagine"
        Me.Immagine.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Immagine.MinimumWidth = 100
        Me.Immagine.Name = "Immagine"
        '
        'frmListino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(865, 579)
        Me.Controls.Add(Me.pcb)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmListino"
        Me.Text = "Listino"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TStrip.ResumeLayout(False)
        Me.TStrip.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        CType(Me.pcb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbSettori As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCategorie As System.Windows.Forms.ComboBox
    Friend WithEvents txtCerca As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents prcRicarico As Percentage
    Friend WithEvents prcSconto As Percentage
    Friend WithEvents chkImg As System.Windows.Forms.CheckBox
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents stlMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnCerca As System.Windows.Forms.Button
    Friend WithEvents pcb As System.Windows.Forms.PictureBox
    Friend WithEvents stlListino As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCopiaArticoli As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbDocs As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbStampaUno As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStampaAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceList As System.Windows.Forms.BindingSource
    Friend WithEvents tsbInvertiSelezione As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents chkCopyScontieRic As System.Windows.Forms.CheckBox
    Friend WithEvents Seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Qta As TNumEditDataGridViewColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ricalcolato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Immagine As System.Windows.Forms.DataGridViewImageColumn
End Class
