''' <summary>
''' Invoice list window: the constructor hands its grid, year combo and a FattureDataList to the
''' inherited list behaviour, and the toolbar buttons call the inherited delete, open and
''' new-document routines. Inherited events update the status label when a reload starts and after
''' the rows change.
''' </summary>
Public Class frmFattureList
    Private DataList As New FattureDataList

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ChildType = ChildTypes.Fatture
        DocType = ChildTypes.Fattura
        DataGridViewDefault = dgv
        ComboAnniDefault = tsbAnno
        dgv.BackColor = Tema.BackColor2
        DDL = DataList

    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click

        Me.DeleteRow()

    End Sub

    Private Sub tsbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click

        OpenRow()

    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click

        ' The Add button passes -1 instead of a selected row's id.
        OpenDoc(-1)

    End Sub


    Private Sub frmFattureList_RowsChanged() Handles Me.RowsChanged

        stlMsg.Text = StatusMsg

    End Sub

    Private Sub frmFattureList_RefillStart() Handles Me.RefillStart

        stlMsg.Text = "Caricamento lista " + DocsName + "..."

    End Sub
End Class
