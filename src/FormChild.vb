' Gives a data grid type-ahead search and row opening once it is assigned to DataGridViewDefault.
' Clicking a cell or header picks the column to search. Typed characters build a prefix that jumps
' to the first matching row, and the tmrGrid timer clears it after a pause. Enter, or a
' double-click on a data cell, calls the overridable OpenRow.
Imports System
Imports System.Data.SQLite
Imports System.Windows.Forms
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class FormChild
    Inherits DI.FormAbstract

    Protected Friend ChildType As ChildTypes
    Private mDataGridViewDefault As System.Windows.Forms.DataGridView = Nothing
    Protected dbgClickInside As Boolean = False
    Private DbgSearchString As String = String.Empty
    ''' <summary>
    ''' Name of the last clicked column; while it is Nothing, typed keys start no search.
    ''' </summary>
    Private DbgColSelected As String
    ''' <summary>
    ''' Row of the last click or search hit; -1 after a header click or before any click.
    ''' </summary>
    Private DbgSelectedRowIndex As Integer = -1
    Private Resized As Boolean

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        WaitCursor(True)
        WaitCursor(False)
    End Sub

    ''' <summary>
    ''' For frmMain, when Mono brought this tab forward without raising Activated.
    ''' </summary>
    Friend Sub RaiseActivated()
        OnActivated(EventArgs.Empty)
    End Sub

    Private Sub FormChild_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Every close reports OK to a caller waiting on the dialog result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub FormChild_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        Resized = False
    End Sub

    Private Sub FormChild_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Resized = True
    End Sub

    Private Sub FormChild_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Resized = True
    End Sub

    Public Property DataGridViewDefault() As System.Windows.Forms.DataGridView
        Get
            Return mDataGridViewDefault
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridView)
            ' Assigning a grid wires its handlers and stops rows being added or deleted from the
            ' keyboard.
            mDataGridViewDefault = value
            If mDataGridViewDefault IsNot Nothing Then
                mDataGridViewDefault.AutoGenerateColumns = False
                'per impedire l'aggiunta di righe con il tasto freccia giù o con "+"
                mDataGridViewDefault.AllowUserToAddRows = False
                'per impedire l'eliminazione di righe con il tasto "delete"
                mDataGridViewDefault.AllowUserToDeleteRows = False

                AddHandler mDataGridViewDefault.KeyPress, AddressOf GridKeyPress
                AddHandler mDataGridViewDefault.CellClick, AddressOf gridCellClick
                AddHandler DataGridViewDefault.DoubleClick, AddressOf GridDoubleClick
                AddHandler DataGridViewDefault.KeyDown, AddressOf GridKeyDown
                For Each col As DataGridViewColumn In DataGridViewDefault.Columns
                    col.ToolTipText = "Digitare il testo per eseguire una ricerca all'interno della colonna dopo averla selezionata"
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Runs on Enter and on a double-click on a data cell; empty here, so derived forms override it
    ''' to open the current row.
    ''' </summary>
    Protected Friend Overridable Sub OpenRow()

    End Sub

    Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            OpenRow()
            ' Marking the key handled stops the grid from also moving to the next row.
            e.Handled = True
        End If
    End Sub

    Private Sub GridKeyPress(sender As Object, e As KeyPressEventArgs)
        Dim grid As DataGridView = DirectCast(sender, DataGridView)

        If DbgColSelected Is Nothing Then Exit Sub

        'con righe in lettura
        '   searchstring unico per tutte le colonne
        If grid.ReadOnly Or (Not grid.ReadOnly And grid.Columns(DbgColSelected).ReadOnly) Then
            e.Handled = True

            ' Stopping the timer and starting it again after matching restarts its interval, so
            ' the prefix is cleared only once typing pauses.
            tmrGrid.Enabled = False

            DbgSearchString = DbgSearchString & e.KeyChar

            ' Takes the first row whose trimmed text starts with the prefix, ignoring case.
            ' Example: values Alfa, Roma, Rossi and keys r then o give "ro", which lands on Roma.
            For I As Integer = 0 To grid.Rows.Count - 1
                Dim s As String = Convert.ToString(grid(DbgColSelected, I).Value).Trim()
                If s.Length >= DbgSearchString.Length Then
                    If String.Compare(DbgSearchString, s.Substring(0, DbgSearchString.Length), True) = 0 Then
                        grid.CurrentCell = grid(DbgColSelected, I)
                        grid.Rows(I).Selected = True

                        If grid.Rows(I).Index = DbgSelectedRowIndex Then
                            Exit For
                        End If

                        DbgSelectedRowIndex = grid.Rows(I).Index
                        grid.FirstDisplayedScrollingRowIndex = DbgSelectedRowIndex

                        Exit For
                    End If
                End If
            Next

            tmrGrid.Enabled = True
        End If
    End Sub

    Private Sub gridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim grid As DataGridView = DirectCast(sender, DataGridView)

        ' RowIndex -1 is a column header click and ColumnIndex -1 a row header click; only a data
        ' cell sets dbgClickInside, which gates the double-click.
        DbgSelectedRowIndex = e.RowIndex
        If e.ColumnIndex = -1 Then
            dbgClickInside = False
        Else
            DbgColSelected = grid.Columns(e.ColumnIndex).Name
            If DbgSelectedRowIndex = -1 Then
                dbgClickInside = False
            Else
                dbgClickInside = True
            End If
        End If

        ' A header click moves the "* " marker: it is stripped from every header and put on the
        ' clicked one, showing which column typing searches.
        If DbgSelectedRowIndex = -1 And e.ColumnIndex > -1 Then
            For Each cols As DataGridViewColumn In grid.Columns
                cols.HeaderText = Replace(cols.HeaderText, "* ", "")
            Next
            grid.Columns.Item(e.ColumnIndex).HeaderText = "* " & grid.Columns.Item(e.ColumnIndex).HeaderText
        End If
    End Sub

    Private Sub GridDoubleClick(sender As Object, e As System.EventArgs)
        If dbgClickInside Then
            OpenRow()
        End If
    End Sub

    Private Sub tmrGrid_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrGrid.Tick
        ' The next key starts a new prefix.
        DbgSearchString = String.Empty
        tmrGrid.Enabled = False
    End Sub
End Class
