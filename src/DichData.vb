' Loads, copies and saves one declaration held in a DSDich dataset: a header row in Dichiarazioni
' and its product rows in DichProdotti, read and written through cnnGespre. Refill or Duplica must
' run first, since they create DS and point the inherited DSMain and DTMain at it. CopyPreventivo
' and CopyFattura then fill the header from a quote or invoice and append product lines. Update
' writes the header and then the rows back. New documents carry ID -1 and a number from
' NextNumDoc, which counts within each year.
Imports System.Data.SQLite
Imports Ges3Act

Friend Class DichData
    Inherits DataDocument

    Dim DS As DSDich
    Dim DTTesta As DSDich.DichiarazioniDataTable
    Dim DTRighe As DSDich.DichProdottiDataTable


    ''' <summary>
    ''' IDDoc -1 creates a blank header dated today with the next number for the current year; any
    ''' other value loads that header by ID. In both cases the product rows are then queried by
    ''' IDDoc.
    ''' </summary>
    Friend Overrides Function Refill(IDDoc As Integer) As DataSet
        Dim Dab As New SQLiteDataAdapter
        Dim Dcm As New SQLiteCommand
        DS = New DSDich
        DSMain = DS
        With Dcm
            .CommandType = CommandType.Text
            .Connection = cnnGespre
        End With
        Try
            DS.Clear()
            DTTesta = DS.Dichiarazioni
            ' The inherited DSMain and DTMain must refer to the same objects that Update later
            ' saves.
            DTMain = DTTesta
            If IDDoc = -1 Then
                With DTTesta
                    .AddDichiarazioniRow(Now.Year, NextNumDoc(Now.Year), Now.Date, "", "", "", "", "", "",
                                         "", "", "", "", "", False, False, False, False,
                                         "", "", False, False, False, False, False, False, "", "", False, False, "", "", False, False,
                                         False, False, False, False, "", "", 4, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty,
                                         String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)

                End With
            Else
                With Dcm
                    .CommandText = "SELECT * FROM Dichiarazioni WHERE ID=" & IDDoc
                End With
                Dab.SelectCommand = Dcm
                Dab.Fill(DTTesta)
            End If
            With Dcm
                .CommandText = "SELECT * FROM DichProdotti WHERE IDDichiarazione=" & IDDoc
            End With
            Dab.SelectCommand = Dcm
            DTRighe = DS.DichProdotti
            Dab.Fill(DTRighe)
        Catch ex As Exception
            ' Any failure is rethrown with the method name added and the original kept as the
            ' inner exception.
            Throw New Exception("Errore recupero dati. DichData.Refill: " & vbCrLf &
                             ex.Message, ex)
        Finally
            Dab = Nothing
            Dcm = Nothing
        End Try
        Return DS
    End Function
    ''' <summary>
    ''' AcceptChanges runs first because SetAdded only accepts Unchanged rows. Marking every row
    ''' Added afterwards makes Update insert a new header (ID -1, new number in the same year) and
    ''' new product rows, leaving the source document untouched.
    ''' </summary>
    Friend Overrides Function Duplica(dtSet As DataSet) As DataSet
        DS = CType(dtSet.Copy, DSDich)
        DSMain = DS
        DTMain = DS.Dichiarazioni
        DTTesta = DS.Dichiarazioni
        DTRighe = DS.DichProdotti
        Me.DTTesta(0).ID = -1
        Me.DTTesta(0).Numero = NextNumDoc(DS.Dichiarazioni(0).Anno)
        DS.AcceptChanges()
        DTTesta(0).SetAdded()
        Dim DR As DSDich.DichProdottiRow
        For Each DR In DTRighe
            DR.SetAdded()
        Next
        Return DS
    End Function
    ''' <summary>
    ''' Requires DS to be loaded and the quote to have a header row. Both sides get cross-references
    ''' of the form Anno-Numero, so a declaration numbered 7 adds "…-7" to the quote's
    ''' space-separated RifDichiarazioni unless ListsRef already finds it there.
    ''' </summary>
    Friend Sub CopyPreventivo(DsP As DSPreventivo)
        Dim DrD As DataRow = DS.Dichiarazioni.Rows(0)
        Dim DrP As DataRow = DsP.Preventivi.Rows(0)

        Dim DrDR As DSDich.DichProdottiRow
        Dim DrPR As DSPreventivo.RighePreventiviRow
        Dim NRig As Integer
        Dim MyRef As String = ""
        MyRef = DrD.Item("Anno").ToString & "-" & DrD.Item("Numero").ToString
        If Not ListsRef(DrP.Item("RifDichiarazioni"), MyRef) Then
            DrP.Item("RifDichiarazioni") = DrP.Item("RifDichiarazioni").ToString & " " & MyRef
        End If
        DrD.Item("RifPreventivi") = DrP.Item("Anno").ToString & "-" & DrP.Item("Numero").ToString
        DrD.Item("RifFatture") = DrP.Item("RifFatture").ToString
        DrD.Item("NotaDich") = DrP.Item("NoteFinali").ToString

        CopyCliente(DrP, DrD)
        ' Deleted quote rows are skipped, since their values can no longer be read. The surviving
        ' rows are numbered 1, 2, 3… in order and linked to the unsaved header through
        ' idDichiarazione -1.
        For Each DrPR In DsP.RighePreventivi
            If Not DrPR.RowState = DataRowState.Deleted Then
                NRig += 1
                DrDR = DS.DichProdotti.NewDichProdottiRow
                DrDR.idRiga = NRig
                DrDR.idDichiarazione = -1
                DrDR.Codice = DrPR.Item("Codice").ToString
                DrDR.Descrizione = DrPR.Item("Descrizione").ToString
                DrDR.Testo = DrPR.Item("Testo").ToString
                DrDR.UM = DrPR.Item("UM").ToString
                DrDR.Qta = CDec(DrPR.Item("Qta"))
                DS.DichProdotti.AddDichProdottiRow(DrDR)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Mirrors CopyPreventivo with an invoice as the source: the invoice's number goes into
    ''' RifFatture, its quote references and notes are carried over, and its non-deleted lines
    ''' become product rows numbered from 1.
    ''' </summary>
    Friend Sub CopyFattura(DsF As DSFattura)
        Dim DrD As DataRow = DS.Dichiarazioni.Rows(0)
        Dim DrF As DataRow = DsF.Fatture.Rows(0)

        Dim DrDR As DSDich.DichProdottiRow
        Dim DrFR As DSFattura.FattureRigRow
        Dim NRig As Integer
        Dim MyRef As String = ""
        MyRef = DrD.Item("Anno").ToString & "-" & DrD.Item("Numero").ToString
        If Not ListsRef(DrF.Item("RifDichiarazioni"), MyRef) Then
            DrF.Item("RifDichiarazioni") = DrF.Item("RifDichiarazioni").ToString & " " & MyRef
        End If
        DrD.Item("RifFatture") = DrF.Item("Anno").ToString & "-" & DrF.Item("Numero").ToString
        DrD.Item("RifPreventivi") = DrF.Item("RifPreventivi").ToString
        DrD.Item("NotaDich") = DrF.Item("NotaFatt").ToString

        CopyCliente(DrF, DrD)
        For Each DrFR In DsF.FattureRig
            If Not DrFR.RowState = DataRowState.Deleted Then
                NRig += 1
                DrDR = DS.DichProdotti.NewDichProdottiRow
                DrDR.idRiga = NRig
                DrDR.idDichiarazione = -1
                DrDR.Codice = DrFR.Item("Codice").ToString
                DrDR.Descrizione = DrFR.Item("Descrizione").ToString
                DrDR.Testo = DrFR.Item("Testo").ToString
                DrDR.UM = DrFR.Item("UM").ToString
                DrDR.Qta = CDec(DrFR.Item("Qta"))
                DS.DichProdotti.AddDichProdottiRow(DrDR)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Numbers restart every year: if the highest Numero in a year is 41, the next one is 42.
    ''' </summary>
    Friend Overrides Function NextNumDoc(Anno As Integer) As Integer
        Return CInt(ExecuteScalarSQL("SELECT MAX(Numero) AS LastNum FROM Dichiarazioni WHERE Anno = " & Anno, cnnGespre, 0)) + 1
    End Function

    ''' <summary>
    ''' Returns True without touching the database when nothing has changed. The header is written
    ''' before the rows. Commands come from a command builder over SELECT * of each table, plus
    ''' GetInsertCommandSQLite for inserts. Only the rows adapter gets a DeleteCommand.
    ''' </summary>
    Friend Overrides Function Update() As Boolean
        Dim Dcm As New SQLiteCommand
        Dim DabT As New SQLiteDataAdapter
        Dim DabR As New SQLiteDataAdapter
        With Dcm
            .CommandType = CommandType.Text
            .Connection = cnnGespre
        End With
        If DS.HasChanges Then
            WaitCursor(True)
            Try
                'Update della Testata
                With Dcm
                    .CommandText = "SELECT * FROM Dichiarazioni"
                End With
                DabT.SelectCommand = Dcm
                Dim cbT As New SQLiteCommandBuilder(DabT)
                DabT.UpdateCommand = cbT.GetUpdateCommand
                DabT.InsertCommand = GetInsertCommandSQLite(DabT, cnnGespre)
                DabT.Update(DTTesta)
                'Update delle Righe
                With Dcm
                    .CommandText = "SELECT * FROM DichProdotti"
                End With
                DabR.SelectCommand = Dcm
                Dim cbR = New SQLiteCommandBuilder(DabR)
                DabR.UpdateCommand = cbR.GetUpdateCommand
                DabR.DeleteCommand = cbR.GetDeleteCommand
                DabR.InsertCommand = GetInsertCommandSQLite(DabR, cnnGespre)
                DabR.Update(DTRighe)
                If DS.HasErrors Then
                    GeneralMsg("Sono stati riscontrati errori durante il salvataggio dei dati dichiarazione.")
                    Return False
                Else
                    Return True
                End If
            Catch exC As DBConcurrencyException
                GeneralMsg("Impossibile salvare con questi dati: alcuni dati non sono coerenti.")
                Return False
            Catch ex As SQLiteException
                ' A duplicate number is recognised only by the columns of the unique index
                ' IX_Dichiarazioni in SQLite's message; every other SQLite error goes to the generic handler.
                If ex.Message.Contains("Dichiarazioni.Anno, Dichiarazioni.Numero") Then
                    GeneralMsg("Impossibile salvare: Una Dichiarazione con questo numero esiste già. Cambiare numero di dichiarazione.")
                Else
                    DataErrorSQLMsg(ex)
                End If
                Return False
            Finally
                ' Runs on every exit, including the Return statements inside Try, so the wait
                ' cursor is always restored.
                WaitCursor(False)
            End Try
        Else
            Return True
        End If
    End Function
End Class
