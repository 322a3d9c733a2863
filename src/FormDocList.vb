''' <summary>
''' Shows a list of documents of one kind, filtered by year, and drives reloading, selection,
''' deletion and opening through a DataDocList named DDL. Each activation calls Refill: the first
''' one passes -1 and later ones use the year in the combo. Refill pulls a DataSet from DDL with a
''' "DocList" table for the grid and an "Anni" table for the year combo, and keeps the current row
''' by ID across the reload. OpenDocument passes the chosen ID and DocType to whoever listens.
''' RowsChanged reports an updated StatusMsg with a singular or plural noun taken from ChildType.
''' </summary>
Public Class FormDocList
    ''' <summary>
    ''' Raised by OpenDoc with DocType, so the listener knows which kind of document the ID belongs
    ''' to.
    ''' </summary>
    Friend Event OpenDocument(ByVal IDDoc As Integer, ByVal DocType As ChildTypes)
    Protected Event RefillStart()
    Protected Event RowsChanged()
    Friend DDL As DataDocList
    Protected DT As DataTable
    Protected DTAnni As DataTable
    Protected StatusMsg As String = "Pronto"
    'serve per selezionare il tipo nelle classi ancestor
    Protected DocType As ChildTypes
    ''' <summary>
    ''' Lets the first activation load with -1 before the combo has any year to read.
    ''' </summary>
    Protected Loaded As Boolean = False
    Private mComboAnniDefault As ToolStripComboBox

#Region "Form Funzioni"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The window title uses the plural name, for example "Lista Fatture" when ChildType is
        ' Fatture.
        Text = "Lista " + DocsName
    End Sub
    Protected Sub OpenDoc(ByVal IDDoc As Integer)
        RaiseEvent OpenDocument(IDDoc, DocType)
    End Sub
    ''' <summary> Funzione generica per cancellare dal db </summary>
    Protected Function Delete(ByVal IDToDelete As Integer) As Boolean
        Dim NeedToDelete As Boolean = False
        Dim CurrentRow As Integer
        'Delete the current row

        If (BS.Current IsNot Nothing) AndAlso MessageBox.Show("Eliminare " & DocNameArt & " selezionato?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' A document already open elsewhere is not deleted, and the function ends with the
            ' default False.
            If IsOpenDoc(IDToDelete, DocType) Then
                GeneralMsg("Impossibile eliminare " & DocNameArt & " perchè è già aperto." & Chr(13) & Chr(10) _
                                 & "Chiudere prima " & DocNameArt & " e ritentare.")
                Exit Function
            ElseIf DDL.Delete(IDToDelete) Then
                ' The DataTable index is looked up from the bound row, because the BindingSource
                ' position need not match the table index when the view is sorted or filtered.
                CurrentRow = DT.Rows.IndexOf(CType(BS.Current, DataRowView).Row)
                DT.Rows(CurrentRow).Delete()
                NeedToDelete = True
            End If
        End If

        ' True only when the user confirmed, the document was not open and DDL.Delete succeeded;
        ' the No answer, an empty list and a failed delete all give False.
        Delete = NeedToDelete
    End Function
    Protected Friend ReadOnly Property DocName() As String
        Get
            ' Values of ChildType outside the four listed fall back to the generic "Documento"
            ' wording, as in the two properties below.
            Select Case ChildType
                Case ChildTypes.Preventivi
                    Return "Preventivo"
                Case ChildTypes.Fatture
                    Return "Fattura"
                Case ChildTypes.Dichiarazioni
                    Return "Dichiarazione"
                Case ChildTypes.Ordini
                    Return "Ordine"
                Case Else
                    Return "Documento"
            End Select
        End Get
    End Property
    Protected Friend ReadOnly Property DocsName() As String
        Get
            Select Case ChildType
                Case ChildTypes.Preventivi
                    Return "Preventivi"
                Case ChildTypes.Fatture
                    Return "Fatture"
                Case ChildTypes.Dichiarazioni
                    Return "Dichiarazioni"
                Case ChildTypes.Ordini
                    Return "Ordini"
                Case Else
                    Return "Documenti"
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Gives the noun with its Italian article, such as "l'Ordine", for building the confirmation
    ''' and error messages.
    ''' </summary>
    Protected Friend ReadOnly Property DocNameArt() As String
        Get
            Select Case ChildType
                Case ChildTypes.Preventivi
                    Return "il Preventivo"
                Case ChildTypes.Fatture
                    Return "la Fattura"
                Case ChildTypes.Dichiarazioni
                    Return "la Dichiarazione"
                Case ChildTypes.Ordini
                    Return "l'Ordine"
                Case Else
                    Return "il Documento"
            End Select
        End Get
    End Property
    Protected Function CurrentID() As Integer

        If BS.Current IsNot Nothing Then ' non uso CurrentCell perchè può essere in nuove
            ' With no current row the function returns Integer's default of 0.
            CurrentID = CType(BS.Current, DataRowView).Row.Item("ID")
        End If

    End Function
    Protected Friend Overrides Sub OpenRow()
        ' A nonzero ID converts to True, so an empty list or an ID of 0 opens nothing.
        If CurrentID() Then OpenDoc(CurrentID())
    End Sub
    Protected Sub DeleteRow()
        If Delete(CurrentID()) Then RowsNumChanged()
    End Sub
#End Region
#Region "Funzioni su DataGrid"
    ''' <summary> Gli anni cambiano con le aperture ed inserimenti </summary>
    Private Sub FormDocList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Unbinding the grid first keeps it from drawing the old table while Refill swaps in the
        ' new one.
        DataGridViewDefault.DataSource = Nothing
        If Not Loaded Then
            Refill(-1) 'carica dall'ultimo scritto
            Loaded = True
        Else
            Refill()
        End If
    End Sub
    Public Property ComboAnniDefault As ToolStripComboBox
        Get
            Return mComboAnniDefault
        End Get
        Set(ByVal value As ToolStripComboBox)
            mComboAnniDefault = value
            If mComboAnniDefault IsNot Nothing Then
                With mComboAnniDefault
                    ' The combo both shows and returns the "Anno" column of the years table that
                    ' Refill binds later.
                    .ComboBox.DisplayMember = "Anno"
                    .ComboBox.ValueMember = "Anno"
                End With
                AddHandler mComboAnniDefault.ComboBox.SelectionChangeCommitted, AddressOf FilterByYear
            End If
        End Set
    End Property
    Private Sub FilterByYear(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fires only on a user-committed choice, so Refill setting the combo's text does not start
        ' another refill.
        Refill(StrToInt32(ComboAnniDefault.Text, -1))
    End Sub
    Private Sub Refill(Optional ByVal Mode As Integer = 0)
        Dim IDSelezionato As Integer = 0
        Dim NewDefaultAnno As Integer = 0
        Dim ds As DataSet
        RaiseEvent RefillStart()

        WaitCursor(True)

        ' A nonzero Mode is used as the year itself, so the first activation passes -1 straight to
        ' DDL.Refill.
        If Mode = 0 Then ' Mode 0 = seleziona anno
            NewDefaultAnno = StrToInt32(ComboAnniDefault.Text, -1)
        Else
            NewDefaultAnno = Mode
        End If
        ' The selected ID is remembered only when there is a table with rows and a current item;
        ' otherwise it stays 0.
        If Not (DT Is Nothing) AndAlso DT.Rows.Count > 0 AndAlso BS.Current IsNot Nothing Then
            IDSelezionato = CurrentID()
        End If
        ds = DDL.Refill(NewDefaultAnno) ' fa refil solo se è necessario...

        'Fill data here
        DT = ds.Tables("DocList")
        BS.DataSource = DT

        DataGridViewDefault.DataSource = BS

        ' Moves back to the row with the remembered ID, so the user stays on the same document
        ' after the reload.
        BS.Position = BS.Find("ID", IDSelezionato)

        DTAnni = ds.Tables("Anni")
        BSAnni.DataSource = DTAnni
        ComboAnniDefault.ComboBox.DataSource = BSAnni
        ' Shows the year used for this load, which is -1 after the first activation.
        ComboAnniDefault.Text = NewDefaultAnno

        RowsNumChanged()

        WaitCursor(False)

    End Sub
    Private Sub RowsNumChanged()
        ' Format "#,0" groups thousands by culture, so 1234 rows becomes "1.234" under Italian
        ' settings.
        StatusMsg = DataGridViewDefault.Rows.Count.ToString("#,0")
        ' Exactly one row takes the singular, giving "1 Fattura", while 0 or 2 give "Fatture".
        If DataGridViewDefault.Rows.Count = 1 Then
            StatusMsg &= " " & DocName
        Else
            StatusMsg &= " " & DocsName
        End If
        RaiseEvent RowsChanged()
    End Sub
#End Region

End Class
