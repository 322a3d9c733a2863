<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreventiviList
    Inherits FormDocList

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreventiviList))
        Panel1 = New System.Windows.Forms.Panel
        ToolStrip1 = New System.Windows.Forms.ToolStrip
        tsbAdd = New System.Windows.Forms.ToolStripButton
        tsbOpen = New System.Windows.Forms.ToolStripButton
        tsbDelete = New System.Windows.Forms.ToolStripButton
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        tsbAnno = New System.Windows.Forms.ToolStripComboBox
        TTip = New System.Windows.Forms.ToolTip(Me.components)
        Status = New System.Windows.Forms.StatusStrip
        stlMsg = New System.Windows.Forms.ToolStripStatusLabel
        stlProgress = New System.Windows.Forms.ToolStripProgressBar
        dgv = New System.Windows.Forms.DataGridView
        Anno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Numero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Data = New System.Windows.Forms.DataGridViewTextBoxColumn
        Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Titolo = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Panel1.SuspendLayout()
        ToolStrip1.SuspendLayout()
        Status.SuspendLayout()
        CType(dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Transparent
        Panel1.Controls.Add(ToolStrip1)
        Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(661, 31)
        Panel1.TabIndex = 58
        '
        'ToolStrip1
        '
        ToolStrip1.AutoSize = False
        ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tsbAdd, tsbOpen, tsbDelete, ToolStripSeparator1, ToolStripLabel1, tsbAnno})
        ToolStrip1.Location = New System.Drawing.Point(0, 0)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New System.Drawing.Size(661, 31)
        ToolStrip1.TabIndex = 67
        ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAdd
        '
        tsbAdd.Image = CType(resources.GetObject("tsbAdd.Image"), System.Drawing.Image)
        tsbAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        tsbAdd.Name = "tsbAdd"
        tsbAdd.Size = New System.Drawing.Size(76, 28)
        tsbAdd.Text = "Aggiungi"
        tsbAdd.ToolTipText = "Aggiungi preventivo"
        '
        'tsbOpen
        '
        tsbOpen.Image = CType(resources.GetObject("tsbOpen.Image"), System.Drawing.Image)
        tsbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        tsbOpen.Name = "tsbOpen"
        tsbOpen.Size = New System.Drawing.Size(49, 28)
        tsbOpen.Text = "Apri"
        tsbOpen.ToolTipText = "Apri il preventivo selezionato"
        '
        'tsbDelete
        '
        tsbDelete.Image = CType(resources.GetObject("tsbDelete.Image"), System.Drawing.Image)
        tsbDelete.Name = "tsbDelete"
        tsbDelete.RightToLeftAutoMirrorImage = True
        tsbDelete.Size = New System.Drawing.Size(66, 28)
        tsbDelete.Text = "Elimina"
        tsbDelete.ToolTipText = "Elimina il preventivo selezionato"
        '
        'ToolStripSeparator1
        '
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel1
        '
        ToolStripLabel1.Name = "ToolStripLabel1"
        ToolStripLabel1.Size = New System.Drawing.Size(39, 28)
        ToolStripLabel1.Text = "Anno:"
        '
        'tsbAnno
        '
        tsbAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        tsbAnno.Name = "tsbAnno"
        tsbAnno.Size = New System.Drawing.Size(75, 31)
        tsbAnno.ToolTipText = "Selezionare l'Anno dei documenti da visualizzare nella griglia"
        '
        'TTip
        '
        TTip.IsBalloon = True
        '
        'Status
        '
        Status.BackColor = System.Drawing.Color.LightSteelBlue
        Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {stlMsg, stlProgress})
        Status.Location = New System.Drawing.Point(0, 391)
        Status.Name = "Status"
        Status.Size = New System.Drawing.Size(661, 22)
        Status.TabIndex = 63
        Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        stlMsg.BackColor = System.Drawing.Color.LightSteelBlue
        stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        stlMsg.ForeColor = System.Drawing.Color.Black
        stlMsg.Name = "stlMsg"
        stlMsg.Size = New System.Drawing.Size(646, 17)
        stlMsg.Spring = True
        stlMsg.Text = "Pronto"
        stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlProgress
        '
        stlProgress.Name = "stlProgress"
        stlProgress.Size = New System.Drawing.Size(200, 16)
        stlProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        stlProgress.Visible = False
        '
        'dgv
        '
        dgv.AllowUserToAddRows = False
        dgv.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dgv.ColumnHeadersHeight = 38
        dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Anno, Numero, Data, Cliente, Titolo})
        dgv.Dock = System.Windows.Forms.DockStyle.Fill
        dgv.Location = New System.Drawing.Point(0, 31)
        dgv.MultiSelect = False
        dgv.Name = "dgv"
        dgv.RowHeadersWidth = 20
        dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dgv.RowTemplate.Height = 20
        dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        dgv.Size = New System.Drawing.Size(661, 360)
        dgv.TabIndex = 70
        '
        'Anno
        '
        Anno.DataPropertyName = "Anno"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Anno.DefaultCellStyle = DataGridViewCellStyle3
        Anno.HeaderText = "Anno"
        Anno.Name = "Anno"
        Anno.ReadOnly = True
        Anno.Width = 80
        '
        'Numero
        '
        Numero.DataPropertyName = "Numero"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Numero.DefaultCellStyle = DataGridViewCellStyle4
        Numero.HeaderText = "Numero"
        Numero.Name = "Numero"
        Numero.ReadOnly = True
        Numero.Width = 80
        '
        'Data
        '
        Data.DataPropertyName = "Data"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Data.DefaultCellStyle = DataGridViewCellStyle5
        Data.HeaderText = "Data"
        Data.Name = "Data"
        Data.ReadOnly = True
        Data.Width = 80
        '
        'Cliente
        '
        Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Cliente.DataPropertyName = "Cliente"
        Cliente.HeaderText = "Cliente"
        Cliente.Name = "Cliente"
        Cliente.ReadOnly = True
        '
        'Titolo
        '
        Titolo.DataPropertyName = "Titolo"
        Titolo.HeaderText = "Titolo"
        Titolo.Name = "Titolo"
        Titolo.ReadOnly = True
        Titolo.Width = 200
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.DataPropertyName = "Anno"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        DataGridViewTextBoxColumn1.HeaderText = "Anno"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewTextBoxColumn2.DataPropertyName = "Numero"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn2.HeaderText = "Numero"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        DataGridViewTextBoxColumn3.HeaderText = "Data"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewTextBoxColumn4.DataPropertyName = "Cliente"
        DataGridViewTextBoxColumn4.HeaderText = "Cliente"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewTextBoxColumn5.DataPropertyName = "Titolo"
        DataGridViewTextBoxColumn5.HeaderText = "Titolo"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 200
        '
        'frmPreventiviList
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(661, 413)
        Controls.Add(dgv)
        Controls.Add(Status)
        Controls.Add(Panel1)
        ForeColor = System.Drawing.SystemColors.WindowText
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "frmPreventiviList"
        Text = "Preventivi"
        Panel1.ResumeLayout(False)
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        Status.ResumeLayout(False)
        Status.PerformLayout()
        CType(dgv, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents stlMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbAnno As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Numero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Titolo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
