<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdValnono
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdValnono))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.lblAziendaListino = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnUpdWeb = New System.Windows.Forms.Button()
        Me.btnUpdFile = New System.Windows.Forms.Button()
        Me.pcbLogo = New System.Windows.Forms.PictureBox()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "File di testo|*.txt|File SQL|*.sql|Tutti i file|*.*"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(599, 20)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Scegli una delle opzioni per aggiornare il listino"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMsg
        '
        Me.txtMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMsg.Location = New System.Drawing.Point(12, 377)
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMsg.Size = New System.Drawing.Size(574, 100)
        Me.txtMsg.TabIndex = 34
        Me.txtMsg.Visible = False
        '
        'lblAziendaListino
        '
        Me.lblAziendaListino.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAziendaListino.Location = New System.Drawing.Point(0, 255)
        Me.lblAziendaListino.Name = "lblAziendaListino"
        Me.lblAziendaListino.Size = New System.Drawing.Size(603, 20)
        Me.lblAziendaListino.TabIndex = 35
        Me.lblAziendaListino.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.Location = New System.Drawing.Point(204, 483)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(188, 56)
        Me.btnClose.TabIndex = 33
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnUpdWeb
        '
        Me.btnUpdWeb.Image = CType(resources.GetObject("btnUpdWeb.Image"), System.Drawing.Image)
        Me.btnUpdWeb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpdWeb.Location = New System.Drawing.Point(12, 295)
        Me.btnUpdWeb.Name = "btnUpdWeb"
        Me.btnUpdWeb.Size = New System.Drawing.Size(252, 60)
        Me.btnUpdWeb.TabIndex = 31
        Me.btnUpdWeb.Text = "Aggiornamento diretto da Internet"
        Me.btnUpdWeb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdWeb.UseVisualStyleBackColor = True
        '
        'btnUpdFile
        '
        Me.btnUpdFile.Image = CType(resources.GetObject("btnUpdFile.Image"), System.Drawing.Image)
        Me.btnUpdFile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpdFile.Location = New System.Drawing.Point(334, 295)
        Me.btnUpdFile.Name = "btnUpdFile"
        Me.btnUpdFile.Size = New System.Drawing.Size(252, 60)
        Me.btnUpdFile.TabIndex = 30
        Me.btnUpdFile.Text = "Aggiorna da file sul computer..."
        Me.btnUpdFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdFile.UseVisualStyleBackColor = True
        '
        'pcbLogo
        '
        Me.pcbLogo.Location = New System.Drawing.Point(12, 12)
        Me.pcbLogo.Name = "pcbLogo"
        Me.pcbLogo.Size = New System.Drawing.Size(582, 203)
        Me.pcbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pcbLogo.TabIndex = 0
        Me.pcbLogo.TabStop = False
        '
        'UpdValnono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(606, 551)
        Me.Controls.Add(Me.lblAziendaListino)
        Me.Controls.Add(Me.txtMsg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnUpdWeb)
        Me.Controls.Add(Me.btnUpdFile)
        Me.Controls.Add(Me.pcbLogo)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "UpdValnono"
        Me.Text = "Aggiorna listino"
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnUpdWeb As System.Windows.Forms.Button
    Friend WithEvents btnUpdFile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents lblAziendaListino As System.Windows.Forms.Label
End Class
