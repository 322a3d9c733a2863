' Base form for a document editor that reaches its header row, detail rows and customer through
' three CurrencyManagers set up by derived forms. Derived forms override the empty hooks for
' binding, validation, saving and AddListinoRows, and call EndEdit so typed values reach the
' tables. Duplication and customer changes go out as events. On each activation the toolbar combo
' is refilled with the open documents, and CopyRows sends the rows ticked in Seleziona to the one
' picked there.
Imports System
Imports System.Data
Imports System.Data.SQLite
Imports System.Collections
Imports System.Windows.Forms
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class FormDoc
    Inherits DI.FormChild

    Friend DataDoc As DataDocument
    Protected Friend IDDoc As Integer = -1
    Protected Friend Event DuplicateDocument(ByVal dsP As DataSet, ByVal SourceDocType As ChildTypes, ByVal DestinationDocType As ChildTypes)
    Protected Friend Event ClienteChanged(ByVal FD As FormDoc)
    Protected StatusMsg As String = "Pronto"
    Protected Friend Loaded As Boolean = False
    Protected Friend CMRighe As System.Windows.Forms.CurrencyManager
    Protected Friend CMTesta As System.Windows.Forms.CurrencyManager
    Protected Friend CMClienti As System.Windows.Forms.CurrencyManager
    Protected Friend IDNewCliente As Integer = 0
    Protected Friend mNewCliente As Boolean = False
    Protected Friend ControlCliente As Cliente
    ''' <summary>
    ''' Refilled by ReloadDocList on every activation; these are the copy targets the toolbar combo
    ''' offers.
    ''' </summary>
    Protected Friend OpenDocs As System.Collections.ArrayList
    Protected Friend ToolStripButtonComboDocs As ToolStripComboBox

    Protected Friend Overridable Sub Init()
        ' Needs ControlCliente and DataGridViewDefault already set. With sorting off, a header
        ' click only moves the base form's search marker and never reorders rows.
        AddHandler ControlCliente.ClienteChanged, AddressOf ChangeCliente
        For Each col As DataGridViewColumn In DataGridViewDefault.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Private Sub ChangeCliente()
        ' Passes the form itself so a listener knows whose customer changed.
        RaiseEvent ClienteChanged(Me)
    End Sub

    Protected Friend Sub RebindCliente()
        ControlCliente.Rebind()
    End Sub

    Protected Friend Overridable Function ValidateData() As Boolean
        Return False
    End Function

    Protected Friend Overridable ReadOnly Property Number() As String
        Get
            Return ""
        End Get
    End Property

    Protected Friend Overridable Sub SetBind()

    End Sub

    Protected Friend Overridable Function SaveData() As Boolean

    End Function

    Friend Overridable Sub AddListinoRows(ByVal drListino() As DataRow, ByVal StopDuplicate As Boolean)

    End Sub

    Protected Friend Sub DuplicaDoc(ByVal ds As DataSet)
        ' Source and destination type match, so the copy is a document of this same kind.
        RaiseEvent DuplicateDocument(ds, ChildType, ChildType)
    End Sub

    Protected Friend Sub DuplicaDoc(ByVal ds As DataSet, ByVal DestinationChildType As ChildTypes)
        ' Header values taken before the event, so any change the handlers write into this header
        ' can be spotted afterwards.
        Dim was As Object() = CurrentTesta().ItemArray
        RaiseEvent DuplicateDocument(ds, ChildType, DestinationChildType)
        ' The copy writes the new document's reference into this header. .NET's CurrencyManager shows
        ' a change to the current row at once, Mono's only during an edit: EndEdit would write the
        ' controls' old values back over it.
        If Not was.SequenceEqual(CurrentTesta().ItemArray) Then CMTesta.Refresh()
    End Sub

    Protected Friend Function CheckNumber(ByVal Number As Integer, ByVal Anno As Integer) As Integer
        Return Number
    End Function

    Protected Friend Sub EndEdit()
        ' Mono's EndCurrentEdit does not first take the bound controls' values as .NET's does: a
        ' title typed and then Salva, or the next free number, would not be saved.
        For Each b As Binding In CMTesta.Bindings : b.WriteValue() : Next
        CMTesta.EndCurrentEdit()
        CMRighe.EndCurrentEdit()
    End Sub

    Protected Friend Sub SetMaxLength(ByVal c As Control)
        If TypeOf c Is TextBox Then
            ' Only bindings whose source is a DataTable itself are followed. A DataColumn
            ' MaxLength of -1 means no limit, so a TextBox length is copied only when 0 or more.
            Dim cb As Binding = c.DataBindings("Text")
            If cb IsNot Nothing Then
                Dim txt As TextBox = DirectCast(c, TextBox)
                Dim tb As DataTable = TryCast(cb.DataSource, DataTable)
                If tb IsNot Nothing Then
                    Dim ml As Integer = tb.Columns(cb.BindingMemberInfo.BindingField).MaxLength
                    If ml >= 0 Then txt.MaxLength = ml
                End If
            End If
        ElseIf TypeOf c Is ComboBox Then
            Dim cb As Binding = c.DataBindings("SelectedValue")
            If cb IsNot Nothing Then
                Dim cmb As ComboBox = DirectCast(c, ComboBox)
                Dim tb As DataTable = TryCast(cb.DataSource, DataTable)
                If tb IsNot Nothing Then
                    cmb.MaxLength = tb.Columns(cb.BindingMemberInfo.BindingField).MaxLength
                End If
            End If
        ElseIf c.Controls.Count > 0 Then
            For I As Integer = 0 To c.Controls.Count - 1
                SetMaxLength(c.Controls(I))
            Next
        End If
    End Sub

    Private mDocName As String = String.Empty
    Protected Friend Property DocName() As String
        Get
            ' Worked out from ChildType once and cached; a value given through the setter is kept
            ' instead. Example: ChildTypes.Ordine gives "Ordine", an unlisted type "Documento".
            If mDocName = String.Empty Then
                Select Case ChildType
                    Case ChildTypes.Preventivo
                        mDocName = "Preventivo"
                    Case ChildTypes.Fattura
                        mDocName = "Fattura"
                    Case ChildTypes.Dichiarazione
                        mDocName = "Dichiarazione"
                    Case ChildTypes.Ordine
                        mDocName = "Ordine"
                    Case Else
                        mDocName = "Documento"
                End Select
            End If
            Return mDocName
        End Get
        Set(ByVal value As String)
            mDocName = value
        End Set
    End Property

    ''' <summary>
    ''' Taken from ChildType on each read, so a name set through DocName does not change it.
    ''' </summary>
    Protected Friend ReadOnly Property DocNameArt() As String
        Get
            Select Case ChildType
                Case ChildTypes.Preventivo
                    Return "il Preventivo"
                Case ChildTypes.Fattura
                    Return "la Fattura"
                Case ChildTypes.Dichiarazione
                    Return "la Dichiarazione"
                Case ChildTypes.Ordine
                    Return "l'Ordine"
                Case Else
                    Return "il Documento"
            End Select
        End Get
    End Property

    Protected Friend Function CurrentRiga() As DataRow
        ' Each of these three needs its manager set and on a current row; the DataRowView is
        ' unwrapped to its DataRow.
        Dim DRV As DataRowView = DirectCast(CMRighe.Current, DataRowView)
        Return DRV.Row
    End Function

    Protected Friend Function CurrentTesta() As DataRow
        Dim DRV As DataRowView = DirectCast(CMTesta.Current, DataRowView)
        Return DRV.Row
    End Function

    Protected Friend Function CurrentCliente() As DataRow
        Dim DRV As DataRowView = DirectCast(CMClienti.Current, DataRowView)
        Return DRV.Row
    End Function

    ''' <summary>
    ''' Joins two percentages and returns a fraction. DISCOUNT gives a + b - a·b/100, otherwise a +
    ''' b + a·b/100. Example: 10 and 5 give 0.145 as a discount, 0.155 otherwise.
    ''' </summary>
    Protected Friend Function UniquePercent(ByVal Val1 As Decimal, ByVal Val2 As Decimal, ByVal TypeUnion As Percentage.TypePercentUnion) As Decimal
        Dim cVal1 As Double = Convert.ToDouble(Val1)
        Dim cVal2 As Double = Convert.ToDouble(Val2)
        Dim Result As Double
        If TypeUnion = Percentage.TypePercentUnion.DISCOUNT Then
            Result = cVal1 - cVal1 / 100 * cVal2 + cVal2
        Else
            Result = cVal1 + cVal1 / 100 * cVal2 + cVal2
        End If
        Return Convert.ToDecimal(Result / 100)
    End Function

    ''' <summary>
    ''' IDDoc -1 means a new document. Fattura and Dichiarazione are feminine, so they take "Nuova".
    ''' The caption reads "Numero-Anno".
    ''' </summary>
    Protected Friend Sub ChangeCaption(ByVal Anno As String, ByVal Numero As String)
        If IDDoc = -1 Then
            If ChildType = ChildTypes.Fattura OrElse ChildType = ChildTypes.Dichiarazione Then
                Me.Text = String.Format("Nuova " & Me.DocName & " {0}-{1}", Numero, Anno)
            Else
                Me.Text = String.Format("Nuovo " & Me.DocName & " {0}-{1}", Numero, Anno)
            End If
        Else
            Me.Text = String.Format("{0} {1}-{2}", Me.DocName, Numero, Anno)
        End If
    End Sub

    ''' <summary>
    ''' Has the shape of Image.GetThumbnailImageAbort; returning False never asks to stop.
    ''' </summary>
    Protected Friend Function ThumbnailCallback() As Boolean
        Return False
    End Function

    Private Sub FormDoc_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Keeps the combo in step with documents opened or closed meanwhile; RaiseActivated in the
        ' base form reaches this too.
        ReloadDocList()
    End Sub

    Protected Friend Sub CopyRows()
        ' Committing both edits first puts a tick just made in the grid into the table before
        ' GetSelectedRows filters on it.
        DataGridViewDefault.EndEdit()
        CMRighe.EndCurrentEdit()
        WaitCursor(True)
        ' The placeholder item is plain text, not an ObjectText, so with no document open nothing
        ' is copied.
        Dim OT As ObjectText = TryCast(Me.ToolStripButtonComboDocs.SelectedItem, ObjectText)
        If OT IsNot Nothing Then
            Dim FD As FormDoc = TryCast(OT.Value, FormDoc)
            If FD IsNot Nothing Then
                Dim drListino() As DataRow = GetSelectedRows()
                If drListino IsNot Nothing AndAlso drListino.Length > 0 Then
                    ' StopDuplicate is False when copying into this same document and True for any
                    ' other.
                    If FD Is Me Then
                        FD.AddListinoRows(drListino, False)
                    Else
                        FD.AddListinoRows(drListino, True)
                    End If
                    FD.Select()
                Else
                    GeneralMsg("Nessuna riga selezionata")
                End If
            End If
        End If
        WaitCursor(False)
    End Sub

    Private Function GetSelectedRows() As DataRow()
        Dim dr() As DataRow = Nothing
        ' Table 1 of DSDoc holds the document rows; an empty result is reported by CopyRows as no
        ' selection.
        dr = DataDoc.DSDoc.Tables(1).Select("Seleziona=True")
        Return dr
    End Function

    Private Sub ReloadDocList()
        OpenDocs = frmMain.GetOpenDocuments(Me, True)
        ' The old text is saved before clearing and put back after refilling; if the combo is left
        ' empty, the first item is chosen.
        Dim SelectedText As String = ""

        'Salvo l'item selezionato
        SelectedText = ToolStripButtonComboDocs.Text

        'Pulisco
        ToolStripButtonComboDocs.Items.Clear()

        If OpenDocs.Count = 0 Then
            ToolStripButtonComboDocs.Items.Add("Nessun documento aperto")
            ToolStripButtonComboDocs.SelectedIndex = 0
        Else
            For Each obj As Object In OpenDocs
                ToolStripButtonComboDocs.Items.Add(obj)
            Next
            'Ripristino l'item selezionato
            ToolStripButtonComboDocs.Text = SelectedText
            If ToolStripButtonComboDocs.Text = "" Then
                ToolStripButtonComboDocs.SelectedIndex = 0
            End If
        End If
    End Sub

    Protected Friend Sub InvertiSelezione()
        For Each dr As DataRow In DataDoc.DSDoc.Tables(1).Rows
            ' Flips each row's tick, so selected rows become unselected and the rest selected.
            dr("Seleziona") = Not CBool(dr("Seleziona"))
        Next
    End Sub

    Protected Friend Sub SelDeselAll()
        ' Static keeps its value between calls on this form, so calls alternate select all and
        ' deselect all, starting with select all, whatever the ticks are now.
        Static SelDesel As Boolean = False
        SelDesel = Not SelDesel
        For Each dr As DataRow In DataDoc.DSDoc.Tables(1).Rows
            dr("Seleziona") = SelDesel
        Next
    End Sub
End Class
