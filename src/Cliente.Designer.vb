<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cliente
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante Progettazione dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label12 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim CittaLabel As System.Windows.Forms.Label
        Dim IVALabel As System.Windows.Forms.Label
        Dim NoteLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim IndirizzoLabel As System.Windows.Forms.Label
        Dim ProvinciaLabel As System.Windows.Forms.Label
        Dim CodiceFiscaleLabel As System.Windows.Forms.Label
        Dim TelefonoLabel As System.Windows.Forms.Label
        Dim CellulareLabel As System.Windows.Forms.Label
        Dim PagamentoLabel As System.Windows.Forms.Label
        Me.btnLoadCliente = New System.Windows.Forms.Button()
        Me.cmbCliente = New System.Windows.Forms.ComboBox()
        Me.btnRefreshCliente = New System.Windows.Forms.Button()
        Me.ComuneTextBox = New System.Windows.Forms.TextBox()
        Me.CittaTextBox = New System.Windows.Forms.TextBox()
        Me.CAPTextBox = New System.Windows.Forms.TextBox()
        Me.IndirizzoTextBox = New System.Windows.Forms.TextBox()
        Me.ProvinciaTextBox = New System.Windows.Forms.TextBox()
        Me.CodiceFiscaleTextBox = New System.Windows.Forms.TextBox()
        Me.IVATextBox = New System.Windows.Forms.TextBox()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.TelefonoTextBox = New System.Windows.Forms.TextBox()
        Me.CellulareTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.PagamentoTextBox = New System.Windows.Forms.TextBox()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Label12 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        CittaLabel = New System.Windows.Forms.Label()
        IVALabel = New System.Windows.Forms.Label()
        NoteLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        IndirizzoLabel = New System.Windows.Forms.Label()
        ProvinciaLabel = New System.Windows.Forms.Label()
        CodiceFiscaleLabel = New System.Windows.Forms.Label()
        TelefonoLabel = New System.Windows.Forms.Label()
        CellulareLabel = New System.Windows.Forms.Label()
        PagamentoLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(-1, 6)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(42, 13)
        Label12.TabIndex = 129
        Label12.Text = "Cliente:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Black
        Label11.Location = New System.Drawing.Point(-1, 137)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(49, 13)
        Label11.TabIndex = 143
        Label11.Text = "Comune:"
        '
        'CittaLabel
        '
        CittaLabel.AutoSize = True
        CittaLabel.BackColor = System.Drawing.Color.Transparent
        CittaLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CittaLabel.ForeColor = System.Drawing.Color.Black
        CittaLabel.Location = New System.Drawing.Point(-1, 59)
        CittaLabel.Name = "CittaLabel"
        CittaLabel.Size = New System.Drawing.Size(31, 13)
        CittaLabel.TabIndex = 134
        CittaLabel.Text = "Citta:"
        '
        'IVALabel
        '
        IVALabel.AutoSize = True
        IVALabel.BackColor = System.Drawing.Color.Transparent
        IVALabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        IVALabel.ForeColor = System.Drawing.Color.Black
        IVALabel.Location = New System.Drawing.Point(-1, 189)
        IVALabel.Name = "IVALabel"
        IVALabel.Size = New System.Drawing.Size(27, 13)
        IVALabel.TabIndex = 154
        IVALabel.Text = "IVA:"
        '
        'NoteLabel
        '
        NoteLabel.AutoSize = True
        NoteLabel.BackColor = System.Drawing.Color.Transparent
        NoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NoteLabel.ForeColor = System.Drawing.Color.Black
        NoteLabel.Location = New System.Drawing.Point(-1, 345)
        NoteLabel.Name = "NoteLabel"
        NoteLabel.Size = New System.Drawing.Size(67, 13)
        NoteLabel.TabIndex = 157
        NoteLabel.Text = "Note cliente:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.BackColor = System.Drawing.Color.Transparent
        EmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EmailLabel.ForeColor = System.Drawing.Color.Black
        EmailLabel.Location = New System.Drawing.Point(-1, 267)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(34, 13)
        EmailLabel.TabIndex = 155
        EmailLabel.Text = "email:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.BackColor = System.Drawing.Color.Transparent
        FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FaxLabel.ForeColor = System.Drawing.Color.Black
        FaxLabel.Location = New System.Drawing.Point(-1, 293)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 156
        FaxLabel.Text = "Fax:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.Black
        Label10.Location = New System.Drawing.Point(-1, 111)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(37, 13)
        Label10.TabIndex = 141
        Label10.Text = "C.A.P."
        '
        'IndirizzoLabel
        '
        IndirizzoLabel.AutoSize = True
        IndirizzoLabel.BackColor = System.Drawing.Color.Transparent
        IndirizzoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        IndirizzoLabel.ForeColor = System.Drawing.Color.Black
        IndirizzoLabel.Location = New System.Drawing.Point(-1, 33)
        IndirizzoLabel.Name = "IndirizzoLabel"
        IndirizzoLabel.Size = New System.Drawing.Size(48, 13)
        IndirizzoLabel.TabIndex = 132
        IndirizzoLabel.Text = "Indirizzo:"
        '
        'ProvinciaLabel
        '
        ProvinciaLabel.AutoSize = True
        ProvinciaLabel.BackColor = System.Drawing.Color.Transparent
        ProvinciaLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ProvinciaLabel.ForeColor = System.Drawing.Color.Black
        ProvinciaLabel.Location = New System.Drawing.Point(-1, 85)
        ProvinciaLabel.Name = "ProvinciaLabel"
        ProvinciaLabel.Size = New System.Drawing.Size(54, 13)
        ProvinciaLabel.TabIndex = 137
        ProvinciaLabel.Text = "Provincia:"
        '
        'CodiceFiscaleLabel
        '
        CodiceFiscaleLabel.AutoSize = True
        CodiceFiscaleLabel.BackColor = System.Drawing.Color.Transparent
        CodiceFiscaleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CodiceFiscaleLabel.ForeColor = System.Drawing.Color.Black
        CodiceFiscaleLabel.Location = New System.Drawing.Point(-1, 163)
        CodiceFiscaleLabel.Name = "CodiceFiscaleLabel"
        CodiceFiscaleLabel.Size = New System.Drawing.Size(79, 13)
        CodiceFiscaleLabel.TabIndex = 150
        CodiceFiscaleLabel.Text = "Codice Fiscale:"
        '
        'TelefonoLabel
        '
        TelefonoLabel.AutoSize = True
        TelefonoLabel.BackColor = System.Drawing.Color.Transparent
        TelefonoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TelefonoLabel.ForeColor = System.Drawing.Color.Black
        TelefonoLabel.Location = New System.Drawing.Point(-1, 215)
        TelefonoLabel.Name = "TelefonoLabel"
        TelefonoLabel.Size = New System.Drawing.Size(52, 13)
        TelefonoLabel.TabIndex = 151
        TelefonoLabel.Text = "Telefono:"
        '
        'CellulareLabel
        '
        CellulareLabel.AutoSize = True
        CellulareLabel.BackColor = System.Drawing.Color.Transparent
        CellulareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellulareLabel.ForeColor = System.Drawing.Color.Black
        CellulareLabel.Location = New System.Drawing.Point(-1, 241)
        CellulareLabel.Name = "CellulareLabel"
        CellulareLabel.Size = New System.Drawing.Size(50, 13)
        CellulareLabel.TabIndex = 152
        CellulareLabel.Text = "Cellulare:"
        '
        'PagamentoLabel
        '
        PagamentoLabel.AutoSize = True
        PagamentoLabel.BackColor = System.Drawing.Color.Transparent
        PagamentoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PagamentoLabel.ForeColor = System.Drawing.Color.Black
        PagamentoLabel.Location = New System.Drawing.Point(-1, 319)
        PagamentoLabel.Name = "PagamentoLabel"
        PagamentoLabel.Size = New System.Drawing.Size(64, 13)
        PagamentoLabel.TabIndex = 153
        PagamentoLabel.Text = "Pagamento:"
        '
        'btnLoadCliente
        '
        Me.btnLoadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoadCliente.FlatAppearance.BorderSize = 0
        Me.btnLoadCliente.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnLoadCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnLoadCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoadCliente.ForeColor = System.Drawing.Color.Black
        Me.btnLoadCliente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoadCliente.Location = New System.Drawing.Point(566, 5)
        Me.btnLoadCliente.Name = "btnLoadCliente"
        Me.btnLoadCliente.Size = New System.Drawing.Size(85, 65)
        Me.btnLoadCliente.TabIndex = 130
        Me.btnLoadCliente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLoadCliente.UseVisualStyleBackColor = True
        '
        'cmbCliente
        '
        Me.cmbCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCliente.FormattingEnabled = True
        Me.cmbCliente.Location = New System.Drawing.Point(79, 3)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Size = New System.Drawing.Size(471, 21)
        Me.cmbCliente.TabIndex = 128
        '
        'btnRefreshCliente
        '
        Me.btnRefreshCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshCliente.Enabled = False
        Me.btnRefreshCliente.FlatAppearance.BorderSize = 0
        Me.btnRefreshCliente.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnRefreshCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.btnRefreshCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshCliente.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshCliente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRefreshCliente.Location = New System.Drawing.Point(566, 98)
        Me.btnRefreshCliente.Name = "btnRefreshCliente"
        Me.btnRefreshCliente.Size = New System.Drawing.Size(85, 72)
        Me.btnRefreshCliente.TabIndex = 149
        Me.btnRefreshCliente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRefreshCliente.UseVisualStyleBackColor = True
        '
        'ComuneTextBox
        '
        Me.ComuneTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComuneTextBox.Location = New System.Drawing.Point(79, 134)
        Me.ComuneTextBox.Name = "ComuneTextBox"
        Me.ComuneTextBox.Size = New System.Drawing.Size(471, 20)
        Me.ComuneTextBox.TabIndex = 138
        '
        'CittaTextBox
        '
        Me.CittaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CittaTextBox.Location = New System.Drawing.Point(79, 56)
        Me.CittaTextBox.Name = "CittaTextBox"
        Me.CittaTextBox.Size = New System.Drawing.Size(471, 20)
        Me.CittaTextBox.TabIndex = 133
        '
        'CAPTextBox
        '
        Me.CAPTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAPTextBox.Location = New System.Drawing.Point(79, 108)
        Me.CAPTextBox.Name = "CAPTextBox"
        Me.CAPTextBox.Size = New System.Drawing.Size(471, 20)
        Me.CAPTextBox.TabIndex = 136
        '
        'IndirizzoTextBox
        '
        Me.IndirizzoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IndirizzoTextBox.Location = New System.Drawing.Point(79, 30)
        Me.IndirizzoTextBox.Name = "IndirizzoTextBox"
        Me.IndirizzoTextBox.Size = New System.Drawing.Size(471, 20)
        Me.IndirizzoTextBox.TabIndex = 131
        '
        'ProvinciaTextBox
        '
        Me.ProvinciaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProvinciaTextBox.Location = New System.Drawing.Point(79, 82)
        Me.ProvinciaTextBox.Name = "ProvinciaTextBox"
        Me.ProvinciaTextBox.Size = New System.Drawing.Size(471, 20)
        Me.ProvinciaTextBox.TabIndex = 135
        '
        'CodiceFiscaleTextBox
        '
        Me.CodiceFiscaleTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodiceFiscaleTextBox.Location = New System.Drawing.Point(79, 160)
        Me.CodiceFiscaleTextBox.Name = "CodiceFiscaleTextBox"
        Me.CodiceFiscaleTextBox.Size = New System.Drawing.Size(471, 20)
        Me.CodiceFiscaleTextBox.TabIndex = 139
        '
        'IVATextBox
        '
        Me.IVATextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IVATextBox.Location = New System.Drawing.Point(79, 186)
        Me.IVATextBox.Name = "IVATextBox"
        Me.IVATextBox.Size = New System.Drawing.Size(471, 20)
        Me.IVATextBox.TabIndex = 140
        '
        'NoteTextBox
        '
        Me.NoteTextBox.AcceptsReturn = True
        Me.NoteTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteTextBox.Location = New System.Drawing.Point(79, 342)
        Me.NoteTextBox.MinimumSize = New System.Drawing.Size(4, 20)
        Me.NoteTextBox.Multiline = True
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(471, 20)
        Me.NoteTextBox.TabIndex = 148
        '
        'TelefonoTextBox
        '
        Me.TelefonoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TelefonoTextBox.Location = New System.Drawing.Point(79, 212)
        Me.TelefonoTextBox.Name = "TelefonoTextBox"
        Me.TelefonoTextBox.Size = New System.Drawing.Size(471, 20)
        Me.TelefonoTextBox.TabIndex = 142
        '
        'CellulareTextBox
        '
        Me.CellulareTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CellulareTextBox.Location = New System.Drawing.Point(79, 238)
        Me.CellulareTextBox.Name = "CellulareTextBox"
        Me.CellulareTextBox.Size = New System.Drawing.Size(471, 20)
        Me.CellulareTextBox.TabIndex = 144
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmailTextBox.Location = New System.Drawing.Point(79, 264)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(471, 20)
        Me.EmailTextBox.TabIndex = 145
        '
        'FaxTextBox
        '
        Me.FaxTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FaxTextBox.Location = New System.Drawing.Point(79, 290)
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(471, 20)
        Me.FaxTextBox.TabIndex = 146
        '
        'PagamentoTextBox
        '
        Me.PagamentoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PagamentoTextBox.Location = New System.Drawing.Point(79, 316)
        Me.PagamentoTextBox.Name = "PagamentoTextBox"
        Me.PagamentoTextBox.Size = New System.Drawing.Size(471, 20)
        Me.PagamentoTextBox.TabIndex = 147
        '
        'Cliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRefreshCliente)
        Me.Controls.Add(Me.ComuneTextBox)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Me.CittaTextBox)
        Me.Controls.Add(CittaLabel)
        Me.Controls.Add(IVALabel)
        Me.Controls.Add(NoteLabel)
        Me.Controls.Add(EmailLabel)
        Me.Controls.Add(FaxLabel)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.CAPTextBox)
        Me.Controls.Add(IndirizzoLabel)
        Me.Controls.Add(Me.IndirizzoTextBox)
        Me.Controls.Add(ProvinciaLabel)
        Me.Controls.Add(Me.ProvinciaTextBox)
        Me.Controls.Add(CodiceFiscaleLabel)
        Me.Controls.Add(Me.CodiceFiscaleTextBox)
        Me.Controls.Add(Me.IVATextBox)
        Me.Controls.Add(Me.NoteTextBox)
        Me.Controls.Add(TelefonoLabel)
        Me.Controls.Add(Me.TelefonoTextBox)
        Me.Controls.Add(CellulareLabel)
        Me.Controls.Add(Me.CellulareTextBox)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.FaxTextBox)
        Me.Controls.Add(PagamentoLabel)
        Me.Controls.Add(Me.PagamentoTextBox)
        Me.Controls.Add(Me.btnLoadCliente)
        Me.Controls.Add(Me.cmbCliente)
        Me.Controls.Add(Label12)
        Me.Name = "Cliente"
        Me.Size = New System.Drawing.Size(664, 369)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLoadCliente As System.Windows.Forms.Button
    Friend WithEvents cmbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshCliente As System.Windows.Forms.Button
    Friend WithEvents ComuneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CittaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CAPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndirizzoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProvinciaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodiceFiscaleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IVATextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelefonoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CellulareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PagamentoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TTip As ToolTip
End Class
