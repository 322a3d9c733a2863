' Supplies a numeric column for a DataGridView, with a shared helper class for reading the current
' row. The column installs a numeric cell as its template. Its DecimalLength, AllowNegative and
' ShowNullWhenZero setters write each value into the template and then into every cell already in
' the column. During an edit the hosted DigitBox editing control marks the current cell dirty
' through its grid reference, at most once until the grid clears its valueChanged flag through
' EditingControlValueChanged. GridViewLib reads the named column of the current row, and its typed
' getters return a default when the grid has no rows.
Imports System.ComponentModel
Imports System.Globalization

Public Class GridViewLib
    ''' <summary>
    ''' An empty grid gives 0; otherwise CType converts the cell value, so a DBNull or non-numeric
    ''' value raises an exception instead of yielding 0.
    ''' </summary>
    Public Shared Function GetDbgFieldInt(ByVal dgv As DataGridView, ByVal FieldName As String) As Integer
        If dgv.Rows.Count = 0 Then
            Return 0
        End If
        Return CType(dgv.Item(FieldName, dgv.CurrentRow.Index).Value, Integer)
    End Function
    ''' <summary>
    ''' An empty grid gives String.Empty rather than Nothing, so callers can compare with an empty
    ''' string without a null check.
    ''' </summary>
    Public Shared Function GetDbgFieldString(ByVal dgv As DataGridView, ByVal FieldName As String) As String
        If dgv.Rows.Count = 0 Then
            Return String.Empty
        End If
        Return CType(dgv.Item(FieldName, dgv.CurrentRow.Index).Value, String)
    End Function
    ''' <summary>
    ''' Returns the raw cell value with no conversion, so DBNull passes through unchanged; an empty
    ''' grid gives Nothing.
    ''' </summary>
    Public Shared Function GetDbgFieldObj(ByVal dgv As DataGridView, ByVal FieldName As String) As Object
        If dgv.Rows.Count = 0 Then
            Return Nothing
        End If
        Return dgv.Item(FieldName, dgv.CurrentRow.Index).Value
    End Function

    ''' <summary>
    ''' Same as the Integer getter, converting to Decimal; an empty grid gives 0.
    ''' </summary>
    Public Shared Function GetDbgFieldDecimal(ByVal dgv As DataGridView, ByVal FieldName As String) As Decimal
        If dgv.Rows.Count = 0 Then
            Return 0
        End If
        Return CType(dgv.Item(FieldName, dgv.CurrentRow.Index).Value, Decimal)
    End Function

    ''' <summary>
    ''' CType to Byte throws OverflowException for a numeric value outside 0 to 255, such as 300.
    ''' </summary>
    Public Shared Function GetDbgFieldByte(ByVal dgv As DataGridView, ByVal FieldName As String) As Byte
        If dgv.Rows.Count = 0 Then
            Return 0
        End If
        Return CType(dgv.Item(FieldName, dgv.CurrentRow.Index).Value, Byte)
    End Function

    ''' <summary>
    ''' Unlike the typed getters there is no empty-grid check, and ToString is taken of the
    ''' committed Value.
    ''' </summary>
    Public Shared Function GetDgvTextUnderlying(ByVal dgv As DataGridView, ByVal FieldName As String) As String
        Return dgv.Item(FieldName, dgv.CurrentRow.Index).Value.ToString
    End Function
    ''' <summary>
    ''' EditedFormattedValue includes text still being typed; while "12" is being changed to "125",
    ''' this returns "125" and GetDgvTextUnderlying still returns the committed "12".
    ''' </summary>
    Public Shared Function GetDgvTextEditing(ByVal dgv As DataGridView, ByVal FieldName As String) As String
        Return dgv.Item(FieldName, dgv.CurrentRow.Index).EditedFormattedValue.ToString
    End Function
End Class

