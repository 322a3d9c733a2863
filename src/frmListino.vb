' Loads price-list entries into a grid, filtered by sector, category, search text and discount and
' markup percentages, and lets the user tick rows, print one row or all rows, and copy ticked rows
' into an open document form. GoTrova fills dsL and dTL through DataListino.Refill and binds them
' through BindingSourceList. The printing, inversion and copy handlers then read that same data.
' Percentages and checkbox states are read from CfgValues in the constructor and written back when
' the form closes. CellFormatting loads each image file and stores its full path in the cell Tag,
' which the click preview and single-row print read back.
Imports System.IO
Public Class frmListino
  Dim DataListino As New ListinoData
#Region "Private"
  Private CurrentImage As Image
  Private StatusMsg As String = "Pronto"
  ''' <summary>
  ''' dsL and dTL stay Nothing until the first search, which is why GetSelectedRows checks dTL
  ''' before filtering.
  ''' </summary>
  Private dsL As DSListino
  Private dTL As DSListino.ListinoDataTable
  ''' <summary>
  ''' Refreshed by ReloadDocList every time the form is activated.
  ''' </summary>
  Private OpenDocs As ArrayList
  ''' <summary>
  ''' Read only by dgv_KeyPress to decide whether the grid swallows a typed character.
  ''' </summary>
  Private KeyDownHandled As Boolean
