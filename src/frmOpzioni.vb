' Options dialog that loads search preferences, the image directory, a colour theme and a
' print-header logo from CfgValues, and writes them back when OK is clicked. The constructor wires
' each colour button to SceltaColore, which sets AppColor and at once recolours every MDI child of
' the main form and this dialog as a preview; Cancel reloads the stored colour and recolours again
' to undo it. LogoAzienda holds either the stored logo path or a newly browsed file, and
' LogoExistent tells OK whether DuplicaLogo should convert that file to PNG. Deleting the logo
' removes the stored file immediately, not when OK is clicked.
Imports System.IO

Public Class frmOpzioni

    ''' <summary>
    ''' Colour currently previewed; OK saves this value and Cancel overwrites it with the stored
    ''' one.
    ''' </summary>
    Private AppColor As AvailableColors
    ''' <summary>
    ''' Set to the configured path by LoadImage and replaced by a browsed file; DuplicaLogo compares
    ''' it with CfgValues.LogoAzienda to tell whether a new file was picked.
    ''' </summary>
    Private LogoAzienda As String = ""
    Private LogoExistent As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For Each c As RadioButton In grpColor.Controls
            ' The loop casts every control in grpColor to RadioButton, so that group must hold
            ' only radio buttons.
            AddHandler c.CheckedChanged, AddressOf SceltaColore
        Next

    End Sub

    Private Sub frmOpzioni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If pcbLogo.Image IsNot Nothing Then pcbLogo.Image.Dispose()

    End Sub 'frmOpzioni_FormClosing

    Private Sub frmOpzioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.txtImagePath.Text = CfgValues.ImageDir
        Me.rbContengono.Checked = CfgValues.GetValueBoolean("FindContengono", True)
        Me.rbIniziano.Checked = CfgValues.GetValueBoolean("FindIniziano", False)
        Me.rbTutte.Checked = CfgValues.GetValueBoolean("FindTutte", False)
        Me.rbAlmenoUna.Checked = CfgValues.GetValueBoolean("FindUna", True)
        Me.rbParoleParte.Checked = CfgValues.GetValueBoolean("FindParte", False)
        Me.rbParoleIntere.Checked = CfgValues.GetValueBoolean("FindParola", True)
        Me.rbPrevOnNewDocCopy.Checked = CfgValues.GetValueBoolean("OnNewDocCopy", True)
        ' Both buttons are driven by the single OnNewDocCopy key, so exactly one of them starts
        ' checked.
        Me.rbPrevOnNewDocEmpty.Checked = Not CfgValues.GetValueBoolean("OnNewDocCopy", True)

        ' Falls back to System when no colour is stored. Setting Checked below fires SceltaColore, so
        ' windows are recoloured while loading.
        AppColor = CType(CfgValues.GetValueInt("AppColor", AvailableColors.System), AvailableColors)
        ' A stored number matching none of these cases checks no button, so AppColor keeps that
        ' number and nothing is recoloured on load.
        Select Case AppColor
            Case AvailableColors.Aqua
                Me.rbAqua.Checked = True
            Case AvailableColors.Blue
                Me.rbBlue.Checked = True
            Case AvailableColors.Gold
                Me.rbGold.Checked = True
            Case AvailableColors.Green
                Me.rbGreen.Checked = True
            Case AvailableColors.Purple
                Me.rbPurple.Checked = True
            Case AvailableColors.Azure
                Me.rbAzure.Checked = True
            Case AvailableColors.System
                Me.rbSystem.Checked = True
        End Select

        LoadImage()
    End Sub

    ''' <summary>
    ''' Paints each colour option with the colour it selects, so the buttons act as swatches.
    ''' </summary>
    Protected Overloads Overrides Sub SpecificColoring()
        Me.rbGold.BackColor = ColorManager.GetColor(AvailableColors.Gold)
        Me.rbGreen.BackColor = ColorManager.GetColor(AvailableColors.Green)
        Me.rbAqua.BackColor = ColorManager.GetColor(AvailableColors.Aqua)
        Me.rbBlue.BackColor = ColorManager.GetColor(AvailableColors.Blue)
        Me.rbPurple.BackColor = ColorManager.GetColor(AvailableColors.Purple)
        Me.rbAzure.BackColor = ColorManager.GetColor(AvailableColors.Azure)
        Me.rbSystem.BackColor = ColorManager.GetColor(AvailableColors.System)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' aggiorno le variabili
        If LogoExistent Then DuplicaLogo()

        ' A missing directory only shows a warning; the search, colour and logo settings below are
        ' still saved.
        If Not Directory.Exists(Me.txtImagePath.Text) Then
            DeltaLib.GeneralMsg("Il Percorso specificato per le immagini listino non esiste.")
        Else
            CfgValues.ImageDir = Me.txtImagePath.Text
        End If

        CfgValues.SetValueBoolean("FindContengono", Me.rbContengono.Checked)
        CfgValues.SetValueBoolean("FindIniziano", Me.rbIniziano.Checked)
        CfgValues.SetValueBoolean("FindTutte", Me.rbTutte.Checked)
        CfgValues.SetValueBoolean("FindUna", Me.rbAlmenoUna.Checked)
        CfgValues.SetValueBoolean("FindParte", Me.rbParoleParte.Checked)
        CfgValues.SetValueBoolean("FindParola", Me.rbParoleIntere.Checked)

        ' Only the Copy choice is stored; Load derives the Empty button as its negation.
        CfgValues.SetValueBoolean("OnNewDocCopy", Me.rbPrevOnNewDocCopy.Checked)
        CfgValues.SetValueInt("AppColor", CInt(AppColor))

    End Sub

    ''' <summary>
    ''' Sets the same combination Load uses as defaults: contains, at least one word, whole words.
    ''' </summary>
    Private Sub btnRicercaConsigliata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaConsigliata.Click
        Me.rbContengono.Checked = True
        Me.rbIniziano.Checked = False
        Me.rbTutte.Checked = False
        Me.rbAlmenoUna.Checked = True
        Me.rbParoleParte.Checked = False
        Me.rbParoleIntere.Checked = True
    End Sub

    Private Sub SceltaColore(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim activating As RadioButton
        activating = DirectCast(sender, RadioButton)

        ' Matches on the designer names of the buttons, so a renamed button falls through and
        ' RecolorAll repaints with the previous AppColor.
        Select Case activating.Name
            Case "rbAqua"
                AppColor = AvailableColors.Aqua
            Case "rbBlue"
                AppColor = AvailableColors.Blue
            Case "rbGold"
                AppColor = AvailableColors.Gold
            Case "rbGreen"
                AppColor = AvailableColors.Green
            Case "rbPurple"
                AppColor = AvailableColors.Purple
            Case "rbAzure"
                AppColor = AvailableColors.Azure
            Case "rbSystem"
                AppColor = AvailableColors.System
        End Select

        RecolorAll()
    End Sub

    Private Sub RecolorAll()
        'ricolora tutte le finestre attualmente aperte
        Dim fc As FormChild

        ' The typed loop variable casts each MDI child of frmMain to FormChild, so every open
        ' child must be one.
        For Each fc In My.Forms.frmMain.MdiChildren
            fc.ColoringForm(AppColor)
        Next

        Me.ColoringForm(AppColor)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Restores the saved colour and repaints everything to undo any preview; the other fields
        ' are simply not saved.
        AppColor = CType(CfgValues.GetValueInt("AppColor", AvailableColors.System), AvailableColors)
        RecolorAll()
    End Sub

    Private Sub DuplicaLogo()
        DeltaLib.WaitCursor(True)
        Try
            ' The paths are equal when nothing new was browsed, so the stored logo is left as it
            ' is.
            If Me.LogoAzienda <> CfgValues.LogoAzienda Then
                ' Disposing the preview image releases the lock Image.FromFile holds on the
                ' browsed file before it is read again below.
                pcbLogo.Image.Dispose()
                pcbLogo.Dispose()
                GC.Collect()

                If File.Exists(LogoAzienda) Then
                    If File.Exists(CfgValues.LogoAzienda) Then File.Delete(CfgValues.LogoAzienda)

                    Try
                        ' converto in png il file
                        Dim imgfile As New Bitmap(LogoAzienda)
                        ' The Bitmap constructor decodes any supported format, and Save writes it
                        ' as PNG at the default logo path; for example a chosen JPG becomes a PNG
                        ' there.
                        imgfile.Save(CfgValues.LogoAziendaDefault, System.Drawing.Imaging.ImageFormat.Png)
                    Catch ex As Exception
                        DeltaLib.GeneralMsg("Impossibile impostare l'immagine selezionata come intestazione delle stampe. (" & ex.Message & ")")
                    End Try

                Else
                    DeltaLib.GeneralMsg("Impossibile impostare l'immagine: il file non esiste.")
                End If
            End If
        Catch ex As Exception
            DeltaLib.GeneralMsg("Impossibile impostare l'immagine selezionata come intestazione delle stampe. (" & ex.Message & ")")
        End Try
        ' Both failure paths are caught above, so the wait cursor is always turned off here.
        DeltaLib.WaitCursor(False)
    End Sub

    Private Sub btnSfogliaLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaLogo.Click
        With OpenFileDialog1
            ' The second entry lets any file be chosen; non-images are rejected by the try block
            ' below.
            .Filter = "Immagine (*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG|All files (*.*)|*.*"

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' Image.FromFile keeps the chosen file locked until the image is disposed,
                    ' which is why DuplicaLogo disposes it before writing. A file that is not a
                    ' picture leaves LogoAzienda as it was, so OK keeps the stored logo.
                    pcbLogo.Image = Image.FromFile(.FileName)
                    Me.LogoAzienda = .FileName
                    LogoExistent = True
                Catch ex As Exception
                    DeltaLib.GeneralMsg("Impossibile impostare l'immagine selezionata come intestazione delle stampe. (" & ex.Message & ")")
                End Try
            End If
        End With
    End Sub

    Private Sub btnSelectDirImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDirImage.Click
        If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The folder is only placed in the text box; its existence is checked when OK is
            ' clicked.
            txtImagePath.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub LoadImage()
        LogoAzienda = CfgValues.LogoAzienda
        Try
            If File.Exists(LogoAzienda) Then
                ' The file is read fully into a MemoryStream so the displayed image holds no lock
                ' on it; the stream stays open because Image.FromStream needs it for the image's
                ' lifetime.
                Dim FS As New FileStream(LogoAzienda, FileMode.Open)
                Dim BR As New BinaryReader(FS)
                ' CInt limits the readable file length to Integer range.
                Dim MS As New MemoryStream(BR.ReadBytes(CInt(FS.Length)))
                BR.Close()
                Dim MyImage As Image = Image.FromStream(MS)

                pcbLogo.Image = MyImage
                LogoExistent = True
            End If

        Catch ex As Exception
            DeltaLib.GeneralMsg("Problemi nel recupero dell'immagine intestazione stampe. (" & ex.Message & ")")
        End Try
    End Sub

    Private Sub btnEliminaLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminaLogo.Click
        Dim rispo As DialogResult = MessageBox.Show("Eliminare il logo?", "Richiesta eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If rispo = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletion takes effect at once and is not undone by Cancel; clearing LogoExistent
                ' makes OK skip DuplicaLogo.
                pcbLogo.Image = Nothing
                If File.Exists(CfgValues.LogoAzienda) Then File.Delete(CfgValues.LogoAzienda)
                LogoExistent = False
            Catch ex As Exception
                DeltaLib.GeneralMsg("Problemi nell'eliminazione dell'immagine intestazione stampe. (" & ex.Message & ")")
            End Try
        End If
    End Sub
End Class
