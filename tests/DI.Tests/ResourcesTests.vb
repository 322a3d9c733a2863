''' <summary>
''' Every form whose designer reads its .resx can be created: its images, icons, image lists and
''' texts load from the program's own resources.
''' </summary>
Public Class ResourcesTests

    Shared Sub New()
        TestEnv.Start()
    End Sub

    <Theory>
    <InlineData("FormChild")> <InlineData("frmMain")> <InlineData("frmSplash")> <InlineData("Attiva")>
    <InlineData("AziendaForm")> <InlineData("ConfermaDati")> <InlineData("FPrintPreview")> <InlineData("UpdValnono")>
    <InlineData("frmClienti")> <InlineData("frmClientiMod")> <InlineData("frmListino")> <InlineData("frmOpzioni")>
    <InlineData("frmPreventiviList")> <InlineData("frmFattureList")> <InlineData("frmDichList")>
    <InlineData("frmPreventivo")> <InlineData("frmPreventivoRiga")> <InlineData("frmFattura")> <InlineData("frmFatturaRiga")>
    <InlineData("frmDichiarazione")> <InlineData("frmDichProdotto")>
    Public Sub FormIsCreated(name As String)
        Using f As Form = NewForm(name)
            Assert.Equal(name, f.GetType.Name)
        End Using
    End Sub

    Private Shared Function NewForm(name As String) As Form
        Select Case name
            Case "ConfermaDati"
                Dim dt As New DSAzienda.AziendaDataTable
                dt.Rows.Add(dt.NewRow)
                Return New ConfermaDati(dt)
            Case "FPrintPreview"
                Return New FPrintPreview(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "Reports", "Clienti.rdlc"))
            Case "frmClientiMod"
                Dim dt As New DSClienti.ClientiDataTable
                Return New frmClientiMod(dt, dt.NewRow)
            Case "frmPreventivoRiga"
                Dim ds As New DSPreventivo
                Return New frmPreventivoRiga(ds.RighePreventivi, ds.RighePreventivi.NewRow)
            Case "frmFatturaRiga"
                Dim ds As New DSFattura
                Return New frmFatturaRiga(ds.FattureRig, ds.FattureRig.NewRow)
            Case "frmDichProdotto"
                Dim ds As New DSDich
                Return New frmDichProdotto(ds.DichProdotti, ds.DichProdotti.NewRow)
            Case "frmPreventivo"
                Return New frmPreventivo(-1)
            Case "frmFattura"
                Return New frmFattura(-1)
            Case "frmDichiarazione"
                Return New frmDichiarazione(-1)
            Case Else
                Return CType(Activator.CreateInstance(GetType(MainMod).Assembly.GetType("DI." & name)), Form)
        End Select
    End Function

End Class
