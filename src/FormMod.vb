''' <summary>
''' Base edit dialog that works on a copy of a row and asks before closing with unsaved changes.
''' </summary>
Public Class FormMod

    Protected drLocal As DataRow
    ''' <summary> Parametro da passare per ottenere le modifiche </summary>
    Protected drReturn As DataRow
    Protected MSGSave As String = "Vuoi salvare i dati modificati?"
    Protected Overridable Function SaveData() As Boolean
        Return True
    End Function

    ''' <summary> Funzione virtuale da eseguire al primo load per down-cast non possibile sulla data_row del bind sul campo esterno </summary>
    Protected Overridable Sub SetBind()
    End Sub

    Public Sub New()

        'solo per disegnare e traslare la finestra

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The edits go to drLocal, a row in a schema-only clone of DT. drSource stays as it was and is
    ''' compared with the copy on close.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal drSource As DataRow)
        Me.New()
        Dim DTT As New DataTable

        drReturn = drSource
        DTT = DT.Clone
        drLocal = DTT.NewRow
        drLocal.ItemArray = drReturn.ItemArray
        DTT.Rows.Add(drLocal)

    End Sub
    ''' <summary>
    ''' Only direct children of the form are visited; controls inside panels or group boxes keep
    ''' their MaxLength.
    ''' </summary>
    Protected Sub SetMaxLength(ByVal DT As DataTable)

        For Each ctrl As Control In MyBase.Controls    'Loop for all child controls
            If TypeOf ctrl Is TextBox Then
                Dim bind As Binding = ctrl.DataBindings.Item("Text")   'get binding
                If bind IsNot Nothing Then   'update binding if it exists
                    Dim t As TextBox = ctrl
                    Dim ml As Integer = DT.Columns(bind.BindingMemberInfo.BindingField).MaxLength
                    If ml >= 0 Then t.MaxLength = ml
                End If
            ElseIf TypeOf ctrl Is ComboBox Then
                Dim bind As Binding = ctrl.DataBindings.Item("Text")   'get binding
                If bind IsNot Nothing Then   'update binding if it exists
                    Dim t As ComboBox = ctrl
                    t.MaxLength = DT.Columns(bind.BindingMemberInfo.BindingField).MaxLength
                End If
            End If
        Next

    End Sub
    
    Private Sub FormMod_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        WaitCursor(False)
    End Sub

    Private Sub FormMod_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim bnd As Binding

        ' A close by the user asks. A close by the dialog's buttons is decided by DialogResult: on
        ' .NET its reason is None; Mono reports it as a user close with the button's DialogResult
        ' already set, and its X, unlike .NET's, leaves DialogResult None.
        If e.CloseReason <> CloseReason.None AndAlso (DialogResult = Windows.Forms.DialogResult.None OrElse Type.GetType("Mono.Runtime") Is Nothing) Then

            ' Ending the edit pushes the focused control's pending value into drLocal, otherwise
            ' the last change would be missed by the comparison.
            For Each bnd In ActiveControl.DataBindings()
                bnd.BindingManagerBase.EndCurrentEdit()
            Next

            ' Normal close, confirm the save.
            If Not ISDatarowsEquals(drLocal, drReturn) Then
                Select Case MessageBox.Show(MSGSave, Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.Yes
                        If Not SaveData() Then
                            ' A failed save cancels the close so the dialog stays open.
                            e.Cancel = True
                        Else
                            ' Saved: the caller takes the dialog's result as OK, and adds a new row.
                            DialogResult = Windows.Forms.DialogResult.OK
                        End If
                    Case Windows.Forms.DialogResult.No
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Else
            ' Muss done, confirm successful save.
            If DialogResult = Windows.Forms.DialogResult.OK Then
                If Not SaveData() Then
                    e.Cancel = True
                End If
            Else
                drLocal.CancelEdit()
            End If
        End If
    End Sub
    ''' <summary> serve per confrontare le due datarow e vedere se ci sono delle modifiche </summary>
    Private Function ISDatarowsEquals(ByVal DrA As DataRow, ByVal DrB As DataRow) As Boolean
        ' Both rows share one schema, so values compare by position and type. E.g. {5,"A"} against
        ' {5,"B"} gives False.
        ISDatarowsEquals = True
        Dim va, vb As Array
        Dim i As Integer

        va = DrA.ItemArray()
        vb = DrB.ItemArray()
        For i = 0 To va.Length - 1
            ' Empty fields hold DBNull.Value, not Nothing, and DBNull equals DBNull.
            If Not va.GetValue(i).Equals(vb.GetValue(i)) Then
                Return False
            End If
        Next
    End Function
End Class
