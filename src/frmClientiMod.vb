''' <summary>
''' Edits one customer record through text boxes bound to the base form's local row `drLocal`. Only
''' when the user saves, and `ValidateData` finds a non-blank Denominazione, are the local values
''' copied onto `drReturn`. `SaveData` reports success as `True`; a failed validation or an
''' exception during the copy leaves it `False`.
''' </summary>
Public Class frmClientiMod
    Inherits DI.FormMod

    Public Sub New(ByVal DT As DataTable, ByVal drSource As DataRow)
        MyBase.New(DT, drSource)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetBind()
        SetMaxLength(DT)
        ' Accepting changes here marks the freshly bound local row as unmodified, so only later
        ' user edits leave it changed.
        drLocal.AcceptChanges()

        MSGSave = "Vuoi salvare i dati di questo cliente ?"

    End Sub

    Protected Overrides Sub SetBind()
        DenominazioneTextBox.DataBindings.Add(New Binding("Text", drLocal, "Denominazione"))
        IndirizzoTextBox.DataBindings.Add(New Binding("Text", drLocal, "Indirizzo"))
        CittaTextBox.DataBindings.Add(New Binding("Text", drLocal, "Citta"))
        ComuneTextBox.DataBindings.Add(New Binding("Text", drLocal, "Comune"))
        ProvinciaTextBox.DataBindings.Add(New Binding("Text", drLocal, "Provincia"))
        CAPTextBox.DataBindings.Add(New Binding("Text", drLocal, "CAP"))
        CodiceFiscaleTextBox.DataBindings.Add(New Binding("Text", drLocal, "CodiceFiscale"))
        IVATextBox.DataBindings.Add(New Binding("Text", drLocal, "IVA"))
        TelefonoTextBox.DataBindings.Add(New Binding("Text", drLocal, "Telefono"))
        CellulareTextBox.DataBindings.Add(New Binding("Text", drLocal, "Cellulare"))
        EmailTextBox.DataBindings.Add(New Binding("Text", drLocal, "Email"))
        FaxTextBox.DataBindings.Add(New Binding("Text", drLocal, "Fax"))
        PagamentoTextBox.DataBindings.Add(New Binding("Text", drLocal, "Pagamento"))
        NoteTextBox.DataBindings.Add(New Binding("Text", drLocal, "Nota"))
    End Sub

    Protected Overrides Function SaveData() As Boolean
        SaveData = False
        If ValidateData() Then
            Try
                WaitCursor(True)
                ' `ItemArray` assignment copies every column by position, so `drReturn` must have
                ' the same columns in the same order as `drLocal`; a mismatch throws into the
                ' Catch below.
                drReturn.ItemArray = drLocal.ItemArray
                drReturn.EndEdit()
                SaveData = True
            Catch Err As Exception
                GeneralMsg("Si sono verificati dei problemi durante il salvataggio dei dati: " & ControlChars.CrLf & Err.Message)
            Finally
                WaitCursor(False)
            End Try
        End If

    End Function

    Private Function ValidateData() As Boolean
        ValidateData = True
        ' `Trim` makes a whitespace-only name count as empty; this is the only field checked.
        If DenominazioneTextBox.Text.Trim() = String.Empty Then
            GeneralMsg("Inserire una Denominazione valida.")
            DenominazioneTextBox.SelectAll()
            ValidateData = False
        End If

    End Function

End Class
