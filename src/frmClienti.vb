''' <summary>
''' A form shows the client rows of a DataCliente instance in a grid and lets the user add, open,
''' delete and print them. The constructor creates OCliente and re-raises its ClienteChanged event
''' as this form's own ClienteChanged, passing the form itself. Each time the form is activated, the
''' grid is rebound through BindingSourceCli to OCliente.DTClienti and the row count is written to
''' the status strip. Add, open and delete change DTClienti and then call OCliente.Update. Printing
''' puts either the whole table or a copy of the current row into a DataSet named DSClienti for
''' FPrintPreview.
''' </summary>
Public Class frmClienti
    Private StatusMsg As String = "Pronto"

    Protected Friend Event ClienteChanged(ByVal f As FormChild)

#Region " Initialize "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ChildType = ChildTypes.Clienti
        DataGridViewDefault = dgv

        dgv.BackColor = Tema.BackColor2
        Me.Status.BackColor = Tema.BackColorMDI2

        ' Inizializza OCliente
        OCliente = New DataCliente()

        ' Listeners of this form are told about client changes without subscribing to OCliente
        ' directly.
        AddHandler OCliente.ClienteChanged, AddressOf ChangeCliente
    End Sub
#End Region

    Private Sub ChangeCliente()
        RaiseEvent ClienteChanged(Me)
    End Sub

    Private Sub frmClienti_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The grid and the count are refreshed every time the form regains focus, not only when it
        ' is first shown.
        BindGrid()
    End Sub

    Private Sub BindGrid()

        WaitCursor(True)

        stlMsg.Text = "Caricamento clienti..."
        BindingSourceCli.DataSource = OCliente.DTClienti
        ' Clearing DataSource first makes the grid rebuild its binding, even though
        ' BindingSourceCli is the same object every time.
        dgv.DataSource = Nothing
        dgv.DataSource = BindingSourceCli
        ' The format uses the current culture's group separator, so 1234 rows become "1,234
        ' Clienti " in an English culture.
        StatusMsg = OCliente.DTClienti.Rows.Count.ToString("#,0") & " Clienti "
        stlMsg.Text = StatusMsg

        WaitCursor(False)
    End Sub

#Region " Toolbar "
    Private Sub tsbAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        Dim f As frmClientiMod

        WaitCursor(True)

        ' The new row is created but not yet attached. It is added and saved only if the dialog
        ' returns OK, so Cancel leaves the table unchanged.
        Dim drow As DSClienti.ClientiRow = OCliente.DTClienti.NewClientiRow
        f = New frmClientiMod(OCliente.DTClienti, drow)
        f.ShowDialog()
        Try
            If f.DialogResult = Windows.Forms.DialogResult.OK Then
                OCliente.DTClienti.AddClientiRow(drow)
                OCliente.Update()
            End If
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
        f.Dispose()

        WaitCursor(False)
    End Sub

    Protected Friend Overrides Sub OpenRow()
        Dim f As frmClientiMod

        WaitCursor(True)

        If BindingSourceCli.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da aprire.")
        Else
            f = New frmClientiMod( _
                            OCliente.DTClienti, _
                            CType(BindingSourceCli.Current, DataRowView).Row)
            ' The grid position is saved so the same row stays selected after Update.
            Dim Pos As Integer = BindingSourceCli.Position
            f.ShowDialog()
            f.Dispose()
            OCliente.Update()
            BindingSourceCli.Position = Pos
        End If

        WaitCursor(False)
    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        Dim Pos As Integer

        If BindingSourceCli.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da eliminare.")
        Else
            If MessageBox.Show("Eliminare il cliente selezionato ?", Application.ProductName, _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                ' The row is looked up by its index in the table itself, not by
                ' BindingSourceCli.Position, which can differ when the view is sorted.
                Pos = OCliente.DTClienti.Rows.IndexOf( _
                                    CType(BindingSourceCli.Current, DataRowView).Row)
                ' Delete only marks the row as deleted. The following Update is what sends the
                ' removal.
                OCliente.DTClienti.Rows(Pos).Delete()
                OCliente.Update()
            End If
        End If
    End Sub

    Private Sub tsbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        OpenRow()
    End Sub

    Private Sub tsbStampaAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStampaAll.Click
        Dim PrintDS As New DataSet
        Try

            PrintDS.DataSetName = "DSClienti"
            ' The live table is attached to a temporary DataSet and renamed to "Clienti". The
            ' Finally block clears Tables so the table is detached again before the next print.
            PrintDS.Tables.Add(OCliente.DTClienti)
            PrintDS.Tables(0).TableName = "Clienti"

            Dim frm As New FPrintPreview(PrintDS, CfgValues.RepDir("Clienti.rdlc"), "Clienti")
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            GeneralMsg(ex.Message)
        Finally
            PrintDS.Tables.Clear()
            PrintDS = Nothing
        End Try
    End Sub

    Private Sub tsbStampaUno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStampaUno.Click
        Dim PrintDS As New DataSet

        If Not BindingSourceCli.Current Is Nothing Then
            PrintDS.DataSetName = "DSClienti"
            ' Only a copy of the current row goes into a fresh table, so the bound table is left
            ' untouched.
            PrintDS.Tables.Add(New DSClienti.ClientiDataTable)
            PrintDS.Tables(0).TableName = "Clienti"
            PrintDS.Tables(0).ImportRow(CType(BindingSourceCli.Current, DataRowView).Row)

            Dim frm As New FPrintPreview(PrintDS, CfgValues.RepDir("Cliente.rdlc"), "Clienti")
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

#End Region

End Class
