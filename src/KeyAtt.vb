' Stores the company record in the Azienda table and checks its activation key. UpdateAzienda
' replaces the table contents with values from a DataRow, and RegistraKey calls it and then hands
' the same row to ChkKeyAtt.CheckKeyAtt. CheckAttivation instead reads a '#'-separated key file
' next to the executable, writes its ten fields into Azienda, reads the table back and validates
' the row. All three work on the shared connection MainMod.cnnGespre, opening and closing it
' through the DeltaLib helpers.
Imports System.Data.Sqlite
Imports System.Text.RegularExpressions
Imports System.IO

Class KeyAtt

    ''' <summary>
    ''' Deletes every row and then inserts one. If the insert fails after the delete, the table is
    ''' left empty and the error is only shown as a message, not rethrown.
    ''' </summary>
    Friend Sub UpdateAzienda(ByVal Dr As DataRow)

        Dim Cmd As New SQLiteCommand

        Cmd.CommandType = CommandType.Text
        Cmd.Connection = MainMod.cnnGespre
        Cmd.CommandText = "DELETE FROM Azienda"

        Try
            DeltaLib.SQLiteConnectionOpen(MainMod.cnnGespre)
            Cmd.ExecuteNonQuery()

            Cmd.CommandText = "INSERT INTO Azienda(Denominazione, Indirizzo, Citta, Provincia, CAP, CodiceFiscale, IVA, Telefono,  Email, Fax, RichiesteAttivazione, KeyAtt) VALUES(" _
                                                          & "@Denominazione, @Indirizzo, @Citta, @Provincia, @CAP, @CodiceFiscale, @IVA, @Telefono, @Email, @Fax, @RichiesteAttivazione, @KeyAtt)"
            Cmd.Parameters.AddWithValue("@Denominazione", Dr("Denominazione").ToString)
            Cmd.Parameters.AddWithValue("@Indirizzo", Dr("Indirizzo").ToString)
            Cmd.Parameters.AddWithValue("@Citta", Dr("Citta").ToString)
            Cmd.Parameters.AddWithValue("@Provincia", Dr("Provincia").ToString)
            Cmd.Parameters.AddWithValue("@CAP", Dr("CAP").ToString)
            Cmd.Parameters.AddWithValue("@CodiceFiscale", Dr("CodiceFiscale").ToString)
            Cmd.Parameters.AddWithValue("@IVA", Dr("IVA").ToString)
            Cmd.Parameters.AddWithValue("@Telefono", Dr("Telefono").ToString)
            Cmd.Parameters.AddWithValue("@Email", Dr("email").ToString)
            Cmd.Parameters.AddWithValue("@Fax", Dr("fax").ToString)
            ' This value goes in as the raw column value, while every other parameter is converted
            ' with ToString first.
            Cmd.Parameters.AddWithValue("@RichiesteAttivazione", Dr("RichiesteAttivazione"))
            Cmd.Parameters.AddWithValue("@KeyAtt", Dr("KeyAtt").ToString)

            Cmd.ExecuteNonQuery()

            DeltaLib.SQLiteConnectionClose(MainMod.cnnGespre)

        Catch ex As Exception
            DeltaLib.GeneralMsg(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The result comes only from CheckKeyAtt. UpdateAzienda handles its own errors, so the check
    ''' runs on the row even when saving it failed.
    ''' </summary>
    Friend Function RegistraKey(ByVal dr As DataRow) As Boolean

        UpdateAzienda(dr)
        Dim chk As New ChkKeyAtt

        If chk.CheckKeyAtt(dr) Then
            Return True
        Else
            Return False
        End If

    End Function

    Friend Function CheckAttivation() As Boolean
        Dim a() As String
        Dim i As Integer
        Dim dr As DataRow
        Dim dt As DataTable
        ' Matches one or two single quotes, so replacing each match with two turns a'b into a''b
        ' and leaves an already doubled '' unchanged.
        Dim rex As New Regex("''?")
        Dim result As Boolean = False
        Dim SQLiteCmd As SQLiteCommand
        Dim da As SQLiteDataAdapter

        dt = New DataTable
        da = New SQLiteDataAdapter
        SQLiteCmd = New SQLiteCommand

        Dim FileKey As String = ""
        If File.Exists(Application.StartupPath & "\Gespre30.key") Then
            FileKey = File.ReadAllText(Application.StartupPath & "\Gespre30.key")
        End If

        Try

            a = Split(FileKey, "#")

            ' Any other count, including a missing file, skips all writes and the result stays
            ' False. The ten parts are read in order as IVA, Denominazione, Indirizzo, Citta, CAP,
            ' Provincia, CodiceFiscale, Telefono, Email and KeyAtt.
            If a.Length = 10 Then

                For i = 0 To a.Length - 1
                    a(i) = rex.Replace(a(i), "''")
                Next i

                SQLiteCmd.CommandType = CommandType.Text
                SQLiteCmd.Connection = MainMod.cnnGespre


                ' An empty IVA decides between inserting a first row and updating. The UPDATE has
                ' no WHERE clause, so it rewrites every row in the table.
                Dim IVA As String = ExecuteScalarSQL("SELECT IVA FROM Azienda", MainMod.cnnGespre, String.Empty)

                If IVA = String.Empty Then
                    SQLiteCmd.CommandText = String.Format("INSERT INTO Azienda(IVA,Denominazione,Indirizzo,Citta,CAP,Provincia,CodiceFiscale,Telefono,Email,KeyAtt)" &
                                                               " VALUES('{0}', '{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')", a(0), a(1), a(2), a(3), a(4), a(5), a(6), a(7), a(8), a(9))
                Else

                    SQLiteCmd.CommandText = String.Format("UPDATE Azienda SET IVA='{0}', Denominazione='{1}',Indirizzo='{2}',Citta='{3}',CAP='{4}',Provincia='{5}',CodiceFiscale='{6}',Telefono='{7}',Email='{8}',KeyAtt='{9}'", a(0), a(1), a(2), a(3), a(4), a(5), a(6), a(7), a(8), a(9))
                End If

                SQLiteConnectionOpen(MainMod.cnnGespre)
                SQLiteCmd.ExecuteNonQuery()

                SQLiteCmd.CommandText = "SELECT * FROM Azienda"
                SQLiteConnectionOpen(MainMod.cnnGespre)
                da.SelectCommand = SQLiteCmd
                da.Fill(dt)

                With dt

                    ' Validation runs only when the table holds exactly one row. With zero or
                    ' several rows the result stays False.
                    If .Rows.Count = 1 Then

                        dr = dt.Rows(0)

                        If dr("KeyAtt") IsNot Nothing Then
                            Dim chk As New ChkKeyAtt
                            If chk.CheckKeyAtt(dr) Then
                                result = True
                            End If
                        End If

                    End If

                End With

            End If

        Catch ex As Exception
            GeneralMsg("Errore generale: " & ex.Message)
        Finally
            ' Runs on success and on error alike, so the shared connection is closed even when an
            ' exception was shown.
            SQLiteConnectionClose(MainMod.cnnGespre)
            SQLiteCmd = Nothing
            dr = Nothing
            dt = Nothing
            da = Nothing
        End Try

        Return result

    End Function


End Class
'DI
