<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClienti
    Inherits DI.FormChild

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClienti))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbAdd = New System.Windows.Forms.ToolStripButton
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbStampaUno = New System.Windows.Forms.ToolStripButton
        Me.tsbStampaAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Status = New System.Windows.Forms.StatusStrip
        Me.stlMsg = New System.Windows.Forms.ToolStripStatusLabel
        Me.stlProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.Denominazione = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Citta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CAP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Telefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cellulare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EMail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingSourceCli = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Status.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceCli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(726, 31)
        Me.Panel1.TabIndex = 58
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAdd, Me.tsbOpen, Me.tsbDelete, Me.ToolStripSeparator1, Me.tsbStampaUno, Me.tsbStampaAll, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(726, 31)
        Me.ToolStrip1.TabIndex = 67
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAdd
        '
        Me.tsbAdd.Image = CType(resources.GetObject("tsbAdd.Image"), System.Drawing.Image)
        Me.tsbAdd.Name = "tsbAdd"
        Me.tsbAdd.RightToLeftAutoMirrorImage = True
        Me.tsbAdd.Size = New System.Drawing.Size(76, 28)
        Me.tsbAdd.Text = "Aggiungi"
        Me.tsbAdd.ToolTipText = "Aggiungi nuovo cliente"
        '
        'tsbOpen
        '
        Me.tsbOpen.Image = CType(resources.GetObject("tsbOpen.Image"), System.Drawing.Image)
        Me.tsbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Size = New System.Drawing.Size(49, 28)
        Me.tsbOpen.Text = "Apri"
        Me.tsbOpen.ToolTipText = "Apri il cliente selezionato"
        '
        'tsbDelete
        '
        Me.tsbDelete.Image = CType(resources.GetObject("tsbDelete.Image"), System.Drawing.Image)
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.RightToLeftAutoMirrorImage = True
        Me.tsbDelete.Size = New System.Drawing.Size(66, 28)
        Me.tsbDelete.Text = "Elimina"
        Me.tsbDelete.ToolTipText = "Elimina il cliente selezionato"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbStampaUno
        '
        Me.tsbStampaUno.Image = CType(resources.GetObject("tsbStampaUno.Image"), System.Drawing.Image)
        Me.tsbStampaUno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStampaUno.Name = "tsbStampaUno"
        Me.tsbStampaUno.Size = New System.Drawing.Size(105, 28)
        Me.tsbStampaUno.Text = "Stampa cliente"
        Me.tsbStampaUno.ToolTipText = "Stampa la scheda del cliente selezionato"
        '
        'tsbStampaAll
        '
        Me.tsbStampaAll.Image = CType(resources.GetObject("tsbStampaAll.Image"), System.Drawing.Image)
        Me.tsbStampaAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStampaAll.Name = "tsbStampaAll"
        Me.tsbStampaAll.Size = New System.Drawing.Size(92, 28)
        Me.tsbStampaAll.Text = "Stampa tutti"
        Me.tsbStampaAll.ToolTipText = "Stampa la lista completa dei clienti"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TTip
        '
        Me.TTip.IsBalloon = True
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg, Me.stlProgress})
        Me.Status.Location = New System.Drawing.Point(0, 513)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(726, 22)
        Me.Status.TabIndex = 63
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.BackColor = System.Drawing.Color.LightSteelBlue
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.ForeColor = System.Drawing.Color.Black
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(711, 17)
        Me.stlMsg.Spring = True
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlProgress
        '
        Me.stlProgress.Name = "stlProgress"
        Me.stlProgress.Size = New System.Drawing.Size(200, 16)
        Me.stlProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.stlProgress.Visible = False
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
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
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Denominazione, Me.Indirizzo, Me.Citta, Me.Provincia, Me.CAP, Me.Telefono, Me.Cellulare, Me.EMail, Me.Fax})
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 31)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersWidth = 20
        Me.dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv.RowTemplate.Height = 20
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(726, 482)
        Me.dgv.TabIndex = 68
        '
        'Denominazione
        '
        Me.Denominazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Denominazione.DataPropertyName = "Denominazione"
        Me.Denominazione.HeaderText = "Denominazione"
        Me.Denominazione.MinimumWidth = 250
        Me.Denominazione.Name = "Denominazione"
        Me.Denominazione.ReadOnly = True
        '
        'Indirizzo
        '
        Me.Indirizzo.DataPropertyName = "Indirizzo"
        Me.Indirizzo.HeaderText = "Indirizzo"
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.ReadOnly = True
        Me.Indirizzo.Width = 200
        '
        'Citta
        '
        Me.Citta.DataPropertyName = "Citta"
        Me.Citta.HeaderText = "Città"
        Me.Citta.Name = "Citta"
        Me.Citta.ReadOnly = True
        '
        'Provincia
        '
        Me.Provincia.DataPropertyName = "Provincia"
        Me.Provincia.HeaderText = "Prov."
        Me.Provincia.Name = "Provincia"
        Me.Provincia.ReadOnly = True
        Me.Provincia.Width = 40
        '
        'CAP
        '
        Me.CAP.DataPropertyName = "CAP"
        Me.CAP.HeaderText = "CAP"
        Me.CAP.Name = "CAP"
        Me.CAP.ReadOnly = True
        Me.CAP.Width = 40
        '
        'Telefono
        '
        Me.Telefono.DataPropertyName = "Telefono"
        Me.Telefono.HeaderText = "Telefono"
        Me.Telefono.Name = "Telefono"
        Me.Telefono.ReadOnly = True
        Me.Telefono.Width = 80
        '
        'Cellulare
        '
        Me.Cellulare.DataPropertyName = "Cellulare"
        Me.Cellulare.HeaderText = "Cellulare"
        Me.Cellulare.Name = "Cellulare"
        Me.Cellulare.ReadOnly = True
        Me.Cellulare.Width = 80
        '
        'EMail
        '
        Me.EMail.DataPropertyName = "Email"
        Me.EMail.HeaderText = "EMail"
        Me.EMail.Name = "EMail"
        Me.EMail.ReadOnly = True
        Me.EMail.Width = 80
        '
        'Fax
        '
        Me.Fax.DataPropertyName = "Fax"
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ReadOnly = True
        Me.Fax.Width = 80
        '
        'frmClienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 535)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmClienti"
        Me.Text = "Clienti"
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceCli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents stlMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbStampaUno As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStampaAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSourceCli As System.Windows.Forms.BindingSource
    Friend WithEvents Denominazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Citta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Provincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CAP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cellulare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
