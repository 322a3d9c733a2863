' Edits one quote document: a header row in DS.Preventivi and its line items in
' DS.RighePreventivi, loaded and saved through a PreventivoData object that is also handed to the
' base class as DataDoc. Each public constructor runs the private constructor for the common
' setup, gets the dataset from DD (reload, duplicate, or a new document filled from an invoice or
' a declaration) and then calls Init, which binds the controls and creates the CurrencyManagers
' that the row commands depend on. Line items are shown ordered by idRiga, and the add, delete and
' move commands treat idRiga as a 1-based position among the current rows. Line totals come from
' price, quantity, two markups, two discounts and VAT, and DisplayInfo sums them into the header
' and the status bar. Saving, closing, printing, Excel export and XML import/export all work on
' the same DS.
Imports System.Xml

Public Class frmPreventivo
    Inherits FormDoc
    ''' <summary>
    ''' Dataset with the header table Preventivi, always read at row 0, and the line table
    ''' RighePreventivi; it is set by the public constructors and is Nothing while the private
    ''' constructor runs.
    ''' </summary>
    Private DS As DSPreventivo
    ''' <summary>
    ''' Typed reference to the same object assigned to the base class's DataDoc, used here for
    ''' loading, numbering, price lookup and saving.
    ''' </summary>
    Private DD As PreventivoData

    ''' <summary>
    ''' Shared setup for every public constructor; DS does not exist yet, so nothing here may touch
    ''' the data or the bindings.
    ''' </summary>
    Private Sub New()
        MyBase.New()

        InitializeComponent()

        'Definisce il codice ActiveChildCode associato alla specifica tipologia 
        ChildType = ChildTypes.Preventivo

        'Crea l'oggetto DataDoc assegnandolo a quello della classe base per gestire i dati
        DD = New PreventivoData
        ' Assigning DataDoc lets the base-class logic work on the same data object that this form
        ' calls through DD.
        DataDoc = DD

        'Associa il DataGridView predefinito
        DataGridViewDefault = dgv

        stlMsg.Text = "Caricamento " & DocName & "..."

        ' The year box shows a plain four-digit year with no group separator.
        dgbAnno.ShowThousandSeparator = False

        ' The grid stays unbound until SetBind assigns the lines table to it.
        dgv.DataSource = Nothing

        ' Hands the client control and the document combo button to the base class.
        ControlCliente = ctrlCliente
        ToolStripButtonComboDocs = tsbComboDocs

        'Aggiorna lo stato di tutti i controlli della griglia
        dgv.Refresh()
    End Sub

    ''' <summary>
    ''' IDPrev = -1 means a new document; any other value reloads a stored one through DD.Refill.
    ''' </summary>
    Sub New(ByVal IDPrev As Integer)
        'Effettua il caricamento standard e imposta le proprietà comuni
        Me.New()

        IDDoc = IDPrev

        Try
            DS = DD.Refill(IDDoc)
            If IDDoc = -1 Then
                ' The number is checked before Init, so the window title that Init builds already
                ' shows the checked number; import is offered only while the document is new.
                DS.Preventivi(0).Numero = CheckNumber(DS.Preventivi(0).Numero, DS.Preventivi(0).Anno)
                tsbImporta.Enabled = True
            Else
                tsbImporta.Enabled = False
            End If
            Init()
        Catch ex As Exception
            ' Only the message of the original exception is carried into the new one.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies an existing quote into a new, unsaved document, so IDDoc is -1 and import is enabled.
    ''' </summary>
    Sub New(ByVal DSPrev As DSPreventivo)
        'Effettua il caricamento standard e imposta le proprietà comuni
        Me.New()

        IDDoc = -1
        tsbImporta.Enabled = True

        Try
            DS = DD.Duplica(DSPrev)
            Init()
            ' Here CheckNumber runs after Init, so the title that Init sets is built from the
            ' number as duplicated, before the check.
            DS.Preventivi(0).Numero = CheckNumber(DS.Preventivi(0).Numero, DS.Preventivi(0).Anno)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Me.New(-1) builds an empty new quote, which CopyFattura then fills; the prices are not
    ''' recalculated on this path.
    ''' </summary>
    Sub New(ByVal DSFattura As DSFattura)
        'Crea un nuovo preventivo normale e ne copia i dati dalla fattura specificata 
        Me.New(-1)
        DD.CopyFattura(DSFattura)
    End Sub

    Sub New(ByVal DSDichiarazione As DSDich)
        'Crea un nuovo preventivo normale e ne copia i dati dalla dichiarazione specificata 
        Me.New(-1)
        DD.CopyDichiarazione(DSDichiarazione)
        ' After copying from the declaration, the prices are refreshed from DD.GetPrezziNew
        ' without the final message.
        RicalcolaPrezzi(False)
    End Sub

    ''' <summary>
    ''' MyBase.Init runs first; SetBind must then run before CurrentTesta is read, because SetBind
    ''' creates the CurrencyManagers.
    ''' </summary>
    Protected Friend Overrides Sub Init()
        MyBase.Init()

        Try
            SetBind()
            SetMaxLength(Me)
            With CurrentTesta()
                If IDDoc = -1 Then
                    ' A new document's title has the form "Nuovo <DocName> Numero-Anno"; a stored
                    ' one drops "Nuovo".
                    Me.Text = String.Format("Nuovo " & DocName & " {0}-{1}", .Item("Numero").ToString, .Item("Anno").ToString)
                Else
                    Me.Text = String.Format("{0} {1}-{2}", DocName, .Item("Numero").ToString, .Item("Anno").ToString)
                End If
            End With

            ' Recomputes the totals and writes them into the header row before the status message
            ' is shown.
            DisplayInfo()
            stlMsg.Text = StatusMsg

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds bindings every time it is called, so it must run once per form (Init calls it);
    ''' WinForms rejects a second binding to the same control property.
    ''' </summary>
    Protected Friend Overrides Sub SetBind()
        dgv.DataSource = DS.RighePreventivi

        dgbNumero.DataBindings.Add(New Binding("AsInt32", DS.Preventivi, "Numero"))

        txtNoteFinali.DataBindings.Add(New Binding("Text", DS.Preventivi, "NoteFinali"))
        txtDescrizione.DataBindings.Add(New Binding("Text", DS.Preventivi, "Descrizione"))
        txtTitolo.DataBindings.Add(New Binding("Text", DS.Preventivi, "Titolo"))
        txtNoteInterne.DataBindings.Add(New Binding("Text", DS.Preventivi, "NoteInterne"))
        txtRifDichiarazioni.DataBindings.Add(New Binding("Text", DS.Preventivi, "RifDichiarazioni"))
        txtRifFatture.DataBindings.Add(New Binding("Text", DS.Preventivi, "RifFatture"))

        dtpValido.DataBindings.Add(New Binding("Value", DS.Preventivi, "Scadenza"))
        dtpData.DataBindings.Add(New Binding("Value", DS.Preventivi, "Data"))

        dgbAnno.DataBindings.Add(New Binding("AsInt32", DS.Preventivi, "Anno"))

        ' Each two-part percentage control maps its two values to two header columns.
        prcRicaricoRiga.DataBindings.Add(New Binding("Percentuale1", DS.Preventivi, "RicaricoRiga1"))
        prcRicaricoRiga.DataBindings.Add(New Binding("Percentuale2", DS.Preventivi, "RicaricoRiga2"))
        prcScontoRiga.DataBindings.Add(New Binding("Percentuale1", DS.Preventivi, "ScontoRiga1"))
        prcScontoRiga.DataBindings.Add(New Binding("Percentuale2", DS.Preventivi, "ScontoRiga2"))

        dgbPercIVARiga.DataBindings.Add(New Binding("AsDecimal", DS.Preventivi, "PercIVARiga"))

        chkStampaIVA.DataBindings.Add(New Binding("Checked", DS.Preventivi, "StampaIVA"))
        chkStampaPrezzi.DataBindings.Add(New Binding("Checked", DS.Preventivi, "StampaPrezzi"))
        chkStampaCodice.DataBindings.Add(New Binding("Checked", DS.Preventivi, "StampaCodice"))


        'Imposta l'ordinamento in base all'id della riga 
        DS.RighePreventivi.DefaultView.Sort = "idRiga"

        'Crea gli oggetti di gestione dei dati    
        CMRighe = CType(Me.BindingContext(dgv.DataSource), CurrencyManager)
        ' CMRighe follows the grid's source, whose default view is sorted by idRiga, so a position
        ' in CMRighe matches idRiga order; the move and delete handlers rely on this. CMTesta
        ' tracks the single header row.
        CMTesta = CType(Me.BindingContext(DS.Preventivi), CurrencyManager)
        ' CMClienti works over the shared client table held in MainMod, not over DS.
        CMClienti = CType(Me.BindingContext(MainMod.OCliente.DTClienti), CurrencyManager)

        ' The client control receives the data object, the header manager and the label it fills.
        ctrlCliente.Init(DD, CMTesta, lblCliente)
    End Sub

    ''' <summary>
    ''' Returns True only if validation passes and DD.Update succeeds; pending grid or control edits
    ''' are committed first, so they are included in the save.
    ''' </summary>
    Protected Friend Overrides Function SaveData() As Boolean
        Dim r As Boolean = False

        'Conclude la modifica attiva 
        EndEdit()

        ' Exit Function here returns False, before the wait cursor is set.
        If Not ValidateData() Then Exit Function

        'Cambia il cursore in attesa 
        WaitCursor(True)

        'Salva il documento 
        With CurrentTesta()
            If DD.Update Then
                'Aggiorna l'id del documento associato (in caso di inserimento) 
                r = True
                ' After an insert, the header row carries the new ID, which becomes IDDoc; import
                ' is disabled once the document is stored.
                IDDoc = .Item("ID")
                tsbImporta.Enabled = False
            End If
        End With

        'Ripristina il cursore 
        WaitCursor(False)

        Return r
    End Function

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, because each later check is guarded
    ''' by r AndAlso; example: with an empty client name, only the client tab is shown and the
    ''' number and dates are not checked.
    ''' </summary>
    Protected Friend Overrides Function ValidateData() As Boolean
        Dim r As Boolean = True

        If ctrlCliente.Denominazione = String.Empty Then
            Me.Focus()
            SelectTabPage(tpCliente, tsbClienti)
            GeneralMsg("Inserire o selezionare un nome di cliente valido.")
            tpCliente.Focus()
            r = False
        End If

        If r AndAlso dgbNumero.AsInt32 = 0 Then
            Me.Focus()
            GeneralMsg("Inserire un numero di " & DocName & " valido.")
            dgbNumero.Focus()
            r = False
        End If

        ' A validity date equal to the document date is accepted; only an earlier one fails.
        If r AndAlso dtpValido.Value < dtpData.Value Then
            Me.Focus()
            GeneralMsg("La data di validità " & DocName & " deve essere uguale o superiore alla data " & DocName & ".")
            dtpValido.Focus()
            r = False
        End If

        Return r
    End Function

    Protected Friend Overrides ReadOnly Property Number() As String
        Get
            ' The year text and the number are joined with no separator: Anno 24 and number 7 give
            ' "247".
            Return dgbAnno.Text & dgbNumero.AsInt32.ToString
        End Get
    End Property

    ''' <summary>
    ''' Adds one line per price-list row; when StopDuplicate is set, rows whose Codice already
    ''' appears in a non-deleted line are skipped and reported once, at the end.
    ''' </summary>
    Friend Overrides Sub AddListinoRows(ByVal drListino() As DataRow, ByVal StopDuplicate As Boolean)
        Dim Trovato, RigaDuplicata As Boolean
        Dim ImportoBase, ImportoRic, ImportoScont, ImportoIVA As Decimal

        'Inizializza le variabili 
        ImportoBase = 0
        ImportoRic = 0
        ImportoScont = 0
        ImportoIVA = 0
        Trovato = False
        RigaDuplicata = False

        Dim drCur As DataRow
        For Each drCur In drListino
            'Inizializza la variabile di riga duplicata 
            Trovato = False

            If StopDuplicate Then
                'Controlla se è già presente una riga con lo stesso codice
                Dim r As DataRow
                For Each r In DS.RighePreventivi.Rows
                    ' Codes are compared as strings, so a price-list code matches a line code only
                    ' when both print the same.
                    If r.RowState <> DataRowState.Deleted AndAlso r.Item("Codice").ToString = drCur("Codice").ToString Then
                        Trovato = True
                        Exit For
                    End If
                Next
            End If

            If Not Trovato Then
                ' The row is added through the bound view; CurrentRiga then returns this new row
                ' for filling.
                CMRighe.AddNew()
                Dim nr As DSPreventivo.RighePreventiviRow = CurrentRiga()
                ' Appends after the highest current idRiga, keeping the lines in insertion order.
                nr.idRiga = LastRiga() + 1

                'Alla nuova riga assegna i dati preventivo predefiniti
                Try
                    ' If any price-list value fails to convert, for example a DBNull Ricarico1,
                    ' the remaining assignments in this block are skipped and the row keeps the
                    ' values it already has.
                    nr.PercIVA = CDec(drCur("PercIVA"))
                    ' A zero in the price list means "use the form's default": Ricarico1 = 0 takes
                    ' prcRicaricoRiga.Percentuale1.
                    nr.Ricarico1 = If(CDec(drCur("Ricarico1")) = 0, prcRicaricoRiga.Percentuale1, CDec(drCur("Ricarico1")))
                    nr.Ricarico2 = If(CDec(drCur("Ricarico2")) = 0, prcRicaricoRiga.Percentuale2, CDec(drCur("Ricarico2")))
                    nr.Sconto1 = If(CDec(drCur("Sconto1")) = 0, prcScontoRiga.Percentuale1, CDec(drCur("Sconto1")))
                    nr.Sconto2 = If(CDec(drCur("Sconto2")) = 0, prcScontoRiga.Percentuale2, CDec(drCur("Sconto2")))
                    'Assegna il prezzo 
                    nr.Prezzo = CDec(drCur("Prezzo"))
                Catch
                    'Non fa niente lascia i valori cosi come sono 
                End Try

                nr.idPreventivo = IDDoc
                nr.Qta = CDec(drCur("Qta"))
                nr.Descrizione = drCur("Descrizione").ToString
                nr.Testo = drCur("Testo").ToString
                nr.Codice = drCur("Codice").ToString
                nr.UM = drCur("UM").ToString
                'Calcola il totale netto 
                ImportoBase = nr.Prezzo * nr.Qta
                ' The markup is applied to Prezzo*Qta and the discount to the marked-up amount;
                ' example: Prezzo 10, Qta 3 gives 30; a markup factor of 0.2 gives 36; a discount
                ' factor of 0.1 leaves Totale 32.4; PercIVA 22 adds 7.128, so TotaleIvato is
                ' 39.528.
                ImportoRic = ImportoBase * UniquePercent(nr.Ricarico1, nr.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                ImportoBase += ImportoRic
                ImportoScont = ImportoBase * UniquePercent(nr.Sconto1, nr.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                nr.Totale = ImportoBase - ImportoScont

                'Calcola il totale ivato 
                ImportoIVA = (nr.Totale * nr.PercIVA / 100)
                nr.TotaleIvato = nr.Totale + ImportoIVA
                '- imposta la modifica della riga 
                CMRighe.EndCurrentEdit()
            Else
                ' Remembers that at least one row was skipped, so the warning is shown once after
                ' the loop.
                RigaDuplicata = True
            End If
        Next

        ' The totals are refreshed once, after all the rows are added.
        DisplayInfo()

        'Seleziona la tabpage delle righe 
        SelectTabPage(tpRighe, tsbRighe)

        'Avvisa se alcune righe erano già presenti 
        If RigaDuplicata Then GeneralMsg("Alcune righe non sono state inserite perchè già presenti in " & DocName & ".")
    End Sub

#Region "Controlli vari"
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' The result of SaveData is not used here; a validation failure has already shown its
        ' message.
        SaveData()
    End Sub

    ''' <summary>
    ''' Loaded also gates dtpData_ValueChanged, so date changes made by the bindings during loading
    ''' do not renumber the document.
    ''' </summary>
    Private Sub frmPreventivo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Se non è già inizializzato procede al caricamento dati
        If Not Loaded Then
            DisplayInfo()
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' Yes saves the document and keeps the form open if the save fails; No closes and discards the
    ''' changes; Cancel keeps the form open. CloseAbort passes the outcome on to the base class.
    ''' </summary>
    Private Sub frmPreventivo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Conclude la modifica attiva
        EndEdit()

        If DD.HasChanges Then
            ' The year in the prompt is taken from the date picker, not from dgbAnno.
            Dim r As Integer = MessageBox.Show("Vuoi salvare " & DocNameArt & " Nr. " & dgbNumero.Text & " - " & dtpData.Value.Year.ToString & " ?", Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case r
                Case Windows.Forms.DialogResult.Yes
                    If Not SaveData() Then e.Cancel = True
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If

        CloseAbort = e.Cancel
    End Sub

    ''' <summary>
    ''' Only for a new document after loading: moving the date into another year fetches the next
    ''' number for that year. The comparison runs before dgbAnno is updated, so it still sees the
    ''' old year.
    ''' </summary>
    Private Sub dtpData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpData.ValueChanged
        If Loaded AndAlso IDDoc = -1 Then
            If dtpData.Value.Year <> dgbAnno.AsInt32 Then
                dgbNumero.AsInt32 = DD.NextNumDoc(dtpData.Value.Year)
            End If
        End If

        ' Anno always follows the date's year, for stored documents as well.
        dgbAnno.AsInt32 = dtpData.Value.Year
    End Sub

    ''' <summary>
    ''' Builds a detached row filled with the form defaults and lets the dialog edit it; the row
    ''' enters the table only on OK, so Cancel leaves the table unchanged.
    ''' </summary>
    Private Sub tsbAddRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddRiga.Click
        WaitCursor(True)

        Dim frm As frmPreventivoRiga
        Dim newRow As DSPreventivo.RighePreventiviRow = DS.RighePreventivi.NewRighePreventiviRow

        'Assegna il numero di riga 
        newRow.idRiga = LastRiga() + 1

        'Alla nuova riga assegna i dati preventivo predefiniti
        newRow.UM = "N"
        ' The default VAT rate comes from dgbPercIVARiga, not from the price list.
        newRow.PercIVA = dgbPercIVARiga.AsDecimal
        newRow.Ricarico1 = prcRicaricoRiga.Percentuale1
        newRow.Ricarico2 = prcRicaricoRiga.Percentuale2
        newRow.Sconto1 = prcScontoRiga.Percentuale1
        newRow.Sconto2 = prcScontoRiga.Percentuale2

        newRow.idPreventivo = IDDoc

        frm = New frmPreventivoRiga(DS.RighePreventivi, newRow)
        frm.ShowDialog()

        Try
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                DS.RighePreventivi.AddRighePreventiviRow(newRow)
                Me.DisplayInfo()
                ' The new row has the highest idRiga, so in the sorted view it is the last
                ' position.
                CMRighe.Position = CMRighe.Count - 1
            End If
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
        frm.Dispose()
        WaitCursor(False)
    End Sub

    ''' <summary>
    ''' Edits the current row in place; the position is restored after the dialog closes and the
    ''' totals are recomputed whatever the dialog returned.
    ''' </summary>
    Protected Friend Overrides Sub OpenRow()
        'Apre la riga selezionata
        WaitCursor(True)

        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da aprire.")
        Else
            Dim f As frmPreventivoRiga = New frmPreventivoRiga(DS.RighePreventivi, CurrentRiga())
            Dim x As Integer = CMRighe.Position
            f.ShowDialog()
            f.Dispose()
            CMRighe.Position = x
            DisplayInfo()
        End If

        WaitCursor(False)
    End Sub

    Private Sub tsbOpenRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpenRiga.Click
        OpenRow()
    End Sub

    ''' <summary>
    ''' Returns the highest idRiga among the current rows (deleted rows are excluded by
    ''' CurrentRows), or 0 when there are none, so the first row gets 1; example: ids 1, 2, 5 give
    ''' 5.
    ''' </summary>
    Private Function LastRiga() As Integer
        LastRiga = 0

        Dim dr() As DataRow
        dr = DS.RighePreventivi.Select(Nothing, Nothing, DataViewRowState.CurrentRows)

        Dim r As DataRow
        Dim t As Integer
        For Each r In dr
            t = r.Item("idRiga")
            If t > LastRiga Then LastRiga = t
        Next
    End Function

    ''' <summary>
    ''' Deletes the current row, then closes the gap in idRiga; if the delete throws one of the
    ''' listed exceptions, the message is shown and nothing is renumbered.
    ''' </summary>
    Private Sub tsbDelRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelRiga.Click
        'Cancella la riga selezionata
        Dim x As Integer = 0
        Dim id As Integer = 0
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da eliminare.")
        Else
            Try
                x = CMRighe.Position
                id = CurrentRiga.Item("idRiga")
                CurrentRiga.Delete()
            Catch ex As ArgumentOutOfRangeException
                GeneralMsg(ex.Message)
                Exit Sub
            Catch ex As NotSupportedException
                GeneralMsg(ex.Message)
                Exit Sub
            Catch ex As InvalidOperationException
                GeneralMsg(ex.Message)
                Exit Sub
            End Try

            'Effettua il decremento dell'ID e risistema la posizione (a row took the deleted one's place)
            If x < CMRighe.Count Then
                ' Binding is suspended while the sort keys change, so the sorted view does not
                ' move the current position partway through the loop.
                CMRighe.SuspendBinding()
                DecreaseIdRiga(id)
                CMRighe.ResumeBinding()
                CMRighe.Position = x
            End If
            DisplayInfo()
        End If
    End Sub

    ''' <summary>
    ''' Lowers by one every non-deleted row whose idRiga is at least the given id; it is called
    ''' after that id's row is deleted, so only the rows that followed it are shifted.
    ''' </summary>
    Private Sub DecreaseIdRiga(ByVal CurrentidRiga As Integer)
        Dim r As DataRow() = DS.RighePreventivi.Select("idRiga>=" & CurrentidRiga)
        Dim dr As DataRow
        For Each dr In r
            If dr.RowState <> DataRowState.Deleted Then
                dr.Item("idRiga") = CInt(dr.Item("idRiga")) - 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Swaps idRiga with the previous row; the other row is parked at 0 while the current row takes
    ''' id-1, so the two never share an id at any step. Example: current id 3 at position 2 becomes
    ''' 2, the previous row becomes 3, and the position is set to 1.
    ''' </summary>
    Private Sub tsbRigaUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRigaUp.Click
        'Sposta la riga selezionata verso l'alto 
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da spostare.")
        Else

            Dim dr As DataRow = CurrentRiga()
            Dim id As Integer = dr.Item("idRiga")
            If id > 0 Then
                CMRighe.Position -= 1
                Dim dr1 As DataRow = CurrentRiga()
                dr1.Item("idRiga") = 0
                dr.Item("idRiga") = id - 1
                dr1.Item("idRiga") = id
                ' The moved row's own place in the view (ids run 1..n): Mono's CurrencyManager, unlike
                ' .NET's, does not follow the current row as the sorted view moves it.
                CMRighe.Position = CInt(dr.Item("idRiga")) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the move up: example, id 2 of 4 becomes 3, the next row becomes 2, and the
    ''' position is set to 2; the bound is checked against the grid's row count.
    ''' </summary>
    Private Sub tsbRigaDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRigaDown.Click
        'Sposta la riga selezionata verso il basso 
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da spostare.")
        Else
            Dim dr As DataRow = CurrentRiga()
            Dim id As Integer = dr.Item("idRiga")
            If id < dgv.Rows.Count Then
                CMRighe.Position += 1
                Dim dr1 As DataRow = CurrentRiga()
                dr1.Item("idRiga") = 0
                dr.Item("idRiga") = id + 1
                dr1.Item("idRiga") = id
                CMRighe.Position = CInt(dr.Item("idRiga")) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums the stored line totals of the non-deleted rows; it does not recompute them. The status
    ''' bar uses the current culture's currency format, and the sums are written into the header's
    ''' TotaleNetto and TotaleIvato, so the saved header matches the lines.
    ''' </summary>
    Private Sub DisplayInfo()
        'Calcola i totali del preventivo
        Dim TNetto As Decimal = 0
        Dim TIvato As Decimal = 0

        'Calcola i tot. netto e ivato delle singole righe
        Dim rp As DSPreventivo.RighePreventiviRow
        Dim x As Integer = 0
        For Each rp In DS.RighePreventivi.Rows
            If rp.RowState <> DataRowState.Deleted Then
                TNetto += rp.Totale
                TIvato += rp.TotaleIvato
                x += 1
            End If
        Next

        'Imposta i totali finali e le descrizioni delle etichette
        stlVoci.Text = x & " Righe"
        stlNetto.Text = "Totale netto: " & TNetto.ToString("C")
        stlIvato.Text = "Totale ivato: " & TIvato.ToString("C")

        CurrentTesta.Item("TotaleNetto") = TNetto
        CurrentTesta.Item("TotaleIvato") = TIvato
    End Sub

    ''' <summary>
    ''' Overwrites both markups of every non-deleted line with the form defaults and recomputes each
    ''' line with the same formula used when rows are added; discounts and VAT are kept.
    ''' </summary>
    Private Sub btnRicaricoAllRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicaricoAllRighe.Click
        'Applica ricarico predefinito a tutte le righe 
        Dim ImportoBase, ImportoRic, ImportoScont, ImportoIVA As Decimal

        ImportoBase = 0
        ImportoRic = 0
        ImportoScont = 0
        ImportoIVA = 0

        'Cicla all'interno delle righe e calcola i totali netto-ivato 
        Dim rp As DSPreventivo.RighePreventiviRow
        For Each rp In DS.RighePreventivi.Rows
            If rp.RowState <> DataRowState.Deleted Then
                rp.Ricarico1 = prcRicaricoRiga.Percentuale1
                rp.Ricarico2 = prcRicaricoRiga.Percentuale2

                'Calcola il totale netto 
                ImportoBase = rp.Prezzo * rp.Qta
                ' The control's combined markup is used directly; it matches the row values just
                ' assigned from the same control.
                ImportoRic = ImportoBase * prcRicaricoRiga.UniquePercent(Percentage.TypePercentUnion.RECHARGE)
                ImportoBase += ImportoRic
                ImportoScont = ImportoBase * UniquePercent(rp.Sconto1, rp.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                rp.Totale = ImportoBase - ImportoScont

                'Calcola il totale ivato 
                ImportoIVA = (rp.Totale * rp.PercIVA / 100)
                rp.TotaleIvato = rp.Totale + ImportoIVA
            End If
        Next

        'Effettua la visualizzazione dati
        DisplayInfo()

        'Visualizza messaggio finale
        MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Same recalculation as the markup button, but here the two discounts are replaced with the
    ''' defaults, and markups and VAT are kept.
    ''' </summary>
    Private Sub btnScontoAllRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScontoAllRighe.Click

        'Applica sconto predefinito a tutte le righe 
        Dim ImportoBase, ImportoRic, ImportoScont, ImportoIVA As Decimal

        ImportoBase = 0
        ImportoRic = 0
        ImportoScont = 0
        ImportoIVA = 0

        'Cicla all'interno delle righe e calcola i totali netto-ivato 
        Dim rp As DSPreventivo.RighePreventiviRow
        For Each rp In DS.RighePreventivi.Rows
            If rp.RowState <> DataRowState.Deleted Then
                rp.Sconto1 = prcScontoRiga.Percentuale1
                rp.Sconto2 = prcScontoRiga.Percentuale2

                'Calcola il totale netto 
                ImportoBase = rp.Prezzo * rp.Qta
                ImportoRic = ImportoBase * UniquePercent(rp.Ricarico1, rp.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                ImportoBase += ImportoRic
                ImportoScont = ImportoBase * prcScontoRiga.UniquePercent(Percentage.TypePercentUnion.DISCOUNT)
                rp.Totale = ImportoBase - ImportoScont

                'Calcola il totale ivato 
                ImportoIVA = (rp.Totale * rp.PercIVA / 100)
                rp.TotaleIvato = rp.Totale + ImportoIVA
            End If
        Next

        'Effettua la visualizzazione dati
        DisplayInfo()

        'Visualizza messaggio finale
        MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Replaces the VAT rate of every non-deleted line with dgbPercIVARiga and recomputes the
    ''' totals with the existing markups and discounts.
    ''' </summary>
    Private Sub btnApplicaIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplicaIVA.Click
        'Applica l'IVA predefinita a tutte le righe 
        Dim ImportoBase, ImportoRic, ImportoScont, ImportoIVA As Decimal

        ImportoBase = 0
        ImportoRic = 0
        ImportoScont = 0
        ImportoIVA = 0

        'Cicla all'interno delle righe e calcola i totali netto-ivato 
        Dim rp As DSPreventivo.RighePreventiviRow
        For Each rp In DS.RighePreventivi.Rows
            If rp.RowState <> DataRowState.Deleted Then
                rp.PercIVA = dgbPercIVARiga.AsDecimal

                'Calcola il totale netto 
                ImportoBase = rp.Prezzo * rp.Qta
                ImportoRic = ImportoBase * UniquePercent(rp.Ricarico1, rp.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                ImportoBase += ImportoRic
                ImportoScont = ImportoBase * UniquePercent(rp.Sconto1, rp.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                rp.Totale = ImportoBase - ImportoScont

                'Calcola il totale ivato 
                ImportoIVA = (rp.Totale * rp.PercIVA / 100)
                rp.TotaleIvato = rp.Totale + ImportoIVA
            End If
        Next

        'Effettua la visualizzazione dati
        DisplayInfo()

        'Visualizza messaggio finale
        MessageEndRicalcolo()
    End Sub

    ''' <summary>
    ''' Besides the caption, which dgbNumero_TextChanged also refreshes on this same event, this
    ''' keeps the next-number button's tooltip showing the current year.
    ''' </summary>
    Private Sub dgbAnno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgbAnno.TextChanged
        'Riapplica la descrizione della finestra 
        Me.ChangeCaption(dgbNumero.Text, dgbAnno.Text)
        TTip.SetToolTip(btnNextNumber, "Imposta il primo numero libero nell'anno " & dgbAnno.AsInt32.ToString)
    End Sub

    Private Sub dgbNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgbNumero.TextChanged, dgbAnno.TextChanged
        'Riapplica la descrizione della finestra 
        Me.ChangeCaption(dgbNumero.Text, dgbAnno.Text)
    End Sub
#End Region

#Region "Ricarica listini"
    Private Sub btnRicalcolaPrezzi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicalcolaPrezzi.Click
        RicalcolaPrezzi(True)
    End Sub

    ''' <summary>
    ''' For each code in the table from DD.GetPrezziNew, every non-deleted line with that Codice
    ''' gets the new price and recomputed totals; lines whose price is already equal are left
    ''' untouched. It exits with no message when there are no lines or no price table.
    ''' </summary>
    Private Sub RicalcolaPrezzi(ByVal WithMessage As Boolean)
        'Ricalcola le singole righe del preventivo col listino specificato, in base al codice articolo selezionato 
        If DS.RighePreventivi.Rows.Count = 0 Then Exit Sub

        'Ottiene la tabella con l'elenco dei nuovi prezzi in base al listino selezionato 
        Dim dt As DataTable = DD.GetPrezziNew()
        If dt Is Nothing Then Exit Sub

        '- Cicla all'interno della tabella preventivo, per ogni riga, ricerca se è presente il codice articolo,
        '- in caso affermativo imposta il nuovo prezzo associato al ricarico-sconto dell'articolo 

        'Crea le variabili di calcolo dei totali 
        Dim prz, PNetto, ImportoBase, ImportoRic, ImportoScont, ImportoIVA As Decimal

        prz = 0
        PNetto = 0
        ImportoBase = 0
        ImportoRic = 0
        ImportoScont = 0
        ImportoIVA = 0

        'Cicla all'interno della tabella con i nuovi prezzi 
        Dim r As DataRow
        For Each r In dt.Rows
            'Ricalcola il prezzo di quell'articolo nelle singole righe del preventivo 

            '- Cicla all'interno delle singole righe del preventivo cercando il codice 
            Dim rp As DSPreventivo.RighePreventiviRow
            For Each rp In DS.RighePreventivi.Rows
                If rp.RowState <> DataRowState.Deleted AndAlso rp.Item("Codice").ToString = r.Item("Codice").ToString Then
                    'Cambia quindi il prezzo alla riga 
                    prz = r.Item("Prezzo")
                    ' Example: a line at Prezzo 10 with a list price of 12 is repriced and its
                    ' totals recomputed; at 12 it is skipped.
                    If rp.Prezzo <> prz Then
                        rp.Prezzo = prz

                        'Calcola il totale netto 
                        ImportoBase = rp.Prezzo * rp.Qta
                        ImportoRic = ImportoBase * UniquePercent(rp.Ricarico1, rp.Ricarico2, Percentage.TypePercentUnion.RECHARGE)
                        ImportoBase += ImportoRic
                        ImportoScont = ImportoBase * UniquePercent(rp.Sconto1, rp.Sconto2, Percentage.TypePercentUnion.DISCOUNT)
                        rp.Totale = ImportoBase - ImportoScont

                        'Calcola il totale ivato 
                        ImportoIVA = (rp.Totale * rp.PercIVA / 100)
                        rp.TotaleIvato = rp.Totale + ImportoIVA
                    End If
                    'Non occorre uscire dal ciclo della riga in quanto generalmente ci possono essere più uguali 
                End If
            Next
        Next

        'Effettua la visualizzazione dei dati 
        DisplayInfo()

        ' The constructor that copies from a declaration passes False, so that path shows no
        ' message.
        If WithMessage Then
            'Visualizza messaggio finale 
            MessageEndRicalcolo()
        End If
    End Sub
#End Region

#Region "Import-Export"
    ''' <summary>
    ''' Exports the non-deleted lines in idRiga order, with only the listed columns, in that column
    ''' order.
    ''' </summary>
    Private Sub tbsExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbsExportExcel.Click
        WaitCursor(True)

        ' This check also keeps GetChanges away from the case where no row matches, in which it
        ' returns Nothing; a positive CMRighe count means at least one non-deleted row exists.
        If CMRighe.Count = 0 Then
            GeneralMsg("Non ci sono righe da esportare.")
            WaitCursor(False)
            Exit Sub
        End If

        'Crea una datatable con i dati delle righe 
        Dim dt As DataTable
        Dim dv As DataView

        ' The Unchanged, Added and Modified states together select every non-deleted row, as a
        ' copy, so sorting it does not disturb the grid's view.
        dv = DS.RighePreventivi.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
        dv.Sort = "idRiga"
        dt = dv.ToTable(False, "Codice", "Descrizione", "Testo", "UM", "Qta", "Prezzo", "Sconto1", "Sconto2", "Ricarico1", "Ricarico2", "PercIVA", "Totale", "TotaleIvato")

        ' Only the constructor call is needed here; the reference is dropped right after.
        Dim x As New ExcelTool(dt)
        x = Nothing
        WaitCursor(False)
    End Sub
#End Region

#Region "Stampa documento"
    ''' <summary>
    ''' Prints the lines alone, with all their columns, through the named report template; any error
    ''' is shown as a message.
    ''' </summary>
    Private Sub PrintLista(ByVal ReportName As String)
        If CMRighe.Count = 0 Then
            GeneralMsg("Non ci sono righe da stampare.")
            Exit Sub
        End If

        'Dichiara quindi gli oggetti per la stampa 
        Dim rep As FPrintPreview
        Dim dt As DataTable
        Dim dv As DataView

        Try
            dv = DS.RighePreventivi.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
            dv.Sort = "idRiga"
            dt = dv.ToTable()

            rep = New FPrintPreview(dt, MainMod.CfgValues.RepDir(ReportName), MainMod.CfgValues.AzParameters)
            rep.ShowDialog()
            rep.Dispose()
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
    End Sub
    Private Sub PrintPreventivo(ByVal ReportName As String)
        Dim c As New ReportCheck
        ' The report is built only if ReportCheck accepts the template's company header; otherwise
        ' only a message is shown.
        If c.ValidHeaderAzienda(ReportName) Then
            'Dichiara quindi gli oggetti per la stampa
            Dim rep As FPrintPreview
            ' Two tables: index 0 holds the header, index 1 the sorted lines.
            Dim dt(1) As DataTable
            Dim dv As DataView
            Try
                If CMRighe.Count = 0 Then
                    GeneralMsg("Non ci sono righe da stampare.")
                    Exit Sub
                End If
                ' Pending edits are committed so the header table passed to the report holds the
                ' values on screen.
                Me.EndEdit()
                dt(0) = DS.Preventivi
                dv = DS.RighePreventivi.GetChanges(DataRowState.Unchanged Or DataRowState.Added Or DataRowState.Modified).DefaultView
                dv.Sort = "idRiga"
                dt(1) = dv.ToTable()

                rep = New FPrintPreview(dt, MainMod.CfgValues.RepDir(ReportName), MainMod.CfgValues.AzParameters)
                rep.ShowDialog()
                rep.Dispose()
            Catch ex As Exception
                GeneralMsg(ex.Message)
            End Try
        Else
            GeneralMsg("Non è possibile stampare " & DocNameArt & ". La definizione di stampa è stata modificata.")
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of eight templates from three checkboxes: "_N" when prices are not printed, "1"
    ''' with VAT and "2" without, "B" when the code is not printed; example: prices and VAT on, code
    ''' off, gives Preventivo1B.rdlc.
    ''' </summary>
    Private Sub PrintPreventivo()
        If chkStampaPrezzi.Checked Then
            If chkStampaIVA.Checked Then
                If chkStampaCodice.Checked Then
                    PrintPreventivo("Preventivo1.rdlc")
                Else
                    PrintPreventivo("Preventivo1B.rdlc")
                End If
            Else
                If chkStampaCodice.Checked Then
                    PrintPreventivo("Preventivo2.rdlc")
                Else
                    PrintPreventivo("Preventivo2B.rdlc")
                End If
            End If
        Else
            If chkStampaIVA.Checked Then
                If chkStampaCodice.Checked Then
                    PrintPreventivo("Preventivo1_N.rdlc")
                Else
                    PrintPreventivo("Preventivo1B_N.rdlc")
                End If
            Else
                If chkStampaCodice.Checked Then
                    PrintPreventivo("Preventivo2_N.rdlc")
                Else
                    PrintPreventivo("Preventivo2B_N.rdlc")
                End If
            End If
        End If

    End Sub
#End Region

#Region "Selezione tab"
    Private Sub tsbDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDati.Click
        SelectTabPage(tpDati, tsbDati)
    End Sub

    Private Sub tsbCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClienti.Click
        SelectTabPage(tpCliente, tsbClienti)
    End Sub

    Private Sub tsbVarie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVarie.Click
        SelectTabPage(tpVarie, tsbVarie)
    End Sub

    Private Sub tsbRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRighe.Click
        SelectTabPage(tpRighe, tsbRighe)
    End Sub

    ''' <summary>
    ''' Makes the five toolbar buttons act as one group: all are cleared, then only the button for
    ''' the selected page is checked.
    ''' </summary>
    Private Sub SelectTabPage(ByVal tp As TabPage, ByVal tbs As ToolStripButton)
        Me.TabCtrl.SelectedTab = tp
        tsbClienti.Checked = False
        tsbDati.Checked = False
        tsbVarie.Checked = False
        tsbRighe.Checked = False
        tsbStampa.Checked = False
        tbs.Checked = True
        tbs.CheckState = CheckState.Checked
    End Sub
#End Region

    Private Sub frmPreventivo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tab control's left edge follows TStripGeneral's width; the data tab is shown first.
        TabCtrl.Left = TStripGeneral.Width - 23
        SelectTabPage(tpDati, tsbDati)
    End Sub

    ''' <summary>
    ''' Only re-sums the stored line totals into the header; no line is recomputed.
    ''' </summary>
    Private Sub btnRicalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicalcola.Click
        DisplayInfo()
        MessageEndRicalcolo()
    End Sub

    Private Sub MessageEndRicalcolo()
        GeneralMsg("Preventivo ricalcolato.")
    End Sub

    Private Sub btnNextNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNumber.Click
        ' Uses NextFreeNumber for the current year, while a change of date calls NextNumDoc
        ' instead.
        dgbNumero.AsInt32 = DD.NextFreeNumber(dgbAnno.AsInt32)
    End Sub

    Private Sub ComePreventivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComePreventivoToolStripMenuItem.Click
        ' The base-class DuplicaDoc receives the whole dataset; the other two menu items also pass
        ' the target document type.
        DuplicaDoc(DS)
    End Sub

    Private Sub ComeFatturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComeFatturaToolStripMenuItem.Click
        DuplicaDoc(DS, ChildTypes.Fattura)
    End Sub

    Private Sub ComeDichiarazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComeDichiarazioneToolStripMenuItem.Click
        DuplicaDoc(DS, ChildTypes.Dichiarazione)
    End Sub

    Private Sub tsbCopyRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopyRows.Click
        CopyRows()
    End Sub

    Private Sub tsbInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInvertiSelezione.Click
        InvertiSelezione()
    End Sub

    Private Sub tsbSelDeselAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSelDeselAll.Click
        SelDeselAll()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause; its body deletes the current row and renumbers like
    ''' tsbDelRiga_Click, except that a caught exception does not return, so renumbering still
    ''' follows.
    ''' </summary>
    Private Sub tsbDuplicaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As Integer = 0
        Dim id As Integer = 0
        'Cancella la riga selezionata
        If CMRighe.Count = 0 OrElse CMRighe.Current Is Nothing Then
            GeneralMsg("Selezionare prima la riga da duplicare.")
        Else
            Try
                x = CMRighe.Position
                id = CurrentRiga.Item("idRiga")
                CurrentRiga.Delete()
            Catch ex As ArgumentOutOfRangeException
                GeneralMsg(ex.Message)
            Catch ex As NotSupportedException
                GeneralMsg(ex.Message)
            Catch ex As InvalidOperationException
                GeneralMsg(ex.Message)
            End Try

            'Effettua il decremento dell'ID e risistema la posizione (a row took the deleted one's place)
            If x < CMRighe.Count Then
                CMRighe.SuspendBinding()
                DecreaseIdRiga(id)
                CMRighe.ResumeBinding()
                CMRighe.Position = x
            End If
            DisplayInfo()
        End If
    End Sub

    ''' <summary>
    ''' The document is saved first and the export stops if the save fails; WriteXml writes the
    ''' whole dataset, header and lines.
    ''' </summary>
    Private Sub tsbEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEsporta.Click
        Dim r As DialogResult = MessageBox.Show("Prima di esportare è necessario salvare i dati. Vuoi proseguire salvando i dati?", "Esportazione documento", MessageBoxButtons.YesNo)

        If r = Windows.Forms.DialogResult.Yes Then
            If Not SaveData() Then Exit Sub
            Dim fname As String = GetImportExportFileName(FileActions.Export, ChildTypes.Preventivo)
            If fname <> "" Then
                Try
                    DS.WriteXml(fname)
                    MessageBox.Show("Esportazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'esportazione del file.{0}{1}", vbCrLf, ex.Message))
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' ReadXml adds the file's rows to DS; deleting Rows(0) then drops the header that was there
    ''' before, so the imported header is the one left. The constructors enable this button only for
    ''' new documents.
    ''' </summary>
    Private Sub tsbImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImporta.Click
        Dim r As DialogResult = MessageBox.Show("L'importazione sostituirà tutti i dati di questo documento con i dati importati. Vuoi proseguire?", "Importazione documento", MessageBoxButtons.YesNo)
        If r = Windows.Forms.DialogResult.Yes Then
            Dim fname As String = GetImportExportFileName(FileActions.Import, ChildTypes.Preventivo)
            If fname <> "" Then
                Try
                    Dim settings As New XmlReaderSettings()
                    ' The reader rejects DTDs and resolves no external resources while loading the
                    ' file.
                    settings.DtdProcessing = DtdProcessing.Prohibit
                    settings.XmlResolver = Nothing
                    Using reader As XmlReader = XmlReader.Create(fname, settings)
                        DS.ReadXml(reader)
                    End Using
                    ' The deletion happens after the read, so if reading fails the current header
                    ' is kept.
                    DS.Preventivi.Rows(0).Delete()
                    DisplayInfo()
                    MessageBox.Show("Importazione terminata con successo.")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Errore durante l'importazione del file.{0}{1}", vbCrLf, ex.Message))
                End Try
            End If
        End If
    End Sub
    Private Sub ImportaNEW()
    End Sub
#Region "Printing"
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ' Template choice is left to PrintPreventivo, which reads the three print checkboxes.
        PrintPreventivo()
    End Sub
    Private Sub btnStampaListaConPrezzi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaListaConPrezzi.Click
        ' Two list templates, one with prices and one without, both over the same sorted lines.
        PrintLista("PrevLista1.rdlc")
    End Sub
    Private Sub btnStampaListaSenzaPrezzi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaListaSenzaPrezzi.Click
        PrintLista("PrevLista2.rdlc")
    End Sub
    Private Sub tsbStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStampa.Click
        SelectTabPage(tpStampa, tsbStampa)
    End Sub
#End Region
End Class