''' <summary>
''' TNumEditDataGridViewEditingControl, take account of Number only
''' </summary>
Public Class TNumEditDataGridViewEditingControl
    Inherits DI.DigitBox
    Implements IDataGridViewEditingControl
    ' Implements the IDataGridViewEditingControl interface.

#Region "Tool"
    ''' <summary>
    ''' Turning TabStop off keeps the hosted control out of the form's tab order, so the Tab key
    ''' stays with the grid's cell navigation.
    ''' </summary>
    Sub New()
        MyBase.New()
        TabStop = False
    End Sub
#End Region

#Region "IDataGridViewEditingControl Implementation - NumEditDataGridViewEditingControl"
    ''' <summary>
    ''' A back colour with alpha below 255 is made opaque, so ARGB (128,255,0,0) becomes
    ''' (255,255,0,0), and the editing panel gets the same colour so it matches the control. This
    ''' branch uses DGV, so the grid reference must already be set.
    ''' </summary>
    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Dim c As Color
        If dataGridViewCellStyle.BackColor.A < 255 Then
            c = Color.FromArgb(255, dataGridViewCellStyle.BackColor)
            Me.BackColor = c
            DGV.EditingPanel.BackColor = c
        Else
            Me.BackColor = dataGridViewCellStyle.BackColor
        End If
        Me.ForeColor = dataGridViewCellStyle.ForeColor


    End Sub

    ''' <summary>
    ''' Set by the grid through EditingControlDataGridView; read here for the editing panel and for
    ''' NotifyCurrentCellDirty.
    ''' </summary>
    Private DGV As DataGridView
    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return DGV
        End Get
        Set(ByVal value As DataGridView)
            DGV = value
        End Set
    End Property


    ''' <summary>
    ''' The formatted value is simply Text, so the getter and setter round-trip the displayed string
    ''' with no parsing.
    ''' </summary>
    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting)
        End Get
        Set(ByVal value As Object)
            Me.Text = CType(value, String)
        End Set
    End Property


    Private rowIndex As Integer
    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return Me.rowIndex
        End Get
        Set(ByVal value As Integer)
            Me.rowIndex = value
        End Set
    End Property


    ''' <summary>
    ''' Guards NotifyDataGridViewOfValueChange so the grid is told only once; the grid resets it
    ''' through EditingControlValueChanged after the edit.
    ''' </summary>
    Private valueChanged As Boolean = False
    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return Me.valueChanged
        End Get
        Set(ByVal value As Boolean)
            Me.valueChanged = value
        End Set
    End Property


    ''' <summary>
    ''' Masking with Keys.KeyCode strips modifiers, so Shift+Left also stays in the control and
    ''' moves the caret instead of the grid's current cell. Any other key is claimed only when the
    ''' grid does not want it, so Tab or Enter still reach the grid whenever it asks for them.
    ''' </summary>
    Public Function EditingControlWantsInputKey( _
       ByVal keyData As Keys, _
       ByVal dataGridViewWantsInputKey As Boolean) _
       As Boolean _
       Implements IDataGridViewEditingControl.EditingControlWantsInputKey

        ' Let the TNumEditDataGridViewEditingControl handle the keys listed.
        Select Case keyData And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, _
                    Keys.Home, Keys.End, Keys.Delete
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return Cursors.Default
        End Get
    End Property


    ''' <summary>
    ''' The context argument is ignored; the same Text is returned for formatting, parsing or
    ''' commit.
    ''' </summary>
    Public Function GetEditingControlFormattedValue( _
       ByVal context As DataGridViewDataErrorContexts) _
       As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Text
    End Function


    ''' <summary>
    ''' When selectAll is True, typing replaces the whole value; otherwise the caret is placed after
    ''' the last character so typing appends.
    ''' </summary>
    Public Sub PrepareEditingControlForEdit( _
       ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        If selectAll Then
            Me.SelectAll()
        Else
            ' Place the text cursor at the end of the text.
            Me.SelectionStart = Me.Text.Length
        End If


    End Sub


    ''' <summary>
    ''' False tells the grid that a value change never requires moving or resizing the control.
    ''' </summary>
    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

