' Base for document lists read from SQLite over the shared cnnGespre connection, driven by the
' SQLAnni, SQLSelect and SQLDelete texts. Refill loads the available years and then the documents
' of one year into tables that persist for the object's lifetime. Delete runs the delete statement
' for one document inside a transaction. Errors go to GeneralMsg and are not rethrown.
Imports System
Imports System.Data
Imports System.Data.SQLite
Imports DI.DeltaLib

Friend MustInherit Class DataDocList

#Region "Public Vars"

    Protected Friend DS As New DataSet
    Protected Friend DT As New DataTable
    Protected Friend SQLSelect As String = ""
    Protected Friend SQLDelete As String = ""
    Protected Friend DTAnni As New DataTable
    Protected Friend SQLAnni As String = ""

#End Region

#Region "Esegue la select del dataset"

    Friend Function Refill(ByVal Anno As Integer) As DataSet

        Dim DA As New SQLiteDataAdapter
        Dim Cmd As New SQLiteCommand
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = cnnGespre
        Try

            'Anni 
            DTAnni.Clear()
            Cmd.CommandText = SQLAnni
            DA.SelectCommand = Cmd
            DA.Fill(DTAnni)
            DTAnni.TableName = "Anni"
            ' -1 means "use the first year row returned", so the row order of SQLAnni decides the
            ' default year. When that query returns no rows, -1 is passed on unchanged.
            If Anno = -1 And DTAnni.Rows.Count > 0 Then
                Anno = CInt(DTAnni.Rows(0).Item("Anno"))
            End If

            'Doc
            DT.Clear()
            Cmd.CommandText = SQLSelect
            Cmd.CommandType = CommandType.Text
            ' SQLSelect must contain the @Anno placeholder. A new command is created on each call,
            ' so the parameter is added only once per call.
            Cmd.Parameters.Add("@Anno", DbType.Int32)
            Cmd.Parameters("@Anno").Value = Anno
            DA.SelectCommand = Cmd
            DA.Fill(DT)
            DT.TableName = "DocList"
            ' The tables are added only on the first call. Later calls clear and refill the same
            ' DataTable objects, so anything bound to DS keeps working.
            If DS.Tables.Count = 0 Then
                DS.Tables.Add(DT)
                DS.Tables.Add(DTAnni)
            End If

        Catch ex As Exception
            GeneralMsg("Errore recupero dati. DataDocList.Refill: " & vbCrLf & ex.Message)
        Finally
            DA = Nothing : Cmd = Nothing
        End Try
        Return DS

    End Function

#End Region

#Region "Elimina doc + dettagli"

    Friend Function Delete(ByVal IDPrev As Integer) As Boolean

        Dim Cmd As New SQLiteCommand
        Dim Tr As SQLiteTransaction = Nothing
        Try
            Cmd.Connection = cnnGespre
            ' Delete opens cnnGespre itself and closes it on both paths, so the connection must be
            ' closed when Delete is called.
            cnnGespre.Open()
            Tr = cnnGespre.BeginTransaction(IsolationLevel.ReadCommitted)
            Cmd.Transaction = Tr
            ' SQLDelete is a format string. With IDPrev 42, each {0} in it becomes 42.
            Cmd.CommandText = String.Format(SQLDelete, IDPrev.ToString)
            Cmd.ExecuteNonQuery()
            Tr.Commit()
            cnnGespre.Close()
            Return True
        Catch ex As Exception
            ' If Open or BeginTransaction fails, Tr is still Nothing and there is nothing to roll
            ' back.
            If DeltaLib.Assigned(Tr) Then Tr.Rollback()
            cnnGespre.Close()
            GeneralMsg("Si è verificato un errore durante il processo di eliminazione." & vbCrLf & ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region "HasChanges"

    Friend ReadOnly Property HasChanges() As Boolean
        Get
            Dim DTModifiche As Data.DataTable
            ' Only DT is checked, not DTAnni. GetChanges returns Nothing when DT has no pending
            ' changes.
            DTModifiche = DT.GetChanges
            If DTModifiche Is Nothing Then Return False
            Return True
        End Get
    End Property

#End Region

End Class
