<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreventivoRiga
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CodiceLabel As System.Windows.Forms.Label
        Dim DescrizioneLabel As System.Windows.Forms.Label
        Dim TestoLabel As System.Windows.Forms.Label
        Dim TotaleRigaLabel As System.Windows.Forms.Label
        Dim PrezzoUnitarioLabel As System.Windows.Forms.Label
        Dim PercScontoLabel As System.Windows.Forms.Label
        Dim PercIVALabel As System.Windows.Forms.Label
        Dim TotRicaricoTitolo As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim TotRigaRicaricata As System.Windows.Forms.Label
        Dim TotSconto As System.Windows.Forms.Label
        Dim TotRigaScontata As System.Windows.Forms.Label
        Dim TotIVA As System.Windows.Forms.Label
        Dim TotRigaIVata As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreventivoRiga))
        Me.CodiceTextBox = New System.Windows.Forms.TextBox
        Me.DescrizioneTextBox = New System.Windows.Forms.TextBox
        Me.TestoTextBox = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dgbQta = New DI.DigitBox
        Me.prcSconto = New DI.Percentage
        Me.prcRicarico = New DI.Percentage
        Me.dgbIVA = New DI.DigitBox
        Me.dgbPrezzo = New DI.DigitBox
        Me.dgbTotRicarico = New DI.DigitBox
        Me.dgbTotRiga = New DI.DigitBox
        Me.dgbTotRigaRicaricata = New DI.DigitBox
        Me.dgbTotSconto = New DI.DigitBox
        Me.dgbTotRigaScontata = New DI.DigitBox
        Me.dgbTotIVA = New DI.DigitBox
        Me.dgbTotRigaIVata = New DI.DigitBox
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnCercaCodice = New System.Windows.Forms.Button
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        CodiceLabel = New System.Windows.Forms.Label
        DescrizioneLabel = New System.Windows.Forms.Label
        TestoLabel = New System.Windows.Forms.Label
        TotaleRigaLabel = New System.Windows.Forms.Label
        PrezzoUnitarioLabel = New System.Windows.Forms.Label
        PercScontoLabel = New System.Windows.Forms.Label
        PercIVALabel = New System.Windows.Forms.Label
        TotRicaricoTitolo = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        TotRigaRicaricata = New System.Windows.Forms.Label
        TotSconto = New System.Windows.Forms.Label
        TotRigaScontata = New System.Windows.Forms.Label
        TotIVA = New System.Windows.Forms.Label
        TotRigaIVata = New System.Windows.Forms.Label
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
        'CodiceLabel
        '
        CodiceLabel.AutoSize = True
        CodiceLabel.BackColor = System.Drawing.Color.Transparent
        CodiceLabel.Location = New System.Drawing.Point(14, 27)
        CodiceLabel.Name = "DenominazioneLabel"
        CodiceLabel.Size = New System.Drawing.Size(43, 13)
        CodiceLabel.TabIndex = 0
        CodiceLabel.Text = "Codice:"
        '
        'DescrizioneLabel
        '
        DescrizioneLabel.AutoSize = True
        DescrizioneLabel.BackColor = System.Drawing.Color.Transparent
        DescrizioneLabel.Location = New System.Drawing.Point(14, 68)
        DescrizioneLabel.Name = "IndirizzoLabel"
        DescrizioneLabel.Size = New System.Drawing.Size(65, 13)
        DescrizioneLabel.TabIndex = 2
        DescrizioneLabel.Text = "Descrizione:"
        '
        'TestoLabel
        '
        TestoLabel.AutoSize = True
        TestoLabel.BackColor = System.Drawing.Color.Transparent
        TestoLabel.Location = New System.Drawing.Point(14, 109)
        TestoLabel.Name = "CittaLabel"
        TestoLabel.Size = New System.Drawing.Size(46, 13)
        TestoLabel.TabIndex = 4
        TestoLabel.Text = "Dettagli:"
        '
        'TotaleRigaLabel
        '
        TotaleRigaLabel.AutoSize = True
        TotaleRigaLabel.BackColor = System.Drawing.Color.Transparent
        TotaleRigaLabel.Location = New System.Drawing.Point(14, 200)
        TotaleRigaLabel.Name = "ProvinciaLabel"
        TotaleRigaLabel.Size = New System.Drawing.Size(46, 13)
        TotaleRigaLabel.TabIndex = 6
        TotaleRigaLabel.Text = "Un.Mis.:"
        '
        'PrezzoUnitarioLabel
        '
        PrezzoUnitarioLabel.AutoSize = True
        PrezzoUnitarioLabel.BackColor = System.Drawing.Color.Transparent
        PrezzoUnitarioLabel.Location = New System.Drawing.Point(14, 350)
        PrezzoUnitarioLabel.Name = "CodiceFiscaleLabel"
        PrezzoUnitarioLabel.Size = New System.Drawing.Size(55, 13)
        PrezzoUnitarioLabel.TabIndex = 14
        PrezzoUnitarioLabel.Text = "Sconto %:"
        '
        'PercScontoLabel
        '
        PercScontoLabel.AutoSize = True
        PercScontoLabel.BackColor = System.Drawing.Color.Transparent
        PercScontoLabel.Location = New System.Drawing.Point(14, 295)
        PercScontoLabel.Name = "IVALabel"
        PercScontoLabel.Size = New System.Drawing.Size(60, 13)
        PercScontoLabel.TabIndex = 12
        PercScontoLabel.Text = "Ricarico %:"
        '
        'PercIVALabel
        '
        PercIVALabel.AutoSize = True
        PercIVALabel.BackColor = System.Drawing.Color.Transparent
        PercIVALabel.Location = New System.Drawing.Point(185, 248)
        PercIVALabel.Name = "TelefonoLabel"
        PercIVALabel.Size = New System.Drawing.Size(51, 13)
        PercIVALabel.TabIndex = 10
        PercIVALabel.Text = "Prezzo €:"
        '
        'TotRicaricoTitolo
        '
        TotRicaricoTitolo.AutoSize = True
        TotRicaricoTitolo.BackColor = System.Drawing.Color.Transparent
        TotRicaricoTitolo.Location = New System.Drawing.Point(14, 395)
        TotRicaricoTitolo.Name = "CellulareLabel"
        TotRicaricoTitolo.Size = New System.Drawing.Size(38, 13)
        TotRicaricoTitolo.TabIndex = 16
        TotRicaricoTitolo.Text = "IVA %:"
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
        'TotRigaRicaricata
        '
        TotRigaRicaricata.AutoSize = True
        TotRigaRicaricata.BackColor = System.Drawing.Color.Transparent
        TotRigaRicaricata.Location = New System.Drawing.Point(185, 301)
        TotRigaRicaricata.Name = "Label4"
        TotRigaRicaricata.Size = New System.Drawing.Size(86, 13)
        TotRigaRicaricata.TabIndex = 18
        TotRigaRicaricata.Text = "Totale ricarico €:"
        '
        'TotSconto
        '
        TotSconto.AutoSize = True
        TotSconto.BackColor = System.Drawing.Color.Transparent
        TotSconto.Location = New System.Drawing.Point(364, 302)
        TotSconto.Name = "Label5"
        TotSconto.Size = New System.Drawing.Size(115, 13)
        TotSconto.TabIndex = 18
        TotSconto.Text = "Totale riga ricaricata €:"
        '
        'TotRigaScontata
        '
        TotRigaScontata.AutoSize = True
        TotRigaScontata.BackColor = System.Drawing.Color.Transparent
        TotRigaScontata.Location = New System.Drawing.Point(185, 349)
        TotRigaScontata.Name = "Label6"
        TotRigaScontata.Size = New System.Drawing.Size(84, 13)
        TotRigaScontata.TabIndex = 18
        TotRigaScontata.Text = "Totale sconto €:"
        '
        'TotIVA
        '
        TotIVA.AutoSize = True
        TotIVA.BackColor = System.Drawing.Color.Transparent
        TotIVA.Location = New System.Drawing.Point(364, 350)
        TotIVA.Name = "Label7"
        TotIVA.Size = New System.Drawing.Size(113, 13)
        TotIVA.TabIndex = 18
        TotIVA.Text = "Totale riga scontata €:"
        '
        'TotRigaIVata
        '
        TotRigaIVata.AutoSize = True
        TotRigaIVata.BackColor = System.Drawing.Color.Transparent
        TotRigaIVata.Location = New System.Drawing.Point(185, 394)
        TotRigaIVata.Name = "Label8"
        TotRigaIVata.Size = New System.Drawing.Size(69, 13)
        TotRigaIVata.TabIndex = 38
        TotRigaIVata.Text = "Totale IVA €:"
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
        Me.PictureBox1.Location = New System.Drawing.Point(102, 5)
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
        Me.dgbQta.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbIVA.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbPrezzo.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotRicarico.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotRiga.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotRigaRicaricata.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotSconto.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotRigaScontata.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotIVA.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.dgbTotRigaIVata.AsObject = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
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
        Me.Label17.Location = New System.Drawing.Point(129, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(364, 28)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "R i g a    P r e v e n t i v o"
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
        Me.btnCercaCodice.Location = New System.Drawing.Point(172, 31)
        Me.btnCercaCodice.Name = "btnCercaCodice"
        Me.btnCercaCodice.Size = New System.Drawing.Size(38, 32)
        Me.btnCercaCodice.TabIndex = 53
        Me.TTip.SetToolTip(Me.btnCercaCodice, "Cerca il codice inserito, nel listino")
        Me.btnCercaCodice.UseVisualStyleBackColor = True
        '
        'frmPreventivoRiga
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
        Me.Controls.Add(TotRigaIVata)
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
        Me.Controls.Add(CodiceLabel)
        Me.Controls.Add(Me.CodiceTextBox)
        Me.Controls.Add(DescrizioneLabel)
        Me.Controls.Add(Me.DescrizioneTextBox)
        Me.Controls.Add(TestoLabel)
        Me.Controls.Add(Me.TestoTextBox)
        Me.Controls.Add(TotaleRigaLabel)
        Me.Controls.Add(PrezzoUnitarioLabel)
        Me.Controls.Add(PercScontoLabel)
        Me.Controls.Add(PercIVALabel)
        Me.Controls.Add(TotRicaricoTitolo)
        Me.Controls.Add(TotSconto)
        Me.Controls.Add(TotIVA)
        Me.Controls.Add(TotRigaScontata)
        Me.Controls.Add(TotRigaRicaricata)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.Label17)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmPreventivoRiga"
        Me.Text = "Riga preventivo"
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