#End Region
    ' End of the IDataGridViewEditingControl interface implementation.

    ' Notify the DataGridView that the contents of the cell have changed.
    Private Sub NotifyDataGridViewOfValueChange()
        ' Only the first change after a reset calls NotifyCurrentCellDirty; later keystrokes find
        ' valueChanged already True and do nothing.
        If Not valueChanged Then ' if Before false;notify to true 
            valueChanged = True
            DGV.NotifyCurrentCellDirty(True)
        End If
    End Sub
    ''' <summary>
    ''' The base DigitBox processes the key first. The cell is marked dirty only for a digit or for
    ''' the current culture's decimal separator, group separator or negative sign. Each of these is
    ''' compared only when it is exactly one character long. In en-US, typing "7", ".", "," or "-"
    ''' notifies the grid, while "a" or Backspace do not; deletions are caught by OnTextChanged
    ''' instead.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        Dim bFire As Boolean = False
        'Look if it corresponds with accepted characters
        If (Char.IsDigit(e.KeyChar)) Then
            bFire = True
        Else
            Dim numFormat As NumberFormatInfo = System.Globalization.CultureInfo.CurrentCulture.NumberFormat
            Dim decimalSeparator As String = numFormat.NumberDecimalSeparator
            Dim groupSeparator As String = numFormat.NumberGroupSeparator
            Dim negativeSign As String = numFormat.NegativeSign

            If (Not String.IsNullOrEmpty(decimalSeparator) AndAlso decimalSeparator.Length = 1) Then
                bFire = decimalSeparator(0) = e.KeyChar
            End If

            If (Not bFire AndAlso Not String.IsNullOrEmpty(groupSeparator) AndAlso groupSeparator.Length = 1) Then
                bFire = groupSeparator(0) = e.KeyChar
            End If

            If (Not bFire AndAlso Not String.IsNullOrEmpty(negativeSign) AndAlso negativeSign.Length = 1) Then
                bFire = negativeSign(0) = e.KeyChar
            End If
        End If

        If (bFire = True) Then
            NotifyDataGridViewOfValueChange()
        End If
    End Sub
    ''' <summary>
    ''' The Focused test means text assigned by the grid through EditingControlFormattedValue,
    ''' before the control has focus, does not mark the cell dirty. Typing, pasting or deleting
    ''' while focused does.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' Notify the DataGridView that the value has changed.
        MyBase.OnTextChanged(e)
        If Me.Focused Then
            NotifyDataGridViewOfValueChange()
        End If
    End Sub


End Class


