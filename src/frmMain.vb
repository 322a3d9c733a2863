' Main MDI window of the program. It paints a gradient behind the MDI area and opens document,
' list, customer and price-list forms as tabbed children. It wires each child's DuplicateDocument,
' ClienteChanged and OpenDocument events back to its own handlers, so an action in one child can
' open, focus or refresh others. Closed, Activated and MdiChildActivate work together to show the
' status bar when no child is open and the tab strip otherwise. Menu and tabs stay disabled until
' Shown has run the data import and the database check. CloseAll closes the children one at a time
' and, on exit, releases the two shared connections.
Imports MdiTabStrip.MdiTabStrip

Public Class frmMain

    ''' <summary>
    ''' Set by ChildForm_Closed when the last child closes while MdiChildren still counts it, so the
    ''' MdiChildActivate that follows leaves the status bar shown instead of recomputing from MdiChildren.
    ''' </summary>
    Dim ChildClosing As Boolean = False

    ''' <summary>
    ''' The child whose Activated was raised last, so ActivateShownChild can tell a child brought
    ''' forward without it.
    ''' </summary>
    Dim ChildActivated As Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent so the loop sees the controls it created; the MdiClient
        ' found here gets the gradient painting and the repaint on resize.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is MdiClient Then
                AddHandler ctrl.Paint, AddressOf PaintClientBG
                AddHandler ctrl.SizeChanged, AddressOf SizeClientBG
            End If
        Next

        'Add any initialization after the InitializeComponent() call
    End Sub

    Protected Sub SizeClientBG(ByVal sender As Object, ByVal e As EventArgs)

        ' The gradient spans the whole client rectangle, so a resize changes every pixel of it;
        ' repainting only the newly exposed strip would leave bands drawn for the old size.
        CType(sender, MdiClient).Invalidate()

    End Sub

    Protected Sub PaintClientBG(ByVal sender As Object, ByVal e As PaintEventArgs)

        Dim mdi As MdiClient = CType(sender, MdiClient)
        ' Widens the clip from the invalidated area to the full client area, so the gradient is
        ' always drawn whole and stays continuous.
        e.Graphics.Clip = New Region(mdi.ClientRectangle)
        ' A 45-degree angle runs the blend diagonally from BackColorMDI1 to BackColorMDI2; False
        ' keeps the angle unscaled by the rectangle's shape.
        Dim b As New Drawing2D.LinearGradientBrush(mdi.ClientRectangle, Tema.BackColorMDI1, Tema.BackColorMDI2, 45, False)
        e.Graphics.FillRectangle(b, mdi.ClientRectangle)

        b.Dispose()

    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Children are closed before the main form; Me.Close then raises FormClosed, which runs
        ' CloseAll again and ends the application.
        CloseAll()
        Me.Close()

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any children still open are closed and the connections released before Application.Exit
        ' ends the message loop.
        CloseAll()
        Application.Exit()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MDTS.BackColor = Tema.BackColorMDI2
        Me.MDTS.ActiveTabColor = Tema.BackColorMDI2
        Me.MDTS.InactiveTabColor = Tema.BackColorMDI1
        Me.MDTS.MouseOverTabColor = Tema.BackColorMDI2
        Me.Status.BackColor = Tema.BackColorMDI2
        Me.MainMenu.BackColor = Tema.BackColorMDI2

        Me.stlMsg.Text = "Pronto"
        ShowDefaultPrinter()
        ' Menu and tab strip stay disabled until frmMain_Shown has finished the import and the
        ' database update, so no child can be opened before then.
        Me.MDTS.Enabled = False
        Me.MainMenu.Enabled = False
    End Sub

    Private Sub CloseAll(Optional ByVal ReleaseConnections As Boolean = True)
        ' The flag is reset before the loop. If it is True after a Close, the loop stops with
        ' children still open and the connections are left untouched.
        CloseAbort = False
        While Me.MdiChildren.Length > 0
            ' Always closes index 0 and reads MdiChildren again on each pass, because a closed
            ' child leaves the array and the remaining ones shift down.
            Me.MdiChildren(0).Close()
            If CloseAbort Then Exit Sub
        End While

        ' Connections are released only after every child has closed, and only when the program
        ' ends. They are set to Nothing, so a second call, such as from FormClosed after the menu
        ' exit, skips them.
        If Not ReleaseConnections Then Exit Sub
        If cnnGespre IsNot Nothing Then
            ' Close is called only on a connection that is not already closed; Dispose follows in
            ' either case.
            If cnnGespre.State <> ConnectionState.Closed Then cnnGespre.Close()
            cnnGespre.Dispose()
            cnnGespre = Nothing
        End If

        If cnnListino IsNot Nothing Then
            If cnnListino.State <> ConnectionState.Closed Then cnnListino.Close()
            cnnListino.Dispose()
            cnnListino = Nothing
        End If

    End Sub

    Private Sub OpzioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpzioniToolStripMenuItem.Click
        Dim objOpz As New frmOpzioni
        objOpz.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        objOpz.Dispose()

    End Sub

    Private Sub stlStampante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub ShowDefaultPrinter()
    End Sub

    Private Sub ClientiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientiToolStripMenuItem.Click
        Dim F As frmClienti = CType(ShowChildOneInstance(GetType(frmClienti)), frmClienti)
        ' The form may be an existing instance that already carries this handler. Removing first
        ' (a no-op when none is attached) keeps exactly one ChangeClienti subscription.
        RemoveHandler F.ClienteChanged, AddressOf ChangeClienti
        AddHandler F.ClienteChanged, AddressOf ChangeClienti
    End Sub

    Private Sub PreventiviToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreventiviToolStripMenuItem1.Click
        ' An id of -1 tells OpenDocument to create a blank document instead of searching for an
        ' open one.
        OpenDocument(-1, ChildTypes.Preventivo)
    End Sub

    Private Sub DeregistraGespreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeregistraGespreToolStripMenuItem.Click
        If MessageBox.Show("Sei sicuro di voler de-registrare Gespre ?" & vbCrLf & "(Al prossimo riavvio l'applicazione chiederà di essere riattivato).", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletes the key file in the startup folder and then exits. An IO error shows its
                ' message and the application keeps running.
                System.IO.File.Delete(Application.StartupPath & "\Gespre30.key")
                GeneralMsg("Gespre de-registrato. al prossimo riavvio l'applicazione chiederà di essere riattivato.")
                Application.Exit()
            Catch ex As Exception
                GeneralMsg(ex.Message)
            End Try
        End If
    End Sub

    Private Sub FoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FoToolStripMenuItem.Click
        Dim a_frmAziende As New AziendaForm
        a_frmAziende.ShowDialog()
    End Sub

    Private Sub ApriListinoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriListinoToolStripMenuItem.Click

        Dim f_frmListino As New frmListino
        ' A new price-list child is made on every click, so several can be open at once; the
        ' update below has to collect them all.
        ShowChild(f_frmListino)

    End Sub

    Private Sub AggiornaListinoValnoNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaListinoValnoNoToolStripMenuItem.Click

        Dim ok As Boolean = False

        ' The update runs only when no price-list tab is open. It either finds none, or the user
        ' agrees to close every one first; on No nothing happens.
        Dim arrListFrms As ArrayList = GetOpenListiniValnono()

        If arrListFrms.Count = 0 Then
            ok = True
        Else
            If MessageBox.Show("Per proseguire con l'aggiornamento è necessario chiudere le schede Listino aperte. Chiudo le schede listino e proseguo ?", "Avviso", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                For Each ot As ObjectText In arrListFrms
                    Dim frm As frmListino = CType(ot.Value, frmListino)
                    frm.Close()
                Next
                ok = True
            End If
        End If

        If ok Then
            Dim frm As New UpdValnono
            frm.ShowDialog()

        End If

    End Sub

    Private Sub OpenNewDocument(ByVal DocType As ChildTypes)

        Try
            Dim CurrentNewChild As FormDoc = Nothing
            ' An id of -1 makes a blank document. For an unknown type GetDocForm returns Nothing,
            ' ShowChild then fails, and the Catch shows the message instead.
            CurrentNewChild = GetDocForm(DocType, -1)

            ShowChild(CurrentNewChild)

            ' Every document form gets these two handlers, so a new one can itself be duplicated
            ' or converted, and can tell other documents about a customer change.
            AddHandler CurrentNewChild.DuplicateDocument, AddressOf DuplicateDocument
            AddHandler CurrentNewChild.ClienteChanged, AddressOf ChangeClienti

        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try

    End Sub

    Private Sub ShowChild(ByVal ChildForm As FormChild)

        ChildForm.MdiParent = Me
        ' Handlers are attached before Show so that the first Activated is already recorded in
        ' ChildActivated and the first close updates the bars.
        AddHandler ChildForm.Closed, AddressOf ChildForm_Closed
        AddHandler ChildForm.Activated, Sub(s, e) ChildActivated = s
        ChildForm.Show()
    End Sub

    Private Sub frmMain_MaximizedBoundsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximizedBoundsChanged
    End Sub

    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' Runs before the visibility check so a child brought forward without Activated gets it.
        ActivateShownChild()
        If ChildClosing Then
            ChildClosing = False
        Else
            ' Decided from the live child count, except right after ChildForm_Closed handled the
            ' last tab; there the closing form would still count as one and bring the tab strip
            ' back.
            If Me.MdiChildren.Length = 0 Then
                Me.Status.Visible = True
                Me.MDTS.Visible = False
            Else
                Me.Status.Visible = False
                Me.MDTS.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mono raises a child's Activated again only when no control of its own kept the focus, and
    ''' brings the next tab forward after a close without MdiChildActivate: the child shown gets
    ''' Activated here when it was not the last to get it.
    ''' </summary>
    Private Sub ActivateShownChild()
        ' Compared by reference. With no active child nothing happens, and a child already
        ' recorded as last activated is not raised twice.
        If Me.ActiveMdiChild IsNot Nothing AndAlso Me.ActiveMdiChild IsNot ChildActivated Then CType(Me.ActiveMdiChild, FormChild).RaiseActivated()
    End Sub

    ''' <summary>
    ''' The closing form may still count in MdiChildren here (.NET) or be gone already (Mono), so
    ''' it was the last tab when no other child is left.
    ''' </summary>
    Private Sub ChildForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivateShownChild()
        ' All returns True on an empty array, which covers Mono dropping the form first. For
        ' example, closing A with {A,B} open gives False and the tabs stay. With only {A} on .NET
        ' it gives True and sets ChildClosing to True. With {} on Mono it gives True, and
        ' ChildClosing stays False.
        If Me.MdiChildren.All(Function(c) c Is sender) Then 'Last Child Form
            Me.Status.Visible = True
            Me.MDTS.Visible = False
            ' Mono raises no MdiChildActivate after the last child, which it has already dropped.
            Me.ChildClosing = Me.MdiChildren.Contains(sender)
        Else
            Me.Status.Visible = False
            Me.MDTS.Visible = True
        End If

    End Sub

    Private Sub ListaPreventiviToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaPreventiviToolStripMenuItem.Click
        Dim frmChild As Form = ShowChildOneInstance(GetType(frmPreventiviList))
        Dim frmL As FormDocList = CType(frmChild, FormDocList)
        ' Same remove-then-add pattern as the customer form, so a double-click in the list opens
        ' or focuses the document only once.
        RemoveHandler frmL.OpenDocument, AddressOf OpenDocument
        AddHandler frmL.OpenDocument, AddressOf OpenDocument
    End Sub

    ''' <summary>
    ''' Returns the highest sequence among open documents of fDoc's ChildType whose first four
    ''' characters, read as an integer, equal AnnoTest; fDoc itself is included if open. It returns
    ''' 0 when none match. For example, Numbers "00050012", "00050007" and "00060099" with AnnoTest
    ''' 5 give 12.
    ''' </summary>
    Friend Function GetLastNumberOpenDocument(ByVal fDoc As FormDoc, ByVal AnnoTest As Integer) As Integer
        Dim StrNum As String = ""
        Dim LastNum As Integer = 0
        Dim AnnoTestNum As Integer = 0

        For Each childForm As Form In Me.MdiChildren
            Dim fd As FormDoc = TryCast(childForm, FormDoc)
            If fd IsNot Nothing Then
                If fd.ChildType = fDoc.ChildType Then
                    StrNum = fd.Number
                    ' The rest of Number after four characters is the sequence. A Number of four
                    ' characters or fewer, or one with non-digits, makes CInt or Substring throw
                    ' to the caller.
                    AnnoTestNum = CInt(StrNum.Substring(4))
                    If CInt(StrNum.Substring(0, 4)) = AnnoTest Then
                        If AnnoTestNum > LastNum Then LastNum = AnnoTestNum
                    End If
                End If
            End If
        Next

        Return LastNum
    End Function

    Private Sub OpenDocument(ByVal idDoc As Integer, ByVal DocType As ChildTypes)
        If idDoc = -1 Then
            OpenNewDocument(DocType)
        Else
            Dim CurrentDocForm As FormDoc = Nothing
            ' Only children of the requested ChildType are cast to FormDoc and compared on IDDoc;
            ' a match is activated and the search stops.
            For Each forms As FormChild In Me.MdiChildren
                If forms.ChildType = DocType Then
                    CurrentDocForm = CType(forms, FormDoc)
                    If CurrentDocForm.IDDoc = idDoc Then
                        CurrentDocForm.Activate()
                        Exit For
                    Else
                        ' The reference is cleared on each miss, so after the loop it is
                        ' non-Nothing only when a matching form was found and activated.
                        CurrentDocForm = Nothing
                    End If
                End If
            Next

            If CurrentDocForm Is Nothing OrElse CurrentDocForm.IDDoc <> idDoc Then
                ' No open form shows this id, so a new one loads it by id and is wired like any
                ' other document.
                CurrentDocForm = GetDocForm(DocType, idDoc)
                ShowChild(CurrentDocForm)
                AddHandler CurrentDocForm.DuplicateDocument, AddressOf DuplicateDocument
                AddHandler CurrentDocForm.ClienteChanged, AddressOf ChangeClienti   'Handles event when ClienteID is changing (Forms opened before change makes client re-bind the cliente)

                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' Every open document except the one that raised the change re-binds its customer data. When
    ''' FormC is the customer form, which is not checked as a FormDoc, all documents re-bind.
    ''' </summary>
    Private Sub ChangeClienti(ByVal FormC As FormChild)

        Dim CurrentDocForm As FormDoc = Nothing
        For Each forms As FormChild In Me.MdiChildren
            ' TryCast skips children that are not document forms, such as lists and price lists.
            CurrentDocForm = TryCast(forms, FormDoc)
            If CurrentDocForm IsNot Nothing Then
                If CurrentDocForm IsNot FormC Then
                    CurrentDocForm.RebindCliente()
                End If
            End If
        Next

    End Sub

    Private Sub DuplicateDocument(ByVal DS As DataSet, ByVal SourceDocType As ChildTypes, ByVal DestinationDocType As ChildTypes)

        Dim strMsg As String = ""
        Dim CurrentNewChild As FormDoc = Nothing
        ' The same type means a plain copy built from the dataset; a different type means a
        ' conversion, whose question depends on the source and destination pair.
        If SourceDocType = DestinationDocType Then  'ok duplication
            strMsg = "Vuoi duplicare questo documento?"
            If MessageBox.Show(strMsg & vbCrLf & "(N.B. i dati non ancora salvati non saranno copiati.)", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CurrentNewChild = GetDocForm(SourceDocType, DS)
            End If
        Else
            If SourceDocType = ChildTypes.Preventivo And DestinationDocType = ChildTypes.Fattura Then
                strMsg = "Vuoi creare una nuova fattura utilizzando i dati di questo preventivo?"
            ElseIf SourceDocType = ChildTypes.Preventivo And DestinationDocType = ChildTypes.Dichiarazione Then
                strMsg = "Vuoi creare una nuova dichiarazione utilizzando i dati di questo preventivo?"
            ElseIf SourceDocType = ChildTypes.Dichiarazione And DestinationDocType = ChildTypes.Preventivo Then
                strMsg = "Vuoi creare un nuovo preventivo utilizzando i dati di questa dichiarazione?"
            ElseIf SourceDocType = ChildTypes.Dichiarazione And DestinationDocType = ChildTypes.Fattura Then
                strMsg = "Vuoi creare una nuova fattura utilizzando i dati di questa dichiarazione?"
            ElseIf SourceDocType = ChildTypes.Fattura And DestinationDocType = ChildTypes.Preventivo Then
                strMsg = "Vuoi creare un nuovo preventivo utilizzando i dati di questa fattura?"
            ElseIf SourceDocType = ChildTypes.Fattura And DestinationDocType = ChildTypes.Dichiarazione Then
                strMsg = "Vuoi creare una nuova dichiarazione utilizzando i dati di questa fattura?"
            End If

            If MessageBox.Show(strMsg & vbCrLf & "(N.B. i dati non ancora salvati non saranno copiati.)", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CurrentNewChild = GetDocForm(SourceDocType, DestinationDocType, DS)
            End If
        End If

        ' Nothing is shown when the user answered No or the pair has no conversion.
        If CurrentNewChild IsNot Nothing Then
            ShowChild(CurrentNewChild)
            AddHandler CurrentNewChild.DuplicateDocument, AddressOf DuplicateDocument
            AddHandler CurrentNewChild.ClienteChanged, AddressOf ChangeClienti   'Handles event when ClienteID is changing (Forms opened before change makes client re-bind the cliente)
        End If

    End Sub

    ''' <summary>
    ''' Maps the type to the matching form built from a record id, where -1 means blank. Any other
    ''' type returns Nothing, which callers must tolerate.
    ''' </summary>
    Private Function GetDocForm(ByVal DocType As ChildTypes, ByVal idDoc As Integer) As FormDoc
        Select Case DocType
            Case ChildTypes.Dichiarazione
                Return New frmDichiarazione(idDoc)
            Case ChildTypes.Fattura
                Return New frmFattura(idDoc)
            Case ChildTypes.Preventivo
                Return New frmPreventivo(idDoc)
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' The DataSet is cast to the typed dataset for that type; a dataset of another kind makes
    ''' CType throw InvalidCastException.
    ''' </summary>
    Private Function GetDocForm(ByVal DocType As ChildTypes, ByVal DS As DataSet) As FormDoc
        Select Case DocType
            Case ChildTypes.Dichiarazione
                Return New frmDichiarazione(CType(DS, DSDich))
            Case ChildTypes.Fattura
                Return New frmFattura(CType(DS, DSFattura))
            Case ChildTypes.Preventivo
                Return New frmPreventivo(CType(DS, DSPreventivo))
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The destination picks the form class, and the source picks which typed-dataset constructor
    ''' it uses. For example, Preventivo to Fattura builds New frmFattura(CType(DS, DSPreventivo)).
    ''' Pairs of the same type return Nothing, because copies go through the two-argument overload.
    ''' </summary>
    Private Function GetDocForm(ByVal SourceDocType As ChildTypes, ByVal DestinationDocType As ChildTypes, ByVal DS As DataSet) As FormDoc

        Select Case DestinationDocType
            Case ChildTypes.Dichiarazione
                Select Case SourceDocType
                    Case ChildTypes.Dichiarazione
                        Return Nothing
                    Case ChildTypes.Fattura
                        Return New frmDichiarazione(CType(DS, DSFattura))
                    Case ChildTypes.Preventivo
                        Return New frmDichiarazione(CType(DS, DSPreventivo))
                    Case Else
                        Return Nothing
                End Select
            Case ChildTypes.Fattura
                Select Case SourceDocType
                    Case ChildTypes.Dichiarazione
                        Return New frmFattura(CType(DS, DSDich))
                    Case ChildTypes.Fattura
                        Return Nothing
                    Case ChildTypes.Preventivo
                        Return New frmFattura(CType(DS, DSPreventivo))
                    Case Else
                        Return Nothing
                End Select
            Case ChildTypes.Preventivo
                Select Case SourceDocType
                    Case ChildTypes.Dichiarazione
                        Return New frmPreventivo(CType(DS, DSDich))
                    Case ChildTypes.Fattura
                        Return New frmPreventivo(CType(DS, DSFattura))
                    Case ChildTypes.Preventivo
                        Return Nothing
                    Case Else
                        Return Nothing
                End Select
            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Stops at the first FormDoc child; list, customer and price-list forms do not count as
    ''' documents.
    ''' </summary>
    Function IsAnyDocumentOpen() As Boolean

        Dim toRet As Boolean = False
        Dim CurrentDocForm As FormDoc = Nothing
        For Each forma As Form In Me.MdiChildren
            CurrentDocForm = TryCast(forma, FormDoc)
            If CurrentDocForm IsNot Nothing Then
                toRet = True
                Exit For
            End If
        Next

        Return toRet
    End Function

    ''' <summary>
    ''' Collects each open price-list tab whose DialogResult is still None, paired with its caption,
    ''' for AggiornaListinoValnoNo to close.
    ''' </summary>
    Function GetOpenListiniValnono() As ArrayList

        Dim ArrInfo As New ArrayList
        For Each forma As Form In Me.MdiChildren
            Dim fc As FormChild = TryCast(forma, FormChild)
            If fc IsNot Nothing Then
                If fc.ChildType = ChildTypes.ListinoValnono Then
                    ' The cast relies on every child with ChildType ListinoValnono being a
                    ' frmListino.
                    Dim frm As frmListino = CType(fc, frmListino)
                    If frm.DialogResult = Windows.Forms.DialogResult.None Then
                        ArrInfo.Add(New ObjectText(frm, frm.Text))
                    End If
                End If
            End If
        Next

        Return ArrInfo

    End Function

    ''' <summary>
    ''' Lists the other open documents, leaving out the caller, each paired with its window caption.
    ''' </summary>
    Function GetOpenDocuments(ByVal CallingForm As Form) As ArrayList

        Dim ArrInfo As New ArrayList
        For Each forma As Form In Me.MdiChildren
            If forma IsNot CallingForm Then
                Dim fdoc As FormDoc = TryCast(forma, FormDoc)
                If fdoc IsNot Nothing Then
                    If fdoc.DialogResult = Windows.Forms.DialogResult.None Then
                        ArrInfo.Add(New ObjectText(fdoc, fdoc.Text))
                    End If
                End If
            End If
        Next

        Return ArrInfo
    End Function
    ''' <summary>
    ''' Like the overload above, but the caller is kept in the list, labelled "Questo documento"
    ''' instead of its caption.
    ''' </summary>
    Function GetOpenDocuments(ByVal CallingForm As Form, ByVal IncludeSelf As Boolean) As ArrayList

        Dim ArrInfo As New ArrayList
        For Each forma As Form In Me.MdiChildren
            Dim fdoc As FormDoc = TryCast(forma, FormDoc)
            If fdoc IsNot Nothing Then
                If fdoc.DialogResult = Windows.Forms.DialogResult.None Then
                    If forma Is CallingForm Then
                        ArrInfo.Add(New ObjectText(fdoc, "Questo documento"))
                    Else
                        ArrInfo.Add(New ObjectText(fdoc, fdoc.Text))
                    End If
                End If
            End If
        Next

        Return ArrInfo

    End Function

    Function ShowChildOneInstance(ByVal frmClass As Type) As Form
        Dim toRet As Form = Nothing

        For Each chld As Form In Me.MdiChildren
            ' GetType Is matches the exact class only, so a subclass is not reused; if several
            ' match, the last one in MdiChildren wins.
            If chld.GetType Is frmClass Then toRet = chld
        Next

        If toRet Is Nothing Then
            ' Built through the parameterless constructor and wired exactly as ShowChild does, so
            ' the bar toggling and ActivateShownChild work for single-instance forms too.
            toRet = CType(Activator.CreateInstance(frmClass), Form)
            toRet.MdiParent = Me
            AddHandler toRet.Closed, AddressOf ChildForm_Closed
            AddHandler toRet.Activated, Sub(s, e) ChildActivated = s
            toRet.Show()
        Else
            ' A minimized instance is restored before Activate so that reusing it actually brings
            ' it into view.
            If toRet.WindowState = FormWindowState.Minimized Then toRet.WindowState = FormWindowState.Normal
            toRet.Activate()
        End If

        Return toRet
    End Function

    Private Sub ListaDichiarazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDichiarazioniToolStripMenuItem.Click
        ' Single-instance list of dichiarazioni, wired once to OpenDocument like the quote list.
        Dim frmChild As Form = ShowChildOneInstance(GetType(frmDichList))
        Dim frmL As FormDocList = CType(frmChild, FormDocList)
        RemoveHandler frmL.OpenDocument, AddressOf OpenDocument
        AddHandler frmL.OpenDocument, AddressOf OpenDocument
    End Sub

    Private Sub NuovaDichiarazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovaDichiarazioneToolStripMenuItem.Click
        OpenDocument(-1, ChildTypes.Dichiarazione)
    End Sub

    Private Sub ChiudiTuttoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiTuttoToolStripMenuItem.Click
        ' Only the children are closed; connections stay open because the program keeps running.
        Me.CloseAll(False)
    End Sub

    Private Sub EsciToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' Children and connections are released before Application.Exit, and FormClosed's second
        ' CloseAll finds the connections already set to Nothing.
        CloseAll()
        Application.Exit()
    End Sub

    Private Sub ListaFattureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaFattureToolStripMenuItem.Click
        ' Single-instance invoice list, wired to OpenDocument with the same remove-then-add
        ' pattern.
        Dim frmChild As Form = ShowChildOneInstance(GetType(frmFattureList))
        Dim frmL As FormDocList = CType(frmChild, FormDocList)
        RemoveHandler frmL.OpenDocument, AddressOf OpenDocument
        AddHandler frmL.OpenDocument, AddressOf OpenDocument
    End Sub

    Private Sub NuovaFatturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovaFatturaToolStripMenuItem.Click
        OpenDocument(-1, ChildTypes.Fattura)
    End Sub

    Private Sub GespreSuInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GespreSuInternetToolStripMenuItem.Click
        MainMod.OpenSitoGespre("")
    End Sub

    Private Sub InformazioniSuGespre3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniSuGespre3ToolStripMenuItem.Click
        Dim f As New frmSplash(1)
        f.ShowDialog()
    End Sub

    Private Sub ProvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Displays the current culture.
        MessageBox.Show(String.Format("CurrentCulture is {0}.", _
            Globalization.CultureInfo.CurrentCulture.Name))

        ' Changes the current culture to the Italian culture in Italy.
        System.Threading.Thread.CurrentThread.CurrentCulture = _
           New System.Globalization.CultureInfo("it-IT", False)

        ' Displays the name of the new current culture.
        MessageBox.Show(String.Format("CurrentCulture is now {0}.", _
           Globalization.CultureInfo.CurrentCulture.Name))


        ' Displays the current UI culture.
        MessageBox.Show(String.Format("CurrentUICulture is {0}.", _
           Globalization.CultureInfo.CurrentUICulture.Name))

        ' Changes the current UI culture to Italian (Italy).
        System.Threading.Thread.CurrentThread.CurrentUICulture = _
           New System.Globalization.CultureInfo("it-IT", False)

        ' Displays the name of the new current UI culture.
        MessageBox.Show(String.Format("CurrentUICulture is now {0}.", _
           Globalization.CultureInfo.CurrentUICulture.Name))

    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'COPIATURA DATI DA GESPRE3
        Dim CopyG3 As New CopyDataFromG3
        ' Runs once the window is visible. The import happens only when the check finds the older
        ' program, then the database release check runs, and only afterwards are menu and tabs
        ' enabled.
        If CopyG3.CheckExistGespre3 Then
            If CopyG3.CopyData Then
                GeneralMsg("Dati copiati con successo.")
            Else
                GeneralMsg("I dati NON sono stati copiati: problemi di importazione.")
            End If
        End If
        CopyG3.Close()
        CopyG3 = Nothing
        'COPIATURA DATI DA GESPRE3

        'AGGIORNAMENTO RELEASE DB
        Dim at_release As New UpdateRelease
        at_release.CheckDB()
        at_release = Nothing
        'AGGIORNAMENTO RELEASE DB


        Me.MDTS.Enabled = True
        Me.MainMenu.Enabled = True
    End Sub

    Private Sub ImportaDatiDaGespre3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportaDatiDaGespre3ToolStripMenuItem.Click
        Dim CopyG3 As New CopyDataFromG3
        ' Importing requires the current archive to be empty. An empty file name means no file was
        ' chosen and nothing is copied, and a failed CopyData shows no message here.
        If Not CopyG3.Gespre4ISEmpty Then
            GeneralMsg("Per importare i dati da Gespre 3 è necessario che Gespre 4 non abbia nessun dato in archivio. Per procedere, cancellare prima tutti i clienti,preventivi,fatture e dichiarazioni in Gespre 4.")
        Else
            If CopyG3.GetG3FileName <> "" Then
                If CopyG3.CopyData Then
                    GeneralMsg("Dati copiati con successo.")
                End If
            End If
        End If
        CopyG3.Close()
        CopyG3 = Nothing
    End Sub
End Class
