Imports System.Data.SQLite

''' <summary>
''' The customer list: every row of Clienti, loaded once into DTClienti and saved back from it.
''' DTClienti belongs to no DataSet, so a print can add it to one.
''' </summary>
Public Class DataCliente

    Friend Event ClienteChanged()

    Private mDTClienti As New DSClienti.ClientiDataTable

    Public Sub New()
        Dim DA As New SQLiteDataAdapter
        Dim CMM As New SQLiteCommand

        CMM.CommandType = CommandType.Text
        CMM.Connection = cnnGespre
        CMM.CommandText = "SELECT * FROM Clienti ORDER BY Denominazione"
        Try
            SQLiteConnectionOpen(cnnGespre)
            DA.SelectCommand = CMM
            DA.Fill(mDTClienti)
        Catch ex As Exception
            Throw New Exception("Errore recupero dati. DataCliente: " & vbCrLf & ex.Message, ex)
        Finally
            SQLiteConnectionClose(cnnGespre)
        End Try
    End Sub

    Friend ReadOnly Property DTClienti() As DSClienti.ClientiDataTable
        Get
            Return mDTClienti
        End Get
    End Property

    ''' <summary>
    ''' Saves the added, changed and deleted customers. New rows read back their database ID.
    ''' </summary>
    Friend Function Update() As Boolean
        Dim DA As New SQLiteDataAdapter
        Dim CMM As New SQLiteCommand

        CMM.CommandType = CommandType.Text
        CMM.Connection = cnnGespre
        CMM.CommandText = "SELECT * FROM Clienti"
        DA.SelectCommand = CMM
        Try
            SQLiteConnectionOpen(cnnGespre)
            Dim cb As New SQLiteCommandBuilder(DA)
            DA.UpdateCommand = cb.GetUpdateCommand
            DA.DeleteCommand = cb.GetDeleteCommand
            DA.InsertCommand = GetInsertCommandSQLite(DA, cnnGespre)
            DA.Update(mDTClienti)
        Catch exC As DBConcurrencyException
            GeneralMsg("Impossibile salvare con questi dati: alcuni dati non sono coerenti.")
            Return False
        Catch ex As SQLiteException
            DataErrorSQLMsg(ex)
            Return False
        Finally
            SQLiteConnectionClose(cnnGespre)
        End Try
        RaiseEvent ClienteChanged()
        Return True
    End Function

    ''' <summary>
    ''' Copies the customer fields of a document header into customer id and saves it. False when
    ''' the customer is not in the list or the save fails (the row then keeps its old values).
    ''' </summary>
    Friend Function Update(ByVal id As Integer, ByVal Testa As DataRow) As Boolean
        Dim rows() As DataRow = mDTClienti.Select("ID=" & id)
        If rows.Length = 0 Then Return False
        CopyFromTesta(Testa, rows(0))
        If Update() Then Return True
        rows(0).RejectChanges()
        Return False
    End Function

    ''' <summary>
    ''' Adds a customer with the fields of a document header and returns its new ID, or 0 when the
    ''' save fails (the row is then taken out of the list again).
    ''' </summary>
    Friend Function Insert(ByVal Testa As DataRow) As Integer
        Dim row As DSClienti.ClientiRow = mDTClienti.NewClientiRow
        CopyFromTesta(Testa, row)
        mDTClienti.AddClientiRow(row)
        If Update() Then Return row.ID
        row.RejectChanges()
        Return 0
    End Function

    ''' <summary>
    ''' Every customer column but ID, taken by name from the header (the names match but for case,
    ''' e.g. email/Email).
    ''' </summary>
    Private Sub CopyFromTesta(ByVal Testa As DataRow, ByVal row As DataRow)
        For Each col As DataColumn In mDTClienti.Columns
            If col.ColumnName <> "ID" Then row(col.ColumnName) = Testa(col.ColumnName).ToString
        Next
    End Sub

End Class
