' TEMPORARY placeholder so the compiler reaches method bodies; removed by the MdiTabStrip work.
Namespace Global.MdiTabStrip
    Public Class MdiTabStrip
        Inherits Control
    End Class
End Namespace
