''' <summary>
''' Lists quotes for a single year in a grid. PreventiviDataList holds the queries that select the
''' year's rows, delete one row by ID and list the available years, and the form passes it on
''' through DDL. The toolbar buttons call DeleteRow, OpenRow and OpenDoc, and the status label
''' follows the refill and row-change events.
''' </summary>
Friend Class PreventiviDataList
    Inherits DataDocList
    Public Sub New()

        ' @Anno limits the rows to one year, and the newest numbers come first.
        SQLSelect = "SELECT P.ID,P.Anno, P.Numero,P.Data,P.Titolo, P.Denominazione as Cliente " & _
                    " FROM Preventivi P  " & _
                    " WHERE P.Anno = @Anno " & _
                    " ORDER BY Anno DESC , Numero DESC"

        ' {0} takes the ID of the row to delete.
        SQLDelete = "delete from Preventivi where id = {0}"

        SQLAnni = "SELECT DISTINCT Anno From Preventivi ORDER BY Anno DESC"

    End Sub
End Class

Public Class frmPreventiviList

    Private DataList As New PreventiviDataList

    Public Sub New()
        InitializeComponent()
        ChildType = ChildTypes.Preventivi
        DocType = ChildTypes.Preventivo
        DataGridViewDefault = dgv 'Come default
        ComboAnniDefault = tsbAnno 'Come default
        dgv.BackColor = Tema.BackColor2

        DDL = DataList

    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        DeleteRow()
    End Sub

    Private Sub tsbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        OpenRow()
    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        ' -1 is passed because a new quote has no existing row ID.
        OpenDoc(-1)
    End Sub

    Private Sub frmPreventiviList_RowsChanged() Handles Me.RowsChanged
        stlMsg.Text = StatusMsg
    End Sub

    Private Sub frmPreventiviList_RefillStart() Handles Me.RefillStart
        stlMsg.Text = "Caricamento lista " & DocsName & "..."
    End Sub

End Class