Public Class TNumEditDataGridViewColumn
    Inherits DataGridViewTextBoxColumn
    ''' <summary>
    ''' Upper bound enforced by the DecimalLength setter; valid values are 0 through 6.
    ''' </summary>
    Private Const m_allowMaxDecimalLength As Integer = 6
    ''' <summary>
    ''' The template must be assigned before DecimalLength is read, because that getter reads
    ''' through the template. With a DecimalLength of 2 the format is "F2", which shows 3.14159 as
    ''' "3.14".
    ''' </summary>
    Public Sub New()
        Dim cell As TNumEditDataGridViewCell = New TNumEditDataGridViewCell()
        MyBase.CellTemplate = cell
        Me.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DefaultCellStyle.Format = "F" & Me.DecimalLength.ToString()
    End Sub


    ''' <summary>
    ''' The three column properties read and write through this cast. If the template is missing or
    ''' of another type, they throw InvalidOperationException.
    ''' </summary>
    Private ReadOnly Property NumEditCellTemplate() As TNumEditDataGridViewCell
        Get
            Dim cell As TNumEditDataGridViewCell = TryCast(Me.CellTemplate, TNumEditDataGridViewCell)
            If cell IsNot Nothing Then
                Return cell
            Else
                Throw New InvalidOperationException("TNumEditDataGridViewColumn  does not have a CellTemplate.")
            End If
        End Get
    End Property
    ''' <summary>
    ''' The setter accepts Nothing or a TNumEditDataGridViewCell (or a subclass); any other cell
    ''' type throws InvalidCastException before the base template is changed.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            Dim template As TNumEditDataGridViewCell = TryCast(value, TNumEditDataGridViewCell)
            If value IsNot Nothing AndAlso template Is Nothing Then
                Throw New InvalidCastException("Value provided for CellTemplate must be of type TEditNumDataGridViewCell or derive from it.")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
    ''' <summary>
    ''' A value outside 0 to 6, such as 7, throws before anything changes. A valid value updates the
    ''' column's format, where 3 gives "F3" and shows 2.5 as "2.500", and then the template and each
    ''' existing cell. Rows are read with SharedRow and the loop index is passed to
    ''' SetDecimalLength, because a shared row's cells do not carry their own row index.
    ''' InvalidateColumn then repaints the new formatting.
    ''' </summary>
    <DefaultValue(0)> _
    <Description("The decimal length of cell value.")> _
    <Category("Appearance")> _
    Public Property DecimalLength() As Integer
        Get
            Return Me.NumEditCellTemplate.DecimalLength
        End Get
        Set(ByVal value As Integer)
            If value < 0 OrElse value > m_allowMaxDecimalLength Then
                Throw New ArgumentOutOfRangeException("The DecimalLength must be between 0 and " + m_allowMaxDecimalLength.ToString() + ".")
            End If
            Me.DefaultCellStyle.Format = "F" & value.ToString()
            Me.NumEditCellTemplate.DecimalLength = value

            If (Not Me.DataGridView Is Nothing) Then
                Dim dataGridViewRows As DataGridViewRowCollection = Me.DataGridView.Rows
                Dim rowsCount As Integer = dataGridViewRows.Count
                For rowIndex As Integer = 0 To rowsCount - 1
                    ' Set the DecimalLength of all the cells in the column.
                    Dim row As DataGridViewRow = dataGridViewRows.SharedRow(rowIndex)
                    Dim numCell As TNumEditDataGridViewCell = TryCast(row.Cells(Me.Index), TNumEditDataGridViewCell)
                    If Not numCell Is Nothing Then
                        numCell.SetDecimalLength(rowIndex, value)
                    End If
                Next
                Me.DataGridView.InvalidateColumn(Me.Index)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses the same template-then-every-cell pattern as DecimalLength, passing each row index to
    ''' EnableNegative, and no range check applies.
    ''' </summary>
    <DefaultValue(True)> _
    <Description("Whether negative sign is allowed or not.")> _
    <Category("Appearance")> _
    Public Property AllowNegative() As Boolean
        Get
            Return Me.NumEditCellTemplate.AllowNegative
        End Get
        Set(ByVal value As Boolean)
            Me.NumEditCellTemplate.AllowNegative = value
            If Not Me.DataGridView Is Nothing Then
                Dim dataGridViewRows As DataGridViewRowCollection = Me.DataGridView.Rows
                Dim rowsCount As Integer = dataGridViewRows.Count
                For rowIndex As Integer = 0 To rowsCount - 1
                    ' Set the AllowNegative property of all the cells in the column.
                    Dim row As DataGridViewRow = dataGridViewRows.SharedRow(rowIndex)
                    Dim numCell As TNumEditDataGridViewCell = TryCast(row.Cells(Me.Index), TNumEditDataGridViewCell)
                    If Not numCell Is Nothing Then
                        numCell.EnableNegative(rowIndex, value)
                    End If
                Next
            End If

        End Set
    End Property

    ''' <summary>
    ''' Uses the same pattern, calling EnableShowNullWhenZero for each existing cell, then repaints
    ''' the column so zero values redraw under the new setting.
    ''' </summary>
    <DefaultValue(False)> _
    <Description("Whether show null when value is zero or not.")> _
    <Category("Appearance")> _
    Public Property ShowNullWhenZero() As Boolean
        Get
            Return Me.NumEditCellTemplate.ShowNullWhenZero
        End Get
        Set(ByVal value As Boolean)
            Me.NumEditCellTemplate.ShowNullWhenZero = value
            If Not Me.DataGridView Is Nothing Then
                Dim dataGridViewRows As DataGridViewRowCollection = Me.DataGridView.Rows
                Dim rowsCount As Integer = dataGridViewRows.Count
                For rowIndex As Integer = 0 To rowsCount - 1
                    ' Set the ShowNullWhenZero property of all the cells in the column.
                    Dim row As DataGridViewRow = dataGridViewRows.SharedRow(rowIndex)
                    Dim numCell As TNumEditDataGridViewCell = TryCast(row.Cells(Me.Index), TNumEditDataGridViewCell)
                    If Not numCell Is Nothing Then
                        numCell.EnableShowNullWhenZero(rowIndex, value)
                    End If
                Next
                Me.DataGridView.InvalidateColumn(Me.Index)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A column named Amount at index 2 gives "TNumEditDataGridViewColumn  { Name=Amount, Index=2
    ''' }", with the double space kept from the literal.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim builder As New System.Text.StringBuilder(100)
        builder.Append("TNumEditDataGridViewColumn  { Name=")
        builder.Append(Me.Name)
        builder.Append(", Index=")
        builder.Append(Me.Index.ToString(System.Globalization.CultureInfo.CurrentCulture))
        builder.Append(" }")
        Return builder.ToString()
    End Function
End Class
