Imports System.Reflection

''' <summary>
''' The customers as frmMain opens them: Archivio > Lista clienti (frmClienti with frmClientiMod) and
''' the Cliente panel of a new quote, on a fresh copy of the data.
''' </summary>
Public Class CustomersTests
    Implements IDisposable

    Private ReadOnly Main As frmMain

    Public Sub New()
        MainMod.DBRelease = 0
        TestEnv.Start()
        Main = New frmMain
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposed, not closed: closing frmMain releases the connections and ends the application.
        Main.Dispose()
    End Sub

    Private Shared Function Scalar(ByVal sql As String) As Object
        Return DeltaLib.ExecuteScalarSQL(sql, MainMod.cnnGespre, Nothing)
    End Function

    Private Function OpenClienti() As frmClienti
        Main.ClientiToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Main.MdiChildren.OfType(Of frmClienti)().Single()
    End Function

    ''' <summary>
    ''' Runs act; each time another modal form comes on top (a new one, or one uncovered again), it goes
    ''' to the next answer.
    ''' </summary>
    Private Shared Sub WithDialogs(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim last As Form = Nothing, n As Integer = 0
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                   If f Is Nothing OrElse f Is last Then Return
                                   last = f
                                   n += 1
                                   ' Answered after the tick (Mono fires no tick while one runs); one too
                                   ' many is cancelled, so the test fails rather than hangs.
                                   Dim a As Action(Of Form) = If(n <= answers.Length, answers(n - 1), Sub(x) x.DialogResult = DialogResult.Cancel)
                                   f.BeginInvoke(Sub() a(f))
                               End Sub
            t.Start()
            act()
        End Using
        Assert.Equal(answers.Length, n)
    End Sub

    ''' <summary>Types into the editor's fields as a user would (focus, text, leave), then clicks a button.</summary>
    Private Shared Function Edit(ByVal denominazione As String, ByVal citta As String, Optional ByVal ok As Boolean = True) As Action(Of Form)
        Return Sub(f)
                   Dim m As frmClientiMod = CType(f, frmClientiMod)
                   If denominazione IsNot Nothing Then TypeIn(m.DenominazioneTextBox, denominazione)
                   If citta IsNot Nothing Then TypeIn(m.CittaTextBox, citta)
                   Dim b As Button = If(ok, m.btnOK, m.btnCancel)
                   b.Focus()
                   b.PerformClick()
               End Sub
    End Function

    ''' <summary>The editor filled in and closed by Salva e Chiudi, which saves without a question.</summary>
    Private Shared Function Save(ByVal denominazione As String, ByVal citta As String) As Action(Of Form)()
        Return {Edit(denominazione, citta)}
    End Function

    Private Shared Sub TypeIn(ByVal t As TextBox, ByVal text As String)
        t.Focus()
        t.Text = text
    End Sub

    ''' <summary>A name typed into the panel's combo: Mono raises TextChanged for typed keys only, not for Text set by code.</summary>
    Private Shared Sub TypeName(ByVal c As Cliente, ByVal name As String)
        c.cmbCliente.Focus()
        c.cmbCliente.Text = name
        Fire(c.cmbCliente, "OnTextChanged", EventArgs.Empty)
    End Sub

    Private Shared Function Answer(ByVal result As DialogResult, Optional ByVal shown As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   If shown IsNot Nothing Then shown.Add(MessageText(f))
                   f.DialogResult = result
               End Sub
    End Function

    Private Shared Function MessageText(ByVal f As Form) As String
        Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(fi Is Nothing, f.Text, CStr(fi.GetValue(f)))
    End Function

    ''' <summary>Keeps what the preview shows, then closes it.</summary>
    Private Shared Function ReadPreview(ByVal shown As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   shown.Add(CType(f, FPrintPreview).RV.Controls(0).Text)
                   f.Close()
               End Sub
    End Function

    Private Shared Sub Fire(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Shared Sub SelectName(ByVal fc As frmClienti, ByVal name As String)
        fc.BindingSourceCli.Position = fc.BindingSourceCli.Find("Denominazione", name)
    End Sub

    <Fact>
    Public Sub ListaClienti_AddEditDeleteAndTypeToSearch_ReachTheClientiTable()
        Dim fc As frmClienti = OpenClienti()
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Rossi Srl", "Roma"))
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Bianchi Spa", "Milano"))
        fc.Activate()
        Application.DoEvents()
        Assert.Equal(2, fc.dgv.Rows.Count)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM Clienti WHERE Denominazione IN ('Rossi Srl','Bianchi Spa')"))
        Assert.Equal("Milano", Scalar("SELECT Citta FROM Clienti WHERE Denominazione='Bianchi Spa'"))

        ' Typing in the Denominazione column (picked by a click on one of its cells) selects the first match.
        Fire(fc.dgv, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Fire(fc.dgv, "OnKeyPress", New KeyPressEventArgs("b"c))
        Assert.Equal("Bianchi Spa", fc.dgv.SelectedRows(0).Cells(0).Value)
        ' Elimina acts on the row found.
        WithDialogs(Sub() fc.tsbDelete.PerformClick(), Answer(DialogResult.Yes))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Clienti WHERE Denominazione='Bianchi Spa'"))

        SelectName(fc, "Rossi Srl")
        WithDialogs(Sub() fc.tsbOpen.PerformClick(), Save(Nothing, "Torino"))
        Assert.Equal("Torino", Scalar("SELECT Citta FROM Clienti WHERE Denominazione='Rossi Srl'"))
        Assert.Equal(1, MainMod.OCliente.DTClienti.Select().Length)
    End Sub

    <Fact>
    Public Sub ListaClienti_SavedWithoutDenominazione_IsRefusedWithTheFormsMessage()
        Dim fc As frmClienti = OpenClienti()
        Dim shown As New List(Of String)
        ' Non Salvare then closes the editor with no question.
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Edit("  ", "Roma"), Answer(DialogResult.OK, shown),
                    Edit(Nothing, Nothing, False))
        Assert.Single(shown)
        Assert.Equal("Inserire una Denominazione valida.", shown(0))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Clienti"))
        Assert.Equal(0, MainMod.OCliente.DTClienti.Rows.Count)
    End Sub

    <Fact>
    Public Sub ListaClienti_Prints_ShowTheCustomerRows()
        Dim fc As frmClienti = OpenClienti()
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Rossi Srl", "Roma"))
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Bianchi Spa", "Milano"))
        fc.Activate()
        Dim shown As New List(Of String)
        ' Twice: the live table must be free again for the next print.
        WithDialogs(Sub() fc.tsbStampaAll.PerformClick(), ReadPreview(shown))
        WithDialogs(Sub() fc.tsbStampaAll.PerformClick(), ReadPreview(shown))
        SelectName(fc, "Bianchi Spa")
        WithDialogs(Sub() fc.tsbStampaUno.PerformClick(), ReadPreview(shown))
        For Each s As String In shown.Take(2)
            Assert.Contains("Clienti.rdlc", s)
            Assert.Contains("Rossi Srl", s)
            Assert.Contains("Bianchi Spa", s)
        Next
        Assert.Contains("Cliente.rdlc", shown(2))
        Assert.Contains("Bianchi Spa", shown(2))
        Assert.DoesNotContain("Rossi Srl", shown(2))
    End Sub

    <Fact>
    Public Sub NewQuote_ClientePanel_LoadsAddsAndUpdatesTheCustomer()
        Main.PreventiviToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Dim fp As frmPreventivo = Main.MdiChildren.OfType(Of frmPreventivo)().Single()
        ' The list opened later loads its own DataCliente; its save makes the open quote rebind to it.
        Dim fc As frmClienti = OpenClienti()
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Rossi Srl", "Roma"))
        Assert.Same(MainMod.OCliente.DTClienti, fp.ctrlCliente.cmbCliente.DataSource)
        fp.Activate()
        fp.tsbClienti.PerformClick()
        Application.DoEvents()
        Dim c As Cliente = fp.ctrlCliente
        Dim testa As DataRow = c.CurrentTesta

        TypeName(c, "Rossi Srl")
        c.btnLoadCliente.PerformClick()
        Assert.Equal("Roma", testa("Citta"))

        ' A name not in the list: the same button empties the panel and the header.
        TypeName(c, "Verdi Snc")
        Assert.Equal("Svuota i dati cliente", c.btnLoadCliente.Text)
        c.btnLoadCliente.PerformClick()
        Assert.Equal("", testa("Citta"))
        TypeIn(c.CittaTextBox, "Napoli")
        c.btnRefreshCliente.Focus()
        Assert.Equal("NEW", c.btnRefreshCliente.Tag)
        WithDialogs(Sub() c.btnRefreshCliente.PerformClick(), Answer(DialogResult.Yes))
        Assert.Equal("Napoli", Scalar("SELECT Citta FROM Clienti WHERE Denominazione='Verdi Snc'"))
        Assert.Equal("Verdi Snc", c.cmbCliente.Text)
        fc.Activate()
        Application.DoEvents()
        Assert.Contains("Verdi Snc", fc.dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))

        fp.Activate()
        TypeIn(c.CittaTextBox, "Bari")
        c.btnRefreshCliente.Focus()
        Assert.Equal("MOD", c.btnRefreshCliente.Tag)
        WithDialogs(Sub() c.btnRefreshCliente.PerformClick(), Answer(DialogResult.Yes))
        Assert.Equal("Bari", Scalar("SELECT Citta FROM Clienti WHERE Denominazione='Verdi Snc'"))
        Assert.Equal("Bari", MainMod.OCliente.DTClienti.Select("Denominazione='Verdi Snc'")(0)("Citta"))

        ' The name typed with a trailing space is the listed customer, and that one is updated.
        TypeName(c, "Rossi Srl ")
        TypeIn(c.CittaTextBox, "Lecce")
        c.btnRefreshCliente.Focus()
        Assert.Equal("MOD", c.btnRefreshCliente.Tag)
        WithDialogs(Sub() c.btnRefreshCliente.PerformClick(), Answer(DialogResult.Yes))
        Assert.Equal("Lecce", Scalar("SELECT Citta FROM Clienti WHERE Denominazione LIKE 'Rossi Srl%'"))
        Assert.Equal("Bari", Scalar("SELECT Citta FROM Clienti WHERE Denominazione='Verdi Snc'"))
    End Sub

    ''' <summary>An entry of the combo's list clicked, where Mono's drop-down list takes the click.</summary>
    Private Shared Sub Pick(ByVal c As ComboBox, ByVal index As Integer)
        c.DroppedDown = True
        Dim list As Object = GetType(ComboBox).GetField("listbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c)
        Fire(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, index * c.ItemHeight + c.ItemHeight \ 2 + 1, 0))
    End Sub

    <Fact>
    Public Sub NewQuote_FirstCustomerPickedFromTheCombo_IsLoadedIntoTheHeader()
        Dim fc As frmClienti = OpenClienti()
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Alfa Impianti", "Roma"))
        WithDialogs(Sub() fc.tsbAdd.PerformClick(), Save("Beta Servizi", "Milano"))
        Main.PreventiviToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Dim fp As frmPreventivo = Main.MdiChildren.OfType(Of frmPreventivo)().Single()
        fp.tsbClienti.PerformClick()
        Application.DoEvents()
        Dim c As Cliente = fp.ctrlCliente
        Pick(c.cmbCliente, 0)
        Assert.Equal("Alfa Impianti", c.cmbCliente.Text)
        c.btnLoadCliente.PerformClick()
        Assert.Equal({"Alfa Impianti", "Roma"}, {c.CurrentTesta("Denominazione"), c.CurrentTesta("Citta")})
    End Sub

End Class
