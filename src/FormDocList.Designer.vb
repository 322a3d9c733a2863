<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDocList
    Inherits FormChild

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
    'Può essere modificata con Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BS = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSAnni = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSAnni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormDocList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 485)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "FormDocList"
        Me.Text = "FormDocList"
        CType(Me.BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSAnni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BS As BindingSource
    Friend WithEvents BSAnni As System.Windows.Forms.BindingSource
End Class
