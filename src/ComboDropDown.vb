' Editable combo box bound to an ArrayList of ObjectText items, displaying and autocompleting
' their Description. LoadDefaultList fills the list with distinct, non-blank strings. On
' Validating, typed text that matches no item becomes an extra entry at position TotItems, and
' later unmatched edits reuse that one slot. WndProc keeps the typed text across resizes.
Imports System
Imports System.Collections
Imports System.Data
Imports System.Drawing
Imports System.ComponentModel

Public Class ComboDropDown
    Inherits ComboBox
    Private al As New ArrayList
    Private TotItems As Integer = 0

#Region "Annulla resize combo"

    Private Const WM_SIZE As Integer = &H5
    ''' <summary>
    ''' The text is saved before the base resize handling and restored afterwards, unselected, so
    ''' the edit box shows the same text after the resize.
    ''' </summary>
    Protected Overloads Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_SIZE
                Dim s As String = Me.Text
                MyBase.WndProc(m)
                Me.SelectionLength = 0
                Me.Text = s
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

#End Region

    Public Sub New()
        MyBase.New()
        DropDownStyle = ComboBoxStyle.DropDown
        Me.DisplayMember = "Description"
        Me.ValueMember = "Description"
        Me.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub

    Protected Friend Sub LoadDefaultList(ByVal Strings As String(), ByVal AddedString As String)

        For Each S As String In Strings
            ' Duplicates are skipped case-insensitively, and each kept string takes the next
            ' TotItems number. "And" does not short-circuit, so a Nothing entry in Strings throws.
            If Not ContainString(S) And S.Trim <> String.Empty And S IsNot DBNull.Value Then
                al.Add(New ObjectText(TotItems, S))
                TotItems += 1
            End If
        Next
        If AddedString <> String.Empty And Not ContainString(AddedString) Then
            ' TotItems is not advanced here. With three loaded strings, this entry gets number 4
            ' but sits at list position 3, so al.Count (4) differs from TotItems (3) and
            ' Validating later overwrites its Description.
            al.Add(New ObjectText(TotItems + 1, AddedString))
        End If
        Me.DataSource = al

    End Sub

#Region "ContainString"

    Private Function ContainString(ByVal S As String) As Boolean
        Dim cm As ObjectText

        For Each cm In al
            ' The comparison upper-cases both sides, so "rome" matches "Rome". When nothing
            ' matches, the function falls through to the Boolean default, False.
            If cm.Description.ToUpper = S.ToUpper Then
                Return True
            End If
        Next
    End Function

    Private Function ContainStringWithStart(ByVal S As String) As Boolean
        Dim cm As ObjectText
        If S <> String.Empty Then
            For Each cm In al
                ' The match is a case-insensitive prefix test. An empty S returns False without
                ' scanning.
                If cm.Description.StartsWith(S, StringComparison.OrdinalIgnoreCase) And cm.Description.Length >= S.Length Then
                    Return True
                End If
            Next
        End If
        Return False

    End Function

#End Region

    Friend Sub ShowDropDown()
        MyBase.DroppedDown = True
        Me.Select()
    End Sub

    Private Sub ComboDropDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' The list opens each time the control receives focus.
        MyBase.DroppedDown = True
    End Sub

    Private Sub ComboDropDown_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

        Dim S As String = Me.Text.Trim
        If SelectedIndex = -1 And ContainString(S) = False Then
            ' An ArrayList sends no change notifications, so the binding is detached and
            ' reattached for the combo to show the added or renamed entry.
            Me.DataSource = Nothing
            If al.Count = TotItems Then
                al.Add(New ObjectText(TotItems, S))
            Else
                Dim cm As ObjectText
                cm = CType(al(TotItems), ObjectText)
                cm.Description = S
            End If
            Me.DataSource = al
            Me.DisplayMember = "Description"
            Me.ValueMember = "Description"
            ' The typed entry always sits at list position TotItems, so this selects it.
            SelectedIndex = TotItems
        End If

    End Sub

End Class
