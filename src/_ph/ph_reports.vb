' TEMPORARY placeholder so the compiler reaches method bodies; removed by the report viewer work.
Namespace Global.Microsoft.Reporting.WinForms
    Public Class ReportParameter
    End Class
    Public Class ReportDataSource
    End Class
    Public Class LocalReport
    End Class
    Public Class ReportViewer
        Inherits Control
    End Class
    Public Class SubreportProcessingEventArgs
        Inherits EventArgs
    End Class
End Namespace
