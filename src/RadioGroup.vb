''' <summary>
''' Captioned group; SelectedIndex is the position of the checked RadioButton among the ones it holds (-1 for none).
''' </summary>
Public Class RadioGroup
    Inherits GroupBox

    Private ReadOnly Property Radios() As List(Of RadioButton)
        Get
            Return Me.Controls.OfType(Of RadioButton)().OrderBy(Function(r) r.TabIndex).ToList()
        End Get
    End Property

    <System.ComponentModel.DefaultValue(-1)> _
    Public Property SelectedIndex() As Integer
        Get
            Return Radios.FindIndex(Function(r) r.Checked)
        End Get
        Set(ByVal value As Integer)
            Dim lst As List(Of RadioButton) = Radios
            For i As Integer = 0 To lst.Count - 1
                lst(i).Checked = (i = value)
            Next
        End Set
    End Property

End Class
