' Edits one company record. The constructor loads the first row of the Azienda table into the
' typed table dt and binds twenty-six text boxes to its columns through BS. It then caps each
' bound box's length from the column's MaxLength and leaves the row Unchanged. OK writes the
' user's later edits back with an update statement built from a SELECT and closes the form on
' success, while Cancel closes without saving. Loading and saving share MainMod.cnnGespre and the
' fields dt and drLocal.
Imports System.Data.SQLite

Public Class AziendaForm

    Dim dt As New DSAzienda.AziendaDataTable
    Dim drLocal As DataRow

    Public Sub New()
        InitializeComponent()
        GetData()
        ' SetBind must run before SetMaxLength, because SetMaxLength finds each box's column
        ' through the Text binding created here.
        SetBind()
        SetMaxLength(Me)
        ' Marking the row Unchanged means Save sends only the edits the user makes afterwards;
        ' when no row was read, drLocal is Nothing and this is skipped.
        If drLocal IsNot Nothing Then drLocal.AcceptChanges()
    End Sub

    Private Sub GetData()
        Dim da As New SQLiteDataAdapter
        Dim cmd = New SQLiteCommand
        With cmd
            .CommandText = "SELECT * FROM Azienda LIMIT 1"
            .CommandType = CommandType.Text
            .Connection = MainMod.cnnGespre
        End With
        da.SelectCommand = cmd
        Try
            da.Fill(dt)
            ' On an empty table Rows(0) throws, the message is shown and drLocal stays Nothing, so
            ' the boxes open blank and Save has no row to update.
            drLocal = dt.Rows(0)
        Catch ex As Exception
            DeltaLib.GeneralMsg(ex.Message)
        End Try
    End Sub

    Private Sub SetBind()
        BS.DataSource = dt
        ' Every binding uses the Text property with formatting enabled, and the property name is
        ' the key SetMaxLength looks up.
        DenominazioneTextBox.DataBindings.Add(New Binding("Text", BS, "Denominazione", True))
        IndirizzoTextBox.DataBindings.Add(New Binding("Text", BS, "Indirizzo", True))
        CittaTextBox.DataBindings.Add(New Binding("Text", BS, "Citta", True))
        ProvinciaTextBox.DataBindings.Add(New Binding("Text", BS, "Provincia", True))
        CAPTextBox.DataBindings.Add(New Binding("Text", BS, "CAP", True))
        CodiceFiscaleTextBox.DataBindings.Add(New Binding("Text", BS, "CodiceFiscale", True))
        IVATextBox.DataBindings.Add(New Binding("Text", BS, "IVA", True))
        TelefonoTextBox.DataBindings.Add(New Binding("Text", BS, "Telefono", True))
        CellulareTextBox.DataBindings.Add(New Binding("Text", BS, "Cellulare", True))
        EmailTextBox.DataBindings.Add(New Binding("Text", BS, "email", True))
        FaxTextBox.DataBindings.Add(New Binding("Text", BS, "fax", True))
        ComuneTextBox.DataBindings.Add(New Binding("Text", BS, "Comune", True))
        TitolareTextBox.DataBindings.Add(New Binding("Text", BS, "Titolare", True))
        SettoreTextBox.DataBindings.Add(New Binding("Text", BS, "Settore", True))
        CittaRegistroTextBox.DataBindings.Add(New Binding("Text", BS, "CittaRegistro", True))
        CittaAlboTextBox.DataBindings.Add(New Binding("Text", BS, "CittaAlbo", True))
        NumeroRegistroTextBox.DataBindings.Add(New Binding("Text", BS, "NumeroRegistro", True))
        NumeroAlboTextBox.DataBindings.Add(New Binding("Text", BS, "NumeroAlbo", True))
        IndirizzoDestTextBox.DataBindings.Add(New Binding("Text", BS, "IndirizzoDest", True))
        CittaDestTextBox.DataBindings.Add(New Binding("Text", BS, "CittaDest", True))
        ProvinciaDestTextBox.DataBindings.Add(New Binding("Text", BS, "ProvinciaDest", True))
        CAPDestTextBox.DataBindings.Add(New Binding("Text", BS, "CAPDest", True))
        SpedizioneTextBox.DataBindings.Add(New Binding("Text", BS, "Spedizione", True))
        TrasportoTextBox.DataBindings.Add(New Binding("Text", BS, "Trasporto", True))
        ImballoTextBox.DataBindings.Add(New Binding("Text", BS, "Imballo", True))
        PagamentoTextBox.DataBindings.Add(New Binding("Text", BS, "Pagamento", True))
    End Sub

    ''' <summary>
    ''' This walks the control tree recursively. A TextBox or ComboBox with a Text binding takes the
    ''' MaxLength of the dt column it is bound to, and any other control with children is searched
    ''' further. For example, a CAP column with MaxLength 5 lets CAPTextBox accept at most five
    ''' characters.
    ''' </summary>
    Protected Sub SetMaxLength(ByVal c As Control)
        If TypeOf c Is TextBox Then
            Dim b As Binding = c.DataBindings("Text")
            If b IsNot Nothing Then
                Dim t As TextBox = CType(c, TextBox)
                t.MaxLength = dt.Columns(b.BindingMemberInfo.BindingField).MaxLength
            End If
        ElseIf TypeOf c Is ComboBox Then
            Dim b As Binding = c.DataBindings("Text")
            If b IsNot Nothing Then
                Dim t As ComboBox = CType(c, ComboBox)
                t.MaxLength = dt.Columns(b.BindingMemberInfo.BindingField).MaxLength
            End If
        ElseIf c.Controls.Count > 0 Then
            For i As Integer = 0 To c.Controls.Count - 1
                SetMaxLength(c.Controls(i))
            Next
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Save() Then Me.Close()
    End Sub

    Private Function Save() As Boolean
        Dim cmd As New SQLiteCommand
        Dim da As New SQLiteDataAdapter
        cmd.CommandType = CommandType.Text
        cmd.Connection = MainMod.cnnGespre
        DeltaLib.WaitCursor(True)
        ' EndEdit commits a pending edit on the row so that its values are in dt before Update
        ' reads the row states.
        If drLocal IsNot Nothing Then drLocal.EndEdit()
        Try
            cmd.CommandText = "SELECT * FROM Azienda"
            da.SelectCommand = cmd
            ' The builder derives the UPDATE statement from the schema this SELECT returns, and
            ' Update sends only the rows that dt marks Modified.
            Dim cb As New SQLiteCommandBuilder(da)
            da.UpdateCommand = cb.GetUpdateCommand

            da.Update(dt)
            ' Rows that failed keep their errors in dt, so the message is shown and False is
            ' returned, leaving the form open.
            If dt.HasErrors Then
                DeltaLib.GeneralMsg("Sono stati riscontrati errori durante il salvataggio dei dati.")
            Else
                Return True
            End If
        Catch ex As SQLiteException
            ' Only SQLite exceptions are caught here and turned into a message with False; other
            ' exception types propagate to the caller.
            DeltaLib.DataErrorSQLMsg(ex)
            Return False
        Finally
            ' The cursor is restored on every path, including the early Return True.
            DeltaLib.WaitCursor(False)
        End Try
        Return False
    End Function

End Class
