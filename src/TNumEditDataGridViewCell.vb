Imports System.ComponentModel

''' <summary>
''' Cell of TNumEditDataGridViewColumn: edited through TNumEditDataGridViewEditingControl, which takes the
''' cell's DecimalLength and AllowNegative. The column checks DecimalLength (0 to 6) before it reaches the cell.
''' </summary>
Public Class TNumEditDataGridViewCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' These three fields hold the cell's settings. Clone copies them, so a cell cloned from this
    ''' one starts with the same values.
    ''' </summary>
    Private m_decimalLength As Integer = 0
    Private m_allowNegative As Boolean = True
    Private m_showNullWhenZero As Boolean = False

    ''' <summary>
    ''' Each DefaultValue attribute matches its field's initializer, so the designer treats a value
    ''' left at that default as unchanged.
    ''' </summary>
    <DefaultValue(0)> _
    Public Property DecimalLength() As Integer
        Get
            Return m_decimalLength
        End Get
        Set(ByVal value As Integer)
            m_decimalLength = value
        End Set
    End Property

    <DefaultValue(True)> _
    Public Property AllowNegative() As Boolean
        Get
            Return m_allowNegative
        End Get
        Set(ByVal value As Boolean)
            m_allowNegative = value
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property ShowNullWhenZero() As Boolean
        Get
            Return m_showNullWhenZero
        End Get
        Set(ByVal value As Boolean)
            m_showNullWhenZero = value
        End Set
    End Property

    ''' <summary>
    ''' The editing control when it is editing this cell at rowIndex, otherwise Nothing.
    ''' </summary>
    Private Function EditingNumBox(ByVal rowIndex As Integer) As TNumEditDataGridViewEditingControl
        ' A row index of -1 is never the row being edited, and without a grid there is no editing
        ' control, so both cases return Nothing early.
        If rowIndex = -1 OrElse Me.DataGridView Is Nothing Then Return Nothing
        Dim ctl As TNumEditDataGridViewEditingControl = TryCast(Me.DataGridView.EditingControl, TNumEditDataGridViewEditingControl)
        ' The grid has a single editing control, so both its row and the current cell's column
        ' must match. Otherwise the editor could belong to another cell of the same type.
        If ctl IsNot Nothing AndAlso ctl.EditingControlRowIndex = rowIndex AndAlso _
           Me.DataGridView.CurrentCell IsNot Nothing AndAlso Me.DataGridView.CurrentCell.ColumnIndex = Me.ColumnIndex Then
            Return ctl
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The value is always stored. It also goes to the open editor when this cell is the one being
    ''' edited, so the change shows without leaving the cell.
    ''' </summary>
    Friend Sub SetDecimalLength(ByVal rowIndex As Integer, ByVal value As Integer)
        m_decimalLength = value
        Dim ctl As TNumEditDataGridViewEditingControl = EditingNumBox(rowIndex)
        If ctl IsNot Nothing Then ctl.MaxDecimalLength = value
    End Sub

    Friend Sub EnableNegative(ByVal rowIndex As Integer, ByVal value As Boolean)
        m_allowNegative = value
        Dim ctl As TNumEditDataGridViewEditingControl = EditingNumBox(rowIndex)
        If ctl IsNot Nothing Then ctl.AllowNegative = value
    End Sub

    ''' <summary>
    ''' Only the field changes here. The setting is read only in GetFormattedValue, so an open
    ''' editor needs nothing.
    ''' </summary>
    Friend Sub EnableShowNullWhenZero(ByVal rowIndex As Integer, ByVal value As Boolean)
        m_showNullWhenZero = value
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy of the right type. The three settings are then copied through
    ''' the public properties.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim cell As TNumEditDataGridViewCell = CType(MyBase.Clone(), TNumEditDataGridViewCell)
        cell.DecimalLength = m_decimalLength
        cell.AllowNegative = m_allowNegative
        cell.ShowNullWhenZero = m_showNullWhenZero
        Return cell
    End Function

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(TNumEditDataGridViewEditingControl)
        End Get
    End Property

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' Under Mono the text box cell's own InitializeEditingControl swaps in its plain text box for the
        ' editor EditType asks for; Mono's grid has already placed that editor, so the base is skipped there.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        End If
        ' After the base call, the editor takes this cell's decimal and sign limits. TryCast gives
        ' Nothing for a formatted value that is not a String, so the editor text is then set to
        ' Nothing.
        Dim ctl As TNumEditDataGridViewEditingControl = TryCast(Me.DataGridView.EditingControl, TNumEditDataGridViewEditingControl)
        If ctl IsNot Nothing Then
            ctl.MaxDecimalLength = m_decimalLength
            ctl.AllowNegative = m_allowNegative
            ctl.Text = TryCast(initialFormattedValue, String)
        End If
    End Sub

    ''' <summary>
    ''' A zero shows as an empty cell when ShowNullWhenZero is set.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, _
                                                   ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, _
                                                   ByVal context As DataGridViewDataErrorContexts) As Object
        ' Nothing and DBNull are ruled out before IsNumeric and CDec run. With the flag set, a
        ' value of 0 or 0.00 shows as an empty string, while 1.5 goes to the base formatting. Only
        ' the display changes; the stored value stays 0.
        If m_showNullWhenZero AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso IsNumeric(value) AndAlso CDec(value) = 0 Then
            Return String.Empty
        End If
        Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
    End Function

End Class
