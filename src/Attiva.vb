' Windows Forms dialog that activates the program from a key file. The user picks a file, which
' must be named Gespre30.key; it is copied into the application directory, and
' KeyAtt.CheckAttivation judges it. A valid key closes the form with OK. An invalid key or any
' error sets Abort, and the FormClosing handler treats Abort as "stay open". GeneraFile can
' instead write a key file from a data row, and the links open pages of the product site through
' OpenSitoGespre.
Imports System.Text

Public Class Attiva

    Private RichiesteAttivazione As Integer

    ''' <summary>
    ''' Setting DialogResult on a modal form starts a close, so when it is Abort the close is
    ''' cancelled and the dialog stays up for another try.
    ''' </summary>
    Private Sub Attiva_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.Abort Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Visible = True
        Panel2.Visible = False
        ' version.Text acts as a format string whose placeholders 0, 1 and 2 take major, minor and
        ' build, so "v{0}.{1}.{2}" with version 4.0.12 becomes "v4.0.12".
        version.Text = String.Format(version.Text, My.Application.Info.Version.Major, _
                                     My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
    End Sub

    ''' <summary>
    ''' Joins ten columns in this fixed order with "#" between them, IVA first and KeyAtt last, then
    ''' overwrites Gespre30.key in the startup folder. It returns True only if the write succeeded;
    ''' on an error it shows a message and returns False.
    ''' </summary>
    Private Function GeneraFile(ByVal dr As DataRow) As Boolean
        Dim sb As New StringBuilder
        Dim stato As Boolean = False

        sb.Append(dr.Item("IVA").ToString)
        sb.Append("#" & dr.Item("Denominazione").ToString)
        sb.Append("#" & dr.Item("Indirizzo").ToString)
        sb.Append("#" & dr.Item("Citta").ToString)
        sb.Append("#" & dr.Item("CAP").ToString)
        sb.Append("#" & dr.Item("Provincia").ToString)
        sb.Append("#" & dr.Item("CodiceFiscale").ToString)
        sb.Append("#" & dr.Item("Telefono").ToString)
        sb.Append("#" & dr.Item("Email").ToString)
        sb.Append("#" & dr.Item("KeyAtt").ToString)

        Try
            IO.File.WriteAllText(System.Windows.Forms.Application.StartupPath & "\Gespre30.key", sb.ToString)
            stato = True
        Catch ex As Exception
            MsgBox("Errore durante la generazione della chiave su disco: " & ex.Message, MsgBoxStyle.Information)
        End Try
        Return stato
    End Function

    Private Sub LinkGespre_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGespre.LinkClicked
        OpenSitoGespre("")
    End Sub

    Private Sub btnRegistraFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistraFile.Click
        Dim FileName As String
        Dim objAttivazione As KeyAtt
        Dim res As Boolean
        WaitCursor(True)
        Try
            FileName = GetFileName()
            ' An empty name means the picker was cancelled or the wrong file was chosen, so
            ' nothing is copied and DialogResult is left unchanged.
            If FileName <> "" Then
                ' Overwrite is on, so a retry replaces a key that was rejected earlier.
                IO.File.Copy(FileName, My.Application.Info.DirectoryPath & "\Gespre30.key", True)
                objAttivazione = New KeyAtt
                res = objAttivazione.CheckAttivation
                If res Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    GeneralMsg("Chiave di attivazione non valida.")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                End If
            End If
        Catch ex As Exception
            GeneralMsg("Chiave di attivazione non inserita: " & ex.Message)
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try
    End Sub

    Private Function GetFileName() As String
        Dim Result As String = ""
        Dim name As String = ""

        With OpenFileDialog1
            .CheckFileExists = True
            .ShowReadOnly = False
            .DefaultExt = "*.key"
            .Filter = "Chiave di attivazione Gespre 4 (Gespre30.key)|Gespre30.key"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Title = "Inserisci chiave di attivazione"
            .FileName = ""

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Result = .FileName
                name = IO.Path.GetFileName(.FileName)
                ' Only the file name is checked, and uppercasing makes the check case-insensitive,
                ' so "gespre30.Key" passes; the typed name can still differ from the filter.
                If name.ToUpper <> "GESPRE30.KEY" Then
                    MsgBox("Il file scelto non è una chiave di attivazione per Gespre 4.0", MsgBoxStyle.Information)
                    Result = ""
                End If
            End If
        End With
        Return Result
    End Function

    Private Sub lnkGespre3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGespre3.LinkClicked
        ' Clearing TopMost lets other windows, such as the opened page, appear in front of the
        ' form.
        Me.TopMost = False
        OpenSitoGespre("/PIVA.aspx")
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
