''' <summary>
''' Reads the database schema release number and applies pending upgrade scripts, and also declares
''' two enumerations: colour choices and document child kinds. CheckDB reads the single row of the
''' Release table and stores it in the shared DBRelease. If the read throws, it creates the table
''' seeded with 0; then, while the release is 0, it runs UpdateToRelease1. The constructor opens a
''' log writer beside the executable, and CheckDB closes it on its normal exits, so WriteLogFile
''' cannot be used on the same instance after CheckDB.
''' </summary>
Public Class UpdateRelease
    Private LogFile As String = ""
    Private FS As System.IO.FileStream
    Private SW As System.IO.StreamWriter

    Public Sub New()
        LogFile = AddSlash(Application.StartupPath) & "UpdateDB.log"
        FS = New System.IO.FileStream(LogFile, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
        SW = New System.IO.StreamWriter(FS)
    End Sub

    Private Sub WriteLogFile(ByVal Text As String)
        ' Prefixes the current short date and time, giving lines like "<date> - <time> - text".
        Text = Now.ToShortDateString & " - " & Now.ToShortTimeString & " - " & Text
        SW.WriteLine(Text)
    End Sub

    Public Sub CheckDB()
        Dim CreateRelease As Integer = 0
        Dim cmd As New SQLite.SQLiteCommand

        cmd.Connection = cnnGespre
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "SELECT Number FROM Release"
        Dim da As New SQLite.SQLiteDataAdapter
        Dim dt As New DataTable

        da.SelectCommand = cmd
        Try
            SQLiteConnectionOpen(cnnGespre)
            da.Fill(dt)
        Catch ex As Exception
            ' A failed read is taken to mean the table is missing, so it is created and seeded
            ' with 0 in one batch on the same command.
            cmd.CommandText = "CREATE TABLE Release (Number Int);INSERT INTO Release(Number) VALUES(0);"
            Try
                cmd.ExecuteNonQuery()
                ' Marks a fresh table, so the empty DataTable is not mistaken for an existing
                ' empty table below.
                CreateRelease = 1
            Catch ex2 As Exception
                GeneralMsg("Errore nel tentativo di creazione della tabella Release: " & ex2.Message)
                SQLiteConnectionClose(cnnGespre)
                SW.Close()
                Exit Sub
            End Try
        End Try
        ' Three cases: an existing but empty table gets a 0 row, an existing row sets DBRelease,
        ' and a just-created table leaves DBRelease unchanged.
        If dt.Rows.Count = 0 And CreateRelease = 0 Then
            cmd.CommandText = "INSERT INTO Release(Number) VALUES(0)"
            cmd.ExecuteNonQuery()
        ElseIf CreateRelease = 0 Then
            DBRelease = CInt(dt.Rows(0)("Number"))
        End If

        '*********** LISTA AGGIORNAMENTI RIFERITI AL NUMBER DI RELEASE
        '****** Cascade del riferimento del preventivo testata dalle dichiarazioni intestazione *******
        If DBRelease = 0 AndAlso UpdateToRelease1() Then
            ' Raised only when the script succeeded; otherwise the stored number stays as it was
            ' and the update is attempted again on the next check.
            DBRelease = 1
        End If


        SQLiteConnectionClose(cnnGespre)
        SW.Close()
    End Sub

    Private Function UpdateToRelease1() As Boolean
        Dim OK As Boolean = False
        Dim cmd As New SQLite.SQLiteCommand

        cmd.Connection = cnnGespre
        cmd.CommandType = CommandType.Text
        ' The release update is appended to the resource script, so it runs only if the preceding
        ' statements in the batch ran without error.
        cmd.CommandText = My.Resources.AddCascade_Prev_Fatt & " UPDATE Release SET Number = 1;"
        Try
            SQLiteConnectionOpen(cnnGespre)
            cmd.ExecuteNonQuery()
            OK = True
        Catch ex2 As Exception
            GeneralMsg("Errore nel tentativo di esecuzione dell'aggiornamento database alla release 1: " & ex2.Message)
        Finally
            SQLiteConnectionClose(cnnGespre)
        End Try

        Return OK
    End Function

End Class

Public Enum AvailableColors
    Unknown
    System
    Gold
    Green
    Blue
    Purple
    Aqua
    Azure
End Enum
Public Enum ChildTypes
    Preventivo
    Preventivi
    Ordine
    Ordini
    Dichiarazione
    Dichiarazioni
    Fattura
    Fatture
    Clienti
    ListinoValnono
End Enum
