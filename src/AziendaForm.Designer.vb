<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AziendaForm
    Inherits FormDialog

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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DenominazioneLabel As System.Windows.Forms.Label
        Dim IndirizzoLabel As System.Windows.Forms.Label
        Dim CittaLabel As System.Windows.Forms.Label
        Dim ProvinciaLabel As System.Windows.Forms.Label
        Dim CAPLabel As System.Windows.Forms.Label
        Dim CodiceFiscaleLabel As System.Windows.Forms.Label
        Dim IVALabel As System.Windows.Forms.Label
        Dim CellulareLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim ComuneLabel As System.Windows.Forms.Label
        Dim SettoreLabel As System.Windows.Forms.Label
        Dim CittaRegistroLabel As System.Windows.Forms.Label
        Dim CittaAlboLabel As System.Windows.Forms.Label
        Dim NumeroRegistroLabel As System.Windows.Forms.Label
        Dim NumeroAlboLabel As System.Windows.Forms.Label
        Dim IndirizzoDestLabel As System.Windows.Forms.Label
        Dim CittaDestLabel As System.Windows.Forms.Label
        Dim ProvinciaDestLabel As System.Windows.Forms.Label
        Dim CAPDestLabel As System.Windows.Forms.Label
        Dim SpedizioneLabel As System.Windows.Forms.Label
        Dim ImballoLabel As System.Windows.Forms.Label
        Dim PagamentoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AziendaForm))
        Me.DenominazioneTextBox = New System.Windows.Forms.TextBox()
        Me.IndirizzoTextBox = New System.Windows.Forms.TextBox()
        Me.CittaTextBox = New System.Windows.Forms.TextBox()
        Me.ProvinciaTextBox = New System.Windows.Forms.TextBox()
        Me.CAPTextBox = New System.Windows.Forms.TextBox()
        Me.CodiceFiscaleTextBox = New System.Windows.Forms.TextBox()
        Me.IVATextBox = New System.Windows.Forms.TextBox()
        Me.TelefonoTextBox = New System.Windows.Forms.TextBox()
        Me.CellulareTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.FaxTextBox = New System.Windows.Forms.TextBox()
        Me.ComuneTextBox = New System.Windows.Forms.TextBox()
        Me.TitolareTextBox = New System.Windows.Forms.TextBox()
        Me.SettoreTextBox = New System.Windows.Forms.TextBox()
        Me.CittaRegistroTextBox = New System.Windows.Forms.TextBox()
        Me.CittaAlboTextBox = New System.Windows.Forms.TextBox()
        Me.NumeroRegistroTextBox = New System.Windows.Forms.TextBox()
        Me.NumeroAlboTextBox = New System.Windows.Forms.TextBox()
        Me.IndirizzoDestTextBox = New System.Windows.Forms.TextBox()
        Me.CittaDestTextBox = New System.Windows.Forms.TextBox()
        Me.ProvinciaDestTextBox = New System.Windows.Forms.TextBox()
        Me.CAPDestTextBox = New System.Windows.Forms.TextBox()
        Me.SpedizioneTextBox = New System.Windows.Forms.TextBox()
        Me.TrasportoTextBox = New System.Windows.Forms.TextBox()
        Me.ImballoTextBox = New System.Windows.Forms.TextBox()
        Me.PagamentoTextBox = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        DenominazioneLabel = New System.Windows.Forms.Label()
        IndirizzoLabel = New System.Windows.Forms.Label()
        CittaLabel = New System.Windows.Forms.Label()
        ProvinciaLabel = New System.Windows.Forms.Label()
        CAPLabel = New System.Windows.Forms.Label()
        CodiceFiscaleLabel = New System.Windows.Forms.Label()
        IVALabel = New System.Windows.Forms.Label()
        Dim TelefonoLabel1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        CellulareLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        ComuneLabel = New System.Windows.Forms.Label()
        Dim TitolareLabel1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        SettoreLabel = New System.Windows.Forms.Label()
        CittaRegistroLabel = New System.Windows.Forms.Label()
        CittaAlboLabel = New System.Windows.Forms.Label()
        NumeroRegistroLabel = New System.Windows.Forms.Label()
        NumeroAlboLabel = New System.Windows.Forms.Label()
        IndirizzoDestLabel = New System.Windows.Forms.Label()
        CittaDestLabel = New System.Windows.Forms.Label()
        ProvinciaDestLabel = New System.Windows.Forms.Label()
        CAPDestLabel = New System.Windows.Forms.Label()
        SpedizioneLabel = New System.Windows.Forms.Label()
        Dim TrasportoLabel1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        ImballoLabel = New System.Windows.Forms.Label()
        PagamentoLabel = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DenominazioneLabel
        '
        DenominazioneLabel.AutoSize = True
        DenominazioneLabel.Location = New System.Drawing.Point(17, 24)
        DenominazioneLabel.Name = "DenominazioneLabel"
        DenominazioneLabel.Size = New System.Drawing.Size(83, 13)
        DenominazioneLabel.TabIndex = 1
        DenominazioneLabel.Text = "Denominazione:"
        '
        'IndirizzoLabel
        '
        IndirizzoLabel.AutoSize = True
        IndirizzoLabel.Location = New System.Drawing.Point(17, 50)
        IndirizzoLabel.Name = "IndirizzoLabel"
        IndirizzoLabel.Size = New System.Drawing.Size(48, 13)
        IndirizzoLabel.TabIndex = 3
        IndirizzoLabel.Text = "Indirizzo:"
        '
        'CittaLabel
        '
        CittaLabel.AutoSize = True
        CittaLabel.Location = New System.Drawing.Point(17, 76)
        CittaLabel.Name = "CittaLabel"
        CittaLabel.Size = New System.Drawing.Size(31, 13)
        CittaLabel.TabIndex = 5
        CittaLabel.Text = "Città:"
        '
        'ProvinciaLabel
        '
        ProvinciaLabel.AutoSize = True
        ProvinciaLabel.Location = New System.Drawing.Point(17, 102)
        ProvinciaLabel.Name = "ProvinciaLabel"
        ProvinciaLabel.Size = New System.Drawing.Size(54, 13)
        ProvinciaLabel.TabIndex = 7
        ProvinciaLabel.Text = "Provincia:"
        '
        'CAPLabel
        '
        CAPLabel.AutoSize = True
        CAPLabel.Location = New System.Drawing.Point(17, 128)
        CAPLabel.Name = "CAPLabel"
        CAPLabel.Size = New System.Drawing.Size(31, 13)
        CAPLabel.TabIndex = 9
        CAPLabel.Text = "CAP:"
        '
        'CodiceFiscaleLabel
        '
        CodiceFiscaleLabel.AutoSize = True
        CodiceFiscaleLabel.Location = New System.Drawing.Point(17, 154)
        CodiceFiscaleLabel.Name = "CodiceFiscaleLabel"
        CodiceFiscaleLabel.Size = New System.Drawing.Size(79, 13)
        CodiceFiscaleLabel.TabIndex = 11
        CodiceFiscaleLabel.Text = "Codice Fiscale:"
        '
        'IVALabel
        '
        IVALabel.AutoSize = True
        IVALabel.Location = New System.Drawing.Point(17, 180)
        IVALabel.Name = "IVALabel"
        IVALabel.Size = New System.Drawing.Size(60, 13)
        IVALabel.TabIndex = 13
        IVALabel.Text = "Partita IVA:"
        '
        'TelefonoLabel1
        '
        TelefonoLabel1.AutoSize = True
        TelefonoLabel1.Location = New System.Drawing.Point(17, 206)
        TelefonoLabel1.Name = "TelefonoLabel"
        TelefonoLabel1.Size = New System.Drawing.Size(52, 13)
        TelefonoLabel1.TabIndex = 15
        TelefonoLabel1.Text = "Telefono:"
        '
        'CellulareLabel
        '
        CellulareLabel.AutoSize = True
        CellulareLabel.Location = New System.Drawing.Point(17, 258)
        CellulareLabel.Name = "CellulareLabel"
        CellulareLabel.Size = New System.Drawing.Size(50, 13)
        CellulareLabel.TabIndex = 17
        CellulareLabel.Text = "Cellulare:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(16, 232)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(38, 13)
        EmailLabel.TabIndex = 19
        EmailLabel.Text = "E-mail:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.Location = New System.Drawing.Point(17, 284)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 21
        FaxLabel.Text = "Fax:"
        '
        'ComuneLabel
        '
        ComuneLabel.AutoSize = True
        ComuneLabel.Location = New System.Drawing.Point(17, 310)
        ComuneLabel.Name = "ComuneLabel"
        ComuneLabel.Size = New System.Drawing.Size(49, 13)
        ComuneLabel.TabIndex = 23
        ComuneLabel.Text = "Comune:"
        '
        'TitolareLabel1
        '
        TitolareLabel1.AutoSize = True
        TitolareLabel1.Location = New System.Drawing.Point(17, 336)
        TitolareLabel1.Name = "TitolareLabel"
        TitolareLabel1.Size = New System.Drawing.Size(45, 13)
        TitolareLabel1.TabIndex = 25
        TitolareLabel1.Text = "Titolare:"
        '
        'SettoreLabel
        '
        SettoreLabel.AutoSize = True
        SettoreLabel.Location = New System.Drawing.Point(17, 24)
        SettoreLabel.Name = "SettoreLabel"
        SettoreLabel.Size = New System.Drawing.Size(78, 13)
        SettoreLabel.TabIndex = 27
        SettoreLabel.Text = "Settore attività:"
        '
        'CittaRegistroLabel
        '
        CittaRegistroLabel.AutoSize = True
        CittaRegistroLabel.Location = New System.Drawing.Point(17, 46)
        CittaRegistroLabel.Name = "CittaRegistroLabel"
        CittaRegistroLabel.Size = New System.Drawing.Size(128, 13)
        CittaRegistroLabel.TabIndex = 29
        CittaRegistroLabel.Text = "Città registro ditte CCIIAA:"
        '
        'CittaAlboLabel
        '
        CittaAlboLabel.AutoSize = True
        CittaAlboLabel.Location = New System.Drawing.Point(17, 72)
        CittaAlboLabel.Name = "CittaAlboLabel"
        CittaAlboLabel.Size = New System.Drawing.Size(108, 13)
        CittaAlboLabel.TabIndex = 31
        CittaAlboLabel.Text = "Città albo provinciale:"
        '
        'NumeroRegistroLabel
        '
        NumeroRegistroLabel.AutoSize = True
        NumeroRegistroLabel.Location = New System.Drawing.Point(17, 98)
        NumeroRegistroLabel.Name = "NumeroRegistroLabel"
        NumeroRegistroLabel.Size = New System.Drawing.Size(121, 13)
        NumeroRegistroLabel.TabIndex = 33
        NumeroRegistroLabel.Text = "Numero registro CCIIAA:"
        '
        'NumeroAlboLabel
        '
        NumeroAlboLabel.AutoSize = True
        NumeroAlboLabel.Location = New System.Drawing.Point(17, 124)
        NumeroAlboLabel.Name = "NumeroAlboLabel"
        NumeroAlboLabel.Size = New System.Drawing.Size(71, 13)
        NumeroAlboLabel.TabIndex = 35
        NumeroAlboLabel.Text = "Numero Albo:"
        '
        'IndirizzoDestLabel
        '
        IndirizzoDestLabel.AutoSize = True
        IndirizzoDestLabel.Location = New System.Drawing.Point(17, 150)
        IndirizzoDestLabel.Name = "IndirizzoDestLabel"
        IndirizzoDestLabel.Size = New System.Drawing.Size(73, 13)
        IndirizzoDestLabel.TabIndex = 37
        IndirizzoDestLabel.Text = "Indirizzo Dest:"
        '
        'CittaDestLabel
        '
        CittaDestLabel.AutoSize = True
        CittaDestLabel.Location = New System.Drawing.Point(17, 176)
        CittaDestLabel.Name = "CittaDestLabel"
        CittaDestLabel.Size = New System.Drawing.Size(56, 13)
        CittaDestLabel.TabIndex = 39
        CittaDestLabel.Text = "Citta Dest:"
        '
        'ProvinciaDestLabel
        '
        ProvinciaDestLabel.AutoSize = True
        ProvinciaDestLabel.Location = New System.Drawing.Point(17, 202)
        ProvinciaDestLabel.Name = "ProvinciaDestLabel"
        ProvinciaDestLabel.Size = New System.Drawing.Size(79, 13)
        ProvinciaDestLabel.TabIndex = 41
        ProvinciaDestLabel.Text = "Provincia Dest:"
        '
        'CAPDestLabel
        '
        CAPDestLabel.AutoSize = True
        CAPDestLabel.Location = New System.Drawing.Point(17, 228)
        CAPDestLabel.Name = "CAPDestLabel"
        CAPDestLabel.Size = New System.Drawing.Size(53, 13)
        CAPDestLabel.TabIndex = 43
        CAPDestLabel.Text = "CAPDest:"
        '
        'SpedizioneLabel
        '
        SpedizioneLabel.AutoSize = True
        SpedizioneLabel.Location = New System.Drawing.Point(17, 254)
        SpedizioneLabel.Name = "SpedizioneLabel"
        SpedizioneLabel.Size = New System.Drawing.Size(62, 13)
        SpedizioneLabel.TabIndex = 45
        SpedizioneLabel.Text = "Spedizione:"
        '
        'TrasportoLabel1
        '
        TrasportoLabel1.AutoSize = True
        TrasportoLabel1.Location = New System.Drawing.Point(17, 280)
        TrasportoLabel1.Name = "TrasportoLabel"
        TrasportoLabel1.Size = New System.Drawing.Size(55, 13)
        TrasportoLabel1.TabIndex = 47
        TrasportoLabel1.Text = "Trasporto:"
        '
        'ImballoLabel
        '
        ImballoLabel.AutoSize = True
        ImballoLabel.Location = New System.Drawing.Point(17, 306)
        ImballoLabel.Name = "ImballoLabel"
        ImballoLabel.Size = New System.Drawing.Size(43, 13)
        ImballoLabel.TabIndex = 49
        ImballoLabel.Text = "Imballo:"
        '
        'PagamentoLabel
        '
        PagamentoLabel.AutoSize = True
        PagamentoLabel.Location = New System.Drawing.Point(17, 332)
        PagamentoLabel.Name = "PagamentoLabel"
        PagamentoLabel.Size = New System.Drawing.Size(64, 13)
        PagamentoLabel.TabIndex = 51
        PagamentoLabel.Text = "Pagamento:"
        '
        'DenominazioneTextBox
        '
        Me.DenominazioneTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DenominazioneTextBox.Location = New System.Drawing.Point(101, 21)
        Me.DenominazioneTextBox.Name = "DenominazioneTextBox"
        Me.DenominazioneTextBox.ReadOnly = True
        Me.DenominazioneTextBox.Size = New System.Drawing.Size(355, 20)
        Me.DenominazioneTextBox.TabIndex = 0
        '
        'IndirizzoTextBox
        '
        Me.IndirizzoTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndirizzoTextBox.Location = New System.Drawing.Point(101, 47)
        Me.IndirizzoTextBox.Name = "IndirizzoTextBox"
        Me.IndirizzoTextBox.ReadOnly = True
        Me.IndirizzoTextBox.Size = New System.Drawing.Size(355, 20)
        Me.IndirizzoTextBox.TabIndex = 1
        '
        'CittaTextBox
        '
        Me.CittaTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CittaTextBox.Location = New System.Drawing.Point(101, 73)
        Me.CittaTextBox.Name = "CittaTextBox"
        Me.CittaTextBox.ReadOnly = True
        Me.CittaTextBox.Size = New System.Drawing.Size(355, 20)
        Me.CittaTextBox.TabIndex = 2
        '
        'ProvinciaTextBox
        '
        Me.ProvinciaTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProvinciaTextBox.Location = New System.Drawing.Point(101, 99)
        Me.ProvinciaTextBox.Name = "ProvinciaTextBox"
        Me.ProvinciaTextBox.ReadOnly = True
        Me.ProvinciaTextBox.Size = New System.Drawing.Size(355, 20)
        Me.ProvinciaTextBox.TabIndex = 3
        '
        'CAPTextBox
        '
        Me.CAPTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAPTextBox.Location = New System.Drawing.Point(101, 125)
        Me.CAPTextBox.Name = "CAPTextBox"
        Me.CAPTextBox.ReadOnly = True
        Me.CAPTextBox.Size = New System.Drawing.Size(355, 20)
        Me.CAPTextBox.TabIndex = 4
        '
        'CodiceFiscaleTextBox
        '
        Me.CodiceFiscaleTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodiceFiscaleTextBox.Location = New System.Drawing.Point(101, 151)
        Me.CodiceFiscaleTextBox.Name = "CodiceFiscaleTextBox"
        Me.CodiceFiscaleTextBox.ReadOnly = True
        Me.CodiceFiscaleTextBox.Size = New System.Drawing.Size(355, 20)
        Me.CodiceFiscaleTextBox.TabIndex = 5
        '
        'IVATextBox
        '
        Me.IVATextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IVATextBox.Location = New System.Drawing.Point(101, 177)
        Me.IVATextBox.Name = "IVATextBox"
        Me.IVATextBox.ReadOnly = True
        Me.IVATextBox.Size = New System.Drawing.Size(355, 20)
        Me.IVATextBox.TabIndex = 6
        '
        'TelefonoTextBox
        '
        Me.TelefonoTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelefonoTextBox.Location = New System.Drawing.Point(101, 203)
        Me.TelefonoTextBox.Name = "TelefonoTextBox"
        Me.TelefonoTextBox.ReadOnly = True
        Me.TelefonoTextBox.Size = New System.Drawing.Size(355, 20)
        Me.TelefonoTextBox.TabIndex = 7
        '
        'CellulareTextBox
        '
        Me.CellulareTextBox.Location = New System.Drawing.Point(101, 255)
        Me.CellulareTextBox.Name = "CellulareTextBox"
        Me.CellulareTextBox.Size = New System.Drawing.Size(355, 20)
        Me.CellulareTextBox.TabIndex = 9
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailTextBox.Location = New System.Drawing.Point(100, 229)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.ReadOnly = True
        Me.EmailTextBox.Size = New System.Drawing.Size(355, 20)
        Me.EmailTextBox.TabIndex = 8
        '
        'FaxTextBox
        '
        Me.FaxTextBox.Location = New System.Drawing.Point(101, 281)
        Me.FaxTextBox.Name = "FaxTextBox"
        Me.FaxTextBox.Size = New System.Drawing.Size(355, 20)
        Me.FaxTextBox.TabIndex = 10
        '
        'ComuneTextBox
        '
        Me.ComuneTextBox.Location = New System.Drawing.Point(101, 307)
        Me.ComuneTextBox.Name = "ComuneTextBox"
        Me.ComuneTextBox.Size = New System.Drawing.Size(355, 20)
        Me.ComuneTextBox.TabIndex = 11
        '
        'TitolareTextBox
        '
        Me.TitolareTextBox.Location = New System.Drawing.Point(101, 333)
        Me.TitolareTextBox.Name = "TitolareTextBox"
        Me.TitolareTextBox.Size = New System.Drawing.Size(354, 20)
        Me.TitolareTextBox.TabIndex = 12
        '
        'SettoreTextBox
        '
        Me.SettoreTextBox.Location = New System.Drawing.Point(158, 17)
        Me.SettoreTextBox.Name = "SettoreTextBox"
        Me.SettoreTextBox.Size = New System.Drawing.Size(309, 20)
        Me.SettoreTextBox.TabIndex = 0
        '
        'CittaRegistroTextBox
        '
        Me.CittaRegistroTextBox.Location = New System.Drawing.Point(158, 43)
        Me.CittaRegistroTextBox.Name = "CittaRegistroTextBox"
        Me.CittaRegistroTextBox.Size = New System.Drawing.Size(309, 20)
        Me.CittaRegistroTextBox.TabIndex = 1
        '
        'CittaAlboTextBox
        '
        Me.CittaAlboTextBox.Location = New System.Drawing.Point(158, 69)
        Me.CittaAlboTextBox.Name = "CittaAlboTextBox"
        Me.CittaAlboTextBox.Size = New System.Drawing.Size(309, 20)
        Me.CittaAlboTextBox.TabIndex = 2
        '
        'NumeroRegistroTextBox
        '
        Me.NumeroRegistroTextBox.Location = New System.Drawing.Point(158, 95)
        Me.NumeroRegistroTextBox.Name = "NumeroRegistroTextBox"
        Me.NumeroRegistroTextBox.Size = New System.Drawing.Size(309, 20)
        Me.NumeroRegistroTextBox.TabIndex = 3
        '
        'NumeroAlboTextBox
        '
        Me.NumeroAlboTextBox.Location = New System.Drawing.Point(158, 121)
        Me.NumeroAlboTextBox.Name = "NumeroAlboTextBox"
        Me.NumeroAlboTextBox.Size = New System.Drawing.Size(309, 20)
        Me.NumeroAlboTextBox.TabIndex = 4
        '
        'IndirizzoDestTextBox
        '
        Me.IndirizzoDestTextBox.Location = New System.Drawing.Point(158, 147)
        Me.IndirizzoDestTextBox.Name = "IndirizzoDestTextBox"
        Me.IndirizzoDestTextBox.Size = New System.Drawing.Size(309, 20)
        Me.IndirizzoDestTextBox.TabIndex = 5
        '
        'CittaDestTextBox
        '
        Me.CittaDestTextBox.Location = New System.Drawing.Point(158, 173)
        Me.CittaDestTextBox.Name = "CittaDestTextBox"
        Me.CittaDestTextBox.Size = New System.Drawing.Size(309, 20)
        Me.CittaDestTextBox.TabIndex = 6
        '
        'ProvinciaDestTextBox
        '
        Me.ProvinciaDestTextBox.Location = New System.Drawing.Point(158, 199)
        Me.ProvinciaDestTextBox.Name = "ProvinciaDestTextBox"
        Me.ProvinciaDestTextBox.Size = New System.Drawing.Size(309, 20)
        Me.ProvinciaDestTextBox.TabIndex = 7
        '
        'CAPDestTextBox
        '
        Me.CAPDestTextBox.Location = New System.Drawing.Point(158, 225)
        Me.CAPDestTextBox.Name = "CAPDestTextBox"
        Me.CAPDestTextBox.Size = New System.Drawing.Size(309, 20)
        Me.CAPDestTextBox.TabIndex = 8
        '
        'SpedizioneTextBox
        '
        Me.SpedizioneTextBox.Location = New System.Drawing.Point(158, 251)
        Me.SpedizioneTextBox.Name = "SpedizioneTextBox"
        Me.SpedizioneTextBox.Size = New System.Drawing.Size(309, 20)
        Me.SpedizioneTextBox.TabIndex = 9
        '
        'TrasportoTextBox
        '
        Me.TrasportoTextBox.Location = New System.Drawing.Point(158, 277)
        Me.TrasportoTextBox.Name = "TrasportoTextBox"
        Me.TrasportoTextBox.Size = New System.Drawing.Size(309, 20)
        Me.TrasportoTextBox.TabIndex = 48
        '
        'ImballoTextBox
        '
        Me.ImballoTextBox.Location = New System.Drawing.Point(158, 303)
        Me.ImballoTextBox.Name = "ImballoTextBox"
        Me.ImballoTextBox.Size = New System.Drawing.Size(309, 20)
        Me.ImballoTextBox.TabIndex = 50
        '
        'PagamentoTextBox
        '
        Me.PagamentoTextBox.Location = New System.Drawing.Point(158, 329)
        Me.PagamentoTextBox.Name = "PagamentoTextBox"
        Me.PagamentoTextBox.Size = New System.Drawing.Size(309, 20)
        Me.PagamentoTextBox.TabIndex = 52
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 73)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(479, 400)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(DenominazioneLabel)
        Me.TabPage1.Controls.Add(Me.TitolareTextBox)
        Me.TabPage1.Controls.Add(Me.DenominazioneTextBox)
        Me.TabPage1.Controls.Add(TitolareLabel1)
        Me.TabPage1.Controls.Add(IndirizzoLabel)
        Me.TabPage1.Controls.Add(Me.ComuneTextBox)
        Me.TabPage1.Controls.Add(Me.IndirizzoTextBox)
        Me.TabPage1.Controls.Add(ComuneLabel)
        Me.TabPage1.Controls.Add(CittaLabel)
        Me.TabPage1.Controls.Add(Me.FaxTextBox)
        Me.TabPage1.Controls.Add(Me.CittaTextBox)
        Me.TabPage1.Controls.Add(FaxLabel)
        Me.TabPage1.Controls.Add(ProvinciaLabel)
        Me.TabPage1.Controls.Add(Me.EmailTextBox)
        Me.TabPage1.Controls.Add(Me.ProvinciaTextBox)
        Me.TabPage1.Controls.Add(EmailLabel)
        Me.TabPage1.Controls.Add(CAPLabel)
        Me.TabPage1.Controls.Add(Me.CellulareTextBox)
        Me.TabPage1.Controls.Add(Me.CAPTextBox)
        Me.TabPage1.Controls.Add(CellulareLabel)
        Me.TabPage1.Controls.Add(CodiceFiscaleLabel)
        Me.TabPage1.Controls.Add(Me.TelefonoTextBox)
        Me.TabPage1.Controls.Add(Me.CodiceFiscaleTextBox)
        Me.TabPage1.Controls.Add(TelefonoLabel1)
        Me.TabPage1.Controls.Add(IVALabel)
        Me.TabPage1.Controls.Add(Me.IVATextBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(471, 374)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dati generali"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(SettoreLabel)
        Me.TabPage2.Controls.Add(Me.PagamentoTextBox)
        Me.TabPage2.Controls.Add(Me.SettoreTextBox)
        Me.TabPage2.Controls.Add(PagamentoLabel)
        Me.TabPage2.Controls.Add(CittaRegistroLabel)
        Me.TabPage2.Controls.Add(Me.ImballoTextBox)
        Me.TabPage2.Controls.Add(Me.CittaRegistroTextBox)
        Me.TabPage2.Controls.Add(ImballoLabel)
        Me.TabPage2.Controls.Add(CittaAlboLabel)
        Me.TabPage2.Controls.Add(Me.TrasportoTextBox)
        Me.TabPage2.Controls.Add(Me.CittaAlboTextBox)
        Me.TabPage2.Controls.Add(TrasportoLabel1)
        Me.TabPage2.Controls.Add(NumeroRegistroLabel)
        Me.TabPage2.Controls.Add(Me.SpedizioneTextBox)
        Me.TabPage2.Controls.Add(Me.NumeroRegistroTextBox)
        Me.TabPage2.Controls.Add(SpedizioneLabel)
        Me.TabPage2.Controls.Add(NumeroAlboLabel)
        Me.TabPage2.Controls.Add(Me.CAPDestTextBox)
        Me.TabPage2.Controls.Add(Me.NumeroAlboTextBox)
        Me.TabPage2.Controls.Add(CAPDestLabel)
        Me.TabPage2.Controls.Add(IndirizzoDestLabel)
        Me.TabPage2.Controls.Add(Me.ProvinciaDestTextBox)
        Me.TabPage2.Controls.Add(Me.IndirizzoDestTextBox)
        Me.TabPage2.Controls.Add(ProvinciaDestLabel)
        Me.TabPage2.Controls.Add(CittaDestLabel)
        Me.TabPage2.Controls.Add(Me.CittaDestTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(471, 374)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Altri dati"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(289, 492)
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
        Me.btnCancel.Location = New System.Drawing.Point(387, 492)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(92, 40)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Non Salvare"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(411, 42)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Questi sono i dati della tua azienda e servono per la compilazione automatica di t" & _
    "utti i documenti.  I primi 9 dati non possono essere modificati perchè legati all" & _
    "e registrazione di Gespre. "
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(41, 31)
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'AziendaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 544)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AziendaForm"
        Me.Text = "Azienda"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DenominazioneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndirizzoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CittaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProvinciaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CAPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodiceFiscaleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IVATextBox As System.Windows.Forms.TextBox
    Friend WithEvents TelefonoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CellulareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ComuneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TitolareTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettoreTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CittaRegistroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CittaAlboTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NumeroRegistroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NumeroAlboTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndirizzoDestTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CittaDestTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProvinciaDestTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CAPDestTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SpedizioneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TrasportoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImballoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PagamentoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BS As System.Windows.Forms.BindingSource
End Class
