''' <summary>
''' Declarations (Dichiarazioni) as a user reaches them from frmMain's menu, behind the activation check.
''' </summary>
Public Class DeclarationsTests
    Implements IDisposable

    ''' <summary>
    ''' The MDI parent each test drives through its menus; it is disposed in Dispose.
    ''' </summary>
    Private ReadOnly Main As frmMain

    Public Sub New()
        ' The release is reset before Start so that this test's copied database also goes through
        ' the upgrade.
        MainMod.DBRelease = 0
        TestEnv.Start()
        ' The company row that activation writes for a user past the check (no key is made).
        DeltaLib.ExecuteScalarSQL("INSERT INTO Azienda(Denominazione, Indirizzo, Citta, Provincia, CAP, CodiceFiscale, IVA) " &
                                  "VALUES('Impianti Rossi', 'Via Po 1', 'Torino', 'TO', '10100', 'RSSMRA70A01L219X', '01234567890')", MainMod.cnnGespre, Nothing)
        ' Created only after the insert, so the new company row already exists when it is built.
        MainMod.Azienda = New AziendaAnag
        Main = New frmMain
        ' Shown so that menu clicks and MDI children behave as they do for a user.
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Boxes that appear during teardown are answered No instead of the default Yes, so nothing
        ' is confirmed on the way out.
        Reply = "No"
        Main.Dispose()
        ' The timer is disposed only after the main form, so a box raised while the main form
        ' closes is still answered.
        Answerer.Dispose()
        ' Mono's Form finalizer fails at unload on a dialog never disposed (the program leaves them to the GC).
        For Each box As Form In Seen
            box.Dispose()
        Next
    End Sub

    ' Every modal form (dialog or message box) is answered from a timer, later on the UI loop.
    Private WithEvents Answerer As New Timer With {.Interval = 150, .Enabled = True}
    ''' <summary>
    ''' Forms already handed to Answer. A modal box stays open across several ticks and must be
    ''' answered only once, and this list is also what Dispose frees.
    ''' </summary>
    Private ReadOnly Seen As New List(Of Form)
    ''' <summary>
    ''' Texts of the boxes answered by the generic branch, in order. Tests assert that it is empty
    ''' or read its last entry.
    ''' </summary>
    Private ReadOnly Msgs As New List(Of String)
    ''' <summary>
    ''' Text of the button to press on a message box. If no button has this text, OK is pressed; if
    ''' there is neither, the box is closed.
    ''' </summary>
    Private Reply As String = "Yes"
    ''' <summary>
    ''' Code, description and quantity for each product dialog, taken first in, first out.
    ''' AddProduct enqueues one entry before each click, so a product dialog with no queued entry
    ''' makes Dequeue throw.
    ''' </summary>
    Private ReadOnly Products As New Queue(Of Object())
    ''' <summary>
    ''' Text of the last print preview; it stays Nothing until a preview has been shown.
    ''' </summary>
    Private Printed As String
    ''' <summary>
    ''' A unique temp path per test instance, typed into every file dialog, so an export and an
    ''' import in the same test use the same file.
    ''' </summary>
    Private ReadOnly XmlFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xml")

    Private Sub Answerer_Tick() Handles Answerer.Tick
        ' The open forms are copied with ToList, because answering can open or close forms while
        ' the collection is being walked.
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not Seen.Contains(x)).ToList()
            Seen.Add(box)
            ' BeginInvoke defers the answer to a later pass of the modal loop. The tick returns
            ' first, and the form is fully shown before its controls are set.
            box.BeginInvoke(New Action(Sub() Answer(box)))
        Next
    End Sub

    Private Sub Answer(ByVal box As Form)
        ' Each branch recognizes one kind of modal form: the product dialog, the file dialog by
        ' its label, the print preview, and anything else as a message box.
        If TypeOf box Is frmDichProdotto Then
            Dim p As frmDichProdotto = CType(box, frmDichProdotto), v As Object() = Products.Dequeue()
            p.CodiceTextBox.Text = CStr(v(0))
            p.DescrizioneTextBox.Text = CStr(v(1))
            p.dgbQta.AsDecimal = CDec(v(2))
            ' Runs the fields' validation as if the user had left them, so the values reach the
            ' bound row before OK is pressed.
            Typed(p.CodiceTextBox, p.DescrizioneTextBox, p.dgbQta)
            p.btnOK.PerformClick()
        ElseIf AllControls(box).Any(Function(x) x.Text = "File name:") Then
            ' Mono's file dialog: the file name typed (its one editable combo), then Save / Open.
            AllControls(box).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = XmlFile
            AllControls(box).OfType(Of Button)().First(Function(x) {"Save", "Open"}.Contains(x.Text.Replace("&", ""))).PerformClick()
        ElseIf TypeOf box Is FPrintPreview Then
            Printed = BoxText(box)
            box.Close()
        Else
            Dim text As String = BoxText(box)
            Msgs.Add(text)
            Dim b As Button = AllControls(box).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = Reply)
            If b Is Nothing Then b = AllControls(box).OfType(Of Button)().FirstOrDefault(Function(x) x.Text = "OK")
            If b Is Nothing Then box.Close() Else b.PerformClick()
        End If
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first flattening: each control is followed by all of its descendants, so buttons
        ' inside nested panels are found.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>The texts of a form's controls; for Mono's message box, the message it draws.</summary>
    Private Shared Function BoxText(ByVal box As Form) As String
        ' Mono's message box draws its text rather than keeping it in a control, so the text is
        ' read from that private field. Any other form falls back to joining its controls' texts.
        Dim msg As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If msg IsNot Nothing Then Return CStr(msg.GetValue(box))
        Return String.Join(" ", AllControls(box).Select(Function(x) x.Text))
    End Function

    Private Function Dich() As frmDichiarazione
        ' The MDI child currently active in the main form; the cast throws if it is not a
        ' declaration.
        Return CType(Main.ActiveMdiChild, frmDichiarazione)
    End Function

    Private Shared Sub Enter(ByVal c As Control, ByVal value As Object)
        ' A check box takes a Boolean; every other control takes the value as text.
        If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = CBool(value) Else c.Text = CStr(value)
        ' What the field's validation does when the user leaves it (Mono lacks ContainerControl.Validate).
        Typed(c)
    End Sub

    ''' <summary>A new declaration through the menu with the committente, the plant's data and three products.</summary>
    Private Function NewDich() As frmDichiarazione
        ' Unlike the first test, this leaves out the installation address, the owner and the
        ' declaration choices.
        Main.NuovaDichiarazioneToolStripMenuItem.PerformClick()
        Dim f As frmDichiarazione = Dich()
        Enter(f.CommittenteTextBox, "Bianchi Mario")
        Enter(f.cmbTipoImpianto, "Nuovo impianto")
        Enter(f.cmbUso, "Civile")
        Enter(f.DescImpiantoTextBox, "Impianto elettrico")
        AddProduct(f, "A1", "Interruttore", 2D)
        AddProduct(f, "B2", "Presa", 5D)
        AddProduct(f, "C3", "Cavo", 100D)
        Return f
    End Function

    Private Sub AddProduct(ByVal f As frmDichiarazione, ByVal codice As String, ByVal descr As String, ByVal qta As Decimal)
        Products.Enqueue({codice, descr, qta})
        ' The click opens the product dialog modally, and Answerer fills it from the queue entry
        ' just added.
        f.tsbAddRiga.PerformClick()
    End Sub

    <Fact>
    Public Sub NewDeclaration_SavedListedReopenedAndPrinted()
        Main.NuovaDichiarazioneToolStripMenuItem.PerformClick()
        Dim f As frmDichiarazione = Dich()
        Enter(f.CommittenteTextBox, "Bianchi Mario")
        Enter(f.cmbTipoImpianto, "Nuovo impianto")
        Enter(f.cmbUso, "Civile")
        Enter(f.DescImpiantoTextBox, "Impianto elettrico")
        Enter(f.ComuneInstTextBox, "Roma")
        Enter(f.IndirizzoInstTextBox, "Via Roma")
        f.tsbProprietario.PerformClick()
        Enter(f.ctrlCliente.cmbCliente, "Verdi Srl")
        f.tsbDichiarazioni.PerformClick()
        Enter(f.Dichiarazione1CheckBox, True)
        Enter(f.RispettatoTextBox, "CEI 64-8")
        Enter(f.Dichiarazione3CheckBox, True)
        AddProduct(f, "A1", "Interruttore", 2D)
        AddProduct(f, "B2", "Presa", 5D)
        AddProduct(f, "C3", "Cavo", 100D)
        f.tsbSave.PerformClick()
        ' Saving replaces the -1 of a new document with a positive database ID.
        Dim id As Integer = f.IDDoc
        Assert.True(id > 0)
        f.tsbClose.PerformClick()
        ' An empty Msgs shows that neither the save nor the close raised any message box.
        Assert.Empty(Msgs)
        Assert.Empty(Main.MdiChildren)

        Main.ListaDichiarazioniToolStripMenuItem.PerformClick()
        Dim list As frmDichList = CType(Main.ActiveMdiChild, frmDichList)
        ' Processes pending messages so the list's grid is filled before its rows are counted.
        Application.DoEvents()
        Assert.Equal(1, list.dgv.Rows.Count)
        Assert.Equal("Bianchi Mario", list.dgv.Rows(0).Cells("Committente").Value)
        list.tsbOpen.PerformClick()
        f = Dich()
        Assert.Equal(id, f.IDDoc)
        Assert.Equal({"Interruttore", "Presa", "Cavo"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Descrizione").Value)))
        ' The check boxes are stored as 1/0, so joining the three columns gives "1 0 1" when the
        ' first and third are checked.
        Assert.Equal("1 0 1", DeltaLib.ExecuteScalarSQL("SELECT Dichiarazione1 || ' ' || Dichiarazione2 || ' ' || Dichiarazione3 FROM Dichiarazioni", MainMod.cnnGespre, Nothing))
        f.tsbDichiarazioni.PerformClick()
        Assert.Equal({True, False, True}, {f.Dichiarazione1CheckBox.Checked, f.Dichiarazione2CheckBox.Checked, f.Dichiarazione3CheckBox.Checked})
        Assert.Equal("CEI 64-8", f.RispettatoTextBox.Text)
        Assert.Equal("Verdi Srl", f.ctrlCliente.cmbCliente.Text)
        Assert.Equal("Civile", f.cmbUso.Text)
        Assert.True(f.StampaProdottiCheckBox.Checked)

        ' Opens the print tab. The check box then selects the form printout, and btnStampa shows
        ' the preview, whose text Answerer stores in Printed.
        f.tsbPrint.PerformClick()
        Enter(f.StampaModuloCheckBox, True)
        f.btnStampa.PerformClick()
        ' On failure, the message boxes seen are reported, so the reason no preview appeared can
        ' be read.
        Assert.True(Printed IsNot Nothing, String.Join("|", Msgs))
        Assert.Contains("DichMaster.rdlc", Printed)
        For Each word As String In {"Bianchi Mario", "Verdi Srl", "Impianto elettrico", "Interruttore", "Presa", "Cavo"}
            Assert.Contains(word, Printed)
        Next

        f.tsbClose.PerformClick()
        list.Activate()
        ' Deleting the declaration from the list also removes its products, as the empty
        ' DichProdotti count shows.
        list.tsbDelete.PerformClick()
        Assert.Equal(0L, DeltaLib.ExecuteScalarSQL("SELECT COUNT(*) FROM DichProdotti", MainMod.cnnGespre, Nothing))
    End Sub

    <Fact>
    Public Sub FromAQuote_CarriesCustomerAndRows_AndWithoutCommittenteIsRefused()
        Dim pd As New PreventivoData
        Dim dsP As DSPreventivo = CType(pd.Refill(-1), DSPreventivo)
        dsP.Preventivi(0)("Denominazione") = "Verdi Srl"
        dsP.Preventivi(0)("Citta") = "Roma"
        For i As Integer = 1 To 2
            Dim r As DSPreventivo.RighePreventiviRow = dsP.RighePreventivi.NewRighePreventiviRow
            r.idRiga = i
            r.idPreventivo = -1
            r.Codice = "P" & i
            r.Descrizione = "Riga " & i
            r.UM = "nr"
            r.Qta = i
            dsP.RighePreventivi.AddRighePreventiviRow(r)
        Next
        ' What frmMain does on the quote's Duplica > come dichiarazione.
        GetType(frmMain).GetMethod("DuplicateDocument", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {dsP, ChildTypes.Preventivo, ChildTypes.Dichiarazione})
        Dim f As frmDichiarazione = Dich()
        Assert.Equal("Verdi Srl", f.ctrlCliente.cmbCliente.Text)
        Assert.Equal("Roma", f.ctrlCliente.CittaTextBox.Text)
        Assert.Equal({"Riga 1", "Riga 2"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Descrizione").Value)))
        ' The reference is the year, a dash and the quote number. A fresh quote takes number 1, so
        ' the expected value is the current year followed by -1.
        Assert.Equal(Now.Year & "-1", f.txtRifPreventivi.Text)

        ' Saving without a committente shows the refusal, leaves IDDoc at -1 and writes no header.
        f.tsbSave.PerformClick()
        Assert.Equal("Inserire un nome di committente valido.", Msgs.Last())
        Assert.Equal(-1, f.IDDoc)
        Assert.Equal(0L, DeltaLib.ExecuteScalarSQL("SELECT COUNT(*) FROM Dichiarazioni", MainMod.cnnGespre, Nothing))
    End Sub

    <Fact>
    Public Sub ExcelExportAndXmlRoundTrip_KeepTheProducts()
        Dim f As frmDichiarazione = NewDich()
        ' The Excel export prints the written file's path on the console. Output is captured here
        ' and restored in Finally even if the click throws.
        Dim console As New StringWriter, was As TextWriter = System.Console.Out
        System.Console.SetOut(console)
        Try
            f.tbsExportExcel.PerformClick()
        Finally
            System.Console.SetOut(was)
        End Try
        ' The captured text, trimmed of its line break, is the path of a tab-separated sheet whose
        ' header and rows are then checked.
        Dim sheet As String = File.ReadAllText(console.ToString.Trim)
        Assert.StartsWith("Codice" & vbTab & "Descrizione" & vbTab & "Testo" & vbTab & "UM" & vbTab & "Qta", sheet)
        Assert.Contains("B2" & vbTab & "Presa", sheet)
        Assert.Contains("C3" & vbTab & "Cavo", sheet)

        ' The XML export goes through the file dialog, which receives XmlFile. It also saves the
        ' declaration, hence IDDoc is above zero.
        f.tsbEsporta.PerformClick()
        Assert.Equal("Esportazione terminata con successo.", Msgs.Last())
        Assert.True(f.IDDoc > 0)
        f.tsbClose.PerformClick()

        Main.NuovaDichiarazioneToolStripMenuItem.PerformClick()
        f = Dich()
        ' The import reads the same XmlFile into a new declaration.
        f.tsbImporta.PerformClick()
        Assert.Equal("Importazione terminata con successo.", Msgs.Last())
        Assert.Equal({"Interruttore", "Presa", "Cavo"}, f.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Descrizione").Value)))
        Assert.Equal("Bianchi Mario", f.CommittenteTextBox.Text)
        ' Takes the next number and writes it into the bound row at once, before saving.
        f.btnNextNumber.PerformClick()
        f.dgbNumero.DataBindings(0).WriteValue()
        f.tsbSave.PerformClick()
        ' The last message is still the import's, so the save itself raised none.
        Assert.Equal("Importazione terminata con successo.", Msgs.Last())
        ' Three products from the exported declaration plus three from the imported one make six.
        Assert.Equal(6L, DeltaLib.ExecuteScalarSQL("SELECT COUNT(*) FROM DichProdotti", MainMod.cnnGespre, Nothing))
    End Sub

    <Fact>
    Public Sub AttachedFile_OpenedAndPrintedThroughTheShell()
        Dim log As String = Path.GetTempFileName(), doc As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("DI_SHELL_LOG", log)
        ' The stubs/shell directory, four levels above the test binaries, goes first on PATH. The
        ' log named in DI_SHELL_LOG is expected to receive one line with the document's path for
        ' the open and one for the print.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "shell")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f As frmDichiarazione = NewDich()
        f.tsbPrint.PerformClick()
        Enter(f.FileAllegatoTextBox, doc)
        f.btnOpenDoc.PerformClick()
        f.btnPrintFileAllegato.PerformClick()
        ' Gives the started processes time to write before the log is read.
        Threading.Thread.Sleep(500)
        Assert.True(2 = File.ReadAllLines(log).Count(Function(l) l.Contains(doc)), String.Join("|", Msgs))
        f.tsbSave.PerformClick()
        ' The attached path is stored exactly as typed.
        Assert.Equal(doc, DeltaLib.ExecuteScalarSQL("SELECT FileAllegato FROM Dichiarazioni", MainMod.cnnGespre, Nothing))
    End Sub

End Class
