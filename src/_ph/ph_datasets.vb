' TEMPORARY placeholder so the compiler reaches method bodies; removed by the datasets work.
Public Class DSDich
    Inherits DataSet
    Public Class DichiarazioniDataTable
        Inherits DataTable
    End Class
    Public Class DichProdottiDataTable
        Inherits DataTable
    End Class
End Class
