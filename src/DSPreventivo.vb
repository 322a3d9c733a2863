' Extends the typed dataset's Preventivi table with a handler that runs before any column value
' changes.
Partial Public Class DSPreventivo


    Partial Public Class PreventiviDataTable

        ''' <summary>
        ''' Handles Me ties this to the table's own event, which fires before the proposed value is
        ''' stored.
        ''' </summary>
        Private Sub PreventiviDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.IDColumn.ColumnName) Then
            End If

        End Sub

    End Class

End Class
