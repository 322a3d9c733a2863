<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpzioni
    Inherits FormDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpzioni))
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtReportDir = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnSelectDirImage = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtImagePath = New System.Windows.Forms.TextBox
        Me.btnRicercaConsigliata = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbParoleParte = New System.Windows.Forms.RadioButton
        Me.rbParoleIntere = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbAlmenoUna = New System.Windows.Forms.RadioButton
        Me.rbTutte = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbIniziano = New System.Windows.Forms.RadioButton
        Me.rbContengono = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSfogliaLogo = New System.Windows.Forms.Button
        Me.pcbLogo = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbPrevOnNewDocCopy = New System.Windows.Forms.RadioButton
        Me.rbPrevOnNewDocEmpty = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.grpColor = New System.Windows.Forms.GroupBox
        Me.rbAzure = New System.Windows.Forms.RadioButton
        Me.rbSystem = New System.Windows.Forms.RadioButton
        Me.rbAqua = New System.Windows.Forms.RadioButton
        Me.rbPurple = New System.Windows.Forms.RadioButton
        Me.rbBlue = New System.Windows.Forms.RadioButton
        Me.rbGreen = New System.Windows.Forms.RadioButton
        Me.rbGold = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.btnEliminaLogo = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grpColor.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 363)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(207, 16)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Posizione dei reports:"
        Me.Label8.Visible = False
        '
        'txtReportDir
        '
        Me.txtReportDir.Location = New System.Drawing.Point(19, 382)
        Me.txtReportDir.Name = "txtReportDir"
        Me.txtReportDir.Size = New System.Drawing.Size(375, 20)
        Me.txtReportDir.TabIndex = 25
        Me.txtReportDir.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(309, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(92, 40)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "Non Salvare"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(211, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 40)
        Me.btnOK.TabIndex = 26
        Me.btnOK.Text = "Salva e Chiudi"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(411, 508)
        Me.TabControl1.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnSelectDirImage)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtImagePath)
        Me.TabPage1.Controls.Add(Me.btnRicercaConsigliata)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(403, 482)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Listino"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnSelectDirImage
        '
        Me.btnSelectDirImage.Location = New System.Drawing.Point(314, 377)
        Me.btnSelectDirImage.Name = "btnSelectDirImage"
        Me.btnSelectDirImage.Size = New System.Drawing.Size(81, 26)
        Me.btnSelectDirImage.TabIndex = 30
        Me.btnSelectDirImage.Text = "Seleziona ..."
        Me.btnSelectDirImage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 362)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Posizione delle immagini articoli:"
        '
        'txtImagePath
        '
        Me.txtImagePath.Location = New System.Drawing.Point(13, 381)
        Me.txtImagePath.Name = "txtImagePath"
        Me.txtImagePath.ReadOnly = True
        Me.txtImagePath.Size = New System.Drawing.Size(286, 20)
        Me.txtImagePath.TabIndex = 29
        '
        'btnRicercaConsigliata
        '
        Me.btnRicercaConsigliata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRicercaConsigliata.BackColor = System.Drawing.SystemColors.Control
        Me.btnRicercaConsigliata.Location = New System.Drawing.Point(5, 312)
        Me.btnRicercaConsigliata.Name = "btnRicercaConsigliata"
        Me.btnRicercaConsigliata.Size = New System.Drawing.Size(392, 40)
        Me.btnRicercaConsigliata.TabIndex = 27
        Me.btnRicercaConsigliata.Text = "Impostazioni consigliate"
        Me.btnRicercaConsigliata.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbParoleParte)
        Me.GroupBox3.Controls.Add(Me.rbParoleIntere)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 218)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 78)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Considera:"
        '
        'rbParoleParte
        '
        Me.rbParoleParte.AutoSize = True
        Me.rbParoleParte.Location = New System.Drawing.Point(144, 42)
        Me.rbParoleParte.Name = "rbParoleParte"
        Me.rbParoleParte.Size = New System.Drawing.Size(162, 17)
        Me.rbParoleParte.TabIndex = 3
        Me.rbParoleParte.TabStop = True
        Me.rbParoleParte.Text = "Anche solo parte della parola"
        Me.rbParoleParte.UseVisualStyleBackColor = True
        '
        'rbParoleIntere
        '
        Me.rbParoleIntere.AutoSize = True
        Me.rbParoleIntere.Location = New System.Drawing.Point(144, 19)
        Me.rbParoleIntere.Name = "rbParoleIntere"
        Me.rbParoleIntere.Size = New System.Drawing.Size(98, 17)
        Me.rbParoleIntere.TabIndex = 2
        Me.rbParoleIntere.TabStop = True
        Me.rbParoleIntere.Text = "Le parole intere"
        Me.rbParoleIntere.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbAlmenoUna)
        Me.GroupBox2.Controls.Add(Me.rbTutte)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 78)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trova gli articoli che contengono:"
        '
        'rbAlmenoUna
        '
        Me.rbAlmenoUna.AutoSize = True
        Me.rbAlmenoUna.Location = New System.Drawing.Point(144, 42)
        Me.rbAlmenoUna.Name = "rbAlmenoUna"
        Me.rbAlmenoUna.Size = New System.Drawing.Size(149, 17)
        Me.rbAlmenoUna.TabIndex = 3
        Me.rbAlmenoUna.TabStop = True
        Me.rbAlmenoUna.Text = "Almeno una parola inserita"
        Me.rbAlmenoUna.UseVisualStyleBackColor = True
        '
        'rbTutte
        '
        Me.rbTutte.AutoSize = True
        Me.rbTutte.Location = New System.Drawing.Point(144, 19)
        Me.rbTutte.Name = "rbTutte"
        Me.rbTutte.Size = New System.Drawing.Size(129, 17)
        Me.rbTutte.TabIndex = 2
        Me.rbTutte.TabStop = True
        Me.rbTutte.Text = "Tutte le parole inserite"
        Me.rbTutte.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbIniziano)
        Me.GroupBox1.Controls.Add(Me.rbContengono)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 78)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trova gli articoli che:"
        '
        'rbIniziano
        '
        Me.rbIniziano.AutoSize = True
        Me.rbIniziano.Location = New System.Drawing.Point(149, 42)
        Me.rbIniziano.Name = "rbIniziano"
        Me.rbIniziano.Size = New System.Drawing.Size(151, 17)
        Me.rbIniziano.TabIndex = 1
        Me.rbIniziano.TabStop = True
        Me.rbIniziano.Text = "Iniziano con il testo inserito"
        Me.rbIniziano.UseVisualStyleBackColor = True
        '
        'rbContengono
        '
        Me.rbContengono.AutoSize = True
        Me.rbContengono.Location = New System.Drawing.Point(149, 19)
        Me.rbContengono.Name = "rbContengono"
        Me.rbContengono.Size = New System.Drawing.Size(152, 17)
        Me.rbContengono.TabIndex = 0
        Me.rbContengono.TabStop = True
        Me.rbContengono.Text = "Contengono il testo inserito"
        Me.rbContengono.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(395, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "E' possibile scegliere la modalità di ricerca quando si digita del testo nella ca" & _
            "sella ""Descrizione"" del Listino, in modo da ottenere i risultati di ricerca migl" & _
            "iori."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnEliminaLogo)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.btnSfogliaLogo)
        Me.TabPage2.Controls.Add(Me.pcbLogo)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.txtReportDir)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(403, 482)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Stampe"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(144, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 50)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "L'immagine sarà adattata sulle stampe PROPORZIONALMENTE ad uno spazio di 2,5 X 2,5" & _
            " cm."
        '
        'btnSfogliaLogo
        '
        Me.btnSfogliaLogo.Location = New System.Drawing.Point(147, 34)
        Me.btnSfogliaLogo.Name = "btnSfogliaLogo"
        Me.btnSfogliaLogo.Size = New System.Drawing.Size(81, 26)
        Me.btnSfogliaLogo.TabIndex = 29
        Me.btnSfogliaLogo.Text = "Seleziona ..."
        Me.btnSfogliaLogo.UseVisualStyleBackColor = True
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.Color.White
        Me.pcbLogo.BackgroundImage = CType(resources.GetObject("pcbLogo.BackgroundImage"), System.Drawing.Image)
        Me.pcbLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(8, 34)
        Me.pcbLogo.Name = "pcbLogo"
        Me.pcbLogo.Size = New System.Drawing.Size(130, 130)
        Me.pcbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbLogo.TabIndex = 28
        Me.pcbLogo.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(375, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Selezionare l'immagine da utilizzare nell'intestazione delle stampe:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(403, 482)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Documenti"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbPrevOnNewDocCopy)
        Me.GroupBox4.Controls.Add(Me.rbPrevOnNewDocEmpty)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(387, 89)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Quando crei un nuovo preventivo o fattura:"
        '
        'rbPrevOnNewDocCopy
        '
        Me.rbPrevOnNewDocCopy.AutoSize = True
        Me.rbPrevOnNewDocCopy.Checked = True
        Me.rbPrevOnNewDocCopy.Location = New System.Drawing.Point(16, 28)
        Me.rbPrevOnNewDocCopy.Name = "rbPrevOnNewDocCopy"
        Me.rbPrevOnNewDocCopy.Size = New System.Drawing.Size(330, 17)
        Me.rbPrevOnNewDocCopy.TabIndex = 26
        Me.rbPrevOnNewDocCopy.TabStop = True
        Me.rbPrevOnNewDocCopy.Text = "Imposta i dati principali in base al preventivo o fattura più recente"
        Me.rbPrevOnNewDocCopy.UseVisualStyleBackColor = True
        '
        'rbPrevOnNewDocEmpty
        '
        Me.rbPrevOnNewDocEmpty.AutoSize = True
        Me.rbPrevOnNewDocEmpty.Location = New System.Drawing.Point(16, 51)
        Me.rbPrevOnNewDocEmpty.Name = "rbPrevOnNewDocEmpty"
        Me.rbPrevOnNewDocEmpty.Size = New System.Drawing.Size(151, 17)
        Me.rbPrevOnNewDocEmpty.TabIndex = 27
        Me.rbPrevOnNewDocEmpty.Text = "Lascia i dati principali vuoti"
        Me.rbPrevOnNewDocEmpty.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpColor)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(403, 482)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Aspetto"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'grpColor
        '
        Me.grpColor.Controls.Add(Me.rbAzure)
        Me.grpColor.Controls.Add(Me.rbSystem)
        Me.grpColor.Controls.Add(Me.rbAqua)
        Me.grpColor.Controls.Add(Me.rbPurple)
        Me.grpColor.Controls.Add(Me.rbBlue)
        Me.grpColor.Controls.Add(Me.rbGreen)
        Me.grpColor.Controls.Add(Me.rbGold)
        Me.grpColor.ForeColor = System.Drawing.Color.Black
        Me.grpColor.Location = New System.Drawing.Point(8, 21)
        Me.grpColor.Name = "grpColor"
        Me.grpColor.Size = New System.Drawing.Size(395, 201)
        Me.grpColor.TabIndex = 1
        Me.grpColor.TabStop = False
        Me.grpColor.Text = "Colore finestre"
        '
        'rbAzure
        '
        Me.rbAzure.AutoSize = True
        Me.rbAzure.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rbAzure.Location = New System.Drawing.Point(33, 162)
        Me.rbAzure.Name = "rbAzure"
        Me.rbAzure.Size = New System.Drawing.Size(61, 17)
        Me.rbAzure.TabIndex = 2
        Me.rbAzure.TabStop = True
        Me.rbAzure.Text = "Aviere  "
        Me.rbAzure.UseVisualStyleBackColor = False
        '
        'rbSystem
        '
        Me.rbSystem.AutoSize = True
        Me.rbSystem.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbSystem.Location = New System.Drawing.Point(33, 24)
        Me.rbSystem.Name = "rbSystem"
        Me.rbSystem.Size = New System.Drawing.Size(62, 17)
        Me.rbSystem.TabIndex = 1
        Me.rbSystem.TabStop = True
        Me.rbSystem.Text = "Sistema"
        Me.rbSystem.UseVisualStyleBackColor = True
        '
        'rbAqua
        '
        Me.rbAqua.AutoSize = True
        Me.rbAqua.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.rbAqua.Location = New System.Drawing.Point(33, 139)
        Me.rbAqua.Name = "rbAqua"
        Me.rbAqua.Size = New System.Drawing.Size(62, 17)
        Me.rbAqua.TabIndex = 0
        Me.rbAqua.TabStop = True
        Me.rbAqua.Text = "Acqua  "
        Me.rbAqua.UseVisualStyleBackColor = False
        '
        'rbPurple
        '
        Me.rbPurple.AutoSize = True
        Me.rbPurple.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.rbPurple.Location = New System.Drawing.Point(33, 116)
        Me.rbPurple.Name = "rbPurple"
        Me.rbPurple.Size = New System.Drawing.Size(62, 17)
        Me.rbPurple.TabIndex = 0
        Me.rbPurple.TabStop = True
        Me.rbPurple.Text = "Porpora"
        Me.rbPurple.UseVisualStyleBackColor = False
        '
        'rbBlue
        '
        Me.rbBlue.AutoSize = True
        Me.rbBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rbBlue.Location = New System.Drawing.Point(33, 93)
        Me.rbBlue.Name = "rbBlue"
        Me.rbBlue.Size = New System.Drawing.Size(61, 17)
        Me.rbBlue.TabIndex = 0
        Me.rbBlue.TabStop = True
        Me.rbBlue.Text = "Blue     "
        Me.rbBlue.UseVisualStyleBackColor = False
        '
        'rbGreen
        '
        Me.rbGreen.AutoSize = True
        Me.rbGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.rbGreen.Location = New System.Drawing.Point(33, 70)
        Me.rbGreen.Name = "rbGreen"
        Me.rbGreen.Size = New System.Drawing.Size(62, 17)
        Me.rbGreen.TabIndex = 0
        Me.rbGreen.TabStop = True
        Me.rbGreen.Text = "Verde   "
        Me.rbGreen.UseVisualStyleBackColor = False
        '
        'rbGold
        '
        Me.rbGold.AutoSize = True
        Me.rbGold.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbGold.Location = New System.Drawing.Point(33, 47)
        Me.rbGold.Name = "rbGold"
        Me.rbGold.Size = New System.Drawing.Size(62, 17)
        Me.rbGold.TabIndex = 0
        Me.rbGold.TabStop = True
        Me.rbGold.Text = "Gold     "
        Me.rbGold.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 450)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(411, 58)
        Me.Panel1.TabIndex = 29
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "File di testo|*.txt|File SQL|*.sql|Tutti i file|*.*"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Selezionare la cartella che contiene le immagini del listino"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'btnEliminaLogo
        '
        Me.btnEliminaLogo.Location = New System.Drawing.Point(147, 138)
        Me.btnEliminaLogo.Name = "btnEliminaLogo"
        Me.btnEliminaLogo.Size = New System.Drawing.Size(81, 26)
        Me.btnEliminaLogo.TabIndex = 31
        Me.btnEliminaLogo.Text = "Elimina logo"
        Me.btnEliminaLogo.UseVisualStyleBackColor = True
        '
        'frmOpzioni
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(411, 508)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmOpzioni"
        Me.Text = "Opzioni"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.grpColor.ResumeLayout(False)
        Me.grpColor.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtReportDir As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbParoleParte As System.Windows.Forms.RadioButton
    Friend WithEvents rbParoleIntere As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAlmenoUna As System.Windows.Forms.RadioButton
    Friend WithEvents rbTutte As System.Windows.Forms.RadioButton
    Friend WithEvents rbIniziano As System.Windows.Forms.RadioButton
    Friend WithEvents rbContengono As System.Windows.Forms.RadioButton
    Friend WithEvents btnRicercaConsigliata As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtImagePath As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents rbPrevOnNewDocCopy As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPrevOnNewDocEmpty As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents rbGold As System.Windows.Forms.RadioButton
    Friend WithEvents grpColor As System.Windows.Forms.GroupBox
    Friend WithEvents rbBlue As System.Windows.Forms.RadioButton
    Friend WithEvents rbGreen As System.Windows.Forms.RadioButton
    Friend WithEvents rbSystem As System.Windows.Forms.RadioButton
    Friend WithEvents rbAqua As System.Windows.Forms.RadioButton
    Friend WithEvents rbPurple As System.Windows.Forms.RadioButton
    Friend WithEvents rbAzure As System.Windows.Forms.RadioButton
    Friend WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnSfogliaLogo As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSelectDirImage As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnEliminaLogo As System.Windows.Forms.Button
End Class
