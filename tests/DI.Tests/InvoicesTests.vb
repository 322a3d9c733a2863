Imports System.Reflection

''' <summary>
''' Invoices (Fatture) as a user reaches them through frmMain's menus: new invoice and credit note
''' with rows through frmFatturaRiga, the list, the duplicate-number refusal, an invoice made from
''' a quote, the prints, and the payment date check.
''' </summary>
Public Class InvoicesTests
    Implements IDisposable

    ''' <summary> Texts of the message boxes answered, in order. </summary>
    Private ReadOnly Msgs As New List(Of String)
    ''' <summary> The answer given to each message box, and what is done with any other modal window. </summary>
    Private Answer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' Runs on each new modal window that is not a message box, with the window as its argument.
    ''' While it is Nothing, such windows are left open.
    ''' </summary>
    Private Act As Action(Of Form)
    Private ReadOnly Main As frmMain
    ''' <summary>
    ''' A short interval, so boxes raised inside modal loops are answered quickly; the timer is
    ''' started in the constructor.
    ''' </summary>
    Private ReadOnly Pump As New Timer With {.Interval = 50}
    ''' <summary> The program leaves its closed dialogs undisposed; their finalizers fail under Mono. </summary>
    Private ReadOnly Dialogs As New List(Of Form)

    Public Sub New()
        MainMod.DBRelease = 0
        TestEnv.Start()
        ' Needed because rows such as tub010 are looked up by code in the price list.
        TestEnv.UseSampleListino()
        ' Lives in the closure for the whole test, so each form is handled only once.
        Dim seen As New HashSet(Of Form)
        ' Answers the modal windows while the program waits in ShowDialog / MessageBox.Show.
        AddHandler Pump.Tick, Sub()
                                  For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                      ' Skips hidden, non-modal and already handled forms; Add
                                      ' returns False for a form that is already in the set.
                                      If Not f.Visible OrElse Not f.Modal OrElse Not seen.Add(f) Then Continue For
                                      If f.GetType.Name = "MessageBoxForm" Then
                                          Msgs.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                          ' Setting DialogResult closes the box and hands that
                                          ' result back to MessageBox.Show.
                                          f.DialogResult = Answer
                                      ElseIf Act IsNot Nothing Then
                                          ' Run after this tick, so a message box the act brings up is answered too.
                                          Dialogs.Add(f)
                                          f.BeginInvoke(Act, f)
                                      End If
                                  Next
                              End Sub
        Pump.Start()
        ' The program's default frmMain instance, so code that reaches it through My.Forms sees
        ' this same form. It is cleared in Dispose.
        Main = Global.DI.My.MyProject.Forms.frmMain
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Boxes raised while the children close are answered No.
        Answer = DialogResult.No
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
        Pump.Stop()
        ' Processes the pending closes before the collected dialogs are disposed.
        Application.DoEvents()
        For Each f As Form In Dialogs : f.Dispose() : Next
        Main.Dispose()
        ' Clears the default instance, so the next test's constructor gets a new frmMain rather
        ' than this disposed one.
        Global.DI.My.MyProject.Forms.frmMain = Nothing
    End Sub

    Private Shared Function Scalar(ByVal sql As String) As Object
        Return DeltaLib.ExecuteScalarSQL(sql, MainMod.cnnGespre, Nothing)
    End Function

    ''' <summary> Fatture > Nuova fattura, with the customer's name typed in. </summary>
    Private Function NewInvoice(ByVal cliente As String) As frmFattura
        Main.NuovaFatturaToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim f As frmFattura = CType(Main.ActiveMdiChild, frmFattura)
        f.ctrlCliente.cmbCliente.Text = cliente
        ' Commits the name as if the user had left the field.
        Typed(f.ctrlCliente.cmbCliente)
        Return f
    End Function

    ''' <summary> Aggiungi riga and frmFatturaRiga: a code looked up in the list, or a typed row; Salva e chiudi. </summary>
    Private Sub AddRow(ByVal f As frmFattura, ByVal codice As String, ByVal qta As Decimal, Optional ByVal descr As String = "", Optional ByVal prezzo As Decimal = 0D, Optional ByVal iva As Decimal = 22D)
        ' Yes answers any question raised while the row is being added.
        Answer = DialogResult.Yes
        Act = Sub(d)
                  Dim r As frmFatturaRiga = CType(d, frmFatturaRiga)
                  ' An empty code means a typed row: description, price and VAT are set by hand
                  ' instead of being looked up.
                  If codice <> "" Then
                      r.CodiceTextBox.Text = codice
                      r.btnCercaCodice.PerformClick()
                  Else
                      r.DescrizioneTextBox.Text = descr
                      r.dgbPrezzo.AsDecimal = prezzo
                      r.dgbIVA.AsDecimal = iva
                  End If
                  r.dgbQta.AsDecimal = qta
                  ' All four fields are validated, so the looked-up or typed values reach the row
                  ' before OK.
                  Typed(r.DescrizioneTextBox, r.dgbQta, r.dgbPrezzo, r.dgbIVA)
                  r.btnOK.PerformClick()
              End Sub
        f.tsbAddRiga.PerformClick()
        ' Reset so that later modal windows are ignored and message boxes get OK again.
        Act = Nothing
        Answer = DialogResult.OK
    End Sub

    <Fact>
    Public Sub NuovaFattura_AndNotaDiCredito_RowsThroughTheRowDialog_SavedWithTotals_Listed()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        ' The first invoice in an empty archive takes number 1, today's date and type F.
        Assert.Equal(1, f.dgbNumero.AsInt32)
        Assert.Equal(Now.Date, f.dtpData.Value.Date)
        Assert.Equal("F", f.cmbTipo.SelectedValue)
        AddRow(f, "tub010", 10D)
        AddRow(f, "", 2D, "Manodopera", 100D, 22D)
        f.tsbSave.PerformClick()
        Dim id As Long = CLng(Scalar("SELECT ID FROM Fatture WHERE Numero=1 AND Anno=" & Now.Year))
        ' Net 219.5 is the typed row's 2 × 100 = 200 plus ten tub010 at 1.95, which is 19.5. Gross
        ' 267.79 is 244 + 23.79, with 22% added to each row.
        Assert.Equal({219.5D, 267.79D}, {CDec(Scalar("SELECT TotaleNetto FROM Fatture WHERE ID=" & id)), CDec(Scalar("SELECT TotaleIvato FROM Fatture WHERE ID=" & id))})
        ' The code was typed in lower case but is found as TUB010, so it is stored in upper case.
        Assert.Equal(23.79D, CDec(Scalar("SELECT TotaleIvato FROM FattureRig WHERE Codice='TUB010' AND idFattura=" & id)))
        Assert.Equal("Rossi Srl", Scalar("SELECT Denominazione FROM Fatture WHERE ID=" & id))

        Dim n As frmFattura = NewInvoice("Bianchi")
        Assert.Equal(2, n.dgbNumero.AsInt32)
        ' Type N makes the document a credit note; its gross of 55 is 50 plus 10% VAT.
        n.cmbTipo.SelectedValue = "N"
        Typed(n.cmbTipo)
        AddRow(n, "", 1D, "Reso", 50D, 10D)
        n.tsbSave.PerformClick()
        Assert.Equal("N", Scalar("SELECT Tipo FROM Fatture WHERE Numero=2"))
        Assert.Equal(55D, CDec(Scalar("SELECT TotaleIvato FROM Fatture WHERE Numero=2")))

        Main.ListaFattureToolStripMenuItem.PerformClick()
        Application.DoEvents()
        ' Single fails if the menu opened a second list.
        Dim l As frmFattureList = Main.MdiChildren.OfType(Of frmFattureList).Single
        ' The credit note, saved second, is listed before the invoice.
        Assert.Equal({"Nota di credito", "Fattura"}, l.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Tipo").Value)))
        Assert.Empty(Msgs)
    End Sub

    <Fact>
    Public Sub RowDialog_SalvaEChiudi_EmptyRowRefusedAndKeptOpen_GoodRowAddedWithoutAQuestion()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        Dim openAfterRefusal As Boolean
        Answer = DialogResult.OK
        Act = Sub(d)
                  Dim r As frmFatturaRiga = CType(d, frmFatturaRiga)
                  ' OK on an empty row is refused with a box, and Visible shows that the dialog
                  ' stayed open.
                  r.btnOK.PerformClick()
                  Application.DoEvents()
                  openAfterRefusal = r.Visible
                  ' Typed, then the button clicked: the focus leaves the field first.
                  r.DescrizioneTextBox.Focus()
                  r.DescrizioneTextBox.Text = "Posa"
                  r.btnOK.Focus()
                  r.btnOK.PerformClick()
              End Sub
        f.tsbAddRiga.PerformClick()
        Act = Nothing
        Assert.True(openAfterRefusal)
        Assert.Equal({"Inserire una Descrizione valida."}, Msgs)
        ' Only the good row reached FattureRig, and Msgs holds only the refusal, so no question
        ' was asked for it.
        Assert.Equal({"Posa"}, f.DataDoc.DSDoc.Tables("FattureRig").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Descrizione"))))
    End Sub

    <Fact>
    Public Sub NumeroGiaPresente_RefusedWithTheInvoiceMessage_NextFreeNumberSaves()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        AddRow(f, "", 1D, "Posa", 10D)
        f.tsbSave.PerformClick()
        Dim g As frmFattura = NewInvoice("Verdi")
        AddRow(g, "", 1D, "Posa", 10D)
        ' Forces the number already used by the first invoice.
        g.dgbNumero.AsInt32 = 1
        Typed(g.dgbNumero)
        g.tsbSave.PerformClick()
        Assert.Equal({"Impossibile salvare: Una fattura o nota di credito con questo numero esiste già. Cambiare numero di documento."}, Msgs)
        ' Moves to number 2, the first one past the saved invoice.
        g.btnNextNumber.PerformClick()
        Assert.Equal(2, g.dgbNumero.AsInt32)
        Typed(g.dgbNumero)
        g.tsbSave.PerformClick()
        ' The save under number 2 went through with its one row.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM FattureRig R JOIN Fatture F ON F.ID=R.idFattura WHERE F.Numero=2"))
    End Sub

    <Fact>
    Public Sub DataSaldoBeforeTheDate_Refused()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        AddRow(f, "", 1D, "Posa", 10D)
        ' Checked turns the payment date on. A date one day before the invoice date is refused on
        ' save, and nothing is written.
        f.dtpSaldo.Checked = True
        f.dtpSaldo.Value = Now.Date.AddDays(-1)
        Typed(f.dtpSaldo)
        f.tsbSave.PerformClick()
        Assert.Equal({"La data di saldo Fattura deve essere uguale o superiore alla data Fattura."}, Msgs)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Fatture"))
    End Sub

    <Fact>
    Public Sub FatturaFromAQuote_CarriesCustomerRowsAndReference_Saves()
        Dim pd As New PreventivoData
        Dim ds As DSPreventivo = CType(pd.Refill(-1), DSPreventivo)
        ds.Preventivi(0).Denominazione = "Verdi"
        ds.Preventivi(0).Citta = "Roma"
        For i As Integer = 1 To 2
            Dim r As DSPreventivo.RighePreventiviRow = ds.RighePreventivi.NewRighePreventiviRow
            r.idRiga = i : r.idPreventivo = -1 : r.UM = "nr" : r.Descrizione = "Voce " & i
            ' The totals are filled by hand because the quote is saved without going through its
            ' form. Two rows of 122 give the 244 gross checked on the invoice.
            r.Qta = 1D : r.Prezzo = 100D : r.PercIVA = 22D : r.Totale = 100D : r.TotaleIvato = 122D
            ds.RighePreventivi.AddRighePreventiviRow(r)
        Next
        Assert.True(pd.Update())
        ' The year-number reference the invoice is expected to carry in RifPreventivi.
        Dim rif As String = ds.Preventivi(0).Anno & "-" & ds.Preventivi(0).Numero
        ' The list's Apri.
        Main.GetType.GetMethod("OpenDocument", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {ds.Preventivi(0).ID, ChildTypes.Preventivo})
        Dim p As frmPreventivo = CType(Main.ActiveMdiChild, frmPreventivo)
        ' Yes confirms the conversion question; OK is restored right after.
        Answer = DialogResult.Yes
        p.ComeFatturaToolStripMenuItem.PerformClick()
        Answer = DialogResult.OK
        Application.DoEvents()
        Dim f As frmFattura = CType(Main.ActiveMdiChild, frmFattura)
        Assert.Equal("Verdi", f.ctrlCliente.cmbCliente.Text)
        Assert.Equal(rif, f.txtRifPreventivi.Text)
        Assert.Equal(2, f.dgv.Rows.Count)
        f.tsbSave.PerformClick()
        ' The city comes from the quote's header and is carried over to the invoice.
        Assert.Equal({"Roma", rif}, {Scalar("SELECT Citta FROM Fatture"), Scalar("SELECT RifPreventivi FROM Fatture")})
        Assert.Equal(244D, CDec(Scalar("SELECT TotaleIvato FROM Fatture")))
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM FattureRig"))
    End Sub

    <Fact>
    Public Sub Stampa_ConESenzaCodici_OpenWithTheType()
        ' The company, as the activation registers it.
        DeltaLib.ExecuteScalarSQL("INSERT INTO Azienda(Denominazione,Indirizzo,Citta,Provincia,CAP,CodiceFiscale,IVA) VALUES('Impianti Srl','Via Po 1','Torino','TO','10100','01234567890','01234567890')", MainMod.cnnGespre, Nothing)
        MainMod.Azienda = New AziendaAnag
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        ' Credit note type, which both prints must show.
        f.cmbTipo.SelectedValue = "N"
        AddRow(f, "tub010", 2D)
        Dim shown As New List(Of String)
        Act = Sub(d)
                  ' The text of the report viewer's first control names the report file and its
                  ' data. The preview is then closed so the next print can run.
                  shown.Add(CType(d, FPrintPreview).RV.Controls(0).Text)
                  d.Close()
              End Sub
        ' Con codici must show Fattura2.rdlc and Senza codici Fattura1.rdlc, as the asserts below
        ' check.
        f.mnuPrintFatturaConCodici.PerformClick()
        f.mnuPrintFatturaSenzaCodici.PerformClick()
        Act = Nothing
        Assert.Empty(Msgs)
        Assert.Equal(2, shown.Count)
        Assert.Contains("Fattura2.rdlc", shown(0))
        Assert.Contains("Fattura1.rdlc", shown(1))
        Assert.All(shown, Sub(t) Assert.Contains("Tipo = Nota di credito", t))
        Assert.All(shown, Sub(t) Assert.Contains("Tubo multistrato 16 mm", t))
    End Sub

    <Fact>
    Public Sub ListaFatture_DeleteRefusedWhileOpen_DoneOnceClosed()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        AddRow(f, "", 1D, "Posa", 10D)
        f.tsbSave.PerformClick()
        Main.ListaFattureToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim l As frmFattureList = Main.MdiChildren.OfType(Of frmFattureList).Single
        Answer = DialogResult.Yes
        ' While the invoice is still open in a child, the delete is refused. Once it is closed,
        ' the same click, answered Yes, deletes the header and its rows and empties the grid.
        l.tsbDelete.PerformClick()
        Assert.StartsWith("Impossibile eliminare la Fattura perchè è già aperto.", Msgs.Last)
        f.Close()
        l.tsbDelete.PerformClick()
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Fatture"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM FattureRig"))
        Assert.Equal(0, l.dgv.Rows.Count)
    End Sub

    <Fact>
    Public Sub RowTools_ListCopy_MarkupDiscountVat_RicalcolaPrezzi_CopiaIn()
        Dim g As frmFattura = NewInvoice("Verdi")
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        ' Listino's copy into the open invoice.
        Dim tubi() As DataRow = New ListinoData().Refill(0D, 0D, 1, 0, "tubo").Listino.Select("", "Codice")
        For Each t As DataRow In tubi
            ' As Listino's copy leaves them without its own discounts and markups.
            t("Sconto1") = 0 : t("Sconto2") = 0 : t("Ricarico1") = 0 : t("Ricarico2") = 0
        Next
        f.AddListinoRows(tubi, True)
        ' The second copy of the same rows is refused with one message, so only two rows remain.
        f.AddListinoRows(tubi, True)
        Assert.Equal({"Alcune righe non sono state inserite perchè già presenti in Fattura."}, Msgs)
        Assert.Equal(2, f.dgv.Rows.Count)
        ' The TUB010 row whose amounts are traced below.
        Dim r As DSFattura.FattureRigRow = CType(f.DataDoc.DSDoc.Tables("FattureRig").Select("Codice='TUB010'")(0), DSFattura.FattureRigRow)
        f.tsbVarie.PerformClick()
        f.prcRicaricoRiga.Percentuale1 = 10D
        Typed(f.prcRicaricoRiga)
        f.btnRicaricoAllRighe.PerformClick()
        f.prcScontoRiga.Percentuale1 = 10D
        Typed(f.prcScontoRiga)
        f.btnScontoAllRighe.PerformClick()
        f.dgbPercIVARiga.AsDecimal = 10D
        Typed(f.dgbPercIVARiga)
        f.btnApplicaIVA.PerformClick()
        ' With quantity 1 and price 1.95, the 10% markup gives 2.145 and the 10% discount gives
        ' 1.9305; 10% VAT then makes 2.12355.
        Assert.Equal({1.9305D, 2.12355D}, {r.Totale, r.TotaleIvato})
        r.Prezzo = 5D
        ' Ricalcola prezzi sets the price back from 5 to the list's 1.95, and the total comes out
        ' at 1.9305 again, with the markup and discount still applied.
        f.btnRicalcolaPrezzi.PerformClick()
        Assert.Equal({1.95D, 1.9305D}, {r.Prezzo, r.Totale})

        ' Seleziona a row and "Copia in:" the other open invoice.
        f.tsbComboDocs.SelectedItem = f.tsbComboDocs.Items.Cast(Of ObjectText).Single(Function(o) o.Value Is g)
        ' Only rows marked Seleziona are copied.
        r.Seleziona = True
        f.tsbCopyRows.PerformClick()
        Assert.Equal(1, g.dgv.Rows.Count)
        Assert.Equal("TUB010", g.DataDoc.DSDoc.Tables("FattureRig").Rows(0)("Codice"))
    End Sub

    <Fact>
    Public Sub Duplica_ComeFatturaPreventivoDichiarazione_NewInvoiceTakesTheLastOnesDefaults()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        f.txtNota.Text = "Pagamento a 30 giorni"
        Typed(f.txtNota)
        f.tsbVarie.PerformClick()
        f.dgbPercIVARiga.AsDecimal = 10D
        Typed(f.dgbPercIVARiga)
        AddRow(f, "", 2D, "Posa", 10D)
        f.tsbSave.PerformClick()

        Answer = DialogResult.Yes
        ' Each Come... duplicate is confirmed with Yes. As an invoice, the copy takes number 2 and
        ' keeps the single row.
        f.ComeFatturaToolStripMenuItem.PerformClick()
        Dim c As frmFattura = CType(Main.ActiveMdiChild, frmFattura)
        Assert.Equal(2, c.dgbNumero.AsInt32)
        c.tsbSave.PerformClick()
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM FattureRig R JOIN Fatture F ON F.ID=R.idFattura WHERE F.Numero=2"))
        f.ComePreventivoToolStripMenuItem.PerformClick()
        ' The quote and declaration copies keep the customer and the single row.
        Dim p As frmPreventivo = Assert.IsType(Of frmPreventivo)(Main.ActiveMdiChild)
        Assert.Equal("Rossi Srl", p.DataDoc.DSDoc.Tables(0).Rows(0)("Denominazione"))
        Assert.Equal(1, p.DataDoc.DSDoc.Tables(1).Rows.Count)
        f.ComeDichiarazioneToolStripMenuItem.PerformClick()
        Dim d As frmDichiarazione = Assert.IsType(Of frmDichiarazione)(Main.ActiveMdiChild)
        Assert.Equal("Rossi Srl", d.DataDoc.DSDoc.Tables(0).Rows(0)("Denominazione"))
        Assert.Equal(1, d.DataDoc.DSDoc.Tables(1).Rows.Count)
        Answer = DialogResult.OK

        Dim n As frmFattura = NewInvoice("Bianchi")
        ' Number 3 follows the two saved invoices. The note and VAT % set on the first invoice are
        ' offered again, and only questions beginning with Vuoi are tolerated in Msgs.
        Assert.Equal(3, n.dgbNumero.AsInt32)
        Assert.Equal("Pagamento a 30 giorni", n.txtNota.Text)
        Assert.Equal(10D, n.dgbPercIVARiga.AsDecimal)
        Assert.Empty(Msgs.Where(Function(m) Not m.StartsWith("Vuoi")))
    End Sub

    ''' <summary> Mono's file dialog: the file name typed in, then its Save / Open button. </summary>
    Private Shared Sub ChooseFile(ByVal d As Form, ByVal file As String)
        ' FileName(file) returns the action that fills in and confirms the dialog; it is applied
        ' to d at once.
        TestEnv.FileName(file)(d)
    End Sub

    <Fact>
    Public Sub EsportaImportaXml_TheImportedInvoiceSavesAsANewOne()
        ' Placed in the AppDomain's DataDirectory.
        Dim xml As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "fattura.xml")
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        AddRow(f, "", 2D, "Posa", 10D)
        Answer = DialogResult.Yes
        ' The export's save dialog and the import's open dialog both get the same path.
        Act = Sub(d) ChooseFile(d, xml)
        f.tsbEsporta.PerformClick()
        Assert.True(File.Exists(xml))
        ' Opened with an empty customer; the import fills it in.
        Dim g As frmFattura = NewInvoice("")
        g.tsbImporta.PerformClick()
        Act = Nothing
        Assert.Equal({"Esportazione terminata con successo.", "Importazione terminata con successo."}, Msgs.Where(Function(m) m.EndsWith("successo.")))
        Assert.Equal("Rossi Srl", g.ctrlCliente.cmbCliente.Text)
        ' Imported into the same archive, it takes the next free number before it is saved.
        g.tsbDati.PerformClick()
        g.btnNextNumber.PerformClick()
        g.tsbSave.PerformClick()
        Application.DoEvents()
        ' One row for each of the two invoices, so the import was stored as a new invoice beside
        ' the exported one.
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM FattureRig"))
    End Sub

End Class
