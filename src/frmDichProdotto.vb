''' <summary>
''' Edits one product row (code, description, unit of measure, quantity) on a FormMod dialog. The
''' constructor passes the table and source row to the base, binds the controls to drLocal and
''' limits field lengths from the table. A code lookup, started by the button or by F5 in the code
''' box, fills code, description and unit from the row that CercaCodice returns. Saving checks the
''' description, then copies every drLocal value into drReturn.
''' </summary>
Public Class frmDichProdotto
    Inherits FormMod

#Region " Variables "
#End Region

#Region " Constructor.... "
    ''' <summary>
    ''' SetBind must run after InitializeComponent, because the controls it binds only exist once
    ''' that call has run.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal drSource As DataRow)
        MyBase.New(DT, drSource)

        '**************************
        ' The InitializeComponent()
        ' is necessary for the
        ' windows Form designer
        '**************************
        InitializeComponent()
        ' Add any initialization after the
        ' InitializeComponent() call.
        Me.SetBind()
        'Imposta le lunghezze massime dei campi in base al DT
        Me.SetMaxLength(DT)

        ' Rende effettive le colonne reperite 
        ' direttamente senza passare per la griglia
        Me.drLocal.AcceptChanges()

        Me.MSGSave = "Vuoi salvare i dati di questo prodotto ?"
    End Sub
#End Region
#Region " SetBind "

    Protected Overrides Sub SetBind()
        CodiceTextBox.DataBindings.Add(New Binding("Text", drLocal, "Codice"))
        DescrizioneTextBox.DataBindings.Add(New Binding("Text", drLocal, "Descrizione"))
        cmbUM.DataBindings.Add(New Binding("Text", drLocal, "UM"))
        ' Qta is bound through the control's ASDecimal property rather than its Text property.
        dgbQta.DataBindings.Add(New Binding("ASDecimal", drLocal, "Qta"))
    End Sub

#End Region
#Region " SaveData "

    Protected Overrides Function SaveData() As Boolean
        Dim result As Boolean = False

        ' If validation fails, nothing is copied and the method returns False.
        If Me.ValidateData Then

            Try
                DeltaLib.WaitCursor(True)
                ' The whole ItemArray is copied, so drReturn gets every column of drLocal,
                ' including ones with no control.
                drReturn.ItemArray = drLocal.ItemArray
                drReturn.EndEdit()
                result = True

            Catch ex As Exception
                DeltaLib.GeneralMsg("Si sono verificati dei problemi durante il salvataggio dei dati: " + ControlChars.CrLf + ex.Message)

            Finally
                ' The wait cursor is reset in Finally, so it is cleared even when the copy throws.
                DeltaLib.WaitCursor(False)

            End Try
        End If

        SaveData = result
    End Function

#End Region
#Region " ValidateData "

    Private Function ValidateData() As Boolean

        Dim result As Boolean = True

        ' A description of only spaces counts as empty: "  " trims to "".
        If Me.DescrizioneTextBox.Text.Trim = String.Empty Then
            DeltaLib.GeneralMsg("Inserire una Descrizione valida.")
            DescrizioneTextBox.SelectAll()
            result = False
        End If

        ValidateData = result
    End Function

#End Region

    Private Sub btnCercaCodice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaCodice.Click
        Me.FindCodice()
    End Sub

    Private Sub FindCodice()
        Me.CodiceTextBox.Text = Me.CodiceTextBox.Text.Trim
        If Me.CodiceTextBox.Text IsNot String.Empty Then
            Dim dr As DataRow
            Dim cercaCodice As New CercaCodice(Me.CodiceTextBox.Text)
            dr = cercaCodice.GetArticolo()
            If dr Is Nothing Then
                DeltaLib.GeneralMsg("Nessun articolo trovato con questo codice.")
            Else
                ' The values go both into drLocal and into the bound controls, so the two match.
                drLocal("Codice") = dr("Codice").ToString
                drLocal("Descrizione") = dr("Descrizione").ToString
                ' A DBNull unit becomes an empty string.
                drLocal("UM") = If(dr("UM") Is DBNull.Value, "", dr("UM").ToString)

                Me.CodiceTextBox.Text = dr("Codice").ToString
                Me.DescrizioneTextBox.Text = dr("Descrizione").ToString
                Me.cmbUM.Text = If(dr("UM") Is DBNull.Value, "", dr("UM").ToString)
                Me.dgbQta.Focus()
            End If
        End If
    End Sub

    Private Sub CodiceTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodiceTextBox.KeyUp
        If e.KeyCode = Keys.F5 Then
            FindCodice()
        End If
    End Sub
End Class
