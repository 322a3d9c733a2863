Imports System.Data.SQLite
Imports System.Reflection

''' <summary>
''' The price list: the list tab's query and the code lookup over a small list,
''' and the update that replaces the list (UpdValnono) from a packed file, refused for a file that is not a price list.
''' </summary>
Public Class ListinoTests

    Shared Sub New()
        TestEnv.Start()
    End Sub

    ''' <summary>The file packed as compress.exe packs it (SZDD), every byte a literal.</summary>
    Private Shared Sub Pack(ByVal file As String)
        Dim data As Byte() = IO.File.ReadAllBytes(file)
        Dim packed As New List(Of Byte)(New Byte() {&H53, &H5A, &H44, &H44, &H88, &HF0, &H27, &H33, &H41, 0})
        packed.AddRange(BitConverter.GetBytes(data.Length))
        For i As Integer = 0 To data.Length - 1 Step 8
            packed.Add(&HFF)
            packed.AddRange(data.Skip(i).Take(8))
        Next
        IO.File.WriteAllBytes(file, packed.ToArray())
    End Sub

    Private Shared Function ListinoFile() As String
        ' The list database the program reads sits in the AppDomain's DataDirectory; the update
        ' test overwrites this file and looks for a .OLD file beside it.
        Return Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Listino.MDB")
    End Function

    ''' <summary>UpdValnono's update of the list from a file, answering the message box it may show.</summary>
    Private Shared Function Aggiorna(ByVal file As String) As Boolean
        ' The WinForms timer ticks on the UI thread, so it runs while the update's message box
        ' pumps messages and closes every open form other than f. Any box the update shows is
        ' therefore dismissed with its default result.
        Using f As New UpdValnono, t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f).ToList()
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            ' The update method is private, so it is reached by reflection and its Object result
            ' is cast back to Boolean; a renamed method makes GetMethod return Nothing and this
            ' line throw.
            Return CBool(GetType(UpdValnono).GetMethod("Aggiorna", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {file}))
        End Using
    End Function

    ''' <summary>What the print preview shows after click, its question answered Yes.</summary>
    Private Shared Function Printed(ByVal click As Action) As String
        Dim shown As String = Nothing
        ' Every 200 ms each visible modal form is handled: the preview has its text read and is
        ' closed, and any other modal form is answered Yes. If no preview opens, Nothing is
        ' returned.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       If TypeOf f Is FPrintPreview Then
                                           ' The viewer's first child control holds the text the
                                           ' report was given, which the callers search for report
                                           ' names, codes and image bytes.
                                           shown = CType(f, FPrintPreview).RV.Controls(0).Text
                                           f.Close()
                                       Else
                                           f.DialogResult = DialogResult.Yes
                                       End If
                                   Next
                               End Sub
            t.Start()
            click()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub ListinoData_FiltersBySectorCategoryAndWords_RecalculatesPrice()
        ' Both Refill calls query the same sample list through one ListinoData.
        TestEnv.UseSampleListino()
        Dim data As New ListinoData
        ' With sector 0, category 10 and no words, only the two RAC articles come back; 2.25 is
        ' the Ricalcolato the query gives RAC001 with 0.1 as the first argument.
        Dim byCategory As DSListino = data.Refill(0.1D, 0D, 0, 10, "")
        ' Codes are sorted before comparing, so the check does not depend on the query's row
        ' order.
        Assert.Equal({"RAC001", "RAC002"}, byCategory.Listino.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Codice"))).OrderBy(Function(c) c))
        Dim rac001 As DataRow = byCategory.Listino.Select("Codice='RAC001'")(0)
        Assert.Equal("Raccordo ottone diritto 1/2", rac001("Descrizione"))
        Assert.Equal(2.25D, rac001("Ricalcolato"))
        ' The query fills Qta with 1 for each row.
        Assert.Equal(1D, byCategory.Listino.Rows(0)("Qta"))
        ' Sector 1 with the word "tubo" selects both TUB articles, whatever the category.
        Dim bySector As DSListino = data.Refill(0D, 0D, 1, 0, "tubo")
        Assert.Equal({"TUB010", "TUB020"}, bySector.Listino.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Codice"))).OrderBy(Function(c) c))
        ' The label is built from the list number and the date stored in the sample list.
        Assert.Equal("Listino 1 del: 15/03/2024", data.GetNumListino())
    End Sub

    <Fact>
    Public Sub CercaCodice_FindsTheArticle_NothingForAnUnknownCode()
        TestEnv.UseSampleListino()
        ' The code is given in lower case and still finds TUB010.
        Dim dr As DataRow = New CercaCodice("tub010").GetArticolo()
        Assert.Equal("Tubo multistrato 16 mm", dr("Descrizione"))
        Assert.Equal("MT", dr("UM"))
        ' CDec makes the comparison Decimal whatever type the column holds.
        Assert.Equal(1.95D, CDec(dr("Prezzo")))
        Assert.Equal(22D, CDec(dr("IVA")))
        ' An unknown code returns Nothing rather than throwing.
        Assert.Null(New CercaCodice("NOPE").GetArticolo())
    End Sub

    <Fact>
    Public Sub Update_ReplacesTheList_RefusesAFileThatIsNotAPriceList()
        ' From the shipped list, empty of articles, to the sample.
        If MainMod.cnnListino.State <> ConnectionState.Closed Then MainMod.cnnListino.Close()
        ' The shipped list has no articles, so RAC001 is missing until the update runs.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DATA", "Listino.MDB"), ListinoFile(), True)
        ' A fresh directory per run keeps the update files apart from earlier runs.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        ' The IR010001.MD_ name is accepted as an update name, unlike the short name refused in
        ' the DaFile test.
        TestEnv.MakeSampleListino(Path.Combine(dir, "IR010001.MD_"))
        Pack(Path.Combine(dir, "IR010001.MD_"))
        Assert.Null(New CercaCodice("RAC001").GetArticolo())
        ' The packed sample replaces the empty list, so RAC001 is found afterwards.
        Assert.True(Aggiorna(Path.Combine(dir, "IR010001.MD_")))
        Assert.NotNull(New CercaCodice("RAC001").GetArticolo())

        ' Plain text under a valid update name: the name passes, and the content is what gets
        ' refused.
        File.WriteAllText(Path.Combine(dir, "IR010002.MD_"), "Questo non e' un listino.")
        Assert.False(Aggiorna(Path.Combine(dir, "IR010002.MD_")))
        ' After the refusal the list already in place still answers lookups.
        Assert.NotNull(New CercaCodice("RAC001").GetArticolo())
        ' A refused file leaves no .OLD copy of the list beside it.
        Assert.False(File.Exists(Path.ChangeExtension(ListinoFile(), ".OLD")))
    End Sub

    <Fact>
    Public Sub ConImmagini_TheArticlesImageInTheGrid_ThePreview_AndThePrints()
        TestEnv.UseSampleListino()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        ' A 16×16 image in a new directory that becomes ImageDir; the width of 16 checked in the
        ' grid proves this file was loaded for RAC001.
        Using bmp As New Bitmap(16, 16)
            bmp.Save(Path.Combine(dir, "raccordo.jpg.Gif"), Imaging.ImageFormat.Gif)
        End Using
        MainMod.CfgValues.ImageDir = dir
        ' AziendaAnag is rebuilt after the insert so the company data reaches the prints.
        DeltaLib.ExecuteScalarSQL("INSERT INTO Azienda(Denominazione,Indirizzo,Citta,Provincia,CAP,CodiceFiscale,IVA) VALUES('Impianti Srl','Via Po 1','Torino','TO','10100','01234567890','01234567890')", MainMod.cnnGespre, Nothing)
        MainMod.Azienda = New AziendaAnag
        Dim main As frmMain = DI.My.MyProject.Forms.frmMain
        main.Show()
        ' Lets the shown main form finish its start-up messages before the menu is used.
        Application.DoEvents()
        main.ApriListinoToolStripMenuItem.PerformClick()
        Dim l As frmListino = main.MdiChildren.OfType(Of frmListino)().Single()
        Try
            l.chkImg.Checked = True
            l.txtCerca.Text = "raccordo"
            l.btnCerca.PerformClick()
            Application.DoEvents()
            ' Finds a grid row by its code, so the checks do not depend on the grid's sort order.
            Dim row As Func(Of String, Integer) = Function(c) l.dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Codice").Value) = c).Index
            Assert.Equal(16, CType(l.dgv("Immagine", row("RAC001")).FormattedValue, Image).Width)
            ' A row without an image shows none: its cell is drawn in one colour.
            Using b As New Bitmap(l.dgv.Width, l.dgv.Height)
                l.dgv.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
                Dim r As Rectangle = l.dgv.GetCellDisplayRectangle(l.Immagine.Index, row("RAC002"), True)
                ' The rectangle is inset 2 pixels on every side to leave out the cell borders;
                ' Single requires exactly one distinct colour inside.
                Assert.Single(Enumerable.Range(r.X + 2, r.Width - 4).SelectMany(Function(x) Enumerable.Range(r.Y + 2, r.Height - 4).Select(Function(y) b.GetPixel(x, y))).Distinct())
            End Using

            ' A click 5 pixels inside the RAC001 image cell.
            Dim cell As Rectangle = l.dgv.GetCellDisplayRectangle(l.dgv.Columns("Immagine").Index, row("RAC001"), False)
            ' OnMouseClick is protected, so it is invoked by reflection to deliver the click as
            ' the grid would receive it.
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(l.dgv, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
            Assert.True(l.pcb.Visible)
            Assert.NotNull(l.pcb.Image)

            ' The current row decides which article the single print sends.
            l.dgv.CurrentCell = l.dgv("Codice", row("RAC001"))
            ' Matches the RAC001 row followed on the same line by a byte array, the image passed
            ' to the report.
            Assert.Matches("RAC001\t.*System.Byte\[\]", Printed(Sub() l.tsbStampaUno.PerformClick()))
            Dim all As String = Printed(Sub() l.tsbStampaAll.PerformClick())
            Assert.Contains("Listino1.rdlc", all)
            Assert.Matches("RAC001\t.*System.Byte\[\]", all)
            ' RAC002 has no image file, so no bytes follow its row.
            Assert.DoesNotMatch("RAC002\t.*System.Byte\[\]", all)

            ' Only spaces and commas filter nothing, as an empty search does.
            l.txtCerca.Text = " , "
            ' Wrapped in Printed so any question the search opens is answered Yes.
            Printed(Sub() l.btnCerca.PerformClick())
            ' 5 rows is the whole sample list, the same as an empty search.
            Assert.Equal(5, l.dgv.Rows.Count)
        Finally
            ' Restored in Finally so later tests run without images, even when an assertion fails.
            l.chkImg.Checked = False
            l.Close()
            MainMod.CfgValues.ImageDir = ""
        End Try
    End Sub

    <Fact>
    Public Sub DaFile_AShortName_IsRefusedAsNotAnUpdateName()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        ' An empty file whose short name does not follow the update naming.
        File.WriteAllText(Path.Combine(dir, "listino.MD_"), "")
        ' seen keeps each modal form from being handled on more than one tick.
        Dim shown As New List(Of String), seen As New HashSet(Of Form)
        Using f As New UpdValnono, t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   ' seen.Add returns False for a form already handled, which
                                   ' drops it from the selection.
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso seen.Add(x)).ToList()
                                       Dim text As FieldInfo = box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       ' A modal form without msgbox_text is the file dialog: the
                                       ' delegate from FileName for the short file runs on it
                                       ' after this tick returns, and nothing is read from it.
                                       If text Is Nothing Then box.BeginInvoke(FileName(Path.Combine(dir, "listino.MD_")), box) : Continue For
                                       ' The message text is recorded before the box is closed.
                                       shown.Add(CStr(text.GetValue(box)))
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            f.Show()
            f.btnUpdFile.PerformClick()
        End Using
        ' Exactly one message is shown, the refusal of the name.
        Assert.Equal({"Il file scelto non è un nome di aggiornamento listino ValnoNo-Melmetro."}, shown)
    End Sub

End Class
