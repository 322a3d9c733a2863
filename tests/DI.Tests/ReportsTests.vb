Imports System.Data.SQLite
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Printing: the shipped report files pass the company-header check, the preview hands a quote's
''' rows and the company parameters to the viewer, a missing report is reported, the Excel
''' export writes the headers above the rows, and the company dialog shows the terms it prints.
''' </summary>
Public Class ReportsTests

    ''' <summary>
    ''' The shared constructor runs once, before the first test of this class. It calls
    ''' TestEnv.Start only while MainMod.cnnGespre is still Nothing, so the environment is not
    ''' started again if another class already did it.
    ''' </summary>
    Shared Sub New()
        ' The set-up runs once per test process.
        If MainMod.cnnGespre Is Nothing Then TestEnv.Start()
        ' The company row is inserted only when the cached company table is empty, so repeated
        ' runs do not add a second company.
        If MainMod.Azienda.DataTable.Rows.Count > 0 Then Return
        ' Only the company name goes in as a parameter. The address, tax codes and other fields
        ' are literals in the SQL text.
        Using cmd As New SQLiteCommand("INSERT INTO Azienda (Denominazione, Indirizzo, Citta, Provincia, CAP, CodiceFiscale, IVA) " &
                                       "VALUES (@d, 'Via Roma 1', 'Torino', 'TO', '10100', 'RSSMRA70A01L219X', '01234567890')", MainMod.cnnGespre)
            cmd.Parameters.AddWithValue("@d", "Impianti Rossi")
            ' The connection is opened just for this one command and closed again straight after
            ' it.
            MainMod.cnnGespre.Open()
            cmd.ExecuteNonQuery()
            MainMod.cnnGespre.Close()
        End Using
        ' MainMod.Azienda was built before the row existed. Rebuilding it lets the company
        ' parameters used by the previews below see the new row.
        MainMod.Azienda = New AziendaAnag
    End Sub

    <Theory>
    <InlineData("Preventivo1.rdlc")> <InlineData("Preventivo1B.rdlc")> <InlineData("Preventivo2.rdlc")> <InlineData("Preventivo2B.rdlc")>
    <InlineData("Preventivo1_N.rdlc")> <InlineData("Preventivo1B_N.rdlc")> <InlineData("Preventivo2_N.rdlc")> <InlineData("Preventivo2B_N.rdlc")>
    <InlineData("Fattura1.rdlc")> <InlineData("Fattura2.rdlc")>
    Public Sub ShippedDocumentReportsMayBePrinted(ByVal Name As String)
        ' Each listed report is expected to pass ValidHeaderAzienda, which takes only the file
        ' name.
        Assert.True(New ReportCheck().ValidHeaderAzienda(Name))
    End Sub

    ''' <summary>A header whose company name is no longer bound to its parameter, or is missing, or too narrow or padded, refuses printing.</summary>
    <Theory>
    <InlineData("=Parameters(""AzDenominazione"").Value", "=""Altra ditta""")>
    <InlineData("<Textbox Name=""AzCitta"">", "<Textbox Name=""Citta2"">")>
    <InlineData("<Textbox Name=""AzIndirizzo"">", "<Textbox Name=""AzIndirizzo""><Style><Color>Red</Color></Style>")>
    <InlineData("<Textbox Name=""AzIndirizzo"">", "<Textbox Name=""AzIndirizzo""><Width>5cm</Width>")>
    <InlineData("<Textbox Name=""AzIndirizzo"">", "<Textbox Name=""AzIndirizzo""><Style><PaddingLeft>10pt</PaddingLeft></Style>")>
    Public Sub AlteredHeaderIsRefused(ByVal Original As String, ByVal Altered As String)
        ' The altered copy goes into the same Reports folder as the shipped files, because
        ' ValidHeaderAzienda is given just a file name.
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports", "Altered.rdlc")
        Dim rdl As String = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports", "Fattura1.rdlc"))
        ' If the fragment were missing from Fattura1.rdlc, Replace would change nothing and the
        ' copy would pass the check. Asserting it first makes that case fail here, with a clear
        ' cause.
        Assert.Contains(Original, rdl)
        ' Replace changes every occurrence. For example, the Width or Style element is inserted
        ' after each matching AzIndirizzo start tag.
        IO.File.WriteAllText(file, rdl.Replace(Original, Altered))
        Try
            Assert.False(New ReportCheck().ValidHeaderAzienda("Altered.rdlc"))
        Finally
            ' The copy is deleted even when the assertion fails, so no extra report is left among
            ' the shipped ones.
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub PreviewShowsQuoteRowsAndCompany()
        ' The table names are what the viewer text is expected to show as headings above each
        ' table's columns and values.
        Dim testa As New DataTable("Preventivi")
        testa.Columns.Add("Numero", GetType(Integer))
        testa.Rows.Add(7)
        Dim righe As New DataTable("RighePreventivi")
        righe.Columns.Add("Descrizione")
        righe.Rows.Add("Quadro elettrico")
        ' The preview receives both tables, the report path from RepDir and the company parameters
        ' from AzParameters.
        Using frm As New FPrintPreview({testa, righe}, MainMod.CfgValues.RepDir("Preventivo1.rdlc"), MainMod.CfgValues.AzParameters)
            frm.Show()
            ' DoEvents lets the form finish showing before the viewer's text is read.
            Application.DoEvents()
            ' The viewer's first child control is expected to hold the parameters as "name =
            ' value" lines and each table as its name, its column and its values. The \r?\n in the
            ' patterns accepts either line ending.
            Dim shown As String = frm.RV.Controls(0).Text
            Assert.Contains("AzDenominazione = " & MainMod.Azienda.Denominazione, shown)
            ' Worked case: table Preventivi with column Numero and one row holding 7 must appear
            ' as "Preventivi:", "Numero" and "7" on consecutive lines.
            Assert.Matches("Preventivi:\r?\nNumero\r?\n7\r?\n", shown)
            Assert.Matches("RighePreventivi:\r?\nDescrizione\r?\nQuadro elettrico", shown)
        End Using
    End Sub

    <Fact>
    Public Sub MissingReportIsReportedAndPreviewCloses()
        Dim messages As New List(Of String)
        Dim stayedOpen As Boolean = False
        ' The Tick handler runs on the UI thread whenever a message loop pumps, including the loop
        ' of a message box shown inside the FPrintPreview constructor. That is how it can read and
        ' close windows while the constructor is still running.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied with ToList because closing a form
                               ' inside the loop changes Application.OpenForms.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' If any tick ever finds an FPrintPreview open, that counts as
                                   ' the preview having stayed open. The test expects this never
                                   ' to happen.
                                   If TypeOf f Is FPrintPreview Then stayedOpen = True
                                   If f.GetType.Name.Contains("MessageBox") OrElse TypeOf f Is FPrintPreview Then
                                       ' The message text has no public property, so every private
                                       ' string field of the window is collected by reflection.
                                       ' The expected text must be among those fields.
                                       messages.AddRange(f.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                           Select(Function(fi) TryCast(fi.GetValue(f), String)).Where(Function(s) s IsNot Nothing))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The constructor itself is expected to show the message. The assertion on the next line
        ' is checked before ShowDialog, so the timer must already have captured the text by then.
        Dim frm As New FPrintPreview(MainMod.CfgValues.RepDir("Manca.rdlc"))
        Assert.Contains(messages, Function(m) m.StartsWith("Impossibile trovare il report: ") AndAlso m.EndsWith("Manca.rdlc"))
        ' The form is expected to close itself. If it stayed open, a tick would set stayedOpen and
        ' close it, so the test ends either way.
        frm.ShowDialog()
        t.Stop()
        Assert.False(stayedOpen)
    End Sub

    <Fact>
    Public Sub ExcelExportPutsRowsUnderHeaders()
        Dim dt As New DataTable
        dt.Columns.Add("Codice")
        dt.Columns.Add("Qta", GetType(Integer))
        dt.Rows.Add("A1", 2)
        dt.Rows.Add("B2", 5)
        ' The thread culture is saved and put back in the Finally, so nothing the ExcelTool
        ' constructor sets leaks into later tests.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Dim console As New StringWriter, out As TextWriter = System.Console.Out
        ' Console output is redirected to a StringWriter. The trimmed text the constructor prints
        ' is then used as the path of the file it wrote.
        System.Console.SetOut(console)
        Try
            Dim x As New ExcelTool(dt)
        Finally
            System.Console.SetOut(out)
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Dim tsv As String = console.ToString.Trim
        ' The file is expected to hold tab-separated lines: the header first, then the rows in
        ' order. For example, the Qta values 2 and 5 appear as plain text.
        Assert.Equal({"Codice" & vbTab & "Qta", "A1" & vbTab & "2", "B2" & vbTab & "5"}, IO.File.ReadAllLines(tsv))
    End Sub

    ''' <summary>The company dialog's second tab shows the shipping, packing and payment terms whole.</summary>
    <Fact>
    Public Sub AziendaForm_SecondTab_ShowsTheTermsWhole()
        Using f As New AziendaForm
            For Each t As TextBox In {f.TrasportoTextBox, f.ImballoTextBox, f.PagamentoTextBox}
                ' Each textbox's Bounds, in TabPage2's coordinates, must lie wholly inside the
                ' page's client area. The textbox name is the failure message.
                Assert.True(f.TabPage2.ClientRectangle.Contains(t.Bounds), t.Name)
            Next
        End Using
    End Sub

End Class
