''' <summary>
''' Supplies the inherited DataDocList with the invoice SQL: one year's invoices ordered newest
''' first, a delete by id, and the distinct years ordered newest first.
''' </summary>
Friend Class FattureDataList
    Inherits DataDocList

    Sub New()
        ' Any Tipo other than 'F' shows as Nota di credito; DataSaldo is formatted dd-mm-yyyy only
        ' when Saldata is 1, else NULL.
        SQLSelect = "SELECT F.ID,F.Anno, F.Numero,F.Data,CASE F.Tipo WHEN 'F' THEN 'Fattura' ELSE 'Nota di credito' END As Tipo, " & _
                   " F.Denominazione as Cliente,strftime('%d-%m-%Y',Case Saldata WHEN 1 THEN DataSaldo " & _
                   " ELSE NULL END) AS DataSaldo " & _
                   " FROM Fatture F " & _
                   " WHERE F.Anno = @Anno " & _
                   " ORDER BY Anno DESC , Numero DESC"

        ' {0} is filled with the row id by string formatting.
        SQLDelete = "delete from Fatture where id = {0}"

        SQLAnni = "SELECT DISTINCT Anno From Fatture ORDER BY Anno DESC"


    End Sub
End Class
