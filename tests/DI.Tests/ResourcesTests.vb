Imports System.Data.SQLite

''' <summary>
''' Every form whose designer reads its .resx can be created: its images, icons, image lists and
''' texts load from the program's own resources.
''' </summary>
Public Class ResourcesTests

    ''' <summary>
    ''' Unlike ReportsTests, this class calls TestEnv.Start unconditionally, once, from its shared
    ''' constructor.
    ''' </summary>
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
        ' Comparing the type name with the requested name confirms that NewForm, including its
        ' reflection fallback, built the intended form class.
        Using f As Form = NewForm(name)
            Assert.Equal(name, f.GetType.Name)
        End Using
    End Sub

    ''' <summary>
    ''' These are the seven company columns. Each test value is the first three letters of its
    ''' column name, for example "Den" for Denominazione and "CAP" for CAP.
    ''' </summary>
    Private Shared ReadOnly Company() As String = {"Denominazione", "Indirizzo", "Citta", "Provincia", "CAP", "CodiceFiscale", "IVA"}

    ''' <summary>
    ''' Forms whose constructors need arguments or stored data are built case by case. Any other
    ''' name goes through its parameterless constructor by reflection.
    ''' </summary>
    Private Shared Function NewForm(name As String) As Form
        Select Case name
            Case "ConfermaDati"
                Dim dt As New DSAzienda.AziendaDataTable
                Dim r As DataRow = dt.NewRow
                For Each c As String In Company : r(c) = c.Substring(0, 3) : Next
                ' Besides the seven company fields, RichiesteAttivazione is given 0 before the row
                ' is added and handed to ConfermaDati.
                r("RichiesteAttivazione") = 0
                dt.Rows.Add(r)
                Return New ConfermaDati(dt)
            Case "AziendaForm"
                ' The company row that activation writes, which the form edits.
                Using cmd As New SQLiteCommand("INSERT INTO Azienda (" & String.Join(",", Company) & ") VALUES (@" & String.Join(",@", Company) & ")", MainMod.cnnGespre)
                    ' Both the column list and the parameter names come from Company, giving
                    ' "VALUES (@Denominazione,@Indirizzo,...)", with one AddWithValue per column.
                    For Each c As String In Company : cmd.Parameters.AddWithValue("@" & c, c.Substring(0, 3)) : Next
                    MainMod.cnnGespre.Open()
                    cmd.ExecuteNonQuery()
                    MainMod.cnnGespre.Close()
                End Using
                Return New AziendaForm
            Case "FPrintPreview"
                ' The path climbs four folders up from the test output into the source tree's
                ' Reports folder, so the source Clienti.rdlc is used.
                Return New FPrintPreview(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "Reports", "Clienti.rdlc"))
            Case "frmClientiMod"
                Dim dt As New DSClienti.ClientiDataTable
                ' NewRow only creates the row; it is never added to the table, so the form gets a
                ' detached row.
                Return New frmClientiMod(dt, dt.NewRow)
            Case "frmPreventivoRiga"
                Dim ds As New DSPreventivo
                Dim r As DSPreventivo.RighePreventiviRow = ds.RighePreventivi.NewRighePreventiviRow
                ' The row is filled with idRiga 1, unit "N" and a parent id of -1, and stays
                ' detached from RighePreventivi.
                r.idRiga = 1 : r.UM = "N" : r.idPreventivo = -1
                Return New frmPreventivoRiga(ds.RighePreventivi, r)
            Case "frmFatturaRiga"
                Dim ds As New DSFattura
                Dim r As DSFattura.FattureRigRow = ds.FattureRig.NewFattureRigRow
                r.idRiga = 1 : r.UM = "N" : r.idFattura = -1
                Return New frmFatturaRiga(ds.FattureRig, r)
            Case "frmDichProdotto"
                Dim ds As New DSDich
                Dim r As DSDich.DichProdottiRow = ds.DichProdotti.NewDichProdottiRow
                r.idRiga = 1 : r.idDichiarazione = -1
                Return New frmDichProdotto(ds.DichProdotti, r)
            Case "frmPreventivo"
                ' The three document forms are built with -1 as their constructor argument, the
                ' same value the line forms above use for the parent id.
                Return New frmPreventivo(-1)
            Case "frmFattura"
                Return New frmFattura(-1)
            Case "frmDichiarazione"
                Return New frmDichiarazione(-1)
            Case Else
                ' The name is looked up as "DI." & name in the assembly that defines MainMod. An
                ' unknown name makes GetType return Nothing, and CreateInstance then throws.
                Return CType(Activator.CreateInstance(GetType(MainMod).Assembly.GetType("DI." & name)), Form)
        End Select
    End Function

End Class
