' Lists declarations in a grid by handing its grid, year toolbar combo and a DichDataList to the
' inherited FormDocList logic; toolbar buttons call the base open, add and delete routines, and
' the base RowsChanged and RefillStart events set the status label text.
Imports Gespre40.DataUtils

Public Class frmDichList
    Inherits FormDocList

    Private DataList As New DichDataList

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ChildType = ChildTypes.Dichiarazioni

        DocType = ChildTypes.Dichiarazione

        DataGridViewDefault = dgv
        ComboAnniDefault = tsbAnno

        dgv.BackColor = MainMod.Tema.BackColor2

        DDL = DataList

    End Sub
    Private Sub tsbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        OpenRow()

    End Sub

    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click

        ' The add button passes -1 rather than a row index, so OpenDoc is given no existing
        ' document.
        OpenDoc(-1)

    End Sub

    Private Sub frmDichList_RowsChanged() Handles Me.RowsChanged

        stlMsg.Text = StatusMsg

    End Sub

    Private Sub frmDichList_RefillStart() Handles Me.RefillStart

        stlMsg.Text = "Caricamento lista " & DocsName & "..."

    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click

        DeleteRow()

    End Sub
End Class
