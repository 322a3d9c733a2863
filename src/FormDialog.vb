Partial Public Class FormDialog
    Inherits DI.FormAbstract

End Class
