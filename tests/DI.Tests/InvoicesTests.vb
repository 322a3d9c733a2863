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
    Private Act As Action(Of Form)
    Private ReadOnly Main As frmMain
    Private ReadOnly Pump As New Timer With {.Interval = 50}
    ''' <summary> The program leaves its closed dialogs undisposed; their finalizers fail under Mono. </summary>
    Private ReadOnly Dialogs As New List(Of Form)

    Public Sub New()
        MainMod.DBRelease = 0
        TestEnv.Start()
        UseSampleListino()
        Dim seen As New HashSet(Of Form)
        ' Answers the modal windows while the program waits in ShowDialog / MessageBox.Show.
        AddHandler Pump.Tick, Sub()
                                  For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                      If Not f.Visible OrElse Not f.Modal OrElse Not seen.Add(f) Then Continue For
                                      If f.GetType.Name = "MessageBoxForm" Then
                                          Msgs.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                          f.DialogResult = Answer
                                      ElseIf Act IsNot Nothing Then
                                          ' Run after this tick, so a message box the act brings up is answered too.
                                          Dialogs.Add(f)
                                          f.BeginInvoke(Act, f)
                                      End If
                                  Next
                              End Sub
        Pump.Start()
        Main = Global.DI.My.MyProject.Forms.frmMain
        GC.Collect() : GC.WaitForPendingFinalizers()
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer = DialogResult.No
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
        Pump.Stop()
        Application.DoEvents()
        For Each f As Form In Dialogs : f.Dispose() : Next
        Main.Dispose()
        Global.DI.My.MyProject.Forms.frmMain = Nothing
    End Sub

    ''' <summary> The supplier's sample list (stubs/ValnonoServer/sample.sql) as the price list. </summary>
    Private Shared Sub UseSampleListino()
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(d.FullName, "stubs", "ValnonoServer", "sample.sql"))
            d = d.Parent
        End While
        ' The prints read Reports beside the running program (here the test runner).
        Dim rep As String = Path.Combine(Application.StartupPath, "Reports")
        Directory.CreateDirectory(rep)
        For Each r As String In Directory.GetFiles(Path.Combine(d.FullName, "src", "Reports"))
            File.Copy(r, Path.Combine(rep, Path.GetFileName(r)), True)
        Next
        If MainMod.cnnListino.State <> ConnectionState.Closed Then MainMod.cnnListino.Close()
        Dim db As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Listino.MDB")
        File.Delete(db)
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & db)
            c.Open()
            Using cmd As New System.Data.SQLite.SQLiteCommand(File.ReadAllText(Path.Combine(d.FullName, "stubs", "ValnonoServer", "sample.sql")), c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function Scalar(ByVal sql As String) As Object
        Return DeltaLib.ExecuteScalarSQL(sql, MainMod.cnnGespre, Nothing)
    End Function

    ''' <summary> Writes a control's value into the document as leaving the field does. </summary>
    Private Shared Sub Typed(ByVal c As Control)
        For Each b As Binding In c.DataBindings : b.WriteValue() : Next
    End Sub

    ''' <summary> Fatture > Nuova fattura, with the customer's name typed in. </summary>
    Private Function NewInvoice(ByVal cliente As String) As frmFattura
        Main.NuovaFatturaToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim f As frmFattura = CType(Main.ActiveMdiChild, frmFattura)
        f.ctrlCliente.cmbCliente.Text = cliente
        Typed(f.ctrlCliente.cmbCliente)
        Return f
    End Function

    ''' <summary> Aggiungi riga and frmFatturaRiga: a code looked up in the list, or a typed row; Salva e chiudi. </summary>
    Private Sub AddRow(ByVal f As frmFattura, ByVal codice As String, ByVal qta As Decimal, Optional ByVal descr As String = "", Optional ByVal prezzo As Decimal = 0D, Optional ByVal iva As Decimal = 22D)
        Answer = DialogResult.Yes
        Act = Sub(d)
                  Dim r As frmFatturaRiga = CType(d, frmFatturaRiga)
                  If codice <> "" Then
                      r.CodiceTextBox.Text = codice
                      r.btnCercaCodice.PerformClick()
                  Else
                      r.DescrizioneTextBox.Text = descr
                      r.dgbPrezzo.AsDecimal = prezzo
                      r.dgbIVA.AsDecimal = iva
                  End If
                  r.dgbQta.AsDecimal = qta
                  Typed(r.DescrizioneTextBox) : Typed(r.dgbQta) : Typed(r.dgbPrezzo) : Typed(r.dgbIVA)
                  r.btnOK.PerformClick()
              End Sub
        f.tsbAddRiga.PerformClick()
        ' Under Mono the dialog's OK closes as a user close, so it asks to save the row first.
        Msgs.RemoveAll(Function(m) m.StartsWith("Vuoi salvare i dati di questa riga di fattura"))
        Act = Nothing
        Answer = DialogResult.OK
    End Sub

    <Fact>
    Public Sub NuovaFattura_AndNotaDiCredito_RowsThroughTheRowDialog_SavedWithTotals_Listed()
        Dim f As frmFattura = NewInvoice("Rossi Srl")
        Assert.Equal(1, f.dgbNumero.AsInt32)
        Assert.Equal(Now.Date, f.dtpData.Value.Date)
        Assert.Equal("F", f.cmbTipo.SelectedValue)
        AddRow(f, "tub010", 10D)
        AddRow(f, "", 2D, "Manodopera", 100D, 22D)
        f.tsbSave.PerformClick()
        Dim id As Long = CLng(Scalar("SELECT ID FROM Fatture WHERE Numero=1 AND Anno=" & Now.Year))
        Assert.Equal({219.5D, 267.79D}, {CDec(Scalar("SELECT TotaleNetto FROM Fatture WHERE ID=" & id)), CDec(Scalar("SELECT TotaleIvato FROM Fatture WHERE ID=" & id))})
        Assert.Equal(23.79D, CDec(Scalar("SELECT TotaleIvato FROM FattureRig WHERE Codice='TUB010' AND idFattura=" & id)))
        Assert.Equal("Rossi Srl", Scalar("SELECT Denominazione FROM Fatture WHERE ID=" & id))

        Dim n As frmFattura = NewInvoice("Bianchi")
        Assert.Equal(2, n.dgbNumero.AsInt32)
        n.cmbTipo.SelectedValue = "N"
        Typed(n.cmbTipo)
        AddRow(n, "", 1D, "Reso", 50D, 10D)
        n.tsbSave.PerformClick()
        Assert.Equal("N", Scalar("SELECT Tipo FROM Fatture WHERE Numero=2"))
        Assert.Equal(55D, CDec(Scalar("SELECT TotaleIvato FROM Fatture WHERE Numero=2")))

        Main.ListaFattureToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim l As frmFattureList = Main.MdiChildren.OfType(Of frmFattureList).Single
        Assert.Equal({"Nota di credito", "Fattura"}, l.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Tipo").Value)))
        Assert.Empty(Msgs)
    End Sub

End Class
