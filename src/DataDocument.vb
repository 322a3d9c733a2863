' Abstract base for one editable document held in DSMain and DTMain. Derived classes load it by
' ID, duplicate it, number it and save it. This class adds shared helpers: finding the next free
' number in a year, copying customer fields between rows, matching a reference in a
' space-separated list, and a change check that ignores edits reverted to their original value.
' The constructor makes sure the shared OCliente exists before any document is used.
Imports System
Imports System.Data
Imports DI.DeltaLib

MustInherit Class DataDocument

#Region "Public Vars"

    Protected DSMain As DataSet
    Protected DTMain As DataTable

#End Region

#Region "Refill"

    Friend MustOverride Function Refill(ByVal idDoc As Integer) As DataSet

#End Region

#Region "Duplica"

    Friend MustOverride Function Duplica(ByVal dtSet As DataSet) As DataSet

#End Region

#Region "New Num"

    Friend MustOverride Function NextNumDoc(ByVal Anno As Integer) As Integer

#End Region

#Region "Update"

    Friend MustOverride Function Update() As Boolean

#End Region

#Region "New/Free"

    Sub New()
        ' The shared customer object is created only by the first document, and every later
        ' instance reuses it.
        If OCliente Is Nothing Then OCliente = New DataCliente
    End Sub

    Protected Friend Function NextFreeNumber(ByVal Anno As Integer) As Integer

        Dim sql As String
        ' The query takes the lowest number in the year whose successor is unused, and 1 is added
        ' to it. Numbers 1, 2, 3, 5 give 3, so the result is 4. Numbers 2, 3 give 4.
        ' DTMain.TableName must be set before this is called.
        sql = String.Format("SELECT Numero FROM {1} WHERE Numero + 1 NOT IN(SELECT Numero FROM {1} " & _
                                        "WHERE Anno ={0})  AND Anno = {0} ORDER BY Numero LIMIT 1", _
                                        Anno.ToString, DTMain.TableName)

        ' A query failure is passed to the caller.
        Return CInt(DeltaLib.ExecuteScalarSQL(sql, cnnGespre, 0)) + 1

    End Function

#End Region

#Region "CopyCliente"

    ''' <summary>
    ''' True when the space-separated references in Refs hold Ref itself, so "2026-1" is not taken as
    ''' listed when only "2026-12" is.
    ''' </summary>
    Protected Friend Shared Function ListsRef(ByVal Refs As Object, ByVal Ref As String) As Boolean
        ' Refs "2026-12 2026-3" with Ref "2026-3" matches " 2026-3 " and returns True. A DBNull
        ' Refs becomes "" and returns False.
        Return (" " & Refs.ToString & " ").Contains(" " & Ref & " ")
    End Function

    Protected Friend Sub CopyCliente(ByVal DrSource As DataRow, ByVal drDest As DataRow)

        ' Both rows need all fourteen columns. ToString turns a DBNull source value into "", so
        ' the destination gets empty text, not null.
        drDest("Denominazione") = DrSource("Denominazione").ToString
        drDest("CAP") = DrSource("CAP").ToString
        drDest("Indirizzo") = DrSource("Indirizzo").ToString
        drDest("Citta") = DrSource("Citta").ToString
        drDest("Provincia") = DrSource("Provincia").ToString
        drDest("Comune") = DrSource("Comune").ToString
        drDest("CodiceFiscale") = DrSource("CodiceFiscale").ToString
        drDest("IVA") = DrSource("IVA").ToString
        drDest("Telefono") = DrSource("Telefono").ToString
        drDest("Cellulare") = DrSource("Cellulare").ToString
        drDest("Email") = DrSource("Email").ToString
        drDest("Fax") = DrSource("Fax").ToString
        drDest("Pagamento") = DrSource("Pagamento").ToString
        drDest("Nota") = DrSource("Nota").ToString

    End Sub

#End Region

#Region "HasChanges custom"

    ''' <summary>
    ''' Testa eventuali modifiche al dataset con confronto Dr current vs original
    ''' </summary>
    ''' <remarks>Ideato per gestire le modifiche custom al tipo "Descrizione x" </remarks>
    Protected Friend Function HasChanges() As Boolean

        Dim Ritorno As Boolean = False

        Dim DSChangedUP, DSChangedDown As DataSet
        Dim DTSource As DataTable
        Dim DRSource As DataRow
        Dim col As DataColumn
        ' Any added or deleted row counts as a change at once, without comparing values.
        DSChangedUP = DSMain.GetChanges(DataRowState.Added Or DataRowState.Deleted)
        If DSChangedUP Is Nothing Then
            DSChangedDown = DSMain.GetChanges(DataRowState.Modified)
            If Not (DSChangedDown Is Nothing) Then
                For Each DTSource In DSChangedDown.Tables
                    For Each DRSource In DTSource.Rows
                        For Each col In DTSource.Columns
                            ' Modified rows are compared value by value, so a field edited from
                            ' "A" to "B" and back to "A" is not a change. DBNull equals DBNull
                            ' here.
                            If (Not DRSource(col, DataRowVersion.Original).Equals(DRSource(col, DataRowVersion.Current))) Then Ritorno = True
                        Next
                    Next
                Next
            End If
        Else
            Ritorno = True
        End If

        Return Ritorno

    End Function

#End Region

#Region "Public properties"

    Friend ReadOnly Property DSDoc() As DataSet
        Get
            ' Returns the document's own DataSet, so edits made by callers are the ones HasChanges
            ' inspects.
            Return DSMain
        End Get
    End Property

#End Region

End Class
