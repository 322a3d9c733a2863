' Stand-in for the outside control MdiTabStrip.MdiTabStrip (assembly MdiTabStrip), which is not to be had here.
' Only the members frmMain sets: a tab for each MDI child of the form it sits on; clicking a tab activates
' that child, its close button closes it, and a closed child drops its tab.
Imports System.ComponentModel

Namespace MdiTabStrip

    Public Enum MdiChildWindowState
        Normal
        Maximized
    End Enum

    Public Class MdiTabStrip
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly tabs As New List(Of Form)
        Private mdiForm As Form
        Private hotIndex As Integer = -1
        Private hotClose As Boolean
        Private Const CloseSize As Integer = 12

        Public Property ActiveTabColor As Color = SystemColors.Window
        Public Property InactiveTabColor As Color = SystemColors.Control
        Public Property MouseOverTabColor As Color = SystemColors.ControlLight
        Public Property ActiveTabFont As Font = Control.DefaultFont
        Public Property InactiveTabFont As Font = Control.DefaultFont
        Public Property MouseOverTabFont As Font = Control.DefaultFont
        Public Property CloseButtonBackColor As Color = Color.Red
        Public Property CloseButtonBorderColor As Color = Color.White
        Public Property CloseButtonForeColor As Color = Color.Red
        Public Property CloseButtonHotForeColor As Color = Color.White
        Public Property MdiWindowState As MdiChildWindowState = MdiChildWindowState.Normal
        Public Property MdiNewTabImage As Image
        Public Property NewTabToolTipText As String = ""

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If mdiForm IsNot Nothing Then RemoveHandler mdiForm.MdiChildActivate, AddressOf Form_MdiChildActivate
            mdiForm = FindForm()
            If mdiForm IsNot Nothing Then AddHandler mdiForm.MdiChildActivate, AddressOf Form_MdiChildActivate
        End Sub

        Private Sub Form_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs)
            Dim child As Form = mdiForm.ActiveMdiChild
            If child IsNot Nothing AndAlso Not tabs.Contains(child) Then
                tabs.Add(child)
                AddHandler child.FormClosed, AddressOf Child_FormClosed
                AddHandler child.TextChanged, AddressOf Child_TextChanged
                If MdiWindowState = MdiChildWindowState.Maximized Then child.WindowState = FormWindowState.Maximized
            End If
            Invalidate()
        End Sub

        Private Sub Child_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            Dim child As Form = CType(sender, Form)
            RemoveHandler child.FormClosed, AddressOf Child_FormClosed
            RemoveHandler child.TextChanged, AddressOf Child_TextChanged
            tabs.Remove(child)
            hotIndex = -1
            Invalidate()
        End Sub

        Private Sub Child_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        ''' <summary>
        ''' Tab rectangles, left to right, sized to their caption.
        ''' </summary>
        Private Function TabRects() As List(Of Rectangle)
            Dim res As New List(Of Rectangle)
            Dim x As Integer = Padding.Left
            Dim h As Integer = Math.Max(ClientSize.Height - Padding.Top - Padding.Bottom, 10)
            For Each f As Form In tabs
                Dim w As Integer = TextRenderer.MeasureText(f.Text, ActiveTabFont).Width + CloseSize + 16
                w = Math.Min(Math.Max(w, 60), 250)
                res.Add(New Rectangle(x, Padding.Top, w, h))
                x += w + 2
            Next
            Return res
        End Function

        Private Shared Function CloseRect(ByVal tab As Rectangle) As Rectangle
            Return New Rectangle(tab.Right - CloseSize - 4, tab.Top + (tab.Height - CloseSize) \ 2, CloseSize, CloseSize)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim rects As List(Of Rectangle) = TabRects()
            Dim active As Form = If(mdiForm Is Nothing, Nothing, mdiForm.ActiveMdiChild)
            For i As Integer = 0 To tabs.Count - 1
                Dim r As Rectangle = rects(i)
                Dim back As Color = InactiveTabColor
                Dim fnt As Font = InactiveTabFont
                If tabs(i) Is active Then
                    back = ActiveTabColor : fnt = ActiveTabFont
                ElseIf i = hotIndex Then
                    back = MouseOverTabColor : fnt = MouseOverTabFont
                End If
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, r)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                Dim textRect As New Rectangle(r.X + 4, r.Y, r.Width - CloseSize - 10, r.Height)
                TextRenderer.DrawText(e.Graphics, tabs(i).Text, fnt, textRect, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
                Dim cr As Rectangle = CloseRect(r)
                Dim hot As Boolean = (i = hotIndex AndAlso hotClose)
                If hot Then
                    Using b As New SolidBrush(CloseButtonBackColor)
                        e.Graphics.FillRectangle(b, cr)
                    End Using
                    Using p As New Pen(CloseButtonBorderColor)
                        e.Graphics.DrawRectangle(p, cr)
                    End Using
                End If
                Using p As New Pen(If(hot, CloseButtonHotForeColor, CloseButtonForeColor), 2)
                    e.Graphics.DrawLine(p, cr.Left + 3, cr.Top + 3, cr.Right - 3, cr.Bottom - 3)
                    e.Graphics.DrawLine(p, cr.Left + 3, cr.Bottom - 3, cr.Right - 3, cr.Top + 3)
                End Using
            Next
        End Sub

        Private Function HitTest(ByVal pt As Point, ByRef onClose As Boolean) As Integer
            Dim rects As List(Of Rectangle) = TabRects()
            For i As Integer = 0 To rects.Count - 1
                If rects(i).Contains(pt) Then
                    onClose = CloseRect(rects(i)).Contains(pt)
                    Return i
                End If
            Next
            onClose = False
            Return -1
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim onClose As Boolean
            Dim i As Integer = HitTest(e.Location, onClose)
            If i <> hotIndex OrElse onClose <> hotClose Then
                hotIndex = i : hotClose = onClose
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            hotIndex = -1 : hotClose = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim onClose As Boolean
            Dim i As Integer = HitTest(e.Location, onClose)
            If i = -1 Then Return
            If onClose Then
                tabs(i).Close()
            Else
                tabs(i).Activate()
            End If
        End Sub

    End Class

End Namespace
