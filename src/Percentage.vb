''' <summary>
''' Two percentages entered side by side (e.g. discount 10 + 5), bindable as Percentuale1 and Percentuale2.
''' </summary>
<System.ComponentModel.DefaultBindingProperty("Percentuale1")> _
Public Class Percentage
    Inherits UserControl

    Public Enum TypePercentUnion
        DISCOUNT
        RECHARGE
    End Enum

    ''' <summary>
    ''' Raised when either percentage changes.
    ''' </summary>
    Public Event Change(ByVal sender As Object, ByVal e As EventArgs)
    ' Change notifications for the data bindings of Percentuale1 and Percentuale2.
    Public Event Percentuale1Changed As EventHandler
    Public Event Percentuale2Changed As EventHandler

    Private WithEvents dgb1 As New DigitBox
    Private WithEvents dgb2 As New DigitBox

    Public Sub New()
        MyBase.New()
        For Each dgb As DigitBox In New DigitBox() {dgb1, dgb2}
            dgb.MaxDecimalLength = 2
            dgb.MaxIntegerLength = 3
            Me.Controls.Add(dgb)
        Next
        Me.Size = New Size(100, 24)
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        Dim w As Integer = Me.ClientSize.Width \ 2
        dgb1.SetBounds(0, 0, w, 0, BoundsSpecified.Location Or BoundsSpecified.Width)
        dgb2.SetBounds(w, 0, Me.ClientSize.Width - w, 0, BoundsSpecified.Location Or BoundsSpecified.Width)
        MyBase.OnLayout(e)
    End Sub

    <System.ComponentModel.Category("Dati"), _
     System.ComponentModel.Description("Prima percentuale")> _
    Public Property Percentuale1() As Decimal
        Get
            Return dgb1.AsDecimal
        End Get
        Set(ByVal value As Decimal)
            dgb1.AsDecimal = value
        End Set
    End Property

    <System.ComponentModel.Category("Dati"), _
     System.ComponentModel.Description("Seconda percentuale")> _
    Public Property Percentuale2() As Decimal
        Get
            Return dgb2.AsDecimal
        End Get
        Set(ByVal value As Decimal)
            dgb2.AsDecimal = value
        End Set
    End Property

    ''' <summary>
    ''' The two percentages as one fraction: markups add up with their product (10 and 10 give 0.21),
    ''' discounts add up with their product taken off (10 and 10 give 0.19).
    ''' </summary>
    Public Function UniquePercent(ByVal TypeUnion As TypePercentUnion) As Decimal
        Dim cVal1 As Double = Convert.ToDouble(Percentuale1)
        Dim cVal2 As Double = Convert.ToDouble(Percentuale2)
        Dim Result As Double
        If TypeUnion = TypePercentUnion.DISCOUNT Then
            Result = cVal1 - cVal1 / 100 * cVal2 + cVal2
        Else
            Result = cVal1 + cVal1 / 100 * cVal2 + cVal2
        End If
        Return Convert.ToDecimal(Result / 100)
    End Function

    Private Sub dgb1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgb1.TextChanged
        RaiseEvent Percentuale1Changed(Me, e)
        RaiseEvent Change(Me, e)
    End Sub

    Private Sub dgb2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgb2.TextChanged
        RaiseEvent Percentuale2Changed(Me, e)
        RaiseEvent Change(Me, e)
    End Sub

End Class
