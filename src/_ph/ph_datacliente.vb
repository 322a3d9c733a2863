' TEMPORARY placeholder so the compiler reaches method bodies; removed when DataCliente is merged.
Public Class DataCliente
End Class
