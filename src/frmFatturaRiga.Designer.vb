<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFatturaRiga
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
        Dim CittaLabel As System.Windows.Forms.Label
        Dim ProvinciaLabel As System.Windows.Forms.Label
        Dim CodiceFiscaleLabel As System.Windows.Forms.Label
        Dim IVALabel As System.Windows.Forms.Label
        Dim TelefonoLabel As System.Windows.Forms.Label
        Dim CellulareLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFatturaRiga))
        Me.CodiceTextBox = New System.Windows.Forms.TextBox
        Me.DescrizioneTextBox = New System.Windows.Forms.TextBox
        Me.TestoTextBox = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dgbQta = New DigitBox
        Me.prcSconto = New Percentage
        Me.prcRicarico = New Percentage
        Me.dgbIVA = New DigitBox
        Me.dgbPrezzo = New DigitBox
        Me.dgbTotRicarico = New DigitBox
        Me.dgbTotRiga = New DigitBox
        Me.dgbTotRigaRicaricata = New DigitBox
        Me.dgbTotSconto = New DigitBox
        Me.dgbTotRigaScontata = New DigitBox
        Me.dgbTotIVA = New DigitBox
        Me.dgbTotRigaIVata = New DigitBox
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnCercaCodice = New System.Windows.Forms.Button
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        DenominazioneLabel = New System.Windows.Forms.Label
        IndirizzoLabel = New System.Windows.Forms.Label
        CittaLabel = New System.Windows.Forms.Label
        ProvinciaLabel = New System.Windows.Forms.Label
        CodiceFiscaleLabel = New System.Windows.Forms.Label
        IVALabel = New System.Windows.Forms.Label
        TelefonoLabel = New System.Windows.Forms.Label
        CellulareLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DenominazioneLabel
        '
        DenominazioneLabel.AutoSize = True
        DenominazioneLabel.BackColor = System.Drawing.Color.Transparent
        DenominazioneLabel.Location = New System.Drawing.Point(14, 27)
        DenominazioneLabel.Name = "DenominazioneLabel"
        DenominazioneLabel.Size = New System.Drawing.Size(43, 13)
        DenominazioneLabel.TabIndex = 0
        DenominazioneLabel.Text = "Codice:"
        '
        'IndirizzoLabel
        '
        IndirizzoLabel.AutoSize = True
        IndirizzoLabel.BackColor = System.Drawing.Color.Transparent
        IndirizzoLabel.Location = New System.Drawing.Point(14, 68)
        IndirizzoLabel.Name = "IndirizzoLabel"
        IndirizzoLabel.Size = New System.Drawing.Size(65, 13)
        IndirizzoLabel.TabIndex = 2
        IndirizzoLabel.Text = "Descrizione:"
        '
        'CittaLabel
        '
        CittaLabel.AutoSize = True
        CittaLabel.BackColor = System.Drawing.Color.Transparent
        CittaLabel.Location = New System.Drawing.Point(14, 109)
        CittaLabel.Name = "CittaLabel"
        CittaLabel.Size = New System.Drawing.Size(46, 13)
        CittaLabel.TabIndex = 4
        CittaLabel.Text = "Dettagli:"
        '
        'ProvinciaLabel
        '
        ProvinciaLabel.AutoSize = True
        ProvinciaLabel.BackColor = System.Drawing.Color.Transparent
        ProvinciaLabel.Location = New System.Drawing.Point(14, 200)
        ProvinciaLabel.Name = "ProvinciaLabel"
        ProvinciaLabel.Size = New System.Drawing.Size(46, 13)
        ProvinciaLabel.TabIndex = 6
        ProvinciaLabel.Text = "Un.Mis.:"
        '
        'CodiceFiscaleLabel
        '
        CodiceFiscaleLabel.AutoSize = True
        CodiceFiscaleLabel.BackColor = System.Drawing.Color.Transparent
        CodiceFiscaleLabel.Location = New System.Drawing.Point(14, 350)
        CodiceFiscaleLabel.Name = "CodiceFiscaleLabel"
        CodiceFiscaleLabel.Size = New System.Drawing.Size(55, 13)
        CodiceFiscaleLabel.TabIndex = 14
        CodiceFiscaleLabel.Text = "Sconto %:"
        '
        'IVALabel
        '
        IVALabel.AutoSize = True
        IVALabel.BackColor = System.Drawing.Color.Transparent
        IVALabel.Location = New System.Drawing.Point(14, 295)
        IVALabel.Name = "IVALabel"
        IVALabel.Size = New System.Drawing.Size(60, 13)
        IVALabel.TabIndex = 12
        IVALabel.Text = "Ricarico %:"
        '
        'TelefonoLabel
        '
        TelefonoLabel.AutoSize = True
        TelefonoLabel.BackColor = System.Drawing.Color.Transparent
        TelefonoLabel.Location = New System.Drawing.Point(185, 248)
        TelefonoLabel.Name = "TelefonoLabel"
        TelefonoLabel.Size = New System.Drawing.Size(51, 13)
        TelefonoLabel.TabIndex = 10
        TelefonoLabel.Text = "Prezzo €:"
        '
        'CellulareLabel
        '
        CellulareLabel.AutoSize = True
        CellulareLabel.BackColor = System.Drawing.Color.Transparent
        CellulareLabel.Location = New System.Drawing.Point(14, 395)
        CellulareLabel.Name = "CellulareLabel"
        CellulareLabel.Size = New System.Drawing.Size(38, 13)
        CellulareLabel.TabIndex = 16
        CellulareLabel.Text = "IVA %:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Location = New System.Drawing.Point(14, 249)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(30, 13)
        Label1.TabIndex = 8
        Label1.Text = "Q.tà:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Location = New System.Drawing.Point(364, 249)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(69, 13)
        Label2.TabIndex = 18
        Label2.Text = "Totale riga €:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.Location = New System.Drawing.Point(185, 301)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(86, 13)
        Label4.TabIndex = 18
        Label4.Text = "Totale ricarico €:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Location = New System.Drawing.Point(364, 302)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(115, 13)
        Label5.TabIndex = 18
        Label5.Text = "Totale riga ricaricata €:"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Location = New System.Drawing.Point(185, 349)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(84, 13)
        Label6.TabIndex = 18
        Label6.Text = "Totale sconto €:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Location = New System.Drawing.Point(364, 350)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(113, 13)
        Label7.TabIndex = 18
        Label7.Text = "Totale riga scontata €:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Location = New System.Drawing.Point(185, 394)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(69, 13)
        Label8.TabIndex = 38
        Label8.Text = "Totale IVA €:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Location = New System.Drawing.Point(364, 395)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(110, 13)
        Label9.TabIndex = 40
        Label9.Text = "Totale riga con IVA €:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(151, 268)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(15, 13)
        Label3.TabIndex = 18
        Label3.Text = "X"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.Blue
        Label10.Location = New System.Drawing.Point(331, 264)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(14, 13)
        Label10.TabIndex = 43
        Label10.Text = "="
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Blue
        Label11.Location = New System.Drawing.Point(331, 317)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(14, 13)
        Label11.TabIndex = 44
        Label11.Text = "="
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Blue
        Label12.Location = New System.Drawing.Point(331, 363)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(14, 13)
        Label12.TabIndex = 45
        Label12.Text = "="
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Blue
        Label13.Location = New System.Drawing.Point(331, 410)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(14, 13)
        Label13.TabIndex = 46
        Label13.Text = "="
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Blue
        Label14.Location = New System.Drawing.Point(151, 317)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(18, 18)
        Label14.TabIndex = 47
        Label14.Text = "+"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Blue
        Label15.Location = New System.Drawing.Point(151, 365)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(14, 18)
        Label15.TabIndex = 48
        Label15.Text = "-"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(151, 409)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(18, 18)
        Label16.TabIndex = 49
        Label16.Text = "+"
        '
        'CodiceTextBox
        '
        Me.CodiceTextBox.Location = New System.Drawing.Point(12, 43)
        Me.CodiceTextBox.Name = "CodiceTextBox"
        Me.CodiceTextBox.Size = New System.Drawing.Size(154, 20)
        Me.CodiceTextBox.TabIndex = 1
        '
        'DescrizioneTextBox
        '
        Me.DescrizioneTextBox.Location = New System.Drawing.Point(12, 83)
        Me.DescrizioneTextBox.Name = "DescrizioneTextBox"
        Me.DescrizioneTextBox.Size = New System.Drawing.Size(465, 20)
        Me.DescrizioneTextBox.TabIndex = 3
        '
        'TestoTextBox
        '
        Me.TestoTextBox.AcceptsReturn = True
        Me.TestoTextBox.Location = New System.Drawing.Point(12, 123)
        Me.TestoTextBox.Multiline = True
        Me.TestoTextBox.Name = "TestoTextBox"
        Me.TestoTextBox.Size = New System.Drawing.Size(465, 72)
        Me.TestoTextBox.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 445)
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
        Me.PictureBox1.Location = New System.Drawing.Point(124, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'dgbQta
        '
        Me.dgbQta.AllowNegative = False
        Me.dgbQta.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.AsDouble = 0
        Me.dgbQta.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbQta.Location = New System.Drawing.Point(12, 265)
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
        'prcSconto
        '
        Me.prcSconto.BackColor = System.Drawing.Color.Transparent
        Me.prcSconto.Location = New System.Drawing.Point(12, 363)
        Me.prcSconto.Margin = New System.Windows.Forms.Padding(4)
        Me.prcSconto.Name = "prcSconto"
        Me.prcSconto.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcSconto.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcSconto.Size = New System.Drawing.Size(104, 25)
        Me.prcSconto.TabIndex = 15
        '
        'prcRicarico
        '
        Me.prcRicarico.BackColor = System.Drawing.Color.Transparent
        Me.prcRicarico.Location = New System.Drawing.Point(12, 313)
        Me.prcRicarico.Margin = New System.Windows.Forms.Padding(4)
        Me.prcRicarico.Name = "prcRicarico"
        Me.prcRicarico.Percentuale1 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicarico.Percentuale2 = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.prcRicarico.Size = New System.Drawing.Size(102, 25)
        Me.prcRicarico.TabIndex = 13
        '
        'dgbIVA
        '
        Me.dgbIVA.AllowNegative = False
        Me.dgbIVA.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbIVA.AsDouble = 0
        Me.dgbIVA.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbIVA.Location = New System.Drawing.Point(12, 411)
        Me.dgbIVA.MaxIntegerLength = 2
        Me.dgbIVA.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbIVA.Name = "dgbIVA"
        Me.dgbIVA.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbIVA.SelectionOnFocus = True
        Me.dgbIVA.ShowThousandSeparator = True
        Me.dgbIVA.Size = New System.Drawing.Size(42, 20)
        Me.dgbIVA.TabIndex = 17
        Me.dgbIVA.Text = "0"
        Me.dgbIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbPrezzo
        '
        Me.dgbPrezzo.AllowNegative = False
        Me.dgbPrezzo.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPrezzo.AsDouble = 0
        Me.dgbPrezzo.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPrezzo.Location = New System.Drawing.Point(188, 264)
        Me.dgbPrezzo.MaxDecimalLength = 2
        Me.dgbPrezzo.MaxIntegerLength = 8
        Me.dgbPrezzo.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPrezzo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbPrezzo.Name = "dgbPrezzo"
        Me.dgbPrezzo.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbPrezzo.SelectionOnFocus = True
        Me.dgbPrezzo.ShowThousandSeparator = True
        Me.dgbPrezzo.Size = New System.Drawing.Size(110, 20)
        Me.dgbPrezzo.TabIndex = 11
        Me.dgbPrezzo.Text = "0"
        Me.dgbPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotRicarico
        '
        Me.dgbTotRicarico.AllowNegative = False
        Me.dgbTotRicarico.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRicarico.AsDouble = 0
        Me.dgbTotRicarico.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRicarico.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.dgbTotRicarico.Location = New System.Drawing.Point(188, 317)
        Me.dgbTotRicarico.MaxDecimalLength = 2
        Me.dgbTotRicarico.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRicarico.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRicarico.Name = "dgbTotRicarico"
        Me.dgbTotRicarico.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotRicarico.ReadOnly = True
        Me.dgbTotRicarico.SelectionOnFocus = True
        Me.dgbTotRicarico.ShowThousandSeparator = True
        Me.dgbTotRicarico.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotRicarico.TabIndex = 34
        Me.dgbTotRicarico.TabStop = False
        Me.dgbTotRicarico.Text = "0"
        Me.dgbTotRicarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotRiga
        '
        Me.dgbTotRiga.AllowNegative = False
        Me.dgbTotRiga.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRiga.AsDouble = 0
        Me.dgbTotRiga.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRiga.BackColor = System.Drawing.Color.Khaki
        Me.dgbTotRiga.Location = New System.Drawing.Point(367, 265)
        Me.dgbTotRiga.MaxDecimalLength = 2
        Me.dgbTotRiga.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRiga.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRiga.Name = "dgbTotRiga"
        Me.dgbTotRiga.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotRiga.SelectionOnFocus = True
        Me.dgbTotRiga.ShowThousandSeparator = True
        Me.dgbTotRiga.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotRiga.TabIndex = 35
        Me.dgbTotRiga.TabStop = False
        Me.dgbTotRiga.Text = "0"
        Me.dgbTotRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotRigaRicaricata
        '
        Me.dgbTotRigaRicaricata.AllowNegative = False
        Me.dgbTotRigaRicaricata.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaRicaricata.AsDouble = 0
        Me.dgbTotRigaRicaricata.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaRicaricata.BackColor = System.Drawing.Color.Khaki
        Me.dgbTotRigaRicaricata.Location = New System.Drawing.Point(367, 318)
        Me.dgbTotRigaRicaricata.MaxDecimalLength = 2
        Me.dgbTotRigaRicaricata.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaRicaricata.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaRicaricata.Name = "dgbTotRigaRicaricata"
        Me.dgbTotRigaRicaricata.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotRigaRicaricata.SelectionOnFocus = True
        Me.dgbTotRigaRicaricata.ShowThousandSeparator = True
        Me.dgbTotRigaRicaricata.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotRigaRicaricata.TabIndex = 36
        Me.dgbTotRigaRicaricata.TabStop = False
        Me.dgbTotRigaRicaricata.Text = "0"
        Me.dgbTotRigaRicaricata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotSconto
        '
        Me.dgbTotSconto.AllowNegative = False
        Me.dgbTotSconto.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotSconto.AsDouble = 0
        Me.dgbTotSconto.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotSconto.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.dgbTotSconto.Location = New System.Drawing.Point(188, 365)
        Me.dgbTotSconto.MaxDecimalLength = 2
        Me.dgbTotSconto.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotSconto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotSconto.Name = "dgbTotSconto"
        Me.dgbTotSconto.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotSconto.ReadOnly = True
        Me.dgbTotSconto.SelectionOnFocus = True
        Me.dgbTotSconto.ShowThousandSeparator = True
        Me.dgbTotSconto.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotSconto.TabIndex = 37
        Me.dgbTotSconto.TabStop = False
        Me.dgbTotSconto.Text = "0"
        Me.dgbTotSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotRigaScontata
        '
        Me.dgbTotRigaScontata.AllowNegative = False
        Me.dgbTotRigaScontata.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaScontata.AsDouble = 0
        Me.dgbTotRigaScontata.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaScontata.BackColor = System.Drawing.Color.Khaki
        Me.dgbTotRigaScontata.Location = New System.Drawing.Point(367, 366)
        Me.dgbTotRigaScontata.MaxDecimalLength = 2
        Me.dgbTotRigaScontata.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaScontata.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaScontata.Name = "dgbTotRigaScontata"
        Me.dgbTotRigaScontata.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotRigaScontata.SelectionOnFocus = True
        Me.dgbTotRigaScontata.ShowThousandSeparator = True
        Me.dgbTotRigaScontata.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotRigaScontata.TabIndex = 37
        Me.dgbTotRigaScontata.TabStop = False
        Me.dgbTotRigaScontata.Text = "0"
        Me.dgbTotRigaScontata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotIVA
        '
        Me.dgbTotIVA.AllowNegative = False
        Me.dgbTotIVA.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotIVA.AsDouble = 0
        Me.dgbTotIVA.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotIVA.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.dgbTotIVA.Location = New System.Drawing.Point(188, 410)
        Me.dgbTotIVA.MaxDecimalLength = 2
        Me.dgbTotIVA.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotIVA.Name = "dgbTotIVA"
        Me.dgbTotIVA.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotIVA.ReadOnly = True
        Me.dgbTotIVA.SelectionOnFocus = True
        Me.dgbTotIVA.ShowThousandSeparator = True
        Me.dgbTotIVA.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotIVA.TabIndex = 39
        Me.dgbTotIVA.TabStop = False
        Me.dgbTotIVA.Text = "0"
        Me.dgbTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgbTotRigaIVata
        '
        Me.dgbTotRigaIVata.AllowNegative = False
        Me.dgbTotRigaIVata.AsDecimal = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaIVata.AsDouble = 0
        Me.dgbTotRigaIVata.AsObject = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaIVata.BackColor = System.Drawing.Color.LightGreen
        Me.dgbTotRigaIVata.Location = New System.Drawing.Point(367, 411)
        Me.dgbTotRigaIVata.MaxDecimalLength = 2
        Me.dgbTotRigaIVata.MaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaIVata.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dgbTotRigaIVata.Name = "dgbTotRigaIVata"
        Me.dgbTotRigaIVata.NegativeForeColor = System.Drawing.Color.Red
        Me.dgbTotRigaIVata.SelectionOnFocus = True
        Me.dgbTotRigaIVata.ShowThousandSeparator = True
        Me.dgbTotRigaIVata.Size = New System.Drawing.Size(110, 20)
        Me.dgbTotRigaIVata.TabIndex = 41
        Me.dgbTotRigaIVata.TabStop = False
        Me.dgbTotRigaIVata.Text = "0"
        Me.dgbTotRigaIVata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbUM
        '
        Me.cmbUM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.Items.AddRange(New Object() {"CF", "CP", "EL", "KG", "LT", "MQ", "MT", "N"})
        Me.cmbUM.Location = New System.Drawing.Point(12, 216)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(111, 21)
        Me.cmbUM.Sorted = True
        Me.cmbUM.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Candara", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(151, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(342, 28)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "R i g a    F a t t u r a"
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
        Me.btnCercaCodice.Location = New System.Drawing.Point(172, 36)
        Me.btnCercaCodice.Name = "btnCercaCodice"
        Me.btnCercaCodice.Size = New System.Drawing.Size(38, 32)
        Me.btnCercaCodice.TabIndex = 54
        Me.TTip.SetToolTip(Me.btnCercaCodice, "Cerca il codice inserito, nel listino")
        Me.btnCercaCodice.UseVisualStyleBackColor = True
        '
        'frmFatturaRiga
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(493, 503)
        Me.Controls.Add(Me.btnCercaCodice)
        Me.Controls.Add(Me.cmbUM)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.dgbTotRigaIVata)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Me.dgbTotIVA)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.dgbTotRigaScontata)
        Me.Controls.Add(Me.dgbTotSconto)
        Me.Controls.Add(Me.dgbTotRigaRicaricata)
        Me.Controls.Add(Me.dgbTotRiga)
        Me.Controls.Add(Me.dgbTotRicarico)
        Me.Controls.Add(Me.prcRicarico)
        Me.Controls.Add(Me.prcSconto)
        Me.Controls.Add(Me.dgbPrezzo)
        Me.Controls.Add(Me.dgbIVA)
        Me.Controls.Add(Me.dgbQta)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(DenominazioneLabel)
        Me.Controls.Add(Me.CodiceTextBox)
        Me.Controls.Add(IndirizzoLabel)
        Me.Controls.Add(Me.DescrizioneTextBox)
        Me.Controls.Add(CittaLabel)
        Me.Controls.Add(Me.TestoTextBox)
        Me.Controls.Add(ProvinciaLabel)
        Me.Controls.Add(CodiceFiscaleLabel)
        Me.Controls.Add(IVALabel)
        Me.Controls.Add(TelefonoLabel)
        Me.Controls.Add(CellulareLabel)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.Label17)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmFatturaRiga"
        Me.Text = "Riga fattura"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodiceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescrizioneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TestoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgbQta As DigitBox
    Friend WithEvents prcSconto As Percentage
    Friend WithEvents prcRicarico As Percentage
    Friend WithEvents dgbIVA As DigitBox
    Friend WithEvents dgbPrezzo As DigitBox
    Friend WithEvents dgbTotRicarico As DigitBox
    Friend WithEvents dgbTotRiga As DigitBox
    Friend WithEvents dgbTotRigaRicaricata As DigitBox
    Friend WithEvents dgbTotSconto As DigitBox
    Friend WithEvents dgbTotRigaScontata As DigitBox
    Friend WithEvents dgbTotIVA As DigitBox
    Friend WithEvents dgbTotRigaIVata As DigitBox
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnCercaCodice As System.Windows.Forms.Button
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
End Class
