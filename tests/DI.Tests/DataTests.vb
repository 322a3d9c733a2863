Imports System.Data.SQLite

''' <summary>
''' The Gespre data: the customer list, a declaration's save, and the release-1 upgrade that
''' TestEnv.Start runs on a fresh copy of the built database.
''' </summary>
Public Class DataTests

    Public Sub New()
        ' Each test gets a fresh copy at release 0; the release read by an earlier start is reset
        ' so that CheckDB runs the upgrade again.
        MainMod.DBRelease = 0
        TestEnv.Start()
    End Sub

    ''' <summary>
    ''' Reads a single value through the program's shared connection. SQLite counts and IDs come
    ''' back as Long, which is why the assertions compare with 0L, 1L and CLng.
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String) As Object
        Return DeltaLib.ExecuteScalarSQL(sql, MainMod.cnnGespre, Nothing)
    End Function

    <Fact>
    Public Sub DataCliente_InsertUpdateAndDelete_ReachClientiAndTheList()
        Dim dc As New DataCliente
        ' The header row is built from the quote dataset's Preventivi table, so Insert is fed a
        ' quote header with customer columns rather than a Clienti row.
        Dim Testa As DataRow = New DSPreventivo().Preventivi.NewRow
        Testa("Denominazione") = "Rossi Srl"
        Testa("email") = "rossi@example.it"

        Dim id As Integer = dc.Insert(Testa)
        Assert.True(id > 0)
        Assert.Equal("rossi@example.it", Scalar("SELECT Email FROM Clienti WHERE ID=" & id))
        Assert.Equal("Rossi Srl", dc.DTClienti.Select("ID=" & id)(0)("Denominazione"))

        Testa("Citta") = "Roma"
        Assert.True(dc.Update(id, Testa))
        Assert.Equal("Roma", Scalar("SELECT Citta FROM Clienti WHERE ID=" & id))
        ' An ID 1000 past the new one matches no row in the fresh database, so Update reports
        ' False instead of changing anything.
        Assert.False(dc.Update(id + 1000, Testa))

        ' The deletion is made on the cached table and only pushed to Clienti by the parameterless
        ' Update. Both the database table and the cached list must then be empty.
        dc.DTClienti.Select("ID=" & id)(0).Delete()
        Assert.True(dc.Update())
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Clienti"))
        Assert.Equal(0, dc.DTClienti.Rows.Count)
    End Sub

    <Fact>
    Public Sub DichiarazioneSaved_ItsProductsTakeTheHeadersNewID_AlsoForACopy()
        Dim dd As New DichData
        ' Refill(-1) gives a new, unsaved declaration with one header row. The product row is tied
        ' to it through -1 until the save.
        Dim ds As DSDich = CType(dd.Refill(-1), DSDich)
        ds.Dichiarazioni(0)("Committente") = "Bianchi"
        Dim r As DSDich.DichProdottiRow = ds.DichProdotti.NewDichProdottiRow
        r.idRiga = 1
        r.idDichiarazione = -1
        r.Descrizione = "Interruttore"
        r.Qta = 2D
        ds.DichProdotti.AddDichProdottiRow(r)

        ' After the save the header holds its real ID. The asserts check that this ID was passed
        ' down to the product row, both in memory and in DichProdotti.
        Assert.True(dd.Update())
        Dim id As Integer = ds.Dichiarazioni(0).ID
        Assert.True(id > 0)
        Assert.Equal(id, r.idDichiarazione)
        Assert.Equal(CLng(id), Scalar("SELECT idDichiarazione FROM DichProdotti WHERE Descrizione='Interruttore'"))

        ' The next Update on the same object saves the copy. Its ID must exceed the first one, and
        ' exactly one product row must follow it.
        Dim copy As DSDich = CType(dd.Duplica(ds), DSDich)
        Assert.True(dd.Update())
        Dim id2 As Integer = copy.Dichiarazioni(0).ID
        Assert.True(id2 > id)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM DichProdotti WHERE idDichiarazione=" & id2))
    End Sub

    <Fact>
    Public Sub ReleaseOneUpgrade_DeletingAQuoteHeaderDeletesItsRows()
        ' TestEnv.Start in the constructor has already run the upgrade, so both the module's
        ' release and the Release table read 1.
        Assert.Equal(1, MainMod.DBRelease)
        Assert.Equal(1, CInt(Scalar("SELECT Number FROM Release")))

        Dim pd As New PreventivoData
        Dim ds As DSPreventivo = CType(pd.Refill(-1), DSPreventivo)
        ds.Preventivi(0).Denominazione = "Verdi"
        Dim r As DSPreventivo.RighePreventiviRow = ds.RighePreventivi.NewRighePreventiviRow
        r.idRiga = 1
        r.idPreventivo = -1
        r.UM = "nr"
        ds.RighePreventivi.AddRighePreventiviRow(r)
        Assert.True(pd.Update())
        Dim id As Integer = ds.Preventivi(0).ID

        ' Only the header is deleted through the list. The empty RighePreventivi count shows that
        ' the upgrade makes the rows follow their header.
        Assert.True(New PreventiviDataList().Delete(id))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM RighePreventivi"))
    End Sub

End Class
