' Copies customers, quotes, invoices and declarations, with their line rows, from a SQL Server
' database into the SQLite database reached through cnnGespre, but only when the source has data
' and the destination is empty. CopyData is the entry point: it checks both sides with
' SQLEX_HasData and SQLiteISEmpty, opens cnnGespre with a transaction and calls the four import
' steps in a fixed order. Each step fills typed tables from SQL Server, builds new rows with the
' ID column left unset, and writes them through SQLite data adapters. Child rows take the ID held
' by their new destination parent row. Close releases the SQL Server connection that CopyData
' leaves open.
Imports System.Data.SqlClient

''' <summary>
''' Holds one SQL Server connection for its whole life, built from the string given to New; the
''' SQLite side uses cnnGespre, which this class never creates.
''' </summary>
Public Class CopyDataFromSQLEXPR

    Dim cnnSQLEX As SqlConnection

    Public Sub New(SQLEXConnectionString As String)
        cnnSQLEX = New SqlConnection
        cnnSQLEX.ConnectionString = SQLEXConnectionString
    End Sub

    ''' <summary>
    ''' Returns True at the first of the four main tables that holds a row; for example, with
    ''' Clienti empty and Preventivi filled, the loop stops at the second table with True. Line
    ''' tables such as RighePreventivi are not checked.
    ''' </summary>
    Public Function SQLEX_HasData() As Boolean
        Dim result = False
        Dim tables() As String = {"Clienti", "Preventivi", "Fatture", "Dichiarazioni"}
        For Each itm In tables
            If HasTableRows_SQLEXPR(itm) Then
                result = True
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' The mirror of SQLEX_HasData on the SQLite side: True only when none of the four main tables
    ''' has a row, False at the first table that does.
    ''' </summary>
    Public Function SQLiteISEmpty() As Boolean
        Dim result = True
        Dim tables() As String = {"Clienti", "Preventivi", "Fatture", "Dichiarazioni"}
        For Each itm In tables
            If HasTableRows_SQLite(itm) Then
                result = False
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Runs a full SELECT only to read HasRows, so the answer is whether the table has at least one
    ''' row. The table name is joined straight into the SQL text, so callers pass only the fixed
    ''' names above.
    ''' </summary>
    Private Function HasTableRows_SQLEXPR(TableName As String) As Boolean
        Dim result = False
        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnSQLEX
        cmd.CommandText = "SELECT * FROM " & TableName
        SQLConnectionOpen(cnnSQLEX)
        Dim rdr = cmd.ExecuteReader
        result = rdr.HasRows
        rdr.Close()
        cmd = Nothing
        SQLConnectionClose(cnnSQLEX)
        Return result
    End Function

    ''' <summary>
    ''' Same check as HasTableRows_SQLEXPR, run against cnnGespre with the SQLite open and close
    ''' helpers around the read.
    ''' </summary>
    Private Function HasTableRows_SQLite(TableName As String) As Boolean
        Dim result = False
        Dim cmd As New SQLite.SQLiteCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnnGespre
        cmd.CommandText = "SELECT * FROM " & TableName
        SQLiteConnectionOpen(cnnGespre)
        Dim rdr = cmd.ExecuteReader
        result = rdr.HasRows
        rdr.Close()
        cmd = Nothing
        SQLiteConnectionClose(cnnGespre)
        Return result
    End Function

    ''' <summary>
    ''' False means that the copy did not run because of the guard. A failed import step rolls back
    ''' the whole copy and passes its error on.
    ''' </summary>
    Public Function CopyData() As Boolean
        ' Stays False when the guard fails, so a caller gets False both when the source is empty
        ' and when the destination already holds data.
        Dim result = False
        Try
            ' Opened here and still open on return, even after an exception; Close must run before
            ' CopyData is called again, because Open on an already open SqlConnection throws
            ' InvalidOperationException.
            cnnSQLEX.Open()
            ' And, not AndAlso, so SQLiteISEmpty runs even when the source is empty. The copy
            ' happens only when the source has rows and the destination has none, which keeps a
            ' second run from duplicating records.
            If SQLEX_HasData() And SQLiteISEmpty() Then
                SQLiteConnectionOpen(cnnGespre)
                Dim tx = cnnGespre.BeginTransaction()
                Try
                    result = ImportClienti()
                    ' The order is customers, quotes, invoices, declarations. Each step runs only
                    ' if the previous one returned True, and all steps share one transaction that
                    ' is rolled back when a step fails.
                    If result Then result = ImportPreventivi()
                    If result Then result = ImportFatture()
                    If result Then result = ImportDichiarazioni()
                    ' Commits only when every step returned True; the Finally closes cnnGespre
                    ' whichever way the block ends.
                    If result Then tx.Commit() Else tx.Rollback()
                Catch ex As Exception
                    ' Rollback happens before the exception is passed up, and the outer Catch
                    ' hands it on to the caller unchanged in type.
                    tx.Rollback()
                    Throw ex
                Finally
                    SQLiteConnectionClose(cnnGespre)
                End Try
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Calling this when the connection is already closed does nothing.
    ''' </summary>
    Public Sub Close()
        If cnnSQLEX.State = ConnectionState.Open Then cnnSQLEX.Close()
    End Sub

    ''' <summary>
    ''' Reads all customers into a typed table, copies each row into a fresh table of the same type
    ''' and inserts them all with one Update. It returns True or throws; it has no path that returns
    ''' False.
    ''' </summary>
    Private Function ImportClienti() As Boolean
        Dim result = False
        Dim daSQLEX As New SqlDataAdapter
        Dim daSQLite As New SQLite.SQLiteDataAdapter

        Dim ClientiSQLCmd As New SqlCommand
        Dim ClientiSQLiteCmd As New SQLite.SQLiteCommand

        ClientiSQLCmd.Connection = cnnSQLEX
        ClientiSQLCmd.CommandType = CommandType.Text

        ClientiSQLiteCmd.Connection = cnnGespre
        ClientiSQLiteCmd.CommandType = CommandType.Text

        Try
            Dim dtSource As New DSClienti.ClientiDataTable
            ClientiSQLCmd.CommandText = "SELECT * FROM Clienti"
            daSQLEX.SelectCommand = ClientiSQLCmd
            daSQLEX.Fill(dtSource)

            ClientiSQLiteCmd.CommandText = "SELECT  * FROM Clienti"
            daSQLite.SelectCommand = ClientiSQLiteCmd
            ' GetInsertCommandSQLite builds the insert from this adapter and cnnGespre; Update
            ' uses it for each row in Added state.
            daSQLite.InsertCommand = GetInsertCommandSQLite(daSQLite, cnnGespre)

            Dim dtDest As New DSClienti.ClientiDataTable
            For Each SrcRow As DSClienti.ClientiRow In dtSource
                'Creo una riga nuova da inserire come copia
                Dim DestRow As DSClienti.ClientiRow = dtDest.NewClientiRow
                For Each col As DataColumn In dtDest.Columns
                    ' Both tables are DSClienti, so every column name exists on both sides; ID is
                    ' skipped so the source key is not carried over.
                    If col.ColumnName <> "ID" Then DestRow(col.ColumnName) = SrcRow(col.ColumnName)
                Next
                dtDest.Rows.Add(DestRow)
            Next
            ' Rows added through Rows.Add are in Added state, so this single call inserts every
            ' copied customer.
            daSQLite.Update(dtDest)
            result = True
        Catch ex As Exception
            Throw
        End Try
        ' Any exception inside the Try is passed on to CopyData, which rolls back the whole copy.
        Return result
    End Function

    ''' <summary>
    ''' Copies quotes and their lines. Both source tables are filled up front. Then, for each quote,
    ''' the header is inserted first and its lines follow, pointing at the new header instead of the
    ''' source one.
    ''' </summary>
    Private Function ImportPreventivi() As Boolean
        Dim result = False
        Dim daPrevSQLEX As New SqlDataAdapter
        Dim daPrevRigSQLEX As New SqlDataAdapter
        Dim daPrevSQLite As New SQLite.SQLiteDataAdapter
        Dim daPrevRigSQLite As New SQLite.SQLiteDataAdapter

        Dim PrevSQLCmd As New SqlCommand
        Dim PrevSQLiteCmd As New SQLite.SQLiteCommand
        Dim PrevRigSQLiteCmd As New SQLite.SQLiteCommand

        PrevSQLCmd.Connection = cnnSQLEX
        PrevSQLCmd.CommandType = CommandType.Text

        PrevSQLiteCmd.Connection = cnnGespre
        PrevSQLiteCmd.CommandType = CommandType.Text

        PrevRigSQLiteCmd.Connection = cnnGespre
        PrevRigSQLiteCmd.CommandType = CommandType.Text

        Try
            Dim dsPrev As DSPreventivo
            Dim dtPrevSource As New DSPreventivo.PreventiviDataTable
            PrevSQLCmd.CommandText = "SELECT * FROM Preventivi"
            daPrevSQLEX.SelectCommand = PrevSQLCmd
            daPrevSQLEX.InsertCommand = GetInsertCommandSQL(daPrevSQLEX, cnnSQLEX)
            daPrevSQLEX.Fill(dtPrevSource)

            Dim dtPrevRigSource As New DSPreventivo.RighePreventiviDataTable
            ' The same command object is reused for the line table; the quote Fill has already
            ' finished, so changing CommandText does not affect it.
            PrevSQLCmd.CommandText = "SELECT * FROM RighePreventivi"
            daPrevRigSQLEX.SelectCommand = PrevSQLCmd
            daPrevRigSQLEX.InsertCommand = GetInsertCommandSQL(daPrevSQLEX, cnnSQLEX)
            daPrevRigSQLEX.Fill(dtPrevRigSource)


            dsPrev = New DSPreventivo
            PrevSQLiteCmd.CommandText = "SELECT * FROM Preventivi"
            daPrevSQLite.SelectCommand = PrevSQLiteCmd
            daPrevSQLite.InsertCommand = GetInsertCommandSQLite(daPrevSQLite, cnnGespre)

            PrevRigSQLiteCmd.CommandText = "SELECT * FROM RighePreventivi"
            daPrevRigSQLite.SelectCommand = PrevRigSQLiteCmd
            daPrevRigSQLite.InsertCommand = GetInsertCommandSQLite(daPrevRigSQLite, cnnGespre)

            Dim dtPrevDest As New DSPreventivo.PreventiviDataTable
            Dim dtPrevRigDest As New DSPreventivo.RighePreventiviDataTable
            For Each SrcRow As DSPreventivo.PreventiviRow In dtPrevSource

                '------------- INSERISCO PREVENTIVO --------------------------------------------
                Dim DestRow As DSPreventivo.PreventiviRow = dtPrevDest.NewPreventiviRow
                For Each col As DataColumn In dtPrevDest.Columns
                    If col.ColumnName <> "ID" Then DestRow(col.ColumnName) = SrcRow(col.ColumnName)
                Next
                dtPrevDest.Rows.Add(DestRow)
                ' Update runs once per quote so the header is written before its lines are built.
                ' Rows sent on earlier passes were accepted by the adapter and are not inserted
                ' again; only the row just added is new.
                daPrevSQLite.Update(dtPrevDest)

                '--------------- INSERISCO RIGHE PREVENTIVO-------------------------------------
                'DestRow è la nuova riga preventivo inserita

                'estraggo dalla tabella righe tutte e sole quelle che appartengono a questo preventivo
                Dim pRighe() As DataRow = dtPrevRigSource.Select("idPreventivo=" & SrcRow.ID)

                For Each SrcRigheRow As DataRow In pRighe
                    Dim DestRigheRow As DSPreventivo.RighePreventiviRow = dtPrevRigDest.NewRighePreventiviRow
                    For Each col As DataColumn In dtPrevRigDest.Columns
                        If col.ColumnName = "idPreventivo" Then
                            ' The link takes DestRow.ID as it stands after the header's Update,
                            ' not the source ID; for example, lines of source quote 7 whose copy
                            ' holds ID 3 get idPreventivo 3.
                            DestRigheRow(col.ColumnName) = DestRow.ID
                        Else
                            If col.ColumnName <> "ID" Then DestRigheRow(col.ColumnName) = SrcRigheRow(col.ColumnName)
                        End If
                    Next
                    dtPrevRigDest.Rows.Add(DestRigheRow)
                Next

                ' Sends only this quote's new lines; lines from earlier quotes were accepted on
                ' earlier passes.
                daPrevRigSQLite.Update(dtPrevRigDest)

            Next

            ' Reached only when every quote and line was written; any failure leaves through Throw
            ' instead.
            result = True
        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same pattern as ImportPreventivi for invoices and their FattureRig lines, linked through
    ''' idFattura.
    ''' </summary>
    Private Function ImportFatture() As Boolean
        Dim result = False
        Dim daFattSQLEX As New SqlDataAdapter
        Dim daFattRigSQLEX As New SqlDataAdapter
        Dim daFattSQLite As New SQLite.SQLiteDataAdapter
        Dim daFattRigSQLite As New SQLite.SQLiteDataAdapter

        Dim FattSQLCmd As New SqlCommand
        Dim FattSQLiteCmd As New SQLite.SQLiteCommand
        Dim FattRigSQLiteCmd As New SQLite.SQLiteCommand

        FattSQLCmd.Connection = cnnSQLEX
        FattSQLCmd.CommandType = CommandType.Text

        FattSQLiteCmd.Connection = cnnGespre
        FattSQLiteCmd.CommandType = CommandType.Text

        FattRigSQLiteCmd.Connection = cnnGespre
        FattRigSQLiteCmd.CommandType = CommandType.Text

        Try
            Dim dsFatt As DSFattura
            Dim dtFattSource As New DSFattura.FattureDataTable
            FattSQLCmd.CommandText = "SELECT * FROM Fatture"
            daFattSQLEX.SelectCommand = FattSQLCmd
            daFattSQLEX.InsertCommand = GetInsertCommandSQL(daFattSQLEX, cnnSQLEX)
            daFattSQLEX.Fill(dtFattSource)

            Dim dtFattRigSource As New DSFattura.FattureRigDataTable
            FattSQLCmd.CommandText = "SELECT * FROM FattureRig"
            daFattRigSQLEX.SelectCommand = FattSQLCmd
            daFattRigSQLEX.InsertCommand = GetInsertCommandSQL(daFattSQLEX, cnnSQLEX)
            daFattRigSQLEX.Fill(dtFattRigSource)


            dsFatt = New DSFattura
            FattSQLiteCmd.CommandText = "SELECT * FROM Fatture"
            daFattSQLite.SelectCommand = FattSQLiteCmd
            daFattSQLite.InsertCommand = GetInsertCommandSQLite(daFattSQLite, cnnGespre)

            FattRigSQLiteCmd.CommandText = "SELECT * FROM FattureRig"
            daFattRigSQLite.SelectCommand = FattRigSQLiteCmd
            daFattRigSQLite.InsertCommand = GetInsertCommandSQLite(daFattRigSQLite, cnnGespre)

            Dim dtFattDest As New DSFattura.FattureDataTable
            Dim dtFattRigDest As New DSFattura.FattureRigDataTable
            For Each SrcRow As DSFattura.FattureRow In dtFattSource

                '------------- INSERISCO FATTURA --------------------------------------------
                Dim DestRow As DSFattura.FattureRow = dtFattDest.NewFattureRow
                For Each col As DataColumn In dtFattDest.Columns
                    If col.ColumnName <> "ID" Then DestRow(col.ColumnName) = SrcRow(col.ColumnName)
                Next
                dtFattDest.Rows.Add(DestRow)
                ' One Update per invoice, so the header exists in SQLite before its lines are
                ' copied.
                daFattSQLite.Update(dtFattDest)

                '--------------- INSERISCO RIGHE FATTURA-------------------------------------
                'DestRow è la nuova riga fattura inserita

                'estraggo dalla tabella righe tutte e sole quelle che appartengono a questa fattura
                Dim pRighe() As DataRow = dtFattRigSource.Select("idFattura=" & SrcRow.ID)

                For Each SrcRigheRow As DataRow In pRighe
                    Dim DestRigheRow As DSFattura.FattureRigRow = dtFattRigDest.NewFattureRigRow
                    For Each col As DataColumn In dtFattRigDest.Columns
                        If col.ColumnName = "idFattura" Then
                            ' The line points at the destination invoice through DestRow.ID
                            ' instead of keeping the source invoice ID.
                            DestRigheRow(col.ColumnName) = DestRow.ID
                        Else
                            If col.ColumnName <> "ID" Then DestRigheRow(col.ColumnName) = SrcRigheRow(col.ColumnName)
                        End If
                    Next
                    dtFattRigDest.Rows.Add(DestRigheRow)
                Next

                ' Inserts only the lines added for the current invoice.
                daFattRigSQLite.Update(dtFattRigDest)

            Next

            ' Set only after every invoice and its lines went through; errors are rethrown to
            ' CopyData.
            result = True
        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same pattern again for declarations and their product rows in DichProdotti, linked through
    ''' idDichiarazione; it runs last in CopyData.
    ''' </summary>
    Private Function ImportDichiarazioni() As Boolean
        Dim result = False
        Dim daDichSQLEX As New SqlDataAdapter
        Dim daDichRigSQLEX As New SqlDataAdapter
        Dim daDichSQLite As New SQLite.SQLiteDataAdapter
        Dim daDichRigSQLite As New SQLite.SQLiteDataAdapter

        Dim DichSQLCmd As New SqlCommand
        Dim DichSQLiteCmd As New SQLite.SQLiteCommand
        Dim DichRigSQLiteCmd As New SQLite.SQLiteCommand

        DichSQLCmd.Connection = cnnSQLEX
        DichSQLCmd.CommandType = CommandType.Text

        DichSQLiteCmd.Connection = cnnGespre
        DichSQLiteCmd.CommandType = CommandType.Text

        DichRigSQLiteCmd.Connection = cnnGespre
        DichRigSQLiteCmd.CommandType = CommandType.Text

        Try
            Dim dsDich As DSDich
            Dim dtDichSource As New DSDich.DichiarazioniDataTable
            DichSQLCmd.CommandText = "SELECT * FROM Dichiarazioni"
            daDichSQLEX.SelectCommand = DichSQLCmd
            daDichSQLEX.InsertCommand = GetInsertCommandSQL(daDichSQLEX, cnnSQLEX)
            daDichSQLEX.Fill(dtDichSource)

            Dim dtDichRigSource As New DSDich.DichProdottiDataTable
            DichSQLCmd.CommandText = "SELECT * FROM DichProdotti"
            daDichRigSQLEX.SelectCommand = DichSQLCmd
            daDichRigSQLEX.InsertCommand = GetInsertCommandSQL(daDichSQLEX, cnnSQLEX)
            daDichRigSQLEX.Fill(dtDichRigSource)


            dsDich = New DSDich
            DichSQLiteCmd.CommandText = "SELECT * FROM Dichiarazioni"
            daDichSQLite.SelectCommand = DichSQLiteCmd
            daDichSQLite.InsertCommand = GetInsertCommandSQLite(daDichSQLite, cnnGespre)

            DichRigSQLiteCmd.CommandText = "SELECT * FROM DichProdotti"
            daDichRigSQLite.SelectCommand = DichRigSQLiteCmd
            daDichRigSQLite.InsertCommand = GetInsertCommandSQLite(daDichRigSQLite, cnnGespre)

            Dim dtDichDest As New DSDich.DichiarazioniDataTable
            Dim dtDichRigDest As New DSDich.DichProdottiDataTable
            For Each SrcRow As DSDich.DichiarazioniRow In dtDichSource

                '------------- INSERISCO DICHIARAZIONE --------------------------------------------
                Dim DestRow As DSDich.DichiarazioniRow = dtDichDest.NewDichiarazioniRow
                For Each col As DataColumn In dtDichDest.Columns
                    If col.ColumnName <> "ID" Then DestRow(col.ColumnName) = SrcRow(col.ColumnName)
                Next
                dtDichDest.Rows.Add(DestRow)
                ' The declaration is written before its products so their link can use DestRow.ID.
                daDichSQLite.Update(dtDichDest)

                '--------------- INSERISCO PRODOTTI DICHIARAZIONE-------------------------------------
                'DestRow è la nuova riga dichiarazione inserita

                'estraggo dalla tabella prodotti tutte e sole le righe che appartengono a questa dichiarazione
                Dim pRighe() As DataRow = dtDichRigSource.Select("idDichiarazione=" & SrcRow.ID)

                For Each SrcRigheRow As DataRow In pRighe
                    Dim DestRigheRow As DSDich.DichProdottiRow = dtDichRigDest.NewDichProdottiRow
                    For Each col As DataColumn In dtDichRigDest.Columns
                        If col.ColumnName = "idDichiarazione" Then
                            ' Products are relinked to the destination declaration through
                            ' DestRow.ID, not the source key.
                            DestRigheRow(col.ColumnName) = DestRow.ID
                        Else
                            If col.ColumnName <> "ID" Then DestRigheRow(col.ColumnName) = SrcRigheRow(col.ColumnName)
                        End If
                    Next
                    dtDichRigDest.Rows.Add(DestRigheRow)
                Next

                ' Sends only the products added for the current declaration; earlier ones are
                ' already accepted.
                daDichRigSQLite.Update(dtDichRigDest)

            Next

            ' True here means every declaration and product was written; any failure is rethrown
            ' instead.
            result = True
        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

End Class