#End Region
#Region "Public"
  ''' <summary>
  ''' Exposes the image checkbox; tsbStampaAll reads it to choose the report with pictures.
  ''' </summary>
  Public Property CheckImage() As Boolean
    Get
      Return chkImg.Checked
    End Get
    Set(ByVal value As Boolean)
      chkImg.Checked = value
    End Set
  End Property
#End Region
#Region "All Click"
  ''' <summary>
  ''' Attached by the constructor to the form's controls and their direct children, so a click on
  ''' any of them hides the preview picture box and drops its image.
  ''' </summary>
  Private Sub AllClicks(ByVal sender As Object, ByVal e As EventArgs)
    pcb.Visible = False
    pcb.Image = Nothing
  End Sub
#End Region
#Region "Trova"
  Private Sub GoTrova()
    WaitCursor(True)

    stlMsg.Text = "Caricamento voci di listino..."
    ' The grid is detached and repainted empty before the refill, so stale rows are not shown
    ' while the new data loads.
    dgv.DataSource = Nothing
    dgv.Refresh()

    ' Refill receives the unique discount and markup percentages, the selected sector and category
    ' ids and the trimmed search text, and returns a new dataset.
    dsL = DataListino.Refill(prcSconto.UniquePercent(Percentage.TypePercentUnion.DISCOUNT), prcRicarico.UniquePercent(Percentage.TypePercentUnion.RECHARGE), _
                             DeltaLib.CmbSelectedValue(Me.cmbSettori), DeltaLib.CmbSelectedValue(Me.cmbCategorie), Me.txtCerca.Text.Trim)
    dTL = dsL.Listino
    Me.BindingSourceList.DataSource = dsL
    ' Binding by table name through the shared BindingSourceList lets ChangeGridLayout rebind the
    ' same source later.
    Me.BindingSourceList.DataMember = dTL.TableName

    dgv.DataSource = BindingSourceList

    ' "#,0" adds the current culture's group separator; for example, 1234 rows give "1,234" under
    ' an English culture.
    Me.StatusMsg = dTL.Rows.Count.ToString("#,0") & " Articoli trovati "

    ' The toolbar is enabled only when the search finds rows, so its print and copy buttons start
    ' from a non-empty result.
    If dTL.Rows.Count > 0 Then
      Me.TStrip.Enabled = True
      dgv.Focus()
    Else
      Me.TStrip.Enabled = False

    End If
    Me.stlMsg.Text = Me.StatusMsg
    WaitCursor(False)
  End Sub
#End Region

#Region "costruttori"
  Public Sub New()
    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()
    Me.ChildType = ChildTypes.ListinoValnono
    Me.DataGridViewDefault = dgv
    Dim myDataGridViewCellStyle As New DataGridViewCellStyle()
    ' Impostare le proprietà di stile a livello di codice.
    myDataGridViewCellStyle.NullValue = New Bitmap(1, 1)
    myDataGridViewCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    ' A blank NullValue shows empty image cells as blank instead of the default missing-image
    ' icon (Mono paints its icon for any empty cell, so CellFormatting hands the blank one on).
    dgv.Columns("Immagine").DefaultCellStyle = myDataGridViewCellStyle
    ' With automatic columns off, the grid keeps its designer columns, so names such as
    ' "Immagine", "Codice" and "Ricalcolato" must exist there.
    dgv.AutoGenerateColumns = False
    ' Inserire qui il codice dell'inizializzazione aggiuntivo. 
    DeltaLib.FillCombo(Me.cmbSettori, "SELECT ID,Descrizione, Sorting " & _
            " FROM Gruppi WHERE Genitore = 0" & _
            " UNION SELECT NULL,' < Tutti i Settori > ', 0 FROM Gruppi ORDER BY Sorting ", "Descrizione", _
            "ID", cnnListino)
    DeltaLib.FillCombo(Me.cmbCategorie, "SELECT ID, Descrizione FROM Gruppi WHERE Genitore > 0" & _
            " UNION SELECT 0, ' < Tutte le Categorie > ' FROM Gruppi ORDER BY Descrizione", _
            "Descrizione", "ID", cnnListino)

    ' Indices 0 and 1 hold the two discounts and 2 and 3 the two markups; FormClosed writes them
    ' back in the same order.
    Dim prcRic(4) As Decimal
    prcRic = CfgValues.ScontoRicarico
    prcSconto.Percentuale1 = prcRic(0)
    prcSconto.Percentuale2 = prcRic(1)
    prcRicarico.Percentuale1 = prcRic(2)
    prcRicarico.Percentuale2 = prcRic(3)
    chkImg.Checked = CfgValues.GetValueBoolean("ShowImages", False)
    chkCopyScontieRic.Checked = CfgValues.GetValueBoolean("CopyScontieRic", False)
    ' Only two levels of controls get the click handler; controls nested deeper do not hide the
    ' preview.
    For Each c As Control In Me.Controls
      AddHandler c.Click, AddressOf AllClicks
      If c.HasChildren Then
        For Each cc As Control In c.Controls
          AddHandler cc.Click, AddressOf AllClicks
        Next
      End If
    Next
    Me.TStrip.Enabled = False
    ' Applies the image setting just loaded from configuration.
    ChangeGridLayout()
  End Sub
  Private Sub frmListino_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    stlMsg.Text = Me.StatusMsg
    ' Runs on every activation, so documents opened while this form was in the background appear
    ' in cmbDocs.
    stlListino.Text = DataListino.GetNumListino()
    ReloadDocList()
  End Sub
  Private Sub frmListino_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    ' The array order must match the indices the constructor reads.
    CfgValues.ScontoRicarico = New Decimal() {prcSconto.Percentuale1, prcSconto.Percentuale2, _
                                              prcRicarico.Percentuale1, _
                                              prcRicarico.Percentuale2}
    CfgValues.SetValueBoolean("ShowImages", chkImg.Checked)
    CfgValues.SetValueBoolean("CopyScontieRic", chkCopyScontieRic.Checked)
  End Sub

#End Region
#Region "Evento"
  Private Sub cmbSettori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSettori.SelectedIndexChanged
    ' Categories are narrowed only for a specific sector with an ID above 0; picking the
    ' all-sectors entry leaves the current category list as it is.
    If DeltaLib.CmbSelectedValue(Me.cmbSettori) > 0 Then

      DeltaLib.FillCombo(Me.cmbCategorie, "SELECT ID, Descrizione FROM Gruppi WHERE Genitore = " & _
          cmbSettori.SelectedValue.ToString _
          & " UNION SELECT 0, ' < Tutti > ' FROM Gruppi ORDER BY Descrizione", _
          "Descrizione", "ID", cnnListino)
      ' Selects the catch-all entry, whose ID is 0, so the new sector is not filtered by a stale
      ' category.
      cmbCategorie.SelectedValue = 0
    End If
  End Sub
  ''' <summary>
  ''' Both checkboxes share this handler, so toggling the copy option also rebuilds the grid layout.
  ''' </summary>
  Private Sub chkImg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImg.CheckedChanged, chkCopyScontieRic.CheckedChanged
    ChangeGridLayout()
  End Sub
  Private Sub ChangeGridLayout()
    DeltaLib.WaitCursor(True)
    Try
      If chkImg.Checked Then
        ' Disabled while the rows are rebuilt so the option cannot be toggled again midway.
        chkImg.Enabled = False
        ' RowTemplate height only affects rows created afterwards, so the grid is detached and
        ' rebound to regenerate its rows at 105 or 20 pixels.
        dgv.DataSource = Nothing
        dgv.RowTemplate.Height = 105

        dgv.DataSource = BindingSourceList

        dgv.Columns("Immagine").Width = 105
        dgv.Columns("Immagine").Visible = True
        chkImg.Enabled = True
      Else
        dgv.DataSource = Nothing
        dgv.RowTemplate.Height = 20

        dgv.DataSource = BindingSourceList

        dgv.Columns("Immagine").Visible = False
      End If
    Catch ex As Exception
    Finally
      ' Any error in the layout change is dropped here; Finally still restores the cursor.
      DeltaLib.WaitCursor(False)
    End Try

  End Sub

  Private Sub dgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgv.DataError
    ' Cancelling suppresses the grid's default data-error dialog.
    e.Cancel = True
  End Sub

  Private Sub dgv_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv.MouseMove
    Dim Column As Integer
    ' HitTest gives -1 outside any column; the hand cursor appears only over the image column
    ' while images are shown.
    Column = dgv.HitTest(e.X, e.Y).ColumnIndex
    If Column >= 0 Then
      If dgv.Columns(Column) Is Nothing Then
        Cursor.Current = Cursors.Default
      Else
        If chkImg.Checked Then
          If dgv.Columns(Column).Name.Equals("Immagine") _
           AndAlso dgv.Columns(Column) IsNot Nothing Then
            Cursor.Current = Cursors.Hand
          Else
            Cursor.Current = Cursors.Default
          End If
        End If
      End If
    End If
  End Sub

  Private Sub dgv_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv.MouseClick
    If chkImg.Checked Then
      Dim Column As Integer
      Column = dgv.HitTest(e.X, e.Y).ColumnIndex
      If Column >= 0 Then
        If dgv.Columns(Column) IsNot Nothing Then
          If dgv.Columns(Column).Name.Equals("Immagine") Then
            ' The preview is a square as tall as the grid and sits against the grid's right edge.
            pcb.Height = dgv.Height
            pcb.Width = pcb.Height
            pcb.Left = dgv.Left + dgv.Width - pcb.Width
            pcb.Top = dgv.Top
            Try
              Dim oldImg As Image = pcb.Image
              ' Tag holds the full path that CellFormatting stored. The previous image is disposed
              ' only after the new one loads, and a missing or unreadable file leaves the preview
              ' unchanged.
              pcb.Image = Image.FromFile(dgv("Immagine", dgv.HitTest(e.X, e.Y).RowIndex).Tag.ToString)
              If oldImg IsNot Nothing Then oldImg.Dispose()
              pcb.Visible = True
            Catch fe As FileNotFoundException
            Catch ex As Exception

            End Try
          Else
            ' Clicking any other column hides the preview.
            pcb.Visible = False
            pcb.Image = Nothing
          End If
        End If
      End If
    End If
  End Sub
  Private Sub txtCerca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCerca.KeyDown
    ' Enter in the search box runs the same search as btnCerca.
    If (e.KeyCode = Keys.Enter) Then
      Me.GoTrova()
    End If
  End Sub
  Private Sub btnCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerca.Click
    GoTrova()
  End Sub

  Private Sub tsbStampaUno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStampaUno.Click
    Dim dsLis As New DSListino

    Dim reportForm As FPrintPreview
    Dim imgFile As String
    Dim img As Byte() = Nothing
    ' The image bytes come from the path stored in the Tag by CellFormatting, and only if the file
    ' still exists; otherwise the report row gets no image.
    If dgv("Immagine", dgv.CurrentRow.Index).Tag IsNot Nothing Then
      imgFile = dgv("Immagine", dgv.CurrentRow.Index).Tag.ToString
      If File.Exists(imgFile) Then
        Using srcImg As Image = Image.FromFile(imgFile)
          img = ImageToByte(srcImg)
        End Using
      End If
    End If
    ' Builds a one-row table from the current grid row for the single-article report; the values
    ' are passed by position, so they must follow AddListinoRow's column order.
    dsLis.Listino.AddListinoRow(dgv("Codice", dgv.CurrentRow.Index).Value.ToString, _
                                dgv("Descrizione", dgv.CurrentRow.Index).Value.ToString, _
                                CType(dgv("Prezzo", dgv.CurrentRow.Index).Value, Decimal), _
                                CType(dgv("Ricalcolato", dgv.CurrentRow.Index).Value, Decimal), _
                                dgv("Categoria", dgv.CurrentRow.Index).Value.ToString, "", "", 0D, _
                                img, False, 1D, dgv("CodFornitore", dgv.CurrentRow.Index).Value.ToString)

    reportForm = New FPrintPreview(dsLis.Listino, CfgValues.RepDir("Articolo.rdlc"), CfgValues.AzParameters)

    reportForm.ShowDialog()
  End Sub

  ''' <summary>
  ''' ImageConverter turns the image into a byte array of its encoded image data, which is the form
  ''' the report rows store.
  ''' </summary>
  Private Function ImageToByte(ByVal img As Image) As Byte()
    Dim imgCnv As ImageConverter
    Dim ret() As Byte

    imgCnv = New ImageConverter
    ret = CType(imgCnv.ConvertTo(img, GetType(Byte())), Byte())
    Return ret
  End Function
  ''' <summary>
  ''' GetThumbnailImage requires an abort delegate; returning False means it never aborts.
  ''' </summary>
  Private Function ThumbnailCallback() As Boolean
    Return False
  End Function
  Private Sub tsbStampaAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStampaAll.Click
    Dim ds As DSListino
    Dim dT As DSListino.ListinoDataTable
    Dim reportForm As FPrintPreview
    Dim RepName As String = ""
    Dim WithImg As String = ""
    If chkImg.Checked Then WithImg = " con le immagini"
    If MessageBox.Show(String.Format("Vuoi stampare i {0} articoli visualizzati {1} ?", Me.dTL.Rows.Count.ToString("#,0"), WithImg), My.Application.Info.ProductName, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
      Try
        ' ds is the same dataset bound to the grid, so the Foto values are written into the
        ' displayed rows.
        ds = dsL
        dT = ds.Listino
        If CheckImage Then
          Dim myCallBack As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
          For Each dr As DSListino.ListinoRow In dT.Rows
            If Not dr.IsImmagineNull Then
              ' ImgDir maps the stored file name to a full path, the same way CellFormatting does.
              Dim imgFile As String = CfgValues.ImgDir(dr.Immagine.ToString)
              If File.Exists(imgFile) Then
                Using fullImg As Image = Image.FromFile(imgFile)
                  ' A 72×72 thumbnail is stored instead of the full picture; the zero IntPtr is
                  ' the callback data argument.
                  Using thumbImg As Image = fullImg.GetThumbnailImage(72, 72, myCallBack, _
                                               New IntPtr())
                    dr.Foto = ImageToByte(thumbImg)
                  End Using
                End Using
              Else
                ' Rows whose file is missing get Foto cleared; rows with a null Immagine keep
                ' whatever Foto they had.
                dr.Foto = Nothing
              End If
            End If
          Next
          RepName = CfgValues.RepDir("Listino1.rdlc")
        Else
          RepName = CfgValues.RepDir("Listino2.rdlc")
        End If
        reportForm = New FPrintPreview(ds.Listino, RepName, CfgValues.AzParameters)

        reportForm.ShowDialog()
      Catch ex As Exception
        GeneralMsg(ex.Message)
      End Try
    End If
  End Sub

  Private Sub tsbCopiaArticoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopiaArticoli.Click
    Dim ObjTxt As ObjectText
    Dim frmDoc As FormDoc
    Dim drSel() As DataRow
    WaitCursor(True)
    ' Committing pending edits first makes ticked checkboxes reach the Seleziona column before
    ' GetSelectedRows filters on it.
    dgv.EndEdit()
    BindingSourceList.EndEdit()
    ' When no documents are open, cmbDocs holds a plain string rather than an ObjectText, so
    ' TryCast gives Nothing and nothing is copied.
    ObjTxt = TryCast(cmbDocs.SelectedItem, ObjectText)
    If ObjTxt IsNot Nothing Then
      frmDoc = TryCast(ObjTxt.Value, FormDoc)
      If frmDoc IsNot Nothing Then
        drSel = GetSelectedRows()
        ' le dataTable avranno questo campi di sconto 
        ' ma nella griglia del documento non sono previsti quindi non si passano
        ' inoltre se in questa griglia non sono visualizzati per non creare confusione
        ' possode essere passata l'autorizzazione al copia anche lo sconto ecc.
        RebuildScontieRic(drSel, Not chkCopyScontieRic.Checked)

        If drSel IsNot Nothing AndAlso drSel.Length > 0 Then
          frmDoc.AddListinoRows(drSel, True)
          frmDoc.Select()
        Else
          GeneralMsg("Nessuna riga selezionata")
        End If
      End If
    End If
    WaitCursor(False)
  End Sub

  ''' <summary>
  ''' Writes into the rows of dTL itself: Azzera zeroes all four columns, otherwise it copies the
  ''' current discount and markup percentages.
  ''' </summary>
  Private Sub RebuildScontieRic(ByRef drSel() As DataRow, ByVal Azzera As Boolean)
    If Azzera Then
      For Each dr As DataRow In drSel
        dr("Sconto1") = 0 : dr("Sconto2") = 0
        dr("Ricarico1") = 0 : dr("Ricarico2") = 0
      Next
    Else
      For Each dr As DataRow In drSel
        dr("Sconto1") = prcSconto.Percentuale1 : dr("Sconto2") = prcSconto.Percentuale2
        dr("Ricarico1") = prcRicarico.Percentuale1 : dr("Ricarico2") = prcRicarico.Percentuale2
      Next
    End If
  End Sub


  Private Function GetSelectedRows() As DataRow()
    Dim ret As DataRow() = Nothing
    ' Returns the ticked rows, an empty array when none are ticked, or Nothing before the first
    ' search.
    If dTL IsNot Nothing Then ret = dTL.Select("Seleziona=True")
    Return ret
  End Function

  Private Sub ReloadDocList()
    OpenDocs = frmMain.GetOpenDocuments(Me)
    Dim objD As Object
    Dim txtCmb As String = ""
    ' The typed selection is remembered only once the copy button is enabled, meaning a real
    ' document list was shown before; after the rebuild it is restored by text, with the first
    ' item as fallback.
    If tsbCopiaArticoli.Enabled Then txtCmb = cmbDocs.Text
    cmbDocs.Items.Clear()
    If OpenDocs.Count = 0 Then
      cmbDocs.Items.Add("Nessun documento aperto")
      cmbDocs.SelectedIndex = 0
    Else
      For Each objD In OpenDocs
        cmbDocs.Items.Add(objD)
      Next
      cmbDocs.Text = txtCmb
      If cmbDocs.Text = "" Then cmbDocs.SelectedIndex = 0
      tsbCopiaArticoli.Enabled = True
    End If
  End Sub

  Private Sub dgv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgv.KeyPress
    ' Swallows the typed character when KeyDownHandled is set.
    e.Handled = Me.KeyDownHandled
  End Sub

  Private Sub tsbInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInvertiSelezione.Click
    ' Commits pending checkbox edits first so the flip starts from the values currently shown.
    dgv.EndEdit()
    BindingSourceList.EndEdit()
    For Each dr As DSListino.ListinoRow In dTL.Rows
      dr.Seleziona = Not dr.Seleziona
    Next
  End Sub

  Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
    Try
      ' Immagine cells hold a file name; it is replaced by the loaded image, and the full path is
      ' kept in the Tag for the preview and single-row print.
      If dgv.Columns(e.ColumnIndex).Name.Equals("Immagine") Then
        Dim cVal As String
        cVal = TryCast(e.Value, String)
        If cVal IsNot Nothing Then
          cVal = CfgValues.ImgDir(cVal)
          e.Value = Image.FromFile(cVal)
          dgv(e.ColumnIndex, e.RowIndex).Tag = cVal
        Else
          e.Value = Nothing
        End If

      End If
    Catch ex As FormatException
      e.Value = Nothing
    Catch ex As IO.FileNotFoundException
      e.Value = Nothing
    Catch ex As Exception
      e.Value = Nothing
    End Try
    ' Any image cell left without a value gets the blank NullValue from the constructor.
    If e.Value Is Nothing AndAlso e.ColumnIndex = Immagine.Index Then e.Value = Immagine.DefaultCellStyle.NullValue

  End Sub
#End Region
End Class
