Imports System.Reflection

''' <summary>
''' The start and the main window: the activation check, frmMain's tabs and menu jobs, the options
''' and the company kept across a restart.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' This is an instance field: the key file sits in the application's startup folder, and the
    ''' tests write and delete it.
    ''' </summary>
    Private ReadOnly KeyFile As String = Path.Combine(Application.StartupPath, "Gespre30.key")
    ''' <summary>
    ''' The fields of this key text are separated by '#'. The activation test expects some of them
    ''' back as the stored company's name and city line.
    ''' </summary>
    Private Const Key As String = "01234567890#Rossi Impianti#Via Roma 1#Milano#20100#MI#RSSMRA80A01F205X#02123456#info@rossi.it#ABCDEF"

    ''' <summary>
    ''' xUnit makes a new instance for each test, so DBRelease is reset to 0 and TestEnv.Start runs
    ''' before every test of this class.
    ''' </summary>
    Public Sub New()
        MainMod.DBRelease = 0
        TestEnv.Start()
    End Sub

    ''' <summary>
    ''' Fifteen rounds of DoEvents with 20 ms sleeps give about 300 ms of message pumping. That is
    ''' roughly two ticks of Run's 150 ms timer, time for posted BeginInvoke calls to run.
    ''' </summary>
    Private Shared Sub Pump()
        For i As Integer = 1 To 15
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Runs click; the first other window it shows gets onDialog, every message box is answered ans.
    ''' Returns the message boxes' texts.
    ''' </summary>
    Private Shared Function Run(ByVal click As Action, Optional ByVal ans As DialogResult = DialogResult.OK,
                                Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        ' Forms already open before click are marked as seen, so only windows that click brings up
        ' are handled.
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Using t As New Timer With {.Interval = 150}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' Hidden forms and MDI children are skipped without being
                                       ' marked. A form that becomes visible later is still
                                       ' handled, and document windows are never treated as
                                       ' dialogs.
                                       If seen.Contains(f) OrElse Not f.Visible OrElse f.IsMdiChild Then Continue For
                                       seen.Add(f)
                                       ' Message boxes are recognised by the type name
                                       ' "MessageBoxForm", and their text is read from the private
                                       ' field "msgbox_text". Setting DialogResult closes the
                                       ' modal box with ans.
                                       If f.GetType.Name = "MessageBoxForm" Then
                                           texts.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = ans
                                       ElseIf onDialog IsNot Nothing Then
                                           ' Each newly seen window that is not a message box gets
                                           ' onDialog. BeginInvoke posts the call so it runs after
                                           ' the tick returns, from the dialog's own message loop.
                                           ' The logo test relies on this: both the options dialog
                                           ' and its file dialog reach onDialog.
                                           f.BeginInvoke(onDialog, f)
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' When click opens a modal dialog, click only returns after the tick handlers have
            ' closed it, because the timer keeps ticking inside the modal loop.
            click()
            ' Pump runs after click so that modeless windows and posted calls are handled before
            ' the timer is disposed.
            Pump()
        End Using
        Return texts
    End Function

    ''' <summary>The program's main window as Startup shows it, past frmMain_Shown.</summary>
    Private Shared Function Main() As frmMain
        ' All tests use the My.Forms default instance. Show is skipped when the window is already
        ' visible, so later tests find the window as earlier tests left it.
        Dim f As frmMain = DI.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Pump()
        Return f
    End Function

    <Fact>
    Public Sub ActivationCheck_RefusesTheKeyFile_StoresItsCompany()
        ' With no key file, the check is expected to fail.
        File.Delete(KeyFile)
        Assert.False(New KeyAtt().CheckAttivation())
        File.WriteAllText(KeyFile, Key)
        Try
            ' With the key file present the check is still expected to fail, yet the company read
            ' from the key must be stored. CittaFull is expected to combine postcode, city and
            ' province, as in "20100 Milano (MI)".
            Assert.False(New KeyAtt().CheckAttivation())
            Assert.Equal("Rossi Impianti", New AziendaAnag().Denominazione)
            Assert.Equal("20100 Milano (MI)", New AziendaAnag().CittaFull)
        Finally
            File.Delete(KeyFile)
        End Try
    End Sub

    <Fact>
    Public Sub MainWindow_TwoDocumentsGiveTwoTabs_AClickOnATabBringsItForward()
        Dim f As frmMain = Main()
        Assert.True(f.MainMenu.Enabled)
        ' The main menu is expected to have six top-level items.
        Assert.Equal(6, f.MainMenu.Items.Count)
        ' Each click opens one document, and the invoice, opened last, is expected to be the
        ' active one.
        Run(Sub() f.PreventiviToolStripMenuItem1.PerformClick())
        Run(Sub() f.NuovaFatturaToolStripMenuItem.PerformClick())
        Assert.Equal(2, f.MdiChildren.Length)
        Assert.True(f.MDTS.Visible)
        Assert.IsType(Of frmFattura)(f.ActiveMdiChild)

        ' The first tab, left of the strip, holds the quote.
        Dim pt As New Point(f.MDTS.Padding.Left + 8, f.MDTS.Padding.Top + 8)
        ' OnMouseClick is protected, so it is invoked by reflection on the tab strip MDTS. The
        ' click point lies 8 pixels inside the strip's padding, over the first tab.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(f.MDTS, {New MouseEventArgs(MouseButtons.Left, 1, pt.X, pt.Y, 0)})
        Pump()
        Assert.IsType(Of frmPreventivo)(f.ActiveMdiChild)
        ' Closing all documents can raise message boxes; each is answered No.
        Run(Sub() f.ChiudiTuttoToolStripMenuItem.PerformClick(), DialogResult.No)
    End Sub

    <Fact>
    Public Sub Opzioni_SalvaKeepsColourAndSearch_NonSalvareRestoresTheColour()
        ' The stored colour is the default one (System) whatever an earlier test or run left.
        MainMod.CfgValues.SetValueInt("AppColor", CInt(AvailableColors.System))
        Dim f As frmMain = Main()
        ' A quote is opened so that a document's BackColor shows each colour change.
        Run(Sub() f.PreventiviToolStripMenuItem1.PerformClick())
        Dim doc As Form = f.ActiveMdiChild
        ' ticked records, in the third dialog, whether the saved colour's radio button is still
        ' checked when the dialog reopens.
        Dim before As Color = doc.BackColor, ticked As Boolean
        Try
            ' The first dialog picks rbAzure, rbIniziano and the temp folder, then confirms with
            ' OK.
            Run(Sub() f.OpzioniToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                              Dim o As frmOpzioni = CType(d, frmOpzioni)
                                                                              o.rbAzure.Checked = True
                                                                              o.rbIniziano.Checked = True
                                                                              o.txtImagePath.Text = Path.GetTempPath()
                                                                              o.btnOK.PerformClick()
                                                                          End Sub)
            Dim azure As Color = doc.BackColor
            Assert.NotEqual(before, azure)
            ' A fresh ConfigValues reads the stored settings, as a restart would, instead of the
            ' in-memory MainMod.CfgValues.
            Dim restarted As New ConfigValues
            Assert.Equal(CInt(AvailableColors.Azure), restarted.GetValueInt("AppColor"))
            Assert.True(restarted.GetValueBoolean("FindIniziano"))
            Assert.Equal(Path.GetTempPath(), restarted.ImageDir)
            ' A folder that does not exist is only warned of: the stored one stays.
            Run(Sub() f.OpzioniToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                              Dim o As frmOpzioni = CType(d, frmOpzioni)
                                                                              ' A GUID-named folder under the temp path is used as
                                                                              ' a folder that does not exist.
                                                                              o.txtImagePath.Text = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
                                                                              o.btnOK.PerformClick()
                                                                          End Sub)
            Assert.Equal(Path.GetTempPath(), New ConfigValues().ImageDir)

            ' The third dialog reads the checked colour, picks rbPurple and then cancels. The
            ' document must end up back at the saved colour.
            Run(Sub() f.OpzioniToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                              Dim o As frmOpzioni = CType(d, frmOpzioni)
                                                                              ticked = o.rbAzure.Checked
                                                                              o.rbPurple.Checked = True
                                                                              o.btnCancel.PerformClick()
                                                                          End Sub)
            Assert.True(ticked)
            Assert.Equal(azure, doc.BackColor)
        Finally
            ' The Finally writes fixed values back for the colour and search options and clears
            ' ImageDir, whether or not the assertions passed.
            Dim cfg As ConfigValues = MainMod.CfgValues
            cfg.SetValueInt("AppColor", 1)
            cfg.SetValueBoolean("FindIniziano", False)
            cfg.SetValueBoolean("FindContengono", True)
            cfg.ImageDir = ""
            ' Documents are closed even after a failed assertion, answering No to each message
            ' box.
            Run(Sub() f.ChiudiTuttoToolStripMenuItem.PerformClick(), DialogResult.No)
        End Try
    End Sub

    <Fact>
    Public Sub Opzioni_LogoChosen_SavedInDATA_ShownAgain_NamedByThePrints()
        ' This is where the chosen picture is expected to be stored: the DATA folder under the
        ' startup path, as a PNG.
        Dim logo As String = Path.Combine(Application.StartupPath, "DATA", "LogoAzienda.png")
        ' The chosen picture is a 20×10 BMP. It is expected to be stored as a PNG that keeps its
        ' width of 20.
        Dim chosen As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".bmp")
        Using bmp As New Bitmap(20, 10)
            bmp.Save(chosen, Imaging.ImageFormat.Bmp)
        End Using
        Dim notImage As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".bmp")
        ' This file has a .bmp name but holds text, so it is not a picture.
        File.WriteAllText(notImage, "testo")
        Dim f As frmMain = Main()
        Try
            ' The real bitmap is picked first and the fake one second. After both passes the logo
            ' must still be the 20-pixel PNG, showing the fake file did not replace it.
            For Each picked As String In {chosen, notImage}
                Run(Sub() f.OpzioniToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                                  ' TryCast is used because onDialog is called both
                                                                                  ' for frmOpzioni and for the file dialog opened by
                                                                                  ' btnSfogliaLogo.
                                                                                  Dim o As frmOpzioni = TryCast(d, frmOpzioni)
                                                                                  If o Is Nothing Then
                                                                                      ' The file dialog: the picture's path typed into its name box, then Open.
                                                                                      TestEnv.FileName(picked)(d)
                                                                                  Else
                                                                                      o.TabControl1.SelectedTab = o.TabPage2
                                                                                      o.btnSfogliaLogo.PerformClick()
                                                                                      o.btnOK.PerformClick()
                                                                                  End If
                                                                              End Sub)
                ' A file that is not a picture leaves the logo as it was.
                Using img As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(logo)))
                    ' The logo is read from a MemoryStream copy of its bytes. No handle on the
                    ' file stays open, so the next pass can overwrite it and the Finally can
                    ' delete it.
                    Assert.Equal(Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
                    Assert.Equal(20, img.Width)
                End Using
            Next

            Dim shown As Boolean = False
            Run(Sub() f.OpzioniToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                              ' The reopened dialog is expected to show the stored
                                                                              ' logo; Cancel leaves the settings as they were.
                                                                              shown = CType(d, frmOpzioni).pcbLogo.Image IsNot Nothing
                                                                              CType(d, frmOpzioni).btnCancel.PerformClick()
                                                                          End Sub)
            Assert.True(shown)

            ' A company row is inserted and MainMod.Azienda reloaded, so AzParameters is built
            ' from an existing company.
            DeltaLib.ExecuteScalarSQL("INSERT INTO Azienda(Denominazione,Indirizzo,Citta,Provincia,CAP,CodiceFiscale,IVA) VALUES('Impianti Srl','Via Po 1','Torino','TO','10100','01234567890','01234567890')", MainMod.cnnGespre, Nothing)
            MainMod.Azienda = New AziendaAnag
            Using p As New FPrintPreview(New DataTable("Preventivi"), MainMod.CfgValues.RepDir("Preventivo1.rdlc"), MainMod.CfgValues.AzParameters)
                p.Show()
                Application.DoEvents()
                Assert.Contains("AzLogo = file:///" & logo, p.RV.Controls(0).Text)
            End Using
        Finally
            File.Delete(logo)
        End Try
    End Sub

    <Fact>
    Public Sub LaMiaAzienda_SavedFieldSurvivesARestart()
        ' A detached row with just a name and RichiesteAttivazione 0 is written through
        ' UpdateAzienda. This gives the dialog a company row to edit.
        Dim row As DataRow = New DSAzienda().Azienda.NewRow
        row("Denominazione") = "Rossi"
        row("RichiesteAttivazione") = 0
        Call New KeyAtt().UpdateAzienda(row)
        Dim f As frmMain = Main()
        ' ValidateChildren runs the text box's validation before OK, so the new name is part of
        ' what OK saves.
        Run(Sub() f.FoToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                      Dim a As AziendaForm = CType(d, AziendaForm)
                                                                      a.DenominazioneTextBox.Text = "Bianchi Impianti"
                                                                      a.ValidateChildren()
                                                                      a.btnOK.PerformClick()
                                                                  End Sub)
        ' A fresh AziendaAnag reads the stored row, as at a restart.
        MainMod.Azienda = New AziendaAnag
        Assert.Equal("Bianchi Impianti", MainMod.Azienda.Denominazione)
    End Sub

    <Fact>
    Public Sub Informazioni_ShowsDatabaseRelease1()
        Dim f As frmMain = Main()
        Dim shown As String = ""
        Run(Sub() f.InformazioniSuGespre3ToolStripMenuItem.PerformClick(), onDialog:=Sub(d)
                                                                                         shown = CType(d, frmSplash).lblDBVersion.Text
                                                                                         d.Close()
                                                                                     End Sub)
        ' The label is expected to end with the database release, " 1".
        Assert.EndsWith(" 1", shown)
    End Sub

    <Fact>
    Public Sub DeRegistra_DeletesTheKeyFile_SaysSo()
        File.WriteAllText(KeyFile, Key)
        Dim f As frmMain = Main()
        ' Every message box is answered Yes. texts(1) is the second box, so at least two are
        ' expected, the second confirming the de-registration.
        Dim texts As List(Of String) = Run(Sub() f.DeregistraGespreToolStripMenuItem.PerformClick(), DialogResult.Yes)
        Assert.False(File.Exists(KeyFile))
        Assert.StartsWith("Gespre de-registrato.", texts(1))
    End Sub

    <Fact>
    Public Sub ChiudiTutteLeSchede_KeepsTheConnections_CustomersStillOpen()
        Dim f As frmMain = Main()
        Run(Sub() f.PreventiviToolStripMenuItem1.PerformClick())
        ' After all documents are closed, opening the customers window is expected to raise no
        ' message box at all.
        Run(Sub() f.ChiudiTuttoToolStripMenuItem.PerformClick(), DialogResult.No)
        Assert.Empty(f.MdiChildren)
        Dim texts As List(Of String) = Run(Sub() f.ClientiToolStripMenuItem.PerformClick())
        Assert.Empty(texts)
        Assert.IsType(Of frmClienti)(f.ActiveMdiChild)
        Run(Sub() f.ChiudiTuttoToolStripMenuItem.PerformClick(), DialogResult.No)
    End Sub

    <Fact>
    Public Sub ListaPreventivi_ClickedThreeTimes_AggiungiOpensOneQuote()
        Dim f As frmMain = Main()
        For i As Integer = 1 To 3
            Run(Sub() f.ListaPreventiviToolStripMenuItem.PerformClick())
        Next
        ' Single throws unless the three clicks left exactly one list window, so the list must be
        ' reused, not opened again.
        Dim list As frmPreventiviList = f.MdiChildren.OfType(Of frmPreventiviList)().Single()
        Run(Sub() list.tsbAdd.PerformClick())
        ' One click on the list's add button must open exactly one quote.
        Assert.Single(f.MdiChildren.OfType(Of frmPreventivo)())
        Run(Sub() f.ChiudiTuttoToolStripMenuItem.PerformClick(), DialogResult.No)
    End Sub

    <Fact>
    Public Sub GespreSuInternet_ReachesTheBrowserWithTheSite()
        Dim log As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".log")
        ' The stub folder lies four levels up in the source tree and is put at the front of PATH
        ' with ':' as separator, the Unix form. A program from it is expected to write the opened
        ' URL into the file named by DI_SHELL_LOG.
        Dim shell As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "shell"))
        Environment.SetEnvironmentVariable("DI_SHELL_LOG", log)
        Environment.SetEnvironmentVariable("PATH", shell & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f As frmMain = Main()
        Run(Sub() f.GespreSuInternetToolStripMenuItem.PerformClick())
        ' The test waits up to 50 × 100 ms = 5 s for the log file to appear.
        For i As Integer = 1 To 50
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The log's trimmed text must equal the GespreURL resource.
        Assert.Equal(DI.My.Resources.Idem.GespreURL, File.ReadAllText(log).Trim())
    End Sub

    <Fact>
    Public Sub Start_OldArchiveNotCopied_SaysSo_TriesAgainNextStart()
        ' The old LocalDB connection string is stored so that startup finds an old archive to
        ' copy. In the test environment that copy is expected to fail.
        Dim legacy As String = "Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=|DataDirectory|\GESPRE.MDF;Integrated Security=True"
        MainMod.CfgValues.SetValueString("GespreConnection", legacy)
        Try
            ' Startup is given an empty list of command-line arguments.
            Dim args As New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
            ' The startup handler is private, so it is found by reflection and invoked with a new
            ' MyApplication and a Nothing sender.
            Dim startup As MethodInfo = GetType(DI.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' The activation dialog that follows is left with Esci.
            Dim texts As List(Of String) = Run(Sub() startup.Invoke(New DI.My.MyApplication(), {Nothing, args}),
                                               onDialog:=Sub(d) d.DialogResult = DialogResult.Cancel)
            ' Exactly one message box is expected: the failed copy.
            Assert.StartsWith("Impossibile eseguire l'operazione di copia", texts.Single())
            ' Cancel set to True means startup stops after the failure.
            Assert.True(args.Cancel)
            ' The stored setting is unchanged, so the next start tries the copy again.
            Assert.Equal(legacy, New ConfigValues().GetValueString("GespreConnection"))
        Finally
            ' The SQLite connection string is restored even if an assertion failed.
            MainMod.CfgValues.SetValueString("GespreConnection", "Data Source=|DataDirectory|\Gespre.db")
        End Try
    End Sub

End Class
