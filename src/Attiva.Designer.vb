<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Attiva
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Attiva))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.version = New System.Windows.Forms.Label()
        Me.btnRegistraFile = New System.Windows.Forms.Button()
        Me.LinkGespre = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lnkGespre3 = New System.Windows.Forms.LinkLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnRegistra = New System.Windows.Forms.Button()
        Me.KeyAtt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Email = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Fax = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Telefono = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CodiceFiscale = New System.Windows.Forms.TextBox()
        Me.IVA = New System.Windows.Forms.TextBox()
        Me.Provincia = New System.Windows.Forms.TextBox()
        Me.CAP = New System.Windows.Forms.TextBox()
        Me.Citta = New System.Windows.Forms.TextBox()
        Me.Indirizzo = New System.Windows.Forms.TextBox()
        Me.Denominazione = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.version)
        Me.Panel1.Controls.Add(Me.btnRegistraFile)
        Me.Panel1.Controls.Add(Me.LinkGespre)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(682, 472)
        Me.Panel1.TabIndex = 0
        '
        'version
        '
        Me.version.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version.Location = New System.Drawing.Point(179, 270)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(276, 24)
        Me.version.TabIndex = 11
        Me.version.Text = "versione {0}.{1:00}.{2}"
        Me.version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRegistraFile
        '
        Me.btnRegistraFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegistraFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistraFile.Image = CType(resources.GetObject("btnRegistraFile.Image"), System.Drawing.Image)
        Me.btnRegistraFile.Location = New System.Drawing.Point(450, 13)
        Me.btnRegistraFile.Name = "btnRegistraFile"
        Me.btnRegistraFile.Size = New System.Drawing.Size(218, 247)
        Me.btnRegistraFile.TabIndex = 10
        Me.btnRegistraFile.Text = "Inserisci file di attivazione... (gespre30.key)"
        Me.btnRegistraFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRegistraFile.UseVisualStyleBackColor = True
        '
        'LinkGespre
        '
        Me.LinkGespre.AutoSize = True
        Me.LinkGespre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkGespre.Location = New System.Drawing.Point(248, 381)
        Me.LinkGespre.Name = "LinkGespre"
        Me.LinkGespre.Size = New System.Drawing.Size(143, 20)
        Me.LinkGespre.TabIndex = 9
        Me.LinkGespre.TabStop = True
        Me.LinkGespre.Text = "Gespre su Internet"
        Me.LinkGespre.UseWaitCursor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(44, 313)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(198, 152)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(34, 270)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(139, 29)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "GESPRE 4"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(452, 342)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(218, 108)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "Esci"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(39, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(255, 248)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.lnkGespre3)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.btnRegistra)
        Me.Panel2.Controls.Add(Me.KeyAtt)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.btnInviaEmail)
        Me.Panel2.Controls.Add(Me.btnIndietro)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Email)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Fax)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Telefono)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.CodiceFiscale)
        Me.Panel2.Controls.Add(Me.IVA)
        Me.Panel2.Controls.Add(Me.Provincia)
        Me.Panel2.Controls.Add(Me.CAP)
        Me.Panel2.Controls.Add(Me.Citta)
        Me.Panel2.Controls.Add(Me.Indirizzo)
        Me.Panel2.Controls.Add(Me.Denominazione)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.btnStampa)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(682, 472)
        Me.Panel2.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(37, 87)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(359, 13)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = " Esempio Servizi Spa al numero di fax: 000-0000000."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(277, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(199, 13)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "e richiedi la chiave di attivazione."
        '
        'lnkGespre3
        '
        Me.lnkGespre3.AutoSize = True
        Me.lnkGespre3.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.lnkGespre3.Location = New System.Drawing.Point(254, 104)
        Me.lnkGespre3.Name = "lnkGespre3"
        Me.lnkGespre3.Size = New System.Drawing.Size(25, 13)
        Me.lnkGespre3.TabIndex = 65
        Me.lnkGespre3.TabStop = True
        Me.lnkGespre3.Text = "Sito"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(40, 104)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(219, 13)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Se invece hai ""Internet"", collegati al "
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(35, 29)
        Me.PictureBox3.TabIndex = 63
        Me.PictureBox3.TabStop = False
        '
        'btnRegistra
        '
        Me.btnRegistra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegistra.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRegistra.Image = CType(resources.GetObject("btnRegistra.Image"), System.Drawing.Image)
        Me.btnRegistra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegistra.Location = New System.Drawing.Point(538, 364)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(132, 68)
        Me.btnRegistra.TabIndex = 62
        Me.btnRegistra.Text = "Registra"
        Me.btnRegistra.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRegistra.UseVisualStyleBackColor = True
        '
        'KeyAtt
        '
        Me.KeyAtt.BackColor = System.Drawing.Color.Yellow
        Me.KeyAtt.ForeColor = System.Drawing.Color.Blue
        Me.KeyAtt.Location = New System.Drawing.Point(117, 409)
        Me.KeyAtt.Name = "KeyAtt"
        Me.KeyAtt.Size = New System.Drawing.Size(391, 20)
        Me.KeyAtt.TabIndex = 61
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 412)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Num. Attivazione:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(9, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 17)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "3 -"
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaEmail.Image = CType(resources.GetObject("btnInviaEmail.Image"), System.Drawing.Image)
        Me.btnInviaEmail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInviaEmail.Location = New System.Drawing.Point(536, 183)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(132, 68)
        Me.btnInviaEmail.TabIndex = 56
        Me.btnInviaEmail.Text = "Invia richiesta in e-mail"
        Me.btnInviaEmail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnInviaEmail.UseVisualStyleBackColor = True
        Me.btnInviaEmail.Visible = False
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(538, 443)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(132, 26)
        Me.btnIndietro.TabIndex = 55
        Me.btnIndietro.Text = "<- Indietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(10, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 17)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = "1 -"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(10, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 17)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "2 -"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(21, 158)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(657, 19)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "I dati in rosso sono obbligatori. "
        '
        'Email
        '
        Me.Email.Location = New System.Drawing.Point(117, 379)
        Me.Email.MaxLength = 50
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(391, 20)
        Me.Email.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(21, 386)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "E-mail:"
        '
        'Fax
        '
        Me.Fax.Location = New System.Drawing.Point(351, 346)
        Me.Fax.MaxLength = 50
        Me.Fax.Name = "Fax"
        Me.Fax.Size = New System.Drawing.Size(157, 20)
        Me.Fax.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(267, 353)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Fax:"
        '
        'Telefono
        '
        Me.Telefono.Location = New System.Drawing.Point(117, 346)
        Me.Telefono.MaxLength = 50
        Me.Telefono.Name = "Telefono"
        Me.Telefono.Size = New System.Drawing.Size(134, 20)
        Me.Telefono.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(20, 353)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Telefono:"
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.Location = New System.Drawing.Point(351, 313)
        Me.CodiceFiscale.MaxLength = 16
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.Size = New System.Drawing.Size(157, 20)
        Me.CodiceFiscale.TabIndex = 6
        '
        'IVA
        '
        Me.IVA.Location = New System.Drawing.Point(117, 312)
        Me.IVA.MaxLength = 11
        Me.IVA.Name = "IVA"
        Me.IVA.Size = New System.Drawing.Size(134, 20)
        Me.IVA.TabIndex = 5
        '
        'Provincia
        '
        Me.Provincia.Location = New System.Drawing.Point(351, 278)
        Me.Provincia.MaxLength = 20
        Me.Provincia.Name = "Provincia"
        Me.Provincia.Size = New System.Drawing.Size(157, 20)
        Me.Provincia.TabIndex = 4
        '
        'CAP
        '
        Me.CAP.Location = New System.Drawing.Point(117, 279)
        Me.CAP.MaxLength = 5
        Me.CAP.Name = "CAP"
        Me.CAP.Size = New System.Drawing.Size(134, 20)
        Me.CAP.TabIndex = 3
        '
        'Citta
        '
        Me.Citta.Location = New System.Drawing.Point(117, 246)
        Me.Citta.MaxLength = 100
        Me.Citta.Name = "Citta"
        Me.Citta.Size = New System.Drawing.Size(391, 20)
        Me.Citta.TabIndex = 2
        '
        'Indirizzo
        '
        Me.Indirizzo.Location = New System.Drawing.Point(117, 213)
        Me.Indirizzo.MaxLength = 100
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.Size = New System.Drawing.Size(391, 20)
        Me.Indirizzo.TabIndex = 1
        '
        'Denominazione
        '
        Me.Denominazione.Location = New System.Drawing.Point(117, 180)
        Me.Denominazione.MaxLength = 100
        Me.Denominazione.Name = "Denominazione"
        Me.Denominazione.Size = New System.Drawing.Size(391, 20)
        Me.Denominazione.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(35, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(627, 27)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Se hai già ottenuto la chiave di attivazione, oltre ai tuoi dati, inserisci la ch" & _
    "iave di attivazione e premi il pulsante ""Registra""."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(38, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(585, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Se non hai ""Internet"" Premi ""Stampa modulo richiesta"" per stampare il modulo di ri" & _
    "chiesta da inviare a"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(38, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(627, 29)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Inserisci i dati della tua azienda  (Ricorda che i dati saranno utilizzati per le " & _
    "intestazioni delle stampe e per ottenere la fattura)."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(267, 319)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Cod. Fiscale:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(20, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Partita IVA:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(267, 285)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Provincia:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(20, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "C.A.P.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Città:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(20, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Indirizzo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Ragione sociale:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(41, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(299, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Richiesta dell'attivazione di GESPRE 4. "
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.Image = CType(resources.GetObject("btnStampa.Image"), System.Drawing.Image)
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStampa.Location = New System.Drawing.Point(538, 275)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(132, 68)
        Me.btnStampa.TabIndex = 10
        Me.btnStampa.Text = "Stampa richiesta"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "File di testo|*.txt|File SQL|*.sql|Tutti i file|*.*"
        '
        'Attiva
        '
        Me.AcceptButton = Me.btnRegistra
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(682, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(698, 510)
        Me.Name = "Attiva"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gespre 4"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents IVA As System.Windows.Forms.TextBox
    Friend WithEvents Provincia As System.Windows.Forms.TextBox
    Friend WithEvents CAP As System.Windows.Forms.TextBox
    Friend WithEvents Citta As System.Windows.Forms.TextBox
    Friend WithEvents Indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Denominazione As System.Windows.Forms.TextBox
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Fax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Telefono As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnInviaEmail As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnRegistra As System.Windows.Forms.Button
    Friend WithEvents KeyAtt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkGespre As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRegistraFile As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lnkGespre3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
End Class
