''' <summary>
''' Checks that Excel can be started through COM interop, then optionally copies a DataTable into a
''' new workbook. The DataTable constructor exports only when the check succeeds; it puts the column
''' names in row 1 and each row's values as text below them, then leaves Excel visible and open for
''' the user.
''' </summary>
Public Class ExcelTool
    ''' <summary>
    ''' This constructor only performs the check and reports a missing Excel.
    ''' </summary>
    Public Sub New()
        CheckExcel()
    End Sub
    Public Sub New(ByVal DT As DataTable)
        If CheckExcel() Then OpenDataTable(DT)

    End Sub
    ''' <summary>
    ''' Starting an instance and quitting it at once is the test; any exception is reported through
    ''' DeltaLib.GeneralMsg and returns False.
    ''' </summary>
    Private Function CheckExcel() As Boolean
        Try
            Dim xlApp As New Microsoft.Office.Interop.Excel.Application
            xlApp.Quit()
            Return True
        Catch ex As Exception
            DeltaLib.GeneralMsg("Per utilizzare questa funzione è necessario avere Microsoft Excel installato sul computer.")
            Return False
        End Try

    End Function
    Private Sub OpenDataTable(ByVal DT As DataTable)
        ' The culture is en-US on this thread during the export and is restored afterwards, so later
        ' culture-dependent parsing on this thread, such as DigitBox's, uses the original one.
        Dim oldCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("en-US")

        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim i, j As Integer
        With xlApp
            .Visible = False
            xlWorkBook = .Workbooks.Add()
            xlWorkSheet = CType(.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            xlWorkSheet.Select()

            'Esporto l'header delle colonne
            For j = 0 To DT.Columns.Count - 1
                ' Excel cells are 1-based, so column j goes to column j + 1 of the header row.
                xlWorkSheet.Cells(1, j + 1) = DT.Columns(j).ColumnName.ToString()
            Next

            'Esporto le righe
            For i = 1 To DT.Rows.Count
                For j = 0 To DT.Columns.Count - 1
                    'Exporting to Excel
                    xlWorkSheet.Cells(i + 1, j + 1) = DT.Rows(i - 1).ItemArray(j).ToString
                Next
            Next
            ' The sheet is shown only after it has been filled, and Excel is not quit, so the
            ' workbook stays open.
            .Visible = True
            .ActiveWorkbook.Activate()

        End With
        Threading.Thread.CurrentThread.CurrentCulture = oldCulture
    End Sub

End Class
