Friend Class DichDataList
    Inherits DataDocList
    Public Sub New()
        ' @Anno limits the list to one year. The {0} in SQLDelete takes the declaration ID.
        SQLSelect = "SELECT D.ID, D.Anno, D.Numero, D.Data, D.Committente,D.DescImpianto as Impianto " &
                        " FROM Dichiarazioni D " &
                        " WHERE D.Anno = @Anno " &
                        " ORDER BY Anno DESC , Numero DESC"
        SQLDelete = "delete from Dichiarazioni where id = {0}"
        SQLAnni = "SELECT DISTINCT Anno From Dichiarazioni ORDER BY Anno DESC"
    End Sub
End Class
