' TEMPORARY placeholder so the compiler reaches method bodies; removed by the controls work.
Public Class Percentage
    Inherits UserControl
    Public Enum TypePercentUnion
        DISCOUNT
        RECHARGE
    End Enum
    Public Event Change(sender As Object, e As EventArgs)
End Class
Public Class RadioGroup
    Inherits GroupBox
End Class
Public Class TNumEditBox
    Inherits TextBox
End Class
Public Class TNumEditDataGridViewCell
    Inherits DataGridViewTextBoxCell
End Class
