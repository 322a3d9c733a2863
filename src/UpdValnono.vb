Imports System.IO
Imports System.IO.Path
Imports System.Net
Imports System.Threading

Public Class UpdValnono

    ''' <summary>
    ''' Local update: the user picks a file, then Aggiorna swaps it in. Buttons stay disabled and
    ''' the wait cursor stays on until Finally, whatever happens. A cancelled or rejected dialog
    ''' returns an empty name, and then nothing else runs.
    ''' </summary>
    Private Sub btnUpdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdFile.Click
        EnableButtons(False)
        WaitCursor(True)
        txtMsg.Text = ""
        txtMsg.Refresh()
        txtMsg.Visible = True
        Try
            Dim fileUpd As String = GetFileName()
            If fileUpd <> "" Then
                txtMsg.Text = "Attendere: aggiornamento in corso..."
                If Aggiorna(fileUpd) = True Then
                    txtMsg.AppendText(ControlChars.NewLine & "Aggiornamento terminato correttamente.")
                    GeneralMsg("Aggiornamento terminato correttamente.")
                Else
                    MsgBox("ATTENZIONE: l'aggiornamento NON è stato eseguito.")
                End If
            End If
        Catch ex As Exception
            GeneralMsg("ATTENZIONE: l'aggiornamento NON è stato eseguito.")
        Finally
            EnableButtons(True)
            WaitCursor(False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the chosen full path, or an empty string when the dialog is cancelled or the name
    ''' fails the check. An accepted name has 12 characters, starts with IR and has .MD_ at
    ''' positions 8 to 11, e.g. IRab1234.MD_. The folder of an accepted file is saved in the
    ''' configuration and is the starting folder next time.
    ''' </summary>
    Private Function GetFileName() As String
        Dim fInfo As String = ""
        Dim oFN As String = ""

        With OpenFileDialog1
            .CheckFileExists = True
            .ShowReadOnly = False
            .DefaultExt = ".MD_"
            .Filter = "Aggiornamento listino ValnoNo-Melmetro (IR*.md_)|IR*.md_;IR*.MD_"
            .InitialDirectory = CfgValues.GetValueString("DirUpdValnono", "")
            .Title = "Apri aggiornamento listino  ValnoNo-Melmetro"
            .FileName = ""
            If .ShowDialog() = DialogResult.OK Then
                fInfo = .FileName
                oFN = System.IO.Path.GetFileName(.FileName)
                'Controllo ulteriore (non adatto al gestionale):
                If oFN.Length <> 12 OrElse oFN.ToUpper.Substring(0, 2) <> "IR" OrElse _
                    oFN.ToUpper.Substring(8, 4) <> ".MD_" Then
                    MsgBox("Il file scelto non è un nome di aggiornamento listino ValnoNo-Melmetro.", MsgBoxStyle.Information)
                    fInfo = ""
                Else
                    CfgValues.SetValueString("DirUpdValnono", System.IO.Path.GetDirectoryName(fInfo))
                End If
            End If
        End With
        Return fInfo
    End Function

    ''' <summary>
    ''' Online update in three steps: ask the server for authorization, download the file it names
    ''' into the temp folder, then hand that local copy to Aggiorna. The request carries the VAT
    ''' number and name from Azienda and times out after 30 seconds. Web errors and any other
    ''' exception are both written to txtMsg and shown in a message box.
    ''' </summary>
    Private Sub btnUpdWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdWeb.Click
        Dim checkOk As String
        Dim dataStream As Stream
        Dim dataReader As StreamReader
        Dim ip As String = ""
        EnableButtons(False)
        WaitCursor(True)
        txtMsg.Text = ""
        txtMsg.Refresh()
        txtMsg.Visible = True
        Try
            '   Verifica autorizzazione
            txtMsg.Text = "Richiesta autorizzazione in corso..."
            Dim myWebRequest As System.Net.WebRequest = System.Net.WebRequest.Create( _
                "http://www.valnono.example/GesPre/GspDwn.asp?UCD=YOUR_CLIENT_CODE&SKY=YOUR_SERVICE_KEY&IDK=" & _
                Azienda.IVA & "&IRS=" & Azienda.Denominazione)
            myWebRequest.Timeout = 30000
            Dim myWebResponse As System.Net.WebResponse = myWebRequest.GetResponse
            dataStream = myWebResponse.GetResponseStream()
            dataReader = New StreamReader(dataStream)
            ip = dataReader.ReadToEnd
            checkOk = ""
            dataReader.Close()
            myWebResponse.Close()
            ' The reply must contain both OK: and .lsf. Otherwise it is shown to the user, and
            ' Exit Try goes straight to Finally.
            If ip.Contains("OK:") = False Or ip.Contains(".lsf") = False Then
                GeneralMsg("ATTENZIONE: l'aggiornamento NON è stato eseguito: " & _
                           "La risposta del server è stata:" & ControlChars.NewLine & ip)
                Exit Try
            End If
            ' Cuts everything after the first .lsf and then drops OK:, leaving the download
            ' address. Example: OK: followed by an address ending in IRab1234.lsf and some
            ' trailing text becomes just that address. The local name then becomes IRab1234.MD_,
            ' the same shape the file dialog accepts.
            ip = ip.Remove(ip.IndexOf(".lsf") + 4, ip.Length - (ip.IndexOf(".lsf") + 4))
            ip = Replace(ip, "OK:", "")
            Dim pathUpdName As String = System.IO.Path.GetFileName(ip)
            pathUpdName = Replace(pathUpdName, ".lsf", ".MD_")

            txtMsg.AppendText(ControlChars.NewLine & "Autorizzazione concessa.")
            txtMsg.AppendText(ControlChars.NewLine & String.Format("Scarico il file di aggiornamento {0}...", pathUpdName))
            '   Scarica l'aggiornamento in una directory temp
            checkOk = GetTempPath() & pathUpdName
            ' Runs with no UI and a 100-second connection timeout, and overwrites any earlier
            ' download with the same name.
            My.Computer.Network.DownloadFile(ip, checkOk, "", "", False, 100000, True)
            txtMsg.AppendText(ControlChars.NewLine & "File scaricato con successo.")

            txtMsg.AppendText(ControlChars.NewLine & "Aggiornamento listino in corso...")
            '   Aggiorna il listino
            If Aggiorna(checkOk) = True Then
                txtMsg.AppendText(ControlChars.NewLine & "Aggiornamento terminato correttamente.")
                GeneralMsg("Aggiornamento terminato correttamente.")
            Else
                txtMsg.AppendText(ControlChars.NewLine & "Aggiornamento non eseguito.")
                GeneralMsg("Aggiornamento terminato con errori.")
            End If
        Catch wEx As System.Net.WebException
            txtMsg.AppendText(ControlChars.NewLine & wEx.Message)
            GeneralMsg("ATTENZIONE: l'aggiornamento NON è stato eseguito: " & ControlChars.NewLine & wEx.Message)
        Catch ex As Exception
            txtMsg.AppendText(ControlChars.NewLine & ex.Message)
            GeneralMsg("ATTENZIONE: l'aggiornamento NON è stato eseguito: " & ControlChars.NewLine & ex.Message)
        Finally
            EnableButtons(True)
            WaitCursor(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the site in the default browser; any failure is ignored.
    ''' </summary>
    Private Sub OpenSitoValnono()
        txtMsg.Visible = True
        Try
            WaitCursor(True)
            Process.Start("http://www.valnono.example/")
        Catch ex As Exception
        Finally
            WaitCursor(False)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Listino.MDB in the data directory with the decompressed update. The current file is
    ''' first renamed to Listino.OLD, so every failure path can move it back through
    ''' RestoreOldListino and reopen cnnListino. Those failure paths are a bad decompression, an
    ''' exception while opening or a failed content check. Returns True only when the new file
    ''' opened and passed CheckVersionGespre4.
    ''' </summary>
    Private Function Aggiorna(ByVal NameFileUPD As String) As Boolean
        Dim prg As String
        Dim vr As String
        Dim NameFileMD As String
        prg = NameFileUPD.Substring(3, 2)
        vr = NameFileUPD.Substring(5, 4)

        Dim NameFileDEC As String = Application.StartupPath & "\Temp\" & System.IO.Path.GetFileName(NameFileUPD)
        Dim PathDB As String = CStr(System.AppDomain.CurrentDomain.GetData("DataDirectory")) & "\"
        Dim NameFileMDB As String = PathDB & "Listino.MDB"
        Dim NameFileOLD As String = PathDB & "Listino.OLD"

        Dim Updated As Boolean = False

        '   Chiude connessione al db Listino
        cnnListino.Close()

        '   Rinomina il listino attuale da MDB a OLD
        If File.Exists(NameFileOLD) = True Then
            ' A leftover Listino.OLD from an earlier run is removed first because File.Move throws
            ' when the target exists. The connection was closed just before so that the database
            ' file can be moved.
            Try
                File.Delete(NameFileOLD)
            Catch ioex As IOException
                GeneralMsg(ioex.Message)
                Return False
            End Try
        End If
        Try
            File.Move(NameFileMDB, NameFileOLD)
        Catch ioex As IOException
            GeneralMsg(ioex.Message)
            Return False
        End Try
        '   Qui il listino in uso è il file OLD

        '   Decomprime l'aggiornamento nel file MDB
        txtMsg.AppendText(ControlChars.NewLine & "Decompressione del listino...")
        ' Decompress writes the new Listino.MDB; when it fails, the Else branch brings the old
        ' file back.
        If Decompress(NameFileUPD, NameFileMDB) = True Then

            Try
                txtMsg.AppendText(ControlChars.NewLine & "Controllo integrità del listino...")
                cnnListino.Open()
                ' The new file is opened on the shared connection and must yield a CodFornitore
                ' value from Articoli, a column the listing query selects. Otherwise the old file
                ' is restored and reopened.
                If CheckVersionGespre4() = True Then
                    Updated = True
                Else
                    '   Utilizza il listino precedente
                    GeneralMsg("Il listino scaricato è una versione non corretta. Sarà ripristinato il listino precedente.")
                    txtMsg.AppendText(ControlChars.NewLine & "Ripristino listino precedente...")
                    RestoreOldListino(NameFileOLD, NameFileMDB)
                    cnnListino.Open()
                End If
            Catch ex As Exception
                ' An exception while opening or checking the new file also brings back and reopens
                ' the old one.
                txtMsg.AppendText(ControlChars.NewLine & "Ripristino listino precedente...")
                RestoreOldListino(NameFileOLD, NameFileMDB)
                cnnListino.Open()
            Finally
                ' The old list is kept when it could not be put back.
                If Updated Then File.Delete(NameFileOLD)
            End Try
        Else
            txtMsg.AppendText(ControlChars.NewLine & "Ripristino listino precedente...")
            RestoreOldListino(NameFileOLD, NameFileMDB)
            cnnListino.Open()
        End If
        Return Updated
    End Function

    ''' <summary>
    ''' Returns True only when the query succeeds and gives something other than the NONESISTE
    ''' marker passed as its default. Any exception gives False.
    ''' </summary>
    Private Function CheckVersionGespre4() As Boolean
        Dim ret As Boolean = False
        Try
            Dim r As String = ExecuteScalarOLEDB("SELECT TOP 1 CodFornitore FROM Articoli", cnnListino, "NONESISTE")
            If r <> "NONESISTE" Then
                ret = True
            End If
        Catch ex As Exception
            ret = False
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Closes the connection if it is open, deletes the rejected Listino.MDB and moves Listino.OLD
    ''' back in its place. When no OLD file exists nothing is moved and True is still returned.
    ''' False comes only when a file operation throws.
    ''' </summary>
    Private Function RestoreOldListino(ByVal OLDName As String, ByVal MDBName As String) As Boolean
        If cnnListino IsNot Nothing AndAlso cnnListino.State = ConnectionState.Open Then cnnListino.Close()
        Try
            If File.Exists(OLDName) Then
                If File.Exists(MDBName) Then File.Delete(MDBName)
                File.Move(OLDName, MDBName)
            End If
            Return True
        Catch ex As Exception
            GeneralMsg("Impossibile ripristinare il listino. Contattare l'assistenza")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Expands an LZ-compressed file with the LZ functions declared in Compress. It opens the
    ''' source for reading (flag 0), creates the destination (flag &amp;H1000) and copies. LZCopy
    ''' returns the destination size or a negative error, so only a positive result counts as
    ''' success.
    ''' </summary>
    Private Function Decompress(ByVal NameSource As String, ByVal NameDest As String) As Boolean
        Dim src As Integer
        Dim dst As Integer
        Dim res As Integer
        Dim p_Src As Compress.OFSTRUCT
        Dim p_Dst As Compress.OFSTRUCT
        Dim dec As Boolean = False

        p_Src.cBytes = 0
        p_Src.fFixedDisk = 0
        p_Src.nErrCode = 0
        p_Src.Reserved1 = 0
        p_Src.Reserved2 = 0
        '//Deltalib.o_FS devo componlerla a 128
        p_Src.szPathName = New String(" "c, 128)

        p_Dst.cBytes = 0
        p_Dst.fFixedDisk = 0
        p_Dst.nErrCode = 0
        p_Dst.Reserved1 = 0
        p_Dst.Reserved2 = 0
        '//Deltalib.o_FS devo componlerla a 128
        p_Dst.szPathName = New String(" "c, 128)
        Try
            src = Compress.LZOpenFile(NameSource, p_Src, 0)
            ' A failure to open is reported through nErrCode. Exit Try skips the copy, but Finally
            ' still closes both handles.
            If p_Src.nErrCode <> 0 Then
                GeneralMsg("Impossibile aprire il file di aggiornamento.")
                Exit Try
            End If
            dst = Compress.LZOpenFile(NameDest, p_Dst, &H1000)
            res = Compress.LZCopy(src, dst)
            If res > 0 Then dec = True
        Catch ex As Exception
            GeneralMsg("Impossibile decomprimere il file di aggiornamento. " & ControlChars.NewLine & ex.Message)
        Finally
            Compress.LZClose(src)
            Compress.LZClose(dst)
        End Try
        Return dec
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disabling all three buttons during an update stops the user from closing the form or
    ''' starting a second update while the database file is being swapped.
    ''' </summary>
    Private Sub EnableButtons(ByVal Enable As Boolean)
        btnClose.Enabled = Enable
        btnUpdFile.Enabled = Enable
        btnUpdWeb.Enabled = Enable
    End Sub

    ''' <summary>
    ''' Shows the price list company's name and large logo when the form opens.
    ''' </summary>
    Private Sub UpdValnono_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '	Carica Logo Azienda Listino
        lblAziendaListino.Text = AziendaListinoRagSoc
        pcbLogo.Image = AziendaListinoLogoBig
    End Sub
End Class
