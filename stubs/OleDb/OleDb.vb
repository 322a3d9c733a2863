' Stand-in for System.Data.OleDb (Mono's throws NotImplementedException, and there is no Access engine here).
' The price list "Listino.MDB" is a SQLite database under this stand-in: OleDbConnection opens the connection
' string's Data Source with System.Data.SQLite. Commands keep their Access SQL text; what SQLite reads
' otherwise (& concatenation, FORMAT(date,'dd/mm/yyyy'), SELECT TOP n) is rewritten just before running.
' Only the members the program calls are here.
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private mConnectionString As String = ""
        Friend ReadOnly Db As New SQLiteConnection

        Public Overrides Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                mConnectionString = value
            End Set
        End Property

        ''' <summary>The file named by Data Source, with |DataDirectory| resolved as the framework does.</summary>
        Private Function DataFile() As String
            ' Only the Data Source key is read. Provider and any other keys of the connection
            ' string are ignored here, where OleDb hands them to the named provider.
            Dim b As New DbConnectionStringBuilder
            b.ConnectionString = mConnectionString
            Dim f As String = ""
            If b.ContainsKey("Data Source") Then f = CStr(b("Data Source"))
            If f.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                f = CStr(AppDomain.CurrentDomain.GetData("DataDirectory")) & f.Substring(15)
            End If
            Return f.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        Public Overrides Sub Open()
            ' Like Jet, a missing file is an error (SQLite would make a new empty one).
            Db.ConnectionString = New SQLiteConnectionStringBuilder With {.DataSource = DataFile(), .FailIfMissing = True}.ConnectionString
            Try
                Db.Open()
            Catch ex As SQLiteException
                Throw New OleDbException(ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            Db.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Db.State
            End Get
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Db.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return DataFile()
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Gives the SQLite library's version, not the OLE DB provider's version string
                ' that OleDbConnection reports.
                Return Db.ServerVersion
            End Get
        End Property
        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Always throws here, whereas OleDbConnection.BeginTransaction starts a transaction on
            ' the provider.
            Throw New NotSupportedException()
        End Function
        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly mParameters As New OleDbParameterCollection

        Public Shadows Property Connection As OleDbConnection
        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' Never read by this stub: the text always runs as SQL, where OleDb would treat
        ''' StoredProcedure or TableDirect differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        ''' <summary>The SQLite command that runs this one: rewritten text, the positional ? parameters in order.</summary>
        Friend Function ToSQLite() As SQLiteCommand
            Dim c As New SQLiteCommand(AccessSql.ToSQLite(CommandText), Connection.Db)
            For Each v As Object In mParameters.Values
                c.Parameters.Add(New SQLiteParameter With {.Value = v})
            Next
            Return c
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using c As SQLiteCommand = ToSQLite()
                    Return AccessSql.AccessValue(c.ExecuteScalar())
                End Using
            Catch ex As SQLiteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using c As SQLiteCommand = ToSQLite()
                    Return c.ExecuteNonQuery()
                End Using
            Catch ex As SQLiteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            ' SQLite errors here stay SQLiteException, not OleDbException. Values skip
            ' AccessValue, so whole numbers arrive as Long rather than Access's Integer.
            Return ToSQLite().ExecuteReader(behavior)
        End Function

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                ' Reaching Parameters through DbCommand therefore throws here. Only OleDbCommand's
                ' shadowing Parameters works, where in OleDb both give the same collection.
                Throw New NotSupportedException()
            End Get
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Throw New NotSupportedException()
        End Function
    End Class

    ''' <summary>OLE DB parameters are positional: the names are not used, only the order.</summary>
    Public NotInheritable Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' A Sub here, where OleDb's AddWithValue returns the new OleDbParameter. Only the value is
        ''' kept, so no type, size or direction can be set on it.
        ''' </summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Values.Count
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        ''' <summary>Fills the DataSet's table "Table", made when missing, as the framework's adapter does.</summary>
        Public Overrides Function Fill(dataSet As DataSet) As Integer
            If Not dataSet.Tables.Contains("Table") Then dataSet.Tables.Add("Table")
            Return Fill(dataSet.Tables("Table"))
        End Function

        ''' <summary>
        ''' Adds the rows of the select as unchanged rows; result columns the table lacks are added with the
        ''' type Access would give (whole numbers are Access Long, i.e. Integer).
        ''' </summary>
        Public Overloads Function Fill(dataTable As DataTable) As Integer
            Dim cnn As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = cnn.State = ConnectionState.Closed
            If wasClosed Then cnn.Open()
            Try
                Using c As SQLiteCommand = SelectCommand.ToSQLite(), rd As SQLiteDataReader = c.ExecuteReader()
                    Dim rows As New List(Of Object())
                    While rd.Read()
                        Dim v(rd.FieldCount - 1) As Object
                        rd.GetValues(v)
                        For i As Integer = 0 To v.Length - 1
                            v(i) = AccessSql.AccessValue(v(i))
                        Next
                        rows.Add(v)
                    End While
                    Dim names As String() = AccessSql.ColumnNames(rd)
                    For i As Integer = 0 To rd.FieldCount - 1
                        If Not dataTable.Columns.Contains(names(i)) Then
                            Dim t As Type = AccessSql.AccessType(rd.GetFieldType(i))
                            For Each v As Object() In rows
                                If v(i) IsNot DBNull.Value Then t = v(i).GetType() : Exit For
                            Next
                            dataTable.Columns.Add(names(i), t)
                        End If
                    Next
                    dataTable.BeginLoadData()
                    For Each v As Object() In rows
                        Dim r As DataRow = dataTable.NewRow()
                        For i As Integer = 0 To v.Length - 1
                            r(names(i)) = v(i)
                        Next
                        dataTable.Rows.Add(r)
                        ' Rows are always accepted, whatever AcceptChangesDuringFill holds. The
                        ' framework's adapter leaves them Added when it is False.
                        r.AcceptChanges()
                    Next
                    dataTable.EndLoadData()
                    Return rows.Count
                End Using
            Catch ex As SQLiteException
                Throw New OleDbException(ex)
            Finally
                If wasClosed Then cnn.Close()
            End Try
        End Function
    End Class

    Public NotInheritable Class OleDbException
        Inherits DbException

        Private ReadOnly mErrors As OleDbErrorCollection

        Friend Sub New(inner As SQLiteException)
            MyBase.New(inner.Message, inner)
            mErrors = New OleDbErrorCollection(New List(Of OleDbError) From {New OleDbError(inner.Message, inner.ErrorCode)})
        End Sub

        Public ReadOnly Property Errors As OleDbErrorCollection
            Get
                Return mErrors
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbErrorCollection
        Inherits ObjectModel.ReadOnlyCollection(Of OleDbError)
        Friend Sub New(list As IList(Of OleDbError))
            MyBase.New(list)
        End Sub
    End Class

    Public NotInheritable Class OleDbError
        Public ReadOnly Property Message As String
        Public ReadOnly Property NativeError As Integer
        Friend Sub New(message As String, nativeError As Integer)
            Me.Message = message
            Me.NativeError = nativeError
        End Sub
    End Class

    ''' <summary>Access SQL into SQLite's, and SQLite's values into the types Access gives.</summary>
    Friend NotInheritable Class AccessSql

        Private Shared ReadOnly RxTop As New Regex("^\s*SELECT\s+(TOP\s+(\d+))\s", RegexOptions.IgnoreCase)
        Private Shared ReadOnly RxSuffix As New Regex("^(.+):\d+$")
        Private Shared ReadOnly RxFormat As New Regex("\bFORMAT\s*\(([^,()]+),\s*'(\x01*)'\s*\)", RegexOptions.IgnoreCase)

        Friend Shared Function ToSQLite(sql As String) As String
            ' The text with the insides of the string literals blanked, so nothing in them is rewritten.
            Dim code As New Text.StringBuilder(sql)
            Dim inLiteral As Boolean = False
            For i As Integer = 0 To sql.Length - 1
                If sql(i) = "'"c Then
                    inLiteral = Not inLiteral
                ElseIf inLiteral Then
                    code(i) = ChrW(1)
                End If
            Next
            Dim masked As String = code.ToString()
            Dim out As String = sql
            ' Replaces in both texts alike, right to left, so the positions found stay valid.
            Dim Put = Sub(i As Integer, n As Integer, s As String, sMasked As String)
                          out = out.Remove(i, n).Insert(i, s)
                          masked = masked.Remove(i, n).Insert(i, sMasked)
                      End Sub

            For Each m As Match In RxFormat.Matches(masked).Cast(Of Match)().Reverse()
                Dim fmt As String = out.Substring(m.Groups(2).Index, m.Groups(2).Length)
                fmt = fmt.Replace("dd", "%d").Replace("mm", "%m").Replace("yyyy", "%Y")
                Put(m.Index, m.Length, "strftime('" & fmt & "'," & out.Substring(m.Groups(1).Index, m.Groups(1).Length) & ")",
                    "strftime('" & New String(ChrW(1), fmt.Length) & "'," & m.Groups(1).Value & ")")
            Next
            For i As Integer = masked.Length - 1 To 0 Step -1
                ' In Access, & treats Null as an empty string, so 'a' & Null gives 'a'. SQLite's
                ' || gives NULL when either side is NULL.
                If masked(i) = "&"c Then Put(i, 1, "||", "||")
            Next
            Dim top As Match = RxTop.Match(masked)
            If top.Success Then
                ' Access's TOP n also returns rows tied with the last one on the ORDER BY, so it
                ' can give more than n rows. LIMIT n never does.
                out = out.Remove(top.Groups(1).Index, top.Groups(1).Length) & " LIMIT " & top.Groups(2).Value
            End If
            Return out
        End Function

        ''' <summary>
        ''' The result's column names as Jet gives them: SQLite names a column of nested joins "Descrizione:1"
        ''' when the joined tables have other columns of that name, Jet plainly "Descrizione".
        ''' </summary>
        Friend Shared Function ColumnNames(rd As IDataReader) As String()
            Dim names(rd.FieldCount - 1) As String
            For i As Integer = 0 To names.Length - 1
                names(i) = rd.GetName(i)
            Next
            For i As Integer = 0 To names.Length - 1
                Dim m As Match = RxSuffix.Match(names(i))
                If m.Success AndAlso Not names.Contains(m.Groups(1).Value, StringComparer.OrdinalIgnoreCase) Then names(i) = m.Groups(1).Value
            Next
            Return names
        End Function

        ''' <summary>Access has no 64-bit whole numbers: its Long is an Integer.</summary>
        Friend Shared Function AccessValue(v As Object) As Object
            If TypeOf v Is Long Then Return CInt(v)
            Return v
        End Function

        Friend Shared Function AccessType(t As Type) As Type
            If t Is GetType(Long) Then Return GetType(Integer)
            Return t
        End Function
    End Class

End Namespace
