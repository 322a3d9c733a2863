''' <summary>
''' Edits one invoice line. The constructor binds the controls to the inherited working row drLocal,
''' and any change to price, quantity, VAT, markup or discount reruns a chain of totals shown on the
''' form. A code lookup, from the button or F5, fills code, description, unit, price and VAT from
''' the article it finds. Saving needs a non-empty description; it then writes the discounted and
''' VAT-inclusive totals into drLocal and copies the whole row onto drReturn.
''' </summary>
Public Class frmFatturaRiga
    Inherits FormMod



    Public Sub New(ByVal DT As DataTable, ByVal drSource As DataRow)
        MyBase.New(DT, drSource)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        SetBind()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        SetMaxLength(DT)

        ' Accepting changes after binding and length limits leaves the row in the Unchanged state,
        ' so only edits the user makes later count as pending changes.
        drLocal.AcceptChanges()
        MSGSave = "Vuoi salvare i dati di questa riga di fattura ?"
    End Sub


    Protected Overrides Sub SetBind()

        CodiceTextBox.DataBindings.Add(New Binding("Text", drLocal, "Codice"))
        DescrizioneTextBox.DataBindings.Add(New Binding("Text", drLocal, "Descrizione"))
        TestoTextBox.DataBindings.Add(New Binding("Text", drLocal, "Testo"))
        cmbUM.DataBindings.Add(New Binding("Text", drLocal, "UM"))

        ' The quantity, price and VAT boxes bind through their AsDecimal property, so the row
        ' columns get decimal values rather than text.
        dgbQta.DataBindings.Add(New Binding("ASDecimal", drLocal, "Qta"))
        dgbPrezzo.DataBindings.Add(New Binding("ASDecimal", drLocal, "Prezzo"))
        dgbIVA.DataBindings.Add(New Binding("ASDecimal", drLocal, "PercIVA"))

        prcRicarico.DataBindings.Add(New Binding("Percentuale1", drLocal, "Ricarico1"))
        prcRicarico.DataBindings.Add(New Binding("Percentuale2", drLocal, "Ricarico2"))

        prcSconto.DataBindings.Add(New Binding("Percentuale1", drLocal, "Sconto1"))
        prcSconto.DataBindings.Add(New Binding("Percentuale2", drLocal, "Sconto2"))

    End Sub

    Protected Overrides Function SaveData() As Boolean
        SaveData = False
        If ValidateData() Then
            Try
                DeltaLib.WaitCursor(True)
                ' Both totals are read from the display controls, not recomputed here, so they
                ' hold whatever the last DisplayTotali run produced.
                drLocal("Totale") = dgbTotRigaScontata.AsDecimal
                drLocal("TotaleIvato") = dgbTotRigaIVata.AsDecimal

                ' ItemArray copies values by column position, so drReturn must have the same
                ' columns, in the same order, as drLocal.
                drReturn.ItemArray = drLocal.ItemArray
                drReturn.EndEdit()
                SaveData = True
            Catch ex As Exception
                DeltaLib.GeneralMsg("Si sono verificati dei problemi durante il salvataggio dei dati: " & vbCrLf & ex.Message)
            Finally
                DeltaLib.WaitCursor(False)
            End Try
        End If
    End Function

    Private Function ValidateData() As Boolean

        ValidateData = True

        ' Only the description is checked: code, quantity and price may be empty or zero. A
        ' description of just spaces also fails.
        If DescrizioneTextBox.Text.Trim = String.Empty Then
            DeltaLib.GeneralMsg("Inserire una Descrizione valida.")
            DescrizioneTextBox.SelectAll()
            Return False

        End If
        Return True
    End Function

    ''' <summary>
    ''' Markup and discount multiply by the value UniquePercent returns, while VAT is divided by
    ''' 100. For example, price 10 and quantity 3 give 30. A markup factor of 0.1 adds 3, giving 33.
    ''' A discount factor of 0.05 takes off 1.65, giving 31.35. VAT of 22 adds 6.897, giving 38.247.
    ''' </summary>
    Private Sub DisplayTotali()

        dgbTotRiga.AsDecimal = (dgbPrezzo.AsDecimal * dgbQta.AsDecimal)
        dgbTotRicarico.AsDecimal = (dgbTotRiga.AsDecimal * prcRicarico.UniquePercent(Percentage.TypePercentUnion.RECHARGE))
        dgbTotRigaRicaricata.AsDecimal = (dgbTotRiga.AsDecimal + dgbTotRicarico.AsDecimal)

        dgbTotSconto.AsDecimal = (dgbTotRigaRicaricata.AsDecimal * prcSconto.UniquePercent(Percentage.TypePercentUnion.DISCOUNT))
        dgbTotRigaScontata.AsDecimal = (dgbTotRigaRicaricata.AsDecimal - dgbTotSconto.AsDecimal)

        dgbTotIVA.AsDecimal = dgbTotRigaScontata.AsDecimal * dgbIVA.AsDecimal / 100
        dgbTotRigaIVata.AsDecimal = dgbTotRigaScontata.AsDecimal + dgbTotIVA.AsDecimal

    End Sub

    Private Sub dgbPrezzo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbPrezzo.TextChanged
        DisplayTotali()
    End Sub

    Private Sub dgbIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbIVA.TextChanged
        DisplayTotali()
    End Sub

    Private Sub dgbQta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgbQta.TextChanged
        DisplayTotali()
    End Sub

    Private Sub prcSconto_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prcSconto.Change
        DisplayTotali()
    End Sub

    Private Sub prcRicarico_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prcRicarico.Change
        DisplayTotali()
    End Sub

    Private Sub btnCercaCodice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaCodice.Click
        FindCodice()
    End Sub

    Private Sub FindCodice()


        CodiceTextBox.Text = CodiceTextBox.Text.Trim

        If Not CodiceTextBox.Text Is String.Empty Then

            Dim c As New CercaCodice(CodiceTextBox.Text)
            Dim drCode As DataRow = c.GetArticolo

            If drCode Is Nothing Then
                DeltaLib.GeneralMsg("Nessun articolo trovato con questo codice.")
            Else
                ' The row is filled first, and then the same values are pushed to the controls so
                ' they show at once. A null unit becomes an empty string, and a null price or VAT
                ' becomes zero.
                drLocal("Codice") = drCode("Codice").ToString
                drLocal("Descrizione") = drCode("Descrizione").ToString
                drLocal("UM") = If(drCode("UM") Is DBNull.Value, "", drCode("UM").ToString)
                drLocal("Prezzo") = If(drCode("Prezzo") Is DBNull.Value, 0D, CDec(drCode("Prezzo")))
                drLocal("PercIVA") = If(drCode("IVA") Is DBNull.Value, 0D, CDec(drCode("IVA")))

                CodiceTextBox.Text = drCode("Codice").ToString
                DescrizioneTextBox.Text = drCode("Descrizione").ToString
                cmbUM.Text = If(drCode("UM") Is DBNull.Value, "", drCode("UM").ToString)
                dgbPrezzo.AsDecimal = If(drCode("Prezzo") Is DBNull.Value, 0D, CDec(drCode("Prezzo")))
                dgbIVA.AsDecimal = If(drCode("IVA") Is DBNull.Value, 0D, CDec(drCode("IVA")))


                ' Totals are recomputed explicitly so they reflect the new price and VAT before
                ' focus moves on.
                DisplayTotali()
                ' Focus goes to quantity because the lookup never sets it.
                dgbQta.Focus()

            End If
        End If

    End Sub

    Private Sub CodiceTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodiceTextBox.KeyUp
        ' F5 in the code box runs the same lookup as the search button.
        If e.KeyCode = Keys.F5 Then FindCodice()
    End Sub
End Class
