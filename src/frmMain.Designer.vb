Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents CostiMateriePrimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PreventiviToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreventiviToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents stlMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StrumentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpzioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaPreventiviToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriListinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MDTS As MdiTabStrip.MdiTabStrip
    Friend WithEvents DeregistraGespreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaListinoValnoNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DichiarazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovaDichiarazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDichiarazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FatturToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovaFatturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaFattureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChiudiTuttoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GespreSuInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniSuGespre3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaDatiDaGespre3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.ArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreventiviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreventiviToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaPreventiviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DichiarazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaDichiarazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDichiarazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FatturToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaFatturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaFattureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApriListinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornaListinoValnoNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpzioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiudiTuttoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeregistraGespreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportaDatiDaGespre3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GespreSuInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniSuGespre3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostiMateriePrimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.stlMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MDTS = New MdiTabStrip.MdiTabStrip()
        Me.MainMenu.SuspendLayout()
        Me.Status.SuspendLayout()
        CType(Me.MDTS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.SystemColors.Control
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivioToolStripMenuItem, Me.PreventiviToolStripMenuItem, Me.DichiarazioniToolStripMenuItem, Me.FatturToolStripMenuItem, Me.ListinoToolStripMenuItem, Me.StrumentiToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(784, 40)
        Me.MainMenu.TabIndex = 3
        Me.MainMenu.Text = "MenuStrip1"
        '
        'ArchivioToolStripMenuItem
        '
        Me.ArchivioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FoToolStripMenuItem, Me.ClientiToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.ArchivioToolStripMenuItem.Image = CType(resources.GetObject("ArchivioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArchivioToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ArchivioToolStripMenuItem.Name = "ArchivioToolStripMenuItem"
        Me.ArchivioToolStripMenuItem.Size = New System.Drawing.Size(54, 36)
        Me.ArchivioToolStripMenuItem.Text = " "
        '
        'FoToolStripMenuItem
        '
        Me.FoToolStripMenuItem.Image = CType(resources.GetObject("FoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FoToolStripMenuItem.Name = "FoToolStripMenuItem"
        Me.FoToolStripMenuItem.Size = New System.Drawing.Size(162, 30)
        Me.FoToolStripMenuItem.Text = "La mia Azienda"
        '
        'ClientiToolStripMenuItem
        '
        Me.ClientiToolStripMenuItem.Image = CType(resources.GetObject("ClientiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClientiToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ClientiToolStripMenuItem.Name = "ClientiToolStripMenuItem"
        Me.ClientiToolStripMenuItem.Size = New System.Drawing.Size(162, 30)
        Me.ClientiToolStripMenuItem.Text = "Lista clienti"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Image = CType(resources.GetObject("EsciToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EsciToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(162, 30)
        Me.EsciToolStripMenuItem.Text = "Chiudi Gespre"
        '
        'PreventiviToolStripMenuItem
        '
        Me.PreventiviToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreventiviToolStripMenuItem1, Me.ListaPreventiviToolStripMenuItem})
        Me.PreventiviToolStripMenuItem.Image = CType(resources.GetObject("PreventiviToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PreventiviToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PreventiviToolStripMenuItem.Name = "PreventiviToolStripMenuItem"
        Me.PreventiviToolStripMenuItem.Size = New System.Drawing.Size(95, 36)
        Me.PreventiviToolStripMenuItem.Text = "Preventivi"
        '
        'PreventiviToolStripMenuItem1
        '
        Me.PreventiviToolStripMenuItem1.Image = CType(resources.GetObject("PreventiviToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PreventiviToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PreventiviToolStripMenuItem1.Name = "PreventiviToolStripMenuItem1"
        Me.PreventiviToolStripMenuItem1.Size = New System.Drawing.Size(177, 30)
        Me.PreventiviToolStripMenuItem1.Text = "Nuovo preventivo"
        '
        'ListaPreventiviToolStripMenuItem
        '
        Me.ListaPreventiviToolStripMenuItem.Image = CType(resources.GetObject("ListaPreventiviToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaPreventiviToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaPreventiviToolStripMenuItem.Name = "ListaPreventiviToolStripMenuItem"
        Me.ListaPreventiviToolStripMenuItem.Size = New System.Drawing.Size(177, 30)
        Me.ListaPreventiviToolStripMenuItem.Text = "Lista preventivi"
        '
        'DichiarazioniToolStripMenuItem
        '
        Me.DichiarazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaDichiarazioneToolStripMenuItem, Me.ListaDichiarazioniToolStripMenuItem})
        Me.DichiarazioniToolStripMenuItem.Image = CType(resources.GetObject("DichiarazioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DichiarazioniToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DichiarazioniToolStripMenuItem.Name = "DichiarazioniToolStripMenuItem"
        Me.DichiarazioniToolStripMenuItem.Size = New System.Drawing.Size(111, 36)
        Me.DichiarazioniToolStripMenuItem.Text = "Dichiarazioni"
        '
        'NuovaDichiarazioneToolStripMenuItem
        '
        Me.NuovaDichiarazioneToolStripMenuItem.Image = CType(resources.GetObject("NuovaDichiarazioneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuovaDichiarazioneToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovaDichiarazioneToolStripMenuItem.Name = "NuovaDichiarazioneToolStripMenuItem"
        Me.NuovaDichiarazioneToolStripMenuItem.Size = New System.Drawing.Size(190, 30)
        Me.NuovaDichiarazioneToolStripMenuItem.Text = "Nuova dichiarazione"
        '
        'ListaDichiarazioniToolStripMenuItem
        '
        Me.ListaDichiarazioniToolStripMenuItem.Image = CType(resources.GetObject("ListaDichiarazioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaDichiarazioniToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaDichiarazioniToolStripMenuItem.Name = "ListaDichiarazioniToolStripMenuItem"
        Me.ListaDichiarazioniToolStripMenuItem.Size = New System.Drawing.Size(190, 30)
        Me.ListaDichiarazioniToolStripMenuItem.Text = "Lista dichiarazioni"
        '
        'FatturToolStripMenuItem
        '
        Me.FatturToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovaFatturaToolStripMenuItem, Me.ListaFattureToolStripMenuItem})
        Me.FatturToolStripMenuItem.Image = CType(resources.GetObject("FatturToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FatturToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FatturToolStripMenuItem.Name = "FatturToolStripMenuItem"
        Me.FatturToolStripMenuItem.Size = New System.Drawing.Size(80, 36)
        Me.FatturToolStripMenuItem.Text = "Fatture"
        '
        'NuovaFatturaToolStripMenuItem
        '
        Me.NuovaFatturaToolStripMenuItem.Image = CType(resources.GetObject("NuovaFatturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuovaFatturaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovaFatturaToolStripMenuItem.Name = "NuovaFatturaToolStripMenuItem"
        Me.NuovaFatturaToolStripMenuItem.Size = New System.Drawing.Size(155, 30)
        Me.NuovaFatturaToolStripMenuItem.Text = "Nuova fattura"
        '
        'ListaFattureToolStripMenuItem
        '
        Me.ListaFattureToolStripMenuItem.Image = CType(resources.GetObject("ListaFattureToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaFattureToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaFattureToolStripMenuItem.Name = "ListaFattureToolStripMenuItem"
        Me.ListaFattureToolStripMenuItem.Size = New System.Drawing.Size(155, 30)
        Me.ListaFattureToolStripMenuItem.Text = "Lista fatture"
        '
        'ListinoToolStripMenuItem
        '
        Me.ListinoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApriListinoToolStripMenuItem, Me.AggiornaListinoValnoNoToolStripMenuItem})
        Me.ListinoToolStripMenuItem.Image = CType(resources.GetObject("ListinoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListinoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListinoToolStripMenuItem.Name = "ListinoToolStripMenuItem"
        Me.ListinoToolStripMenuItem.Size = New System.Drawing.Size(86, 36)
        Me.ListinoToolStripMenuItem.Text = "Listino"
        '
        'ApriListinoToolStripMenuItem
        '
        Me.ApriListinoToolStripMenuItem.Image = CType(resources.GetObject("ApriListinoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApriListinoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ApriListinoToolStripMenuItem.Name = "ApriListinoToolStripMenuItem"
        Me.ApriListinoToolStripMenuItem.Size = New System.Drawing.Size(201, 30)
        Me.ApriListinoToolStripMenuItem.Text = "Nuova scheda listino..."
        '
        'AggiornaListinoValnoNoToolStripMenuItem
        '
        Me.AggiornaListinoValnoNoToolStripMenuItem.Image = CType(resources.GetObject("AggiornaListinoValnoNoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggiornaListinoValnoNoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AggiornaListinoValnoNoToolStripMenuItem.Name = "AggiornaListinoValnoNoToolStripMenuItem"
        Me.AggiornaListinoValnoNoToolStripMenuItem.Size = New System.Drawing.Size(201, 30)
        Me.AggiornaListinoValnoNoToolStripMenuItem.Text = "Aggiorna listino ..."
        '
        'StrumentiToolStripMenuItem
        '
        Me.StrumentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpzioniToolStripMenuItem, Me.ChiudiTuttoToolStripMenuItem, Me.DeregistraGespreToolStripMenuItem, Me.ImportaDatiDaGespre3ToolStripMenuItem, Me.GespreSuInternetToolStripMenuItem, Me.InformazioniSuGespre3ToolStripMenuItem})
        Me.StrumentiToolStripMenuItem.Image = CType(resources.GetObject("StrumentiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StrumentiToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StrumentiToolStripMenuItem.Name = "StrumentiToolStripMenuItem"
        Me.StrumentiToolStripMenuItem.Size = New System.Drawing.Size(95, 36)
        Me.StrumentiToolStripMenuItem.Text = "Strumenti"
        '
        'OpzioniToolStripMenuItem
        '
        Me.OpzioniToolStripMenuItem.Image = CType(resources.GetObject("OpzioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpzioniToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpzioniToolStripMenuItem.Name = "OpzioniToolStripMenuItem"
        Me.OpzioniToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.OpzioniToolStripMenuItem.Text = "Opzioni..."
        '
        'ChiudiTuttoToolStripMenuItem
        '
        Me.ChiudiTuttoToolStripMenuItem.Image = CType(resources.GetObject("ChiudiTuttoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChiudiTuttoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ChiudiTuttoToolStripMenuItem.Name = "ChiudiTuttoToolStripMenuItem"
        Me.ChiudiTuttoToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.ChiudiTuttoToolStripMenuItem.Text = "Chiudi tutte le schede"
        '
        'DeregistraGespreToolStripMenuItem
        '
        Me.DeregistraGespreToolStripMenuItem.Name = "DeregistraGespreToolStripMenuItem"
        Me.DeregistraGespreToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.DeregistraGespreToolStripMenuItem.Text = "De-registra Gespre"
        '
        'ImportaDatiDaGespre3ToolStripMenuItem
        '
        Me.ImportaDatiDaGespre3ToolStripMenuItem.Name = "ImportaDatiDaGespre3ToolStripMenuItem"
        Me.ImportaDatiDaGespre3ToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.ImportaDatiDaGespre3ToolStripMenuItem.Text = "Importa dati da Gespre 3..."
        '
        'GespreSuInternetToolStripMenuItem
        '
        Me.GespreSuInternetToolStripMenuItem.Name = "GespreSuInternetToolStripMenuItem"
        Me.GespreSuInternetToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.GespreSuInternetToolStripMenuItem.Text = "Gespre su Internet!"
        '
        'InformazioniSuGespre3ToolStripMenuItem
        '
        Me.InformazioniSuGespre3ToolStripMenuItem.Name = "InformazioniSuGespre3ToolStripMenuItem"
        Me.InformazioniSuGespre3ToolStripMenuItem.Size = New System.Drawing.Size(228, 38)
        Me.InformazioniSuGespre3ToolStripMenuItem.Text = "Informazioni su Gespre"
        '
        'CostiMateriePrimeToolStripMenuItem
        '
        Me.CostiMateriePrimeToolStripMenuItem.Name = "CostiMateriePrimeToolStripMenuItem"
        Me.CostiMateriePrimeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CostiMateriePrimeToolStripMenuItem.Text = "Costi materie prime..."
        '
        'lblMsg
        '
        Me.lblMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(650, 17)
        Me.lblMsg.Spring = True
        Me.lblMsg.Text = "Pronto"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel2.Text = "Database"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Image = CType(resources.GetObject("ToolStripStatusLabel1.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel1.Text = "Stampante"
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.Color.Silver
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlMsg})
        Me.Status.Location = New System.Drawing.Point(0, 540)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(784, 22)
        Me.Status.TabIndex = 5
        Me.Status.Text = "StatusStrip1"
        '
        'stlMsg
        '
        Me.stlMsg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stlMsg.Name = "stlMsg"
        Me.stlMsg.Size = New System.Drawing.Size(769, 17)
        Me.stlMsg.Spring = True
        Me.stlMsg.Text = "Pronto"
        Me.stlMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MDTS
        '
        Me.MDTS.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDTS.AllowDrop = True
        Me.MDTS.BackColor = System.Drawing.SystemColors.Control
        Me.MDTS.CloseButtonBackColor = System.Drawing.Color.Red
        Me.MDTS.CloseButtonBorderColor = System.Drawing.Color.White
        Me.MDTS.CloseButtonForeColor = System.Drawing.Color.Red
        Me.MDTS.CloseButtonHotForeColor = System.Drawing.Color.White
        Me.MDTS.Dock = System.Windows.Forms.DockStyle.Top
        Me.MDTS.InactiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDTS.Location = New System.Drawing.Point(0, 40)
        Me.MDTS.MdiNewTabImage = Nothing
        Me.MDTS.MdiWindowState = MdiTabStrip.MdiChildWindowState.Maximized
        Me.MDTS.MinimumSize = New System.Drawing.Size(50, 33)
        Me.MDTS.MouseOverTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDTS.Name = "MDTS"
        Me.MDTS.NewTabToolTipText = "New Tab"
        Me.MDTS.Padding = New System.Windows.Forms.Padding(5, 3, 20, 5)
        Me.MDTS.Size = New System.Drawing.Size(784, 33)
        Me.MDTS.TabIndex = 7
        Me.MDTS.Text = "MdiTabStrip1"
        Me.MDTS.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.MDTS)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.MainMenu)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(790, 590)
        Me.Name = "frmMain"
        Me.Text = "Gespre 4"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        CType(Me.MDTS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
