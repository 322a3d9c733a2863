<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPrintPreview
    Inherits System.Windows.Forms.Form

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
    'Può essere modificata con Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPrintPreview))
        Me.ListinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSListino = New DI.DSListino
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsbClose = New System.Windows.Forms.ToolStripSplitButton
        Me.RV = New Microsoft.Reporting.WinForms.ReportViewer
        CType(Me.ListinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSListino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListinoBindingSource
        '
        Me.ListinoBindingSource.DataMember = "Listino"
        Me.ListinoBindingSource.DataSource = Me.DSListino
        '
        'DSListino
        '
        Me.DSListino.DataSetName = "DSListino"
        Me.DSListino.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClose})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 573)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(609, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsbClose
        '
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Size = New System.Drawing.Size(74, 20)
        Me.tsbClose.Text = "Chiudi"
        '
        'RV
        '
        Me.RV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RV.LocalReport.DisplayName = "Anteprima di stampa"
        Me.RV.Location = New System.Drawing.Point(0, 0)
        Me.RV.Name = "RV"
        Me.RV.Size = New System.Drawing.Size(609, 573)
        Me.RV.TabIndex = 2
        Me.RV.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'FPrintPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 595)
        Me.Controls.Add(Me.RV)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FPrintPreview"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Anteprima di stampa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ListinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSListino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ListinoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DSListino As DI.DSListino
    Friend WithEvents RV As Microsoft.Reporting.WinForms.ReportViewer
End Class
