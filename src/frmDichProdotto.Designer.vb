<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDichProdotto
    Inherits FormMod

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DenominazioneLabel As System.Windows.Forms.Label
        Dim IndirizzoLabel As System.Windows.Forms.Label
        Dim ProvinciaLabel As System.Windows.Forms.Label
        Dim label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDichProdotto))
        Me.CodiceTextBox = New System.Windows.Forms.TextBox
        Me.DescrizioneTextBox = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dgbQta = New DigitBox
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCercaCodice = New System.Windows.Forms.Button
        DenominazioneLabel = New System.Windows.Forms.Label
        IndirizzoLabel = New System.Windows.Forms.Label
        ProvinciaLabel = New System.Windows.Forms.Label
        label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DenominazioneLabel
        '
        DenominazioneLabel.AutoSize = True
        DenominazioneLabel.BackColor = System.Drawing.Color.Transparent
        DenominazioneLabel.Location = New System.Drawing.Point(23, 31)
        DenominazioneLabel.Name = "DenominazioneLabel"
        DenominazioneLabel.Size = New System.Drawing.Size(43, 13)
        DenominazioneLabel.TabIndex = 0
        DenominazioneLabel.Text = "Codice:"
        '
        'IndirizzoLabel
        '
        IndirizzoLabel.AutoSize = True
        IndirizzoLabel.BackColor = System.Drawing.Color.Transparent
        IndirizzoLabel.Location = New System.Drawing.Point(23, 72)
        IndirizzoLabel.Name = "IndirizzoLabel"
        IndirizzoLabel.Size = New System.Drawing.Size(65, 13)
        IndirizzoLabel.TabIndex = 2
        IndirizzoLabel.Text = "Descrizione:"
        '
        'ProvinciaLabel
        '
        ProvinciaLabel.AutoSize = True
        ProvinciaLabel.BackColor = System.Drawing.Color.Transparent
        ProvinciaLabel.Location = New System.Drawing.Point(23, 121)
        ProvinciaLabel.Name = "ProvinciaLabel"
        ProvinciaLabel.Size = New System.Drawing.Size(46, 13)
        ProvinciaLabel.TabIndex = 6
        ProvinciaLabel.Text = "Un.Mis.:"
        '
        'label1
        '
        label1.AutoSize = True
        label1.BackColor = System.Drawing.Color.Transparent
        label1.Location = New System.Drawing.Point(175, 121)
        label1.Name = "Label1"
        label1.Size = New System.Drawing.Size(30, 13)
        label1.TabIndex = 8
        label1.Text = "Q.tà:"
        '
        'CodiceTextBox
        '
        Me.CodiceTextBox.Location = New System.Drawing.Point(21, 47)
        Me.CodiceTextBox.Name = "CodiceTextBox"
        Me.CodiceTextBox.Size = New System.Drawing.Size(154, 20)
        Me.CodiceTextBox.TabIndex = 1
        '
        'DescrizioneTextBox
        '
        Me.DescrizioneTextBox.Location = New System.Drawing.Point(21, 87)
        Me.DescrizioneTextBox.Name = "DescrizioneTextBox"
        Me.DescrizioneTextBox.Size = New System.Drawing.Size(465, 20)
        Me.DescrizioneTextBox.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 58)
        Me.Panel1.TabIndex = 30
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(293, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 40)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Salva e Chiudi"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(391, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(92, 40)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Non Salvare"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(64, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 27)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'dgbQta
        '
        Me.dgbQta.AllowNegative = False
        Me.dgbQta.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.AsDouble = 0
        Me.dgbQta.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.Location = New System.Drawing.Point(173, 137)
        Me.dgbQta.MaxDecimalLength = 2
        Me.dgbQta.MaxIntegerLength = 8
        Me.dgbQta.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.Name = "dgbQta"
        Me.dgbQta.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbQta.SelectionOnFocus = True
        Me.dgbQta.ShowThousandSeparator = True
        Me.dgbQta.Size = New System.Drawing.Size(110, 20)
        Me.dgbQta.TabIndex = 9
        Me.dgbQta.Text = "0"
        Me.dgbQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbUM
        '
        Me.cmbUM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.Items.AddRange(New Object() {"CF", "CP", "EL", "KG", "LT", "MQ", "MT", "N"})
        Me.cmbUM.Location = New System.Drawing.Point(21, 137)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(111, 21)
        Me.cmbUM.Sorted = True
        Me.cmbUM.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Candara", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(93, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(400, 28)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "Prodotto in dichiarazione"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCercaCodice
        '
        Me.btnCercaCodice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCercaCodice.FlatAppearance.BorderSize = 0
        Me.btnCercaCodice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnCercaCodice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnCercaCodice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCercaCodice.Image = CType(resources.GetObject("btnCercaCodice.Image"), System.Drawing.Image)
        Me.btnCercaCodice.Location = New System.Drawing.Point(181, 35)
        Me.btnCercaCodice.Name = "btnCercaCodice"
        Me.btnCercaCodice.Size = New System.Drawing.Size(38, 32)
        Me.btnCercaCodice.TabIndex = 55
        Me.TTip.SetToolTip(Me.btnCercaCodice, "Cerca il codice inserito, nel listino")
        Me.btnCercaCodice.UseVisualStyleBackColor = True
        '
        'frmDichProdotto
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(493, 244)
        Me.Controls.Add(Me.btnCercaCodice)
        Me.Controls.Add(Me.cmbUM)
        Me.Controls.Add(Me.dgbQta)
        Me.Controls.Add(label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(DenominazioneLabel)
        Me.Controls.Add(Me.CodiceTextBox)
        Me.Controls.Add(IndirizzoLabel)
        Me.Controls.Add(Me.DescrizioneTextBox)
        Me.Controls.Add(ProvinciaLabel)
        Me.Controls.Add(Me.Label17)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmDichProdotto"
        Me.Text = "DichProdotto"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodiceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescrizioneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgbQta As DigitBox
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents btnCercaCodice As System.Windows.Forms.Button
End Class
