''' <summary>
''' Edits one row of a quote in a form whose controls are bound to the base class's drLocal row.
''' Changes to price, quantity, VAT, markup or discount recompute a cascade of displayed totals. A
''' code lookup, from the search button or F5, fills the row and controls from a found article. On
''' save, the description is checked, the computed net and VAT-inclusive totals are written into
''' drLocal, and its values are copied into drReturn.
''' </summary>
Public Class frmPreventivoRiga

#Region "Costructor"

    ''' <summary>
    ''' Bindings need the controls that InitializeComponent creates, so SetBind must follow it.
    ''' AcceptChanges runs last so the row starts with no pending changes and later RowState
    ''' reflects only user edits.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal drSource As DataRow)

        MyBase.New(DT, drSource)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Setta l'oggetto binding del FORM.
        Me.SetBind()

        ' Setta le lunghezze massime dei campi.
        Me.SetMaxLength(DT)

        Me.drLocal.AcceptChanges()

        'Messaggio che compare prima del salvataggio
        MSGSave = "Vuoi salvare i dati di questa riga di preventivo ?"

    End Sub

#End Region

#Region "Proprietà e metodi Data Binding"

    ''' <summary>
    ''' Set databinding, from drLocal to Forms's controls.
    ''' </summary>
    Protected Overrides Sub SetBind()

        ' Qta, Prezzo and PercIVA bind through AsDecimal; markup and discount each bind two
        ' percentage columns to a single control.
        CodiceTextBox.DataBindings.Add(New Binding("Text", Me.drLocal, "Codice"))
        DescrizioneTextBox.DataBindings.Add(New Binding("Text", Me.drLocal, "Descrizione"))
        TestoTextBox.DataBindings.Add(New Binding("Text", Me.drLocal, "Testo"))
        cmbUM.DataBindings.Add(New Binding("Text", Me.drLocal, "UM"))
        dgbQta.DataBindings.Add(New Binding("ASDecimal", Me.drLocal, "Qta"))
        dgbPrezzo.DataBindings.Add(New Binding("ASDecimal", Me.drLocal, "Prezzo"))
        dgbIVA.DataBindings.Add(New Binding("ASDecimal", Me.drLocal, "PercIVA"))
        prcRicarico.DataBindings.Add(New Binding("Percentuale1", Me.drLocal, "Ricarico1"))
        prcRicarico.DataBindings.Add(New Binding("Percentuale2", Me.drLocal, "Ricarico2"))
        prcSconto.DataBindings.Add(New Binding("Percentuale1", Me.drLocal, "Sconto1"))
        prcSconto.DataBindings.Add(New Binding("Percentuale2", Me.drLocal, "Sconto2"))

    End Sub

#End Region

