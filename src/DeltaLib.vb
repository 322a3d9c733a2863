' Shared helper routines for a Windows Forms data application: small conversions, DataRow updates,
' scalar queries, combo binding, connection open/close guards, friendly database error messages
' and insert commands that return a generated ID. The methods are independent static calls that
' share no state. The scalar helpers use the guarded open helper or an inline check, and put a
' connection back to closed only if it was closed on entry. FillCombo and PrevInstance report
' failures through GeneralMsg instead of throwing, while the scalar helpers rethrow.
Imports System.Data.SQLite
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
''' <summary>
''' A stateless holder of Shared methods, so callers use it without creating an instance.
''' </summary>
Public Class DeltaLib

    ''' <summary>
    ''' Restituisce se il valore passato non è nothing
    ''' </summary>
    Public Shared Function Assigned(ByVal AObj As Object) As Boolean
        Return Not AObj Is Nothing
    End Function

    ''' <summary>
    ''' converte un dato in intero o restituisce un valore speciale in caso di eccezione
    ''' </summary>
    Public Shared Function StrToInt32(ByVal AStr As String _
         , Optional ByVal ADefault As Int32 = 0) As Int32
        ' Convert.ToInt32 returns 0 for a Nothing string, so Nothing yields 0 rather than
        ' ADefault. Any unparsable text, such as "abc" or "3.5", throws and yields ADefault
        ' instead.
        Try
            Return Convert.ToInt32(AStr)
        Catch ex As Exception
            Return ADefault
        End Try
    End Function

    ''' <summary>
    ''' Imposta il valore AValue effettuando un semplice cast al campo indicato nella riga
    ''' </summary>
    Public Shared Function SetField(ByVal AR As DataRow, ByVal AFldName As String, ByVal AValue As Object) As Boolean
        ' The result is True only when the row was actually written. Setting an equal value is
        ' skipped, so a row whose values already match keeps its current RowState.
        Dim lRet As Boolean

        ' Writing DBNull counts as a change only if the field currently holds a real value.
        If AValue Is System.DBNull.Value Then
            lRet = (AR.Item(AFldName) IsNot System.DBNull.Value)
        Else
            ' A null field receiving a real value is always a change, and skipping the compare
            ' avoids converting DBNull.
            If AR.Item(AFldName) Is System.DBNull.Value Then
                lRet = True
            Else
                ' The stored value is converted to the incoming value's type before comparing. For
                ' example, a field holding Int32 5 with AValue Int32 5 gives False and no write,
                ' while AValue 6 gives True and writes 6.
                Select Case AValue.GetType().ToString()
                    Case "System.Boolean"
                        lRet = CBool(AR.Item(AFldName)) <> CBool(AValue)
                    Case "System.Byte"
                        lRet = CByte(AR.Item(AFldName)) <> CByte(AValue)
                    Case "System.DateTime"
                        lRet = CDate(AR.Item(AFldName)) <> CDate(AValue)
                    Case "System.Decimal"
                        lRet = CDec(AR.Item(AFldName)) <> CDec(AValue)
                    Case "System.Double"
                        lRet = CDbl(AR.Item(AFldName)) <> CDbl(AValue)
                    Case "System.Int16"
                        lRet = CShort(AR.Item(AFldName)) <> CShort(AValue)
                    Case "System.Int32"
                        lRet = CInt(AR.Item(AFldName)) <> CInt(AValue)
                    Case "System.Int64"
                        lRet = CLng(AR.Item(AFldName)) <> CLng(AValue)
                    Case "System.Single"
                        lRet = CSng(AR.Item(AFldName)) <> CSng(AValue)
                    Case "System.String"
                        lRet = CStr(AR.Item(AFldName)) <> CStr(AValue)
                    ' Types not listed, such as Guid or byte arrays, cannot be compared here, so
                    ' they are always treated as changed and written.
                    Case Else
                        lRet = True
                End Select
            End If
        End If

        If lRet Then
            AR.Item(AFldName) = AValue
        End If

        Return lRet

    End Function

    ''' <summary>
    ''' esegue una query e restituisce la prima colonna e prima riga
    ''' </summary>
    ''' <param name="ASQL">stringa SQL da eseguire</param>
    ''' <param name="Conn">oggetto connessione da utilizzare</param>
    ''' <param name="ADefault">valore restituito se DBNull o nothing</param>
    Public Shared Function ExecuteScalarSQL(ByVal ASQL As String, ByVal Conn As SQLiteConnection _
             , ByVal ADefault As Object) As Object

        Dim Result As Object = Nothing
        Dim lComm As New System.Data.SQLite.SQLiteCommand
        ' The state is captured before opening so the Finally block can close only a connection
        ' this call opened, leaving an already-open caller connection open.
        Dim lPrevState As ConnectionState = Conn.State

        lComm.Connection = Conn
        lComm.CommandText = ASQL
        Try
            ' Opens only if closed, through the shared guard helper.
            SQLiteConnectionOpen(Conn)
            Result = lComm.ExecuteScalar()

            ' Both "no rows" (Nothing) and a SQL NULL in the first cell map to ADefault. For
            ' example, a SELECT MAX on an empty table returns ADefault.
            If Result Is Nothing Or Result Is System.DBNull.Value Then
                Result = ADefault
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on error, so a connection opened here never stays open after an
            ' exception.
            If lPrevState = ConnectionState.Closed Then
                Conn.Close()
            End If
        End Try
        Return Result

    End Function

    ''' <summary>
    ''' esegue una query e restituisce la prima colonna e prima riga
    ''' </summary>
    ''' <param name="ASQL">stringa SQL da eseguire</param>
    ''' <param name="Conn">oggetto connessione da utilizzare</param>
    ''' <param name="ADefault">valore restituito se DBNull o nothing</param>
    Public Shared Function ExecuteScalarOLEDB(ByVal ASQL As String, ByVal Conn As OleDbConnection _
             , ByVal ADefault As Object) As Object

        Dim Result As Object = Nothing
        Dim lComm As New System.Data.OleDb.OleDbCommand
        ' Same open-and-restore pattern as the SQLite version, with the closed check done inline
        ' instead of through a helper.
        Dim lPrevState As ConnectionState = Conn.State

        lComm.Connection = Conn
        lComm.CommandText = ASQL
        Try
            If lPrevState = ConnectionState.Closed Then
                Conn.Open()
            End If
            Result = lComm.ExecuteScalar()

            If Result Is Nothing Or Result Is System.DBNull.Value Then
                Result = ADefault
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If lPrevState = ConnectionState.Closed Then
                Conn.Close()
            End If
        End Try
        Return Result

    End Function

    ''' <summary>
    ''' Imposta il databind di una combo a partire da una select, 
    ''' per semplificare i casi comuni di funzionamento di una combo
    ''' </summary>
    Public Shared Sub FillCombo(ByVal cmb As System.Windows.Forms.ComboBox _
              , ByVal SQLSelect As String _
              , ByVal FieldToDisplay As String _
              , ByVal FieldToReturn As String _
              , ByVal Conn As IDbConnection)

        Dim lDA As IDbDataAdapter
        Dim cmd As IDbCommand

        ' Any connection that is not SQLite gets the OleDb adapter and command pair.
        If TypeOf Conn Is SQLiteConnection Then
            lDA = New SQLiteDataAdapter
            cmd = New SQLiteCommand
        Else
            lDA = New OleDbDataAdapter()
            cmd = New OleDbCommand
        End If
        Try
            cmd.CommandType = CommandType.Text
            cmd.Connection = Conn
            cmd.CommandText = SQLSelect
            lDA.SelectCommand = cmd
            Dim lDS As New DataSet()
            ' DataAdapter.Fill opens and closes a closed connection by itself, so no explicit open
            ' is needed. The first result table becomes the combo's data source.
            lDA.Fill(lDS)
            cmb.DataSource = lDS.Tables(0)
            cmb.DisplayMember = FieldToDisplay
            cmb.ValueMember = FieldToReturn
        Catch ex As Exception
            ' Errors are shown to the user and swallowed, so the combo keeps whatever binding it
            ' had before the call.
            GeneralMsg("Procedura FillCombo: errore generale. " _
             & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Converte un oggetto System.Type nella corrispondente definizione Sql Server, non necessario con SQLite
    ''' </summary>
    Public Shared Function CastSQLDbType(ByVal ST As Type) As System.Data.SqlDbType
        ' Matching is done on the full type name string. For example, GetType(Int64) gives
        ' "System.Int64" and maps to BigInt.
        Select Case ST.ToString
            Case "System.Boolean"
                Return SqlDbType.Bit
            Case "System.Byte"
                Return SqlDbType.TinyInt
            Case "System.Currency"
                Return SqlDbType.Money
            Case "System.Date"
                Return SqlDbType.DateTime
            Case "System.DateTime"
                Return SqlDbType.DateTime
            Case "System.Decimal"
                Return SqlDbType.Decimal
            Case "System.Double"
                Return SqlDbType.Float
            Case "System.Guid"
                Return SqlDbType.UniqueIdentifier
            Case "System.Int16"
                Return SqlDbType.SmallInt
            Case "System.Int32"
                Return SqlDbType.Int
            Case "System.Int64"
                Return SqlDbType.BigInt
            Case "System.Object"
                Return SqlDbType.Variant
            Case "System.SByte"
                Return SqlDbType.SmallInt
            Case "System.Single"
                Return SqlDbType.Real
            Case "System.String"
                Return SqlDbType.VarChar
            Case "System.StringFixedLength"
                Return SqlDbType.Char
            Case "System.Time"
                Return SqlDbType.DateTime
            Case "System.UInt16"
                Return SqlDbType.SmallInt
            Case "System.UInt32"
                Return SqlDbType.Int
            Case "System.UInt64"
                Return SqlDbType.BigInt
            Case "System.VarNumeric"
                Return SqlDbType.Float
        End Select
    End Function

    ''' <summary>
    ''' Sposta in primo piano il processo già lanciato se ce n'è uno su questo PC
    ''' </summary>
    Public Shared Function PrevInstance() As Boolean
        Dim P() As Process
        Dim i As Integer
        Try
            ' Other instances are found by matching the current executable's process name.
            P = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
            For i = 0 To UBound(P)
                ' The current process is skipped. The first other match is brought to the
                ' foreground and True is returned, so callers can exit the new instance.
                If P(i).Id <> Process.GetCurrentProcess.Id Then
                    AppActivate(P(i).Id)
                    Return True
                End If
            Next i
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Aggiunge \ al percorso se la stringa passata non è vuota e non finisce giù con \
    ''' </summary>
    Public Shared Function AddSlash(ByVal Path As String) As String
        Dim lPath As String = ""
        If Not Path Is String.Empty Then
            ' The last character is checked. For example, "C:\data" becomes "C:\data\", while
            ' "C:\data\" is returned unchanged.
            If Path.Substring(Path.Length - 1, 1) = "\" Then
                lPath = Path
            Else
                lPath = Path & "\"
            End If
        End If
        Return lPath
    End Function

    ''' <summary>
    ''' Evento associabile al to string della data nel caso potrebbe essere nulla
    ''' </summary>
    Public Shared Sub DateToStringBinding(ByVal sender As Object, ByVal cevent As ConvertEventArgs)
        ' Meant as a Binding Format handler. Only string targets with a non-null value are
        ' converted, so DBNull passes through untouched for the control to display as empty.
        If cevent.DesiredType IsNot GetType(System.String) Or cevent.Value Is System.DBNull.Value Then
            Return
        End If
        ' ToShortDateString follows the current culture's short date pattern.
        cevent.Value = CDate(cevent.Value).ToShortDateString()
    End Sub

    ''' <summary>
    ''' VErifica se il selected value di una combo è diverso da null e > 0
    ''' </summary>
    Public Shared Function CmbSelectedValue(ByVal cmb As System.Windows.Forms.ComboBox) As Integer
        ' Only a boxed Integer passes the type test. Other numeric types (such as Long), Nothing,
        ' or a value of 0 or less all give 0, so 0 means "no valid selection".
        If TypeOf cmb.SelectedValue Is Integer Then
            If CInt(cmb.SelectedValue) > 0 Then
                Return CInt(cmb.SelectedValue)
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Imposta il cursore del mouse su oppure sulla freccetta a seconda del valore
    ''' </summary>
    ''' <param name="Waiting">true= mouse su occupato</param>
    Public Shared Sub WaitCursor(ByVal Waiting As Boolean)
        ' Cursor.Current applies to the current UI thread and is reset when the application next
        ' processes messages, so it is normally set around a blocking operation.
        If Waiting Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Esegue la MessageBox con i dati standard
    ''' </summary>
    Public Shared Sub GeneralMsg(ByVal AMsgText As String)
        ' The caption comes from the application's product name, giving all of the program's
        ' messages a common title.
        System.Windows.Forms.MessageBox.Show(AMsgText, System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Closes only an open connection, so calling it on a closed one does nothing.
    ''' </summary>
    Public Shared Function SQLConnectionClose(ByVal cnn As SqlConnection) As Boolean
        If cnn.State = ConnectionState.Open Then
            cnn.Close()
        End If
    End Function

    ''' <summary>
    ''' Opens only a closed connection, so calling it again on an open one does not throw.
    ''' </summary>
    Public Shared Function SQLConnectionOpen(ByVal cnn As SqlConnection) As Boolean
        If cnn.State = ConnectionState.Closed Then
            cnn.Open()
        End If
    End Function

    ''' <summary>
    ''' Same guard as the SQL Server close helper, for SQLite connections.
    ''' </summary>
    Public Shared Function SQLiteConnectionClose(ByVal cnn As SQLiteConnection) As Boolean
        If cnn.State = ConnectionState.Open Then
            cnn.Close()
        End If
    End Function

    ''' <summary>
    ''' Used by ExecuteScalarSQL, which pairs it with its own restore-to-closed logic.
    ''' </summary>
    Public Shared Function SQLiteConnectionOpen(ByVal cnn As SQLiteConnection) As Boolean
        If cnn.State = ConnectionState.Closed Then
            cnn.Open()
        End If
    End Function

    ''' <summary>
    ''' Maps known message fragments to friendly Italian texts and shows exactly one message box.
    ''' Any other message is shown as raised.
    ''' </summary>
    Public Shared Sub DataErrorSQLMsg(ByVal ex As System.Data.SQLite.SQLiteException)
        Dim sBuilder As String
        ' The message is upper-cased before searching, so matching ignores case. The delete check
        ' below lower-cases instead and searches with a lower-case fragment.
        If ex.Message.ToUpper().IndexOf("CONCORRENZA") > -1 Then
            sBuilder = "Impossibile proseguire: I dati sono già stati modificati da un'altro utente." & vbCrLf & "Aggiornare i dati e ritentare."
        ElseIf ex.Message.ToUpper.IndexOf("IMPOSSIBILE INSERIRE IL VALORE NULL") > -1 Then
            sBuilder = "Alcune voci devono essere inserite obbligatoriamente."
        ElseIf ex.Message.ToUpper.IndexOf("UNIQUE CONSTRAINT") > -1 Or ex.Message.ToUpper.IndexOf("CHIAVE DUPLICATA") > -1 Then
            sBuilder = "Impossibile proseguire: Questi dati sono già presenti nell'archivio (probabile numero di documento già presente)."
        ElseIf ex.Message.ToLower.IndexOf("delete è in conflitto con il vincolo") > -1 Then
            sBuilder = "Impossibile proseguire: La voce che si sta' tentando di eliminare è collegata ad altri archivi."
        Else
            sBuilder = ex.Message
        End If
        System.Windows.Forms.MessageBox.Show(sBuilder, System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Unlike the SQLite version, this one shows a separate message box for each error in the
    ''' exception's collection.
    ''' </summary>
    Public Shared Sub DataErrorOLEDBMsg(ByVal ex As System.Data.OleDb.OleDbException)
        Dim sBuilder As String
        Dim lErr As OleDbError
        ' Matching uses the provider's NativeError code rather than message text. Any other code
        ' shows the provider message.
        For Each lErr In ex.Errors
            Select Case lErr.NativeError
                Case -105121349
                    sBuilder = "Impossibile creare un duplicato: Una voce uguale è già presente nell'archivio."
                Case Else
                    sBuilder = lErr.Message
            End Select
            System.Windows.Forms.MessageBox.Show(sBuilder, System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Next
    End Sub

    ''' <summary>
    ''' Builds an insert that also returns the new row's ID, for use as a data adapter's
    ''' InsertCommand.
    ''' </summary>
    Public Shared Function GetInsertCommandSQLite(ByVal DA As SQLiteDataAdapter, ByVal cnn As SQLiteConnection) As SQLiteCommand
        Dim cmdBuilder As New SQLiteCommandBuilder(DA)
        Dim comm As New SQLiteCommand
        comm.CommandType = CommandType.Text
        comm.Connection = cnn
        ' With FirstReturnedRecord, the adapter copies the returned ID column back into the
        ' inserted DataRow after each insert.
        comm.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
        Dim src As SQLiteCommand = cmdBuilder.GetInsertCommand(True)
        ' GetInsertCommand(True) names parameters after the columns. The appended SELECT runs in
        ' the same command, so last_insert_rowid reports this insert's key.
        comm.CommandText = src.CommandText & " ;SELECT last_insert_rowid() AS ID"
        ' New parameters are created from each source parameter's name, type, size and
        ' SourceColumn. The SourceColumn mapping lets the adapter fill them from each row's
        ' values.
        For Each par As SQLiteParameter In src.Parameters
            comm.Parameters.Add(par.ParameterName, par.DbType, par.Size, par.SourceColumn)
        Next
        Return comm
    End Function

    ''' <summary>
    ''' Same construction as the SQLite version, using the SQL Server builder and SqlDbType for the
    ''' parameters.
    ''' </summary>
    Public Shared Function GetInsertCommandSQL(ByVal DA As SqlDataAdapter, ByVal cnn As SqlConnection) As SqlCommand
        Dim cmdBuilder As New SqlCommandBuilder(DA)
        Dim comm As New SqlCommand
        comm.CommandType = CommandType.Text
        comm.Connection = cnn
        comm.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
        Dim src As SqlCommand = cmdBuilder.GetInsertCommand(True)
        comm.CommandText = src.CommandText & " ;SELECT last_insert_rowid() AS ID"
        For Each par As SqlParameter In src.Parameters
            comm.Parameters.Add(par.ParameterName, par.SqlDbType, par.Size, par.SourceColumn)
        Next
        Return comm
    End Function

    ''' <summary>
    ''' Compares Type identity against a fixed list of integer and real types. Byte and UInt32 are
    ''' tested through their Visual Basic aliases where listed, and any type not in the list gives
    ''' False.
    ''' </summary>
    Public Shared Function ISNumericType(ByVal ST As Type) As Boolean
        If ST Is GetType(Decimal) Or _
         ST Is GetType(Double) Or _
         ST Is GetType(Single) Or _
         ST Is GetType(Int16) Or _
         ST Is GetType(Short) Or _
         ST Is GetType(Integer) Or _
         ST Is GetType(Long) Or _
         ST Is GetType(SByte) Or _
         ST Is GetType(UInt16) Or _
         ST Is GetType(UInteger) Or _
         ST Is GetType(ULong) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only the three non-integer types count here, so Int32, for example, gives False.
    ''' </summary>
    Public Shared Function ISNumericTypeReal(ByVal ST As Type) As Boolean
        If ST Is GetType(Decimal) Or _
         ST Is GetType(Double) Or _
         ST Is GetType(Single) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
