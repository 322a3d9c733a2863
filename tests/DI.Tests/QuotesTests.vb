Imports System.Data.SQLite
Imports System.Reflection

''' <summary>
''' The quotes as a user works them through frmMain: the list, the quote tab, its rows, the price list,
''' duplicates and conversions, prints, Excel and XML.
''' </summary>
Public Class QuotesTests

    ''' <summary>
    ''' The main form is shared: it is created and shown once and reused by every test.
    ''' </summary>
    Private Shared Main As frmMain

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and reloads the
    ''' sample list each time.
    ''' </summary>
    Public Sub New()
        MainMod.DBRelease = 0
        TestEnv.Start()
        If Main Is Nothing Then
            Main = DI.My.MyProject.Forms.frmMain
            Main.Show()
            Application.DoEvents()
        End If
        TestEnv.UseSampleListino()
    End Sub

    ''' <summary>Answers the modal forms (message boxes, dialogs) in the order they open, keeping their texts.</summary>
    Private Class Answers
        Implements IDisposable
        ''' <summary>
        ''' Ticks every 100 ms on the UI thread, while a modal form pumps messages.
        ''' </summary>
        Private ReadOnly T As New Timer With {.Interval = 100}
        ''' <summary>
        ''' One reply for each modal form, used in the order the forms open.
        ''' </summary>
        Private ReadOnly Q As New Queue(Of Action(Of Form))
        ''' <summary>
        ''' Forms already answered, skipped on later ticks and disposed at the end.
        ''' </summary>
        Private ReadOnly Seen As New HashSet(Of Form)
        ''' <summary>
        ''' The message text of each box, or the type name of any other dialog, such as
        ''' "frmPreventivoRiga".
        ''' </summary>
        Friend ReadOnly Texts As New List(Of String)

        Sub New(ParamArray replies As Action(Of Form)())
            For Each r As Action(Of Form) In replies : Q.Enqueue(r) : Next
            AddHandler T.Tick, AddressOf Tick
            T.Start()
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs)
            ' LastOrDefault takes the most recently opened unanswered modal form, the one on top
            ' when dialogs nest.
            Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Seen.Contains(x))
            If f Is Nothing Then Return
            Seen.Add(f)
            Dim fi As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Texts.Add(If(fi IsNot Nothing, CStr(fi.GetValue(f)), f.GetType.Name))
            ' Once the replies run out, further forms are just closed, so Pending stays 0 and
            ' cannot show them.
            Dim act As Action(Of Form) = If(Q.Count = 0, Sub(x) x.Close(), Q.Dequeue())
            ' Run after this tick returns: Mono's timer does not tick again inside its own handler,
            ' and the answer may open the next dialog.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                ' A reply that throws has its message recorded and
                                                ' its form closed, so the step cannot hang on it.
                                                Try
                                                    act(f)
                                                Catch ex As Exception
                                                    Texts.Add(ex.Message)
                                                    f.Close()
                                                End Try
                                            End Sub))
        End Sub

        ''' <summary>
        ''' Replies never used; Run requires 0, so a dialog the test expected must actually have
        ''' opened.
        ''' </summary>
        Friend ReadOnly Property Pending As Integer
            Get
                Return Q.Count
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer is stopped first so no answer starts while forms are being disposed.
            T.Dispose()
            ' The program does not dispose its dialogs; Mono's finalizer would, on a thread without GDI+.
            Application.DoEvents()
            ' Each answered form is disposed here, on the UI thread.
            For Each f As Form In Seen
                If Not f.IsDisposed Then f.Dispose()
            Next
        End Sub
    End Class

    ''' <summary>Runs a user's step, answering what it opens; returns the texts of the message boxes and dialogs seen.</summary>
    Private Shared Function Run(act As Action, ParamArray replies As Action(Of Form)()) As List(Of String)
        Using a As New Answers(replies)
            ' act returns only after every modal form it opened has been answered.
            act()
            ' Runs answers still queued by BeginInvoke before counting the unused replies.
            Application.DoEvents()
            Assert.Equal(0, a.Pending)
            ' The texts are still readable after Dispose; they are in opening order, so said(1) is
            ' the second form.
            Return a.Texts
        End Using
    End Function

    ''' <summary>
    ''' Setting DialogResult on a form shown modally ends its modal loop, which returns that result
    ''' to the caller.
    ''' </summary>
    Private Shared ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Private Shared ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Private Shared ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Private Shared ReadOnly Cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    ''' <summary>The row dialog filled in as a user types it, then OK (or its X).</summary>
    Private Shared Function Riga(desc As String, qta As Decimal, prezzo As Decimal, Optional codiceF5 As String = Nothing, Optional byX As Boolean = False) As Action(Of Form)
        Return Sub(f)
                   Dim r As frmPreventivoRiga = CType(f, frmPreventivoRiga)
                   ' With a code, the lookup button fills the description and price from the list,
                   ' so desc and prezzo go unused.
                   If codiceF5 IsNot Nothing Then
                       r.CodiceTextBox.Text = codiceF5
                       r.btnCercaCodice.PerformClick()
                   Else
                       r.DescrizioneTextBox.Text = desc
                       r.dgbPrezzo.AsDecimal = prezzo
                   End If
                   r.dgbQta.AsDecimal = qta
                   ' Typed is called on the four fields the user would have typed into before the
                   ' dialog is closed.
                   Typed(r.CodiceTextBox, r.DescrizioneTextBox, r.dgbPrezzo, r.dgbQta)
                   ' Close acts as the X; the NewRowClosedByX test shows it asks whether to save
                   ' the row.
                   If byX Then r.Close() Else r.btnOK.PerformClick()
               End Sub
    End Function

    Private Shared Function Scalar(sql As String) As Object
        Return DeltaLib.ExecuteScalarSQL(sql, MainMod.cnnGespre, Nothing)
    End Function

    Private Shared Sub Menu(name As String)
        ' Menu items are reached through their "_" + name backing fields on the main form, which
        ' VB uses for WithEvents members.
        CType(Main.GetType.GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main), ToolStripMenuItem).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Docs(Of T As Form)() As List(Of T)
        Return Main.MdiChildren.OfType(Of T)().ToList()
    End Function

    ''' <summary>Closes every tab, answering No to any save question.</summary>
    Private Shared Sub CloseTabs()
        ' Up to six save questions are answered No; any further one is closed by Answers.
        Using a As New Answers(No, No, No, No, No, No)
            ' MdiChildren returns an array, so closing the tabs does not change the loop.
            For Each f As Form In Main.MdiChildren : f.Close() : Next
        End Using
        Application.DoEvents()
    End Sub

    ''' <summary>A new quote from the menu, its customer typed in, and three rows: two typed, one looked up with F5.</summary>
    Private Shared Function NewQuote(cliente As String) As frmPreventivo
        Menu("PreventiviToolStripMenuItem1")
        ' The menu opens the new quote as the active tab.
        Dim q As frmPreventivo = CType(Main.ActiveMdiChild, frmPreventivo)
        q.ctrlCliente.cmbCliente.Text = cliente
        q.ctrlCliente.CittaTextBox.Text = "Roma"
        ' Leaving the customer box writes it to the quote.
        q.ctrlCliente.cmbCliente.DataBindings("Text").WriteValue()
        ' Three row dialogs answered in order; the third takes its description and price from
        ' TUB010 and is given quantity 3.
        Using a As New Answers(Riga("Posa", 2D, 10D), Riga("Quadro", 1D, 100D), Riga(Nothing, 3D, 0D, "TUB010"))
            q.tsbAddRiga.PerformClick()
            q.tsbAddRiga.PerformClick()
            q.tsbAddRiga.PerformClick()
            ' All three dialogs appeared and were answered.
            Assert.Equal(0, a.Pending)
        End Using
        Return q
    End Function

    <Fact>
    Public Sub TwoQuotes_SavedWithTheirTotals_ListedUnderTheirYear()
        CloseTabs()
        Dim q1 As frmPreventivo = NewQuote("Rossi Srl")
        ' 2 x 10 + 1 x 100 + 3 x 1.95, 22% VAT on the typed rows (the quote's default) and the list's.
        Assert.Equal(125.85D, q1.DataDoc.DSDoc.Tables(0).Rows(0)("TotaleNetto"))
        ' A valid save shows no message.
        Assert.Empty(Run(Sub() q1.tsbSave.PerformClick()))
        Dim q2 As frmPreventivo = NewQuote("Bianchi")
        Assert.Empty(Run(Sub() q2.tsbSave.PerformClick()))
        ' Both quotes are filed under the current year.
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM Preventivi WHERE Anno=" & Now.Year))
        ' 6 rows is three rows for each quote.
        Assert.Equal(6L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))
        ' Numbers go 1, 2 within the year.
        Assert.Equal(2L, Scalar("SELECT MAX(Numero) FROM Preventivi"))
        ' Quote 2 has the same rows, so it has the same total.
        Assert.Equal(125.85D, CDec(Scalar("SELECT TotaleNetto FROM Preventivi WHERE Numero=2")))

        Menu("ListaPreventiviToolStripMenuItem")
        Dim l As frmPreventiviList = Docs(Of frmPreventiviList)().Single
        l.Activate() : Application.DoEvents()
        ' The list opens filtered on the current year.
        Assert.Equal(CStr(Now.Year), l.tsbAnno.Text)
        Assert.Equal(2, l.dgv.Rows.Count)
        CloseTabs()
    End Sub

    Private Shared Function List() As frmPreventiviList
        Menu("ListaPreventiviToolStripMenuItem")
        Dim l As frmPreventiviList = Docs(Of frmPreventiviList)().Single
        l.Activate() : Application.DoEvents()
        Return l
    End Function

    <Fact>
    Public Sub TwoListTabs_EachSwitchBackToTheQuotes_ShowsTheQuoteSavedMeanwhile()
        CloseTabs()
        ' Both lists are opened so the quotes' list is the first tab on the strip and another tab
        ' is active.
        Menu("ListaPreventiviToolStripMenuItem")
        Menu("ListaFattureToolStripMenuItem")
        Dim l As frmPreventiviList = Docs(Of frmPreventiviList)().Single
        ' Each pass saves one more quote while the invoice list is active, then switches back,
        ' expecting n rows.
        For n As Integer = 1 To 2
            Dim q As frmPreventivo = NewQuote("Rossi Srl")
            Run(Sub() q.tsbSave.PerformClick())
            ' A click on the first tab of the strip, the quotes' list.
            Dim pt As New Point(Main.MDTS.Padding.Left + 8, Main.MDTS.Padding.Top + 8)
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(Main.MDTS, {New MouseEventArgs(MouseButtons.Left, 1, pt.X, pt.Y, 0)})
            Application.DoEvents()
            ' The click must bring forward the existing list, not a new one.
            Assert.Same(l, Main.ActiveMdiChild)
            Assert.Equal(n, l.dgv.Rows.Count)
            ' The invoice list is made active again so the next switch is a real change of tab.
            Menu("ListaFattureToolStripMenuItem")
        Next
        CloseTabs()
    End Sub

    <Fact>
    Public Sub Reopened_ChangedAndSaved_CloseAsks_CancelKeepsTheTab_YesSaves()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        Run(Sub() q.tsbSave.PerformClick())
        ' Saving assigned the ID that the reopened tab must carry.
        Dim id As Integer = q.IDDoc
        q.Close() : Application.DoEvents()

        Dim l As frmPreventiviList = List()
        ' The list's only row is the saved quote, and the open button opens it.
        l.tsbOpen.PerformClick() : Application.DoEvents()
        q = Docs(Of frmPreventivo)().Single
        Assert.Equal(id, q.IDDoc)
        ' The saved rows are read back with the quote.
        Assert.Equal(3, q.dgv.Rows.Count)
        ' Opening it again brings the same tab forward.
        l.Activate() : l.tsbOpen.PerformClick() : Application.DoEvents()
        Assert.Single(Docs(Of frmPreventivo)())

        q.txtTitolo.Text = "Impianto"
        ' Cancel keeps the tab; exactly one question was shown.
        Assert.Contains("Vuoi salvare il Preventivo", Run(Sub() q.Close(), Cancel).Single)
        Assert.False(q.IsDisposed)
        ' Yes saves the change and then closes the tab.
        Assert.Contains("Vuoi salvare il Preventivo", Run(Sub() q.Close(), Yes).Single)
        Assert.True(q.IsDisposed)
        ' The title typed before closing reached the database.
        Assert.Equal("Impianto", Scalar("SELECT Titolo FROM Preventivi WHERE ID=" & id))
        CloseTabs()
    End Sub

    <Fact>
    Public Sub ListDelete_Asks_RefusesAnOpenQuote_DeletesTheQuoteWithItsRows()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        Run(Sub() q.tsbSave.PerformClick())
        Dim l As frmPreventiviList = List()
        ' Yes confirms the delete and Ok acknowledges the refusal, because the quote is open in a
        ' tab.
        Dim said As List(Of String) = Run(Sub() l.tsbDelete.PerformClick(), Yes, Ok)
        Assert.Contains("Eliminare il Preventivo", said(0))
        Assert.Contains("già aperto", said(1))
        ' The refused delete left all three rows.
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))

        ' No answers are running here, so this depends on a saved, unchanged quote closing without
        ' a question.
        q.Close() : Application.DoEvents()
        l.Activate() : Application.DoEvents()
        ' No keeps the quote.
        Run(Sub() l.tsbDelete.PerformClick(), No)
        Assert.Equal(1, l.dgv.Rows.Count)
        ' Yes deletes the quote and, as the counts show, its rows as well.
        Run(Sub() l.tsbDelete.PerformClick(), Yes)
        Assert.Equal(0, l.dgv.Rows.Count)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Preventivi"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))
        CloseTabs()
    End Sub

    <Fact>
    Public Sub WithoutACustomer_TheQuoteIsRefused()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("")
        ' The save is refused with one message and writes nothing.
        Assert.Equal("Inserire o selezionare un nome di cliente valido.", Run(Sub() q.tsbSave.PerformClick(), Ok).Single)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Preventivi"))
        CloseTabs()
    End Sub

    <Fact>
    Public Sub Duplicated_AsQuote_AsInvoice_AsDeclaration_OpenWithItsCustomerAndRows()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        Run(Sub() q.tsbSave.PerformClick())

        ' Yes to the question opens the copy as a new tab, the last one in the list.
        Assert.Contains("Vuoi duplicare", Run(Sub() q.ComePreventivoToolStripMenuItem.PerformClick(), Yes).Single)
        Dim copy As frmPreventivo = Docs(Of frmPreventivo)().Last
        Assert.NotSame(q, copy)
        Assert.Empty(Run(Sub() copy.tsbSave.PerformClick()))
        ' The copy takes the next number, 2.
        Assert.Equal(2L, Scalar("SELECT Numero FROM Preventivi WHERE ID=" & copy.IDDoc))
        ' The copy's three rows are saved with it, 6 in total.
        Assert.Equal(6L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))

        ' An invoice 12 made from it before does not hide the new invoice 1.
        q.DataDoc.DSDoc.Tables(0).Rows(0)("RifFatture") = " " & Now.Year & "-12"
        ' Yes to the invoice question opens the new invoice, pre-filled from the quote.
        Assert.Contains("nuova fattura", Run(Sub() q.ComeFatturaToolStripMenuItem.PerformClick(), Yes).Single)
        Dim f As frmFattura = Docs(Of frmFattura)().Single
        Dim fds As DataSet = f.DataDoc.DSDoc
        Assert.Equal("Rossi Srl", fds.Tables(0).Rows(0)("Denominazione"))
        Assert.Equal("Roma", fds.Tables(0).Rows(0)("Citta"))
        ' Rows ordered by idRiga: two typed rows, then the description taken from the list.
        Assert.Equal({"Posa", "Quadro", "Tubo multistrato 16 mm"}, fds.Tables(1).Select("", "idRiga").Select(Function(r) CStr(r("Descrizione"))))

        Assert.Contains("nuova dichiarazione", Run(Sub() q.ComeDichiarazioneToolStripMenuItem.PerformClick(), Yes).Single)
        Dim d As frmDichiarazione = Docs(Of frmDichiarazione)().Single
        Dim dds As DataSet = d.DataDoc.DSDoc
        Assert.Equal("Rossi Srl", dds.Tables(0).Rows(0)("Denominazione"))
        Assert.Equal(3, dds.Tables(1).Rows.Count)
        ' The quote names the new invoice and declaration, and keeps them when saved.
        Assert.Empty(Run(Sub() q.tsbSave.PerformClick()))
        ' RifFatture grows from " Y-12" to " Y-12 Y-1", with Y the current year, and
        ' RifDichiarazioni gets " Y-1".
        Assert.Equal({" " & Now.Year & "-12 " & Now.Year & "-1", " " & Now.Year & "-1"}, {Scalar("SELECT RifFatture FROM Preventivi WHERE ID=" & q.IDDoc), Scalar("SELECT RifDichiarazioni FROM Preventivi WHERE ID=" & q.IDDoc)})
        CloseTabs()
    End Sub

    ''' <summary>The row dialog opened with Apri, its Q.tà changed from 3 to 9, then closed by act.</summary>
    Private Shared Function ChangedRow(act As Action(Of frmPreventivoRiga)) As Action(Of Form)
        Return Sub(f)
                   Dim r As frmPreventivoRiga = CType(f, frmPreventivoRiga)
                   ' The field gets focus before its value changes, as when a user types into it.
                   r.dgbQta.Focus()
                   r.dgbQta.AsDecimal = 9D
                   act(r)
               End Sub
    End Function

    <Fact>
    Public Sub RowChanged_NonSalvareClosesWithoutAsking_XAsks()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        ' The row is held so its quantity can be checked after the dialog closes.
        Dim tubo As DataRow = q.DataDoc.DSDoc.Tables(1).Select("Codice='TUB010'")(0)
        ' Position 2 is the third row, TUB010, the row Apri opens.
        q.CMRighe.Position = 2
        ' Non salvare closes the dialog with no question, so the dialog's own name is the only
        ' text recorded.
        Assert.Equal({"frmPreventivoRiga"}, Run(Sub() q.tsbOpenRiga.PerformClick(), ChangedRow(Sub(r) r.btnCancel.PerformClick())))
        Assert.Equal(3D, CDec(tubo("Qta")))
        ' The X asks whether to save (the second text), and No leaves the quantity at 3.
        Dim said As List(Of String) = Run(Sub() q.tsbOpenRiga.PerformClick(), ChangedRow(Sub(r) r.Close()), No)
        Assert.Contains("Vuoi salvare i dati di questa riga", said(1))
        Assert.Equal(3D, CDec(tubo("Qta")))
        CloseTabs()
    End Sub

    <Fact>
    Public Sub NewRowClosedByX_AnsweredYes_IsAdded()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        ' The X on a new row asks, and Yes adds it with its quantity of 5.
        Dim said As List(Of String) = Run(Sub() q.tsbAddRiga.PerformClick(), Riga("Cavo", 5D, 6.4D, byX:=True), Yes)
        Assert.Contains("Vuoi salvare i dati di questa riga", said(1))
        Assert.Equal(5D, CDec(q.DataDoc.DSDoc.Tables(1).Select("Descrizione='Cavo'").Single()("Qta")))
        CloseTabs()
    End Sub

    ''' <summary>NewQuote's three rows and a fourth, Cavo, with the grid's row n clicked; order() lists them as idRiga and Descrizione.</summary>
    Private Shared Function FourRows(n As Integer, ByRef order As Func(Of String())) As frmPreventivo
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        ' A fourth row, Cavo, is added through the row dialog.
        Run(Sub() q.tsbAddRiga.PerformClick(), Riga("Cavo", 1D, 5D))
        Dim righe As DataTable = q.DataDoc.DSDoc.Tables(1)
        ' order() joins each row's idRiga and description, for example "4Cavo", sorted by idRiga.
        order = Function() righe.Select("", "idRiga").Select(Function(r) CStr(r("idRiga")) & CStr(r("Descrizione"))).ToArray
        ' The first visible cell is used because hidden columns cannot hold the current cell; this
        ' selects row n.
        q.dgv.CurrentCell = q.dgv.Rows(n).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Return q
    End Function

    <Fact>
    Public Sub MiddleRowDeleted_RowsNumbered1ToN_GiuMovesTheRowItLandsOn()
        CloseTabs()
        Dim order As Func(Of String()) = Nothing
        ' The second row clicked in the grid and deleted: the row below takes its place and its number.
        Dim q As frmPreventivo = FourRows(1, order)
        q.tsbDelRiga.PerformClick()
        ' Quadro (row 2) is removed and the rows below shift up: Tubo becomes 2 and Cavo becomes
        ' 3.
        Assert.Equal({"1Posa", "2Tubo multistrato 16 mm", "3Cavo"}, order())
        ' The current row is now Tubo, on the deleted row's place; Giù swaps it with Cavo.
        q.tsbRigaDown.PerformClick()
        Assert.Equal({"1Posa", "2Cavo", "3Tubo multistrato 16 mm"}, order())
        Run(Sub() q.tsbSave.PerformClick())
        ' SQLite's group_concat shows the saved rows kept the numbers 1, 2, 3.
        Assert.Equal("1,2,3", Scalar("SELECT group_concat(idRiga) FROM (SELECT idRiga FROM RighePreventivi ORDER BY idRiga)"))
        CloseTabs()
    End Sub

    <Fact>
    Public Sub LastRowUpTwice_MovesTwoPlaces_StaysTheCurrentRow()
        CloseTabs()
        Dim order As Func(Of String()) = Nothing
        Dim q As frmPreventivo = FourRows(3, order)
        q.tsbRigaUp.PerformClick()
        q.tsbRigaUp.PerformClick()
        ' Two moves up take Cavo from 4 to 2, moving Quadro and Tubo down one place each.
        Assert.Equal({"1Posa", "2Cavo", "3Quadro", "4Tubo multistrato 16 mm"}, order())
        Assert.Equal("Cavo", q.CurrentRiga()("Descrizione"))
        ' The selection follows the moved row to index 1.
        Assert.Equal(1, q.dgv.CurrentRow.Index)
        CloseTabs()
    End Sub

    <Fact>
    Public Sub Rows_FromThePriceList_Moved_Deleted_HeaderVatApplied_ANewQuoteTakesTheNewestDefaults()
        CloseTabs()
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        q.txtTitolo.Text = "Impianto"
        Run(Sub() q.tsbSave.PerformClick())
        Assert.Equal("Impianto", Scalar("SELECT Titolo FROM Preventivi"))
        ' OnNewDocCopy must be on (it defaults to True), because the end of this test depends on
        ' it.
        Assert.True(MainMod.CfgValues.GetValueBoolean("OnNewDocCopy", True))

        Menu("ApriListinoToolStripMenuItem")
        Dim l As frmListino = Docs(Of frmListino)().Single
        l.Activate() : Application.DoEvents()
        l.txtCerca.Text = "tubo"
        l.btnCerca.PerformClick()
        ' The list's DataTable is reached through the grid's BindingSource so an article can be
        ' marked.
        Dim lt As DataTable = CType(l.dgv.DataSource, BindingSource).List.Cast(Of DataRowView)().First.Row.Table
        lt.Select("Codice='TUB020'")(0)("Seleziona") = True
        ' The marked TUB020 is copied into the open quote as a fourth row.
        Run(Sub() l.tsbCopiaArticoli.PerformClick())
        Dim righe As DataTable = q.DataDoc.DSDoc.Tables(1)
        Assert.Equal(4, righe.Select().Length)
        ' Copying the same article again is refused with one message.
        Assert.Contains("già presenti", Run(Sub() l.tsbCopiaArticoli.PerformClick(), Ok).Single)

        ' The last row up, then deleted: the rows keep 1..3.
        q.CMRighe.Position = 3
        q.tsbRigaUp.PerformClick()
        Assert.Equal("TUB020", righe.Select("idRiga=3")(0)("Codice"))
        q.CMRighe.Position = 2
        ' Deleting the third row leaves the numbers 1..3 with no gap.
        q.tsbDelRiga.PerformClick()
        Assert.Equal({1, 2, 3}, righe.Select("", "idRiga").Select(Function(r) CInt(r("idRiga"))))

        q.tsbVarie.PerformClick()
        ' 22% VAT is set for every row, then applied to the whole quote.
        q.dgbPercIVARiga.AsDecimal = 22D
        Assert.Equal("Preventivo ricalcolato.", Run(Sub() q.btnApplicaIVA.PerformClick(), Ok).Single)
        ' With 22% everywhere, the total with VAT is the net total × 1.22.
        Assert.Equal(CDec(q.DataDoc.DSDoc.Tables(0).Rows(0)("TotaleNetto")) * 1.22D, CDec(q.DataDoc.DSDoc.Tables(0).Rows(0)("TotaleIvato")))

        ' A new quote takes the newest quote's title.
        Menu("PreventiviToolStripMenuItem1")
        Dim n As frmPreventivo = CType(Main.ActiveMdiChild, frmPreventivo)
        ' The new quote copies the title of the newest quote, takes the next number and today's
        ' date.
        Assert.Equal("Impianto", n.txtTitolo.Text)
        Assert.Equal(2, n.dgbNumero.AsInt32)
        Assert.Equal(Now.Date, n.dtpData.Value.Date)
        CloseTabs()
    End Sub

    ''' <summary>The preview's text (the stand-in viewer writes out what the report was given), then closed.</summary>
    Private Shared Function Preview(seen As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   ' RV is searched for recursively, and its first child holds the text the report
                   ' was given.
                   seen.Add(f.Controls.Find("RV", True).Single.Controls(0).Text)
                   f.Close()
               End Sub
    End Function

    <Fact>
    Public Sub Printed_ExportedToExcelAndXml_TheXmlImportedIntoANewQuote()
        CloseTabs()
        ' The company row that activation writes, read for the reports' header.
        Using cmd As New SQLiteCommand("INSERT INTO Azienda (Denominazione, Indirizzo, Citta, Provincia, CAP, CodiceFiscale, IVA) VALUES ('Elettro Sud', 'Via Po 1', 'Napoli', 'NA', '80100', 'CF', '01234567890')", MainMod.cnnGespre)
            MainMod.cnnGespre.Open()
            cmd.ExecuteNonQuery()
            MainMod.cnnGespre.Close()
        End Using
        MainMod.Azienda = New AziendaAnag
        Dim q As frmPreventivo = NewQuote("Rossi Srl")
        Run(Sub() q.tsbSave.PerformClick())

        Dim pages As New List(Of String)
        ' Opens the print options whose check boxes choose the report.
        q.tsbStampa.PerformClick()
        q.chkStampaIVA.Checked = False : q.chkStampaCodice.Checked = False
        ' Without VAT and code, the report is Preventivo2B.rdlc.
        Run(Sub() q.btnStampa.PerformClick(), Preview(pages))
        q.chkStampaPrezzi.Checked = False : q.chkStampaIVA.Checked = True
        ' Without prices and with VAT, the report is Preventivo1B_N.rdlc.
        Run(Sub() q.btnStampa.PerformClick(), Preview(pages))
        Run(Sub() q.btnStampaListaConPrezzi.PerformClick(), Preview(pages))
        Assert.Contains("Preventivo2B.rdlc", pages(0))
        Assert.Contains("Rossi Srl", pages(0))
        Assert.Contains("Tubo multistrato 16 mm", pages(0))
        Assert.Contains("Preventivo1B_N.rdlc", pages(1))
        Assert.Contains("PrevLista1.rdlc", pages(2))

        Run(Sub() q.tbsExportExcel.PerformClick())
        ' The export's file is found as the newest Excel_*.tsv in the temp folder.
        Dim xls As String = Directory.GetFiles(Path.GetTempPath(), "Excel_*.tsv").Select(Function(x) New FileInfo(x)).OrderBy(Function(x) x.LastWriteTime).Last.FullName
        Assert.Contains("Quadro", File.ReadAllText(xls))

        Dim xml As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xml")
        ' Yes to export, the file dialog given the path, then Ok; the third text is the completion
        ' message.
        Dim said As List(Of String) = Run(Sub() q.tsbEsporta.PerformClick(), Yes, FileName(xml), Ok)
        Assert.Contains("Esportazione terminata", said(2))
        Assert.Contains("Quadro", File.ReadAllText(xml))

        Menu("PreventiviToolStripMenuItem1")
        Dim n As frmPreventivo = CType(Main.ActiveMdiChild, frmPreventivo)
        ' The same three answers import the file into the new quote.
        said = Run(Sub() n.tsbImporta.PerformClick(), Yes, FileName(xml), Ok)
        Assert.Contains("Importazione terminata", said(2))
        Assert.Equal("Rossi Srl", n.ctrlCliente.Denominazione)
        Assert.Equal(3, n.dgv.Rows.Count)
        ' Imported into the same archive, it keeps the exported number until the next free one is taken.
        Assert.Contains("Un preventivo con questo numero esiste già", Run(Sub() n.tsbSave.PerformClick(), Ok).Single)
        n.tsbDati.PerformClick()
        ' The next free number is 2.
        n.btnNextNumber.PerformClick()
        Assert.Empty(Run(Sub() n.tsbSave.PerformClick()))
        Assert.Equal(2L, Scalar("SELECT Numero FROM Preventivi WHERE ID=" & n.IDDoc))
        ' The imported quote's three rows are saved, 6 in total.
        Assert.Equal(6L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))

        ' A quote that cannot be saved, with no customer, is not exported: no file is asked for.
        Menu("PreventiviToolStripMenuItem1")
        Dim unsaved As frmPreventivo = CType(Main.ActiveMdiChild, frmPreventivo)
        ' Only Yes and Ok are given; Run requires both to be used, and the last text is the
        ' refusal.
        said = Run(Sub() unsaved.tsbEsporta.PerformClick(), Yes, Ok)
        Assert.Equal("Inserire o selezionare un nome di cliente valido.", said.Last)
        CloseTabs()
    End Sub

End Class