#Region "Proprietà e metodi Data Save"

    ''' <summary>
    ''' Save data method.
    ''' </summary>
    Protected Overrides Function SaveData() As Boolean

        ' Stays False if validation fails or the copy throws, so the caller can tell the save did
        ' not happen.
        Dim bolResult As Boolean = False

        ' Controllo validità dati.
        If Me.ValidateData Then
            Try
                ' Turn On Wait Cursor .
                DeltaLib.WaitCursor(True)

                ' The totals have no binding and exist only in the display boxes filled by
                ' DisplayTotali, so they are copied into the row here. Totale is the marked-up,
                ' discounted net; TotaleIvato adds VAT.
                drLocal.Item("Totale") = dgbTotRigaScontata.AsDecimal
                drLocal.Item("TotaleIvato") = dgbTotRigaIVata.AsDecimal

                ' Salvataggio dati in drReturn.
                Me.drReturn.ItemArray = Me.drLocal.ItemArray
                ' Accetto le modifiche.
                Me.drReturn.EndEdit()
                ' Reached only after the ItemArray copy and EndEdit succeed; the copy is
                ' positional, so both rows need the same column layout.
                bolResult = True

            Catch ex As Exception
                ' Segnalo errore.
                DeltaLib.GeneralMsg("Si sono verificati dei problemi durante il salvataggio dei dati: " & _
                            vbNewLine & ex.Message)
            Finally
                ' Turn Off Wait Cursor .
                DeltaLib.WaitCursor(False)
            End Try
        End If

        Return bolResult

    End Function

#End Region

#Region "Validazione dati"

    ''' <summary>
    ''' Valida la correttezza del DataRow per il salvataggio.
    ''' </summary>
    ''' <returns>True se i dati sono validi altrimenti False.</returns>
    Private Function ValidateData() As Boolean

        ' Only the description is checked; a blank or whitespace-only value fails and its text is
        ' selected for retyping.
        Dim bolResult As Boolean = True

        'Controllo che la descrizione sia stata inserita
        If DescrizioneTextBox.Text.Trim = String.Empty Then
            DeltaLib.GeneralMsg("Inserire una Descrizione valida.")
            DescrizioneTextBox.SelectAll()
            bolResult = False
        End If

        Return bolResult

    End Function

#End Region

#Region "Textbox 'Totale riga' e numeric racalc"

    ''' <summary>
    ''' Each step reads the box written by the step before, so the order matters. PercIVA is a whole
    ''' percentage and is divided by 100, while UniquePercent is multiplied directly as a fraction.
    ''' Example: Prezzo 10 and Qta 3 give 30; a markup of 0.10 adds 3, giving 33; a discount of 0.05
    ''' removes 1.65, giving 31.35; 22% VAT adds 6.897, giving 38.247.
    ''' </summary>
    Private Sub DisplayTotali()

        ' Prezzo * Q.tà
        Me.dgbTotRiga.AsDecimal = Me.dgbPrezzo.AsDecimal * Me.dgbQta.AsDecimal

        ' Totale Ricarico
        dgbTotRicarico.AsDecimal = dgbTotRiga.AsDecimal * _
                                   prcRicarico.UniquePercent(Percentage.TypePercentUnion.RECHARGE)

        ' Totale Riga ricaricata
        dgbTotRigaRicaricata.AsDecimal = dgbTotRiga.AsDecimal + dgbTotRicarico.AsDecimal

        ' Totale Sconto
        dgbTotSconto.AsDecimal = dgbTotRigaRicaricata.AsDecimal * _
                                 prcSconto.UniquePercent(Percentage.TypePercentUnion.DISCOUNT)

        ' Totale Riga scontata
        dgbTotRigaScontata.AsDecimal = dgbTotRigaRicaricata.AsDecimal - dgbTotSconto.AsDecimal

        ' Totale IVA
        dgbTotIVA.AsDecimal = dgbTotRigaScontata.AsDecimal * dgbIVA.AsDecimal / 100

        ' Totale riga scontata con IVA
        dgbTotRigaIVata.AsDecimal = dgbTotRigaScontata.AsDecimal + dgbTotIVA.AsDecimal

    End Sub

    ''' <summary>
    ''' Every input change recomputes the whole chain, not just the affected total.
    ''' </summary>
    Private Sub dgbPrezzo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbPrezzo.TextChanged
        Me.DisplayTotali()
    End Sub

    Private Sub dgbIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbIVA.TextChanged
        Me.DisplayTotali()
    End Sub

    Private Sub dgbQta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbQta.TextChanged
        Me.DisplayTotali()
    End Sub

    Private Sub prcSconto_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prcSconto.Change
        Me.DisplayTotali()
    End Sub

    Private Sub prcRicarico_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prcRicarico.Change
        Me.DisplayTotali()
    End Sub

#End Region

#Region "TrovaCodice su tutti i listini"

    Private Sub btnCercaCodice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaCodice.Click

        FindCodice()

    End Sub

    Private Sub FindCodice()

        ' The trimmed code is written back; an empty code does nothing and shows no message.
        CodiceTextBox.Text = CodiceTextBox.Text.Trim()

        If CodiceTextBox.Text <> String.Empty Then
            Dim dr As DataRow
            Dim c As CercaCodice = New CercaCodice(CodiceTextBox.Text)
            dr = c.GetArticolo()

            ' A lookup that returns Nothing means no article matched and leaves the row untouched.
            If dr Is Nothing Then
                DeltaLib.GeneralMsg("Nessun articolo trovato con questo codice.")
            Else
                ' DBNull unit of measure becomes an empty string, and DBNull price or VAT becomes
                ' 0. The same values go to both the row and the controls so the two agree.
                Me.drLocal.Item("Codice") = dr("Codice").ToString()
                Me.drLocal.Item("Descrizione") = dr("Descrizione").ToString()
                Me.drLocal.Item("UM") = If(dr("UM") Is DBNull.Value, "", dr("UM").ToString())
                Me.drLocal.Item("Prezzo") = If(dr("Prezzo") Is DBNull.Value, 0D, CDec(dr("Prezzo")))
                Me.drLocal.Item("PercIVA") = If(dr("IVA") Is DBNull.Value, 0D, CDec(dr("IVA")))

                Me.CodiceTextBox.Text = dr("Codice").ToString()
                Me.DescrizioneTextBox.Text = dr("Descrizione").ToString()
                Me.cmbUM.Text = If(dr("UM") Is DBNull.Value, "", dr("UM").ToString())
                Me.dgbPrezzo.AsDecimal = If(dr("Prezzo") Is DBNull.Value, 0D, CDec(dr("Prezzo")))
                Me.dgbIVA.AsDecimal = If(dr("IVA") Is DBNull.Value, 0D, CDec(dr("IVA")))
                ' Recalculates with the new price and VAT, then moves focus to quantity, which the
                ' lookup leaves unchanged.
                Me.DisplayTotali()
                Me.dgbQta.Focus()

            End If
        End If

    End Sub

    Private Sub CodiceTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodiceTextBox.KeyUp
        ' F5 in the code box runs the same lookup as the search button.
        If e.KeyCode = Keys.F5 Then
            FindCodice()
        End If
    End Sub
#End Region

End Class
