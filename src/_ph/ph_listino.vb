' TEMPORARY placeholder so the compiler reaches method bodies; removed by the price-list work.
Public Class DSListino
    Inherits DataSet
    Public Class ListinoDataTable
        Inherits DataTable
    End Class
End Class
