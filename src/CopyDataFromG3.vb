' Copies customers, estimates, invoices and declarations from an older SQL Server data file into
' the SQLite tables the program uses through cnnGespre. CheckExistGespre3 offers the copy only
' when a config flag asks for it, all four target tables are empty and both source files exist;
' GetG3FileName can first point the path fields at a file the user picks. CopyData copies the MDF
' and log files into DataDirectory, attaches them through a local SQL Server Express instance on
' cnnGEspre3, then runs the four imports in order and stops at the first one that fails. Close
' clears the flag and closes cnnGEspre3.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.SQLite

Public Class CopyDataFromG3
    ''' <summary>
    ''' Holds the AskCopyDataFromG3 setting; CheckExistGespre3 offers the copy only when it equals
    ''' 1.
    ''' </summary>
    Dim AskCopyData As Integer = 0
    'CUSTOMIZE HERE WITH ORIGINAL FILE/PATH FOR GESPRE3
    Dim PathGespre3 As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Gespre3\Data\"
    Dim FileGespre3 As String = "Gespre.mdf"
    ''' <summary>
    ''' Built from PathGespre3 and a literal file name; it and the log path below are the copy
    ''' sources, and GetG3FileName overwrites both.
    ''' </summary>
    Dim PathAndFileGespre3 As String = PathGespre3 & "Gespre.mdf"
    Dim PathAndFileGespre3LOG As String = PathGespre3 & "Gespre_log.LDF"
    ''' <summary>
    ''' The source files are copied here under new names, so the SQL Server attach works on a copy
    ''' and never on the files in the original folder.
    ''' </summary>
    Dim DestFileMDF As String = CStr(System.AppDomain.CurrentDomain.GetData("DataDirectory")) & "\Gespre3.mdf"
    Dim DestFileLOG As String = CStr(System.AppDomain.CurrentDomain.GetData("DataDirectory")) & "\Gespre3_log.LDF"
    ''' <summary>
    ''' Opened by CopyData, used by every import for reading, and closed only by Close.
    ''' </summary>
    Private cnnGEspre3 As New SqlConnection

    Public Sub New()
        ' A missing setting yields 9, which is not 1, so the copy is offered only when the setting
        ' is explicitly 1.
        AskCopyData = CfgValues.GetValueInt("AskCopyDataFromG3", 9)
    End Sub

    Public Function CheckExistGespre3() As Boolean
        Dim Exist As Boolean = False
        ' And does not short-circuit, so Gespre4ISEmpty queries SQLite even when the flag is not
        ' 1; the AndAlso lets the file checks run only when both earlier tests hold, and the data
        ' file and its log must both exist.
        If (AskCopyData = 1 And _
          Gespre4ISEmpty()) AndAlso _
          (File.Exists(PathAndFileGespre3) And _
          File.Exists(PathAndFileGespre3LOG)) Then
            ' Only a Yes answer returns True, so the copy needs both the conditions above and the
            ' user's consent.
            If MessageBox.Show("E' stata trovata una copia precedente di Gespre 3. Vuoi copiare tutti i i dati da Gespre 3 (Clienti,Preventivi,Fatture,Dichiarazioni) ?", _
                Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                = DialogResult.Yes Then
                Exist = True
            End If
        End If
        Return Exist
    End Function

    ''' <summary>
    ''' Returns True only when none of the four target tables has a row, so an import never adds to
    ''' existing data; the loop stops at the first table that has rows.
    ''' </summary>
    Public Function Gespre4ISEmpty() As Boolean
        Dim empty As Boolean = True
        Dim tables(3) As String
        tables(0) = "Clienti"
        tables(1) = "Preventivi"
        tables(2) = "Fatture"
        tables(3) = "Dichiarazioni"
        For Each table As String In tables
            If HasTableRows(table) Then
                empty = False
                Exit For
            End If
        Next

        Return empty
    End Function

    ''' <summary>
    ''' Opens the shared SQLite connection, checks HasRows without reading any row, and closes the
    ''' connection again, so it is left closed after each call.
    ''' </summary>
    Private Function HasTableRows(ByVal TableName As String) As Boolean
        Dim hasrows As Boolean = False
        Dim cmd As New SQLiteCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnGespre
        cmd.CommandText = "SELECT * FROM " & TableName
        SQLiteConnectionOpen(cnnGespre)
        Dim dr As SQLiteDataReader = cmd.ExecuteReader
        hasrows = dr.HasRows
        dr.Close()
        cmd = Nothing
        SQLiteConnectionClose(cnnGespre)
        Return hasrows
    End Function

    Public Function CopyData() As Boolean
        Dim retValue As Boolean = False
        ' Closed before the imports because the SQLite adapters' Update opens a closed connection
        ' itself and closes it again after each call.
        SQLiteConnectionClose(cnnGespre)
        ' Attaches the copied MDF to a local SQL Server Express instance with Windows
        ' authentication, reading from DestFileMDF and not from the original path.
        Dim strConnection As String = _
            "Data Source=.\SQLEXPRESS;" & _
            "Trusted_Connection=Yes;" & _
            "Integrated Security=True;" & _
            "AttachDbFilename=" & DestFileMDF
        Try
            ' Any failure is reported inside CopyFiles and its result is not checked, so the Open
            ' below runs whether or not the copy worked.
            CopyFiles()
            cnnGEspre3.ConnectionString = strConnection
            cnnGEspre3.Open()
            retValue = True
        Catch ex As Exception
            Try
                ' After a failed first attempt DataSource is ".\SQLEXPRESS", so the string
                ' switches to instance SQLEXPRG4; the Else branch switches back for a string that
                ' already names SQLEXPRG4.
                If cnnGEspre3.DataSource = ".\SQLEXPRESS" Then
                    strConnection = strConnection.Replace("SQLEXPRESS", "SQLEXPRG4")
                Else
                    strConnection = strConnection.Replace("SQLEXPRG4", "SQLEXPRESS")
                End If
                cnnGEspre3.ConnectionString = strConnection
                cnnGEspre3.Open()
                ' The connection string is stored under GespreConnection only when the fallback
                ' instance succeeds.
                CfgValues.SetValueString("GespreConnection", strConnection)
                retValue = True
            Catch ex2 As Exception
                ' Shows the first attempt's error and not the fallback's; Exit Function returns
                ' False, so no import runs.
                GeneralMsg("Impossibile eseguire l'operazione di copia dei dati da Gespre 3" & vbCrLf & ex.Message)
                Exit Function
            End Try
        End Try
        ' Each import runs only if every earlier one returned True; rows written by earlier
        ' imports stay in SQLite when a later one fails.
        If retValue Then
            retValue = ImportClienti()
        End If
        If retValue Then
            retValue = ImportPreventivi()
        End If
        If retValue Then
            retValue = ImportFatture()
        End If
        If retValue Then
            retValue = ImportDichiarazioni()
        End If
        Return retValue
    End Function

    Public Sub Close()
        ' Setting 0 means CheckExistGespre3 will not offer the copy again, whether or not the
        ' import succeeded.
        CfgValues.SetValueInt("AskCopyDataFromG3", 0)
        If cnnGEspre3.State = ConnectionState.Open Then
            cnnGEspre3.Close()
        End If
    End Sub

    ''' <summary>
    ''' On OK both source paths are replaced; on Cancel the current PathAndFileGespre3 is returned
    ''' unchanged.
    ''' </summary>
    Friend Function GetG3FileName() As String
        Dim retvalue As String = ""

        Dim dlg As New OpenFileDialog
        With dlg
            .Title = "Selezionare l'archivio Gespre 3"
            .Filter = "Archivio Gespre3 (Gespre.mdf)|*.mdf"
            .InitialDirectory = PathGespre3
            .FileName = ""

            If .ShowDialog() = DialogResult.OK Then
                PathAndFileGespre3 = .FileName
                ' The log path comes from the chosen file's name, so C:\Data\Gespre.mdf gives
                ' C:\Data\Gespre_log.LDF, and a renamed data file needs its log renamed the same
                ' way.
                PathAndFileGespre3LOG = Path.Combine(Path.GetDirectoryName(.FileName), _
                    Path.GetFileNameWithoutExtension(.FileName) & "_log.LDF")
            End If
        End With
        Return PathAndFileGespre3
    End Function

    ''' <summary>
    ''' Reads all customers from SQL Server into a typed table, copies every column except ID into
    ''' fresh rows of the same type, then inserts them into SQLite with one Update.
    ''' </summary>
    Private Function ImportClienti() As Boolean
        Dim retValue As Boolean = False
        Dim sdap As New SqlDataAdapter
        Dim sdapite As New SQLiteDataAdapter
        Dim scmd As New SqlCommand
        Dim scmdite As New SQLiteCommand

        scmd.Connection = cnnGEspre3
        scmd.CommandType = CommandType.Text

        scmdite.Connection = cnnGespre
        scmdite.CommandType = CommandType.Text

        Try
            'SQLServer Part
            Dim dt_SQLServer As New DSClienti.ClientiDataTable
            scmd.CommandText = "SELECT * FROM Clienti"
            sdap.SelectCommand = scmd
            sdap.Fill(dt_SQLServer)

            'SQLite Part
            scmdite.CommandText = "SELECT  * FROM Clienti"
            sdapite.SelectCommand = scmdite
            sdapite.InsertCommand = GetInsertCommandSQLite(sdapite, cnnGespre)
            Dim dt As New DSClienti.ClientiDataTable
            Dim row As DSClienti.ClientiRow
            Dim newrow As DSClienti.ClientiRow
            For Each row In dt_SQLServer
                newrow = dt.NewClientiRow
                For Each c As DataColumn In dt.Columns
                    ' ID is left unset so that SQLite assigns new keys instead of reusing the old
                    ' ones.
                    If c.ColumnName <> "ID" Then
                        ' Works only because source and target are the same typed table class, so
                        ' each column name exists on both sides.
                        newrow(c.ColumnName) = row.Item(c.ColumnName)
                    End If
                Next
                dt.Rows.Add(newrow)
            Next
            ' Every row is in the Added state, so three source customers produce three inserts
            ' through the generated insert command.
            sdapite.Update(dt)
            retValue = True
        Catch ex As Exception
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Copies estimates and their lines; each header is inserted on its own before its lines, and
    ''' the lines are linked to that new header.
    ''' </summary>
    Private Function ImportPreventivi() As Boolean
        Dim retValue As Boolean = False
        Dim sdap_P_P As New SqlDataAdapter
        Dim sdap_P_R As New SqlDataAdapter
        Dim sdapite_P_P As New SQLiteDataAdapter
        Dim sdapite_P_R As New SQLiteDataAdapter
        Dim scmd As New SqlCommand
        Dim scmdite_P_P As New SQLiteCommand
        Dim scmdite_P_R As New SQLiteCommand

        scmd.Connection = cnnGEspre3
        scmd.CommandType = CommandType.Text

        scmdite_P_P.Connection = cnnGespre
        scmdite_P_P.CommandType = CommandType.Text

        scmdite_P_R.Connection = cnnGespre
        scmdite_P_R.CommandType = CommandType.Text


        Try
            'SQLServer Part
            Dim dt_P_P_SQLServer As New DSPreventivo.PreventiviDataTable
            scmd.CommandText = "SELECT * FROM Preventivi"
            sdap_P_P.SelectCommand = scmd
            sdap_P_P.InsertCommand = GetInsertCommandSQL(sdap_P_P, cnnGEspre3)
            ' Both source tables are loaded fully into memory, and the lines are later matched to
            ' headers by their idPreventivo value.
            sdap_P_P.Fill(dt_P_P_SQLServer)

            Dim dt_P_R_SQLServer As New DSPreventivo.RighePreventiviDataTable
            scmd.CommandText = "SELECT * FROM RighePreventivi"
            sdap_P_R.SelectCommand = scmd
            sdap_P_R.InsertCommand = GetInsertCommandSQL(sdap_P_P, cnnGEspre3)
            sdap_P_R.Fill(dt_P_R_SQLServer)

            'SQLite Part
            Dim DSSQLite As New DSPreventivo
            scmdite_P_P.CommandText = "SELECT * FROM Preventivi"
            sdapite_P_P.SelectCommand = scmdite_P_P
            sdapite_P_P.InsertCommand = GetInsertCommandSQLite(sdapite_P_P, cnnGespre)

            scmdite_P_R.CommandText = "SELECT * FROM RighePreventivi"
            sdapite_P_R.SelectCommand = scmdite_P_R
            sdapite_P_R.InsertCommand = GetInsertCommandSQLite(sdapite_P_R, cnnGespre)

            Dim dt_P_P_SQLite As New DSPreventivo.PreventiviDataTable
            Dim dt_P_R_SQLite As New DSPreventivo.RighePreventiviDataTable

            Dim row As DSPreventivo.PreventiviRow
            Dim newrow As DSPreventivo.PreventiviRow
            ' For each source estimate: insert the header, then gather its lines from the
            ' in-memory source table and insert them pointing at the new header.
            For Each row In dt_P_P_SQLServer
                newrow = dt_P_P_SQLite.NewPreventiviRow
                For Each c As DataColumn In dt_P_P_SQLite.Columns
                    If c.ColumnName <> "ID" Then
                        newrow(c.ColumnName) = row.Item(c.ColumnName)
                    End If
                Next
                dt_P_P_SQLite.Rows.Add(newrow)
                ' Update marks rows it inserts as unchanged, so at the second estimate the table
                ' holds two rows but only the newly added one is sent.
                sdapite_P_P.Update(dt_P_P_SQLite)

                Dim r1 As DataRow()
                ' With a source estimate whose ID is 12 the filter is "idPreventivo=12", which
                ' picks only that estimate's lines.
                r1 = dt_P_R_SQLServer.Select("idPreventivo=" & row.ID)
                For Each r As DataRow In r1
                    Dim rownew As DSPreventivo.RighePreventiviRow
                    rownew = dt_P_R_SQLite.NewRighePreventiviRow
                    For Each c As DataColumn In dt_P_R_SQLite.Columns
                        If c.ColumnName = "idPreventivo" Then
                            ' The line takes newrow.ID, the value the new header row holds after
                            ' its Update, in place of the source key.
                            rownew(c.ColumnName) = newrow.ID
                        ElseIf c.ColumnName <> "ID" Then
                            rownew(c.ColumnName) = r.Item(c.ColumnName)
                        End If
                    Next
                    dt_P_R_SQLite.Rows.Add(rownew)
                Next
                ' Sends only the lines added for this estimate, because lines from earlier
                ' estimates were already inserted.
                sdapite_P_R.Update(dt_P_R_SQLite)
            Next

            retValue = True
        Catch ex As Exception
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Copies invoices and their lines following the same header-then-lines scheme as
    ''' ImportPreventivi, with idFattura as the link column.
    ''' </summary>
    Private Function ImportFatture() As Boolean
        Dim retValue As Boolean = False
        Dim sdap_F_F As New SqlDataAdapter
        Dim sdap_F_R As New SqlDataAdapter
        Dim sdapite_F_F As New SQLiteDataAdapter
        Dim sdapite_F_R As New SQLiteDataAdapter
        Dim scmd As New SqlCommand
        Dim scmdite_F_F As New SQLiteCommand
        Dim scmdite_F_R As New SQLiteCommand

        scmd.Connection = cnnGEspre3
        scmd.CommandType = CommandType.Text

        scmdite_F_F.Connection = cnnGespre
        scmdite_F_F.CommandType = CommandType.Text

        scmdite_F_R.Connection = cnnGespre
        scmdite_F_R.CommandType = CommandType.Text

        Try
            'SQLServer Part
            Dim dt_F_F_SQLServer As New DSFattura.FattureDataTable
            scmd.CommandText = "SELECT * FROM Fatture"
            sdap_F_F.SelectCommand = scmd
            sdap_F_F.InsertCommand = GetInsertCommandSQL(sdap_F_F, cnnGEspre3)
            sdap_F_F.Fill(dt_F_F_SQLServer)

            Dim dt_F_R_SQLServer As New DSFattura.FattureRigDataTable
            scmd.CommandText = "SELECT * FROM FattureRig"
            sdap_F_R.SelectCommand = scmd
            sdap_F_R.InsertCommand = GetInsertCommandSQL(sdap_F_F, cnnGEspre3)
            sdap_F_R.Fill(dt_F_R_SQLServer)

            'SQLite Part
            Dim DSSQLite As New DSFattura
            scmdite_F_F.CommandText = "SELECT * FROM Fatture"
            sdapite_F_F.SelectCommand = scmdite_F_F
            sdapite_F_F.InsertCommand = GetInsertCommandSQLite(sdapite_F_F, cnnGespre)

            scmdite_F_R.CommandText = "SELECT * FROM FattureRig"
            sdapite_F_R.SelectCommand = scmdite_F_R
            sdapite_F_R.InsertCommand = GetInsertCommandSQLite(sdapite_F_R, cnnGespre)

            Dim dt_F_F_SQLite As New DSFattura.FattureDataTable
            Dim dt_F_R_SQLite As New DSFattura.FattureRigDataTable

            Dim row As DSFattura.FattureRow
            Dim newrow As DSFattura.FattureRow
            For Each row In dt_F_F_SQLServer
                newrow = dt_F_F_SQLite.NewFattureRow
                For Each c As DataColumn In dt_F_F_SQLite.Columns
                    If c.ColumnName <> "ID" Then
                        newrow(c.ColumnName) = row.Item(c.ColumnName)
                    End If
                Next
                dt_F_F_SQLite.Rows.Add(newrow)
                ' The invoice header is written before its lines are built, so newrow.ID holds the
                ' value after the insert when the lines read it.
                sdapite_F_F.Update(dt_F_F_SQLite)

                Dim r1 As DataRow()
                ' Selects the lines of this source invoice by its old ID, for example
                ' "idFattura=5" for invoice 5.
                r1 = dt_F_R_SQLServer.Select("idFattura=" & row.ID)
                For Each r As DataRow In r1
                    Dim rownew As DSFattura.FattureRigRow
                    rownew = dt_F_R_SQLite.NewFattureRigRow
                    For Each c As DataColumn In dt_F_R_SQLite.Columns
                        If c.ColumnName = "idFattura" Then
                            ' The line points at the new invoice row's ID rather than the source
                            ' key.
                            rownew(c.ColumnName) = newrow.ID
                        ElseIf c.ColumnName <> "ID" Then
                            rownew(c.ColumnName) = r.Item(c.ColumnName)
                        End If
                    Next
                    dt_F_R_SQLite.Rows.Add(rownew)
                Next
                sdapite_F_R.Update(dt_F_R_SQLite)

            Next

            retValue = True
        Catch ex As Exception
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Copies declarations and their products using the same scheme, linked through
    ''' idDichiarazione.
    ''' </summary>
    Private Function ImportDichiarazioni() As Boolean
        Dim retValue As Boolean = False
        Dim sdap_D_D As New SqlDataAdapter
        Dim sdap_D_P As New SqlDataAdapter
        Dim sdapite_D_D As New SQLiteDataAdapter
        Dim sdapite_D_P As New SQLiteDataAdapter
        Dim scmd As New SqlCommand
        Dim scmdite_D_D As New SQLiteCommand
        Dim scmdite_D_P As New SQLiteCommand

        scmd.Connection = cnnGEspre3
        scmd.CommandType = CommandType.Text

        scmdite_D_D.Connection = cnnGespre
        scmdite_D_D.CommandType = CommandType.Text

        scmdite_D_P.Connection = cnnGespre
        scmdite_D_P.CommandType = CommandType.Text

        Try
            'SQLServer Part
            Dim dt_D_D_SQLServer As New DSDich.DichiarazioniDataTable
            scmd.CommandText = "SELECT * FROM Dichiarazioni"
            sdap_D_D.SelectCommand = scmd
            sdap_D_D.InsertCommand = GetInsertCommandSQL(sdap_D_D, cnnGEspre3)
            sdap_D_D.Fill(dt_D_D_SQLServer)

            Dim dt_D_P_SQLServer As New DSDich.DichProdottiDataTable
            scmd.CommandText = "SELECT * FROM DichProdotti"
            sdap_D_P.SelectCommand = scmd
            sdap_D_P.InsertCommand = GetInsertCommandSQL(sdap_D_D, cnnGEspre3)
            sdap_D_P.Fill(dt_D_P_SQLServer)

            'SQLite Part
            Dim DSSQLite As New DSDich
            scmdite_D_D.CommandText = "SELECT * FROM Dichiarazioni"
            sdapite_D_D.SelectCommand = scmdite_D_D
            sdapite_D_D.InsertCommand = GetInsertCommandSQLite(sdapite_D_D, cnnGespre)

            scmdite_D_P.CommandText = "SELECT * FROM DichProdotti"
            sdapite_D_P.SelectCommand = scmdite_D_P
            sdapite_D_P.InsertCommand = GetInsertCommandSQLite(sdapite_D_P, cnnGespre)

            Dim dt_D_D_SQLite As New DSDich.DichiarazioniDataTable
            Dim dt_D_P_SQLite As New DSDich.DichProdottiDataTable

            Dim row As DSDich.DichiarazioniRow
            Dim newrow As DSDich.DichiarazioniRow
            For Each row In dt_D_D_SQLServer
                newrow = dt_D_D_SQLite.NewDichiarazioniRow
                For Each c As DataColumn In dt_D_D_SQLite.Columns
                    If c.ColumnName <> "ID" Then
                        newrow(c.ColumnName) = row.Item(c.ColumnName)
                    End If
                Next
                dt_D_D_SQLite.Rows.Add(newrow)
                ' The declaration header is written before its product rows are built, so they
                ' read newrow.ID after the insert.
                sdapite_D_D.Update(dt_D_D_SQLite)

                Dim r1 As DataRow()
                ' Picks the product rows of this source declaration, for example
                ' "idDichiarazione=7" for declaration 7.
                r1 = dt_D_P_SQLServer.Select("idDichiarazione=" & row.ID)
                For Each r As DataRow In r1
                    Dim rownew As DSDich.DichProdottiRow
                    rownew = dt_D_P_SQLite.NewDichProdottiRow
                    For Each c As DataColumn In dt_D_P_SQLite.Columns
                        If c.ColumnName = "idDichiarazione" Then
                            ' The product row points at the new declaration row's ID rather than
                            ' the source key.
                            rownew(c.ColumnName) = newrow.ID
                        ElseIf c.ColumnName <> "ID" Then
                            rownew(c.ColumnName) = r.Item(c.ColumnName)
                        End If
                    Next
                    dt_D_P_SQLite.Rows.Add(rownew)
                Next
                sdapite_D_P.Update(dt_D_P_SQLite)

            Next

            retValue = True
        Catch ex As Exception
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Existing destination files are deleted first because File.Copy without the overwrite flag
    ''' throws if the target already exists; the data file and its log are copied together so the
    ''' attach finds both.
    ''' </summary>
    Private Function CopyFiles() As Boolean
        Dim retValue As Boolean = False
        Try
            If File.Exists(DestFileMDF) Then
                File.Delete(DestFileMDF)
            End If
            If File.Exists(DestFileLOG) Then
                File.Delete(DestFileLOG)
            End If
            File.Copy(PathAndFileGespre3, DestFileMDF)
            File.Copy(PathAndFileGespre3LOG, DestFileLOG)
        Catch ex As Exception
            ' Reports a failed delete or copy to the user; CopyData still goes on to try the
            ' connection.
            GeneralMsg("Impossibile eseguire l'operazione di copia dei dati da Gespre 3 a Gespre 4:" & vbCrLf & ex.Message)
        End Try
        Return retValue
    End Function

End Class
