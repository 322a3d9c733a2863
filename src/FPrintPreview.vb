' Shows an RDLC report file in a ReportViewer inside a form, with its data coming from DataTables
' or a DataSet. Every overload first runs the single-path constructor, which loads the report
' definition and sets OKReport. The other overloads add their data sources, and sometimes
' parameters, only when that flag is still True. On Load the form either refreshes the viewer,
' with subreport data wired up, or closes itself if the report file was missing. On Shown the
' viewer switches to print layout at full-page zoom.
Imports Microsoft.Reporting.WinForms
Public Class FPrintPreview
    ''' <summary>
    ''' Holds the last ReportDataSource added by the DataTable overloads; the DataSet overloads
    ''' leave it unset.
    ''' </summary>
    Dim RepDatSource As ReportDataSource 'per aggiungere le subreport
    ' By declaring a variable WithEvents, you can then handle the object's events.
    Private WithEvents RP As Microsoft.Reporting.WinForms.LocalReport
    ''' <summary>
    ''' Cleared only when the report file is missing; every later step checks it before touching RP.
    ''' </summary>
    Private OKReport As Boolean = True
    Sub New(ByVal ReportName As String)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione successive alla chiamata InitializeComponent().
        If IO.File.Exists(ReportName) Then
            'carico solo senza doc
            RV.Reset()
            ' Taken after Reset so that RP points at the viewer's current local report, and the
            ' data sources added later reach what the viewer renders.
            RP = RV.LocalReport()

            ' Set the properties of the Local Report for the ReportViewer.
            RP.ReportPath = ReportName
            RP.DataSources.Clear()
            RP.EnableExternalImages = True

        Else
            MessageBox.Show("Impossibile trovare il report: " & ReportName, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' With the flag False the calling overloads add no data, and Load closes the form
            ' instead of rendering.
            OKReport = False
        End If
    End Sub
    Sub New(ByVal DT As DataTable, ByVal ReportName As String)
        Me.New(ReportName)
        ' Checked because RP is never assigned when the file was missing.
        If OKReport Then
            Dim RepDat As New ReportDataSource
            Dim a As IList(Of String)
            'Add the report's datasources. 
            a = RP.GetDataSourceNames()
            ' The table is bound under the first dataset name declared in the report, so its own
            ' TableName does not matter; the report must declare at least one dataset.
            RepDat.Name = a.Item(0)
            RepDat.Value = DT
            RP.DataSources.Add(RepDat)
            RepDatSource = RepDat
        End If
    End Sub
    Sub New(ByVal DT As DataTable, ByVal ReportName As String, ByVal Parameters As IEnumerable)
        Me.New(ReportName)
        If OKReport Then
            Dim RepDat As New ReportDataSource
            'Add the report's datasources. 
            RepDat.Name = DT.TableName
            RepDat.Value = DT
            RP.DataSources.Add(RepDat)
            RepDatSource = RepDat

            ' At runtime Parameters must actually be a ReportParameter array, because CType casts
            ' it and does not convert it.
            RP.SetParameters(CType(Parameters, ReportParameter()))
        End If
    End Sub
    Sub New(ByVal DT() As DataTable, ByVal ReportName As String)
        Me.New(ReportName)
        If OKReport Then
            ' Each table is bound under its own TableName, so a report with tables named "Testata"
            ' and "Righe" needs datasets with those exact names.
            For i = 0 To DT.Length - 1
                Dim RepDat As New ReportDataSource
                'Add the report's datasources. 
                RepDat.Name = DT(i).TableName
                RepDat.Value = DT(i)
                RP.DataSources.Add(RepDat)
                RepDatSource = RepDat
            Next
        End If
    End Sub
    Sub New(ByVal DT() As DataTable, ByVal ReportName As String, ByVal Parameters As IEnumerable)
        Me.New(ReportName)
        If OKReport Then
            For i = 0 To DT.Length - 1
                Dim RepDat As New ReportDataSource
                'Add the report's datasources. 
                RepDat.Name = DT(i).TableName
                RepDat.Value = DT(i)
                RP.DataSources.Add(RepDat)
                RepDatSource = RepDat
            Next
            RP.SetParameters(CType(Parameters, ReportParameter()))
        End If
    End Sub
    Sub New(ByVal DS As DataSet, ByVal ReportName As String, ByVal TableName As String)
        Me.New(ReportName)
        If OKReport Then
            Dim RepDat As New ReportDataSource
            Dim a As IList(Of String)
            'Add the report's datasources. 
            a = RP.GetDataSourceNames()
            ' The report's first dataset name gets the table looked up by TableName in the
            ' DataSet.
            RepDat.Name = a.Item(0)
            RepDat.Value = DS.Tables(TableName)
            RP.DataSources.Add(RepDat)
        End If
    End Sub
    Sub New(ByVal DS As DataSet, ByVal ReportName As String, ByVal TableName1 As String, ByVal TableName2 As String)
        Me.New(ReportName)
        If OKReport Then
            Dim RepDat As New ReportDataSource
            Dim a As IList(Of String)
            'Add the report's datasources. 
            a = RP.GetDataSourceNames()
            RepDat.Name = a.Item(0)
            RepDat.Value = DS.Tables(TableName1)
            RP.DataSources.Add(RepDat)
            Dim RepDat2 As New ReportDataSource
            ' The second table is paired with the report's second dataset name, so the report must
            ' declare at least two.
            RepDat2.Name = a.Item(1)
            RepDat2.Value = DS.Tables(TableName2)
            RP.DataSources.Add(RepDat2)
        End If
    End Sub
    Sub New(ByVal DS As DataSet, ByVal ReportName As String, ByVal TableName As String, ByVal Parameters As IEnumerable)
        ' Builds the single-table DataSet binding first and then applies the parameters, under the
        ' same cast rule as above.
        Me.New(DS, ReportName, TableName)
        If OKReport Then
            RP.SetParameters(CType(Parameters, ReportParameter()))
        End If
    End Sub
    Private Sub FPrintPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If OKReport Then
            ' Registered only for a loaded report, so subreports receive data while the viewer
            ' renders.
            AddHandler Me.RP.SubreportProcessing, AddressOf SubreportProcessing
            'This line of code refreshes the report. 
            Me.RV.RefreshReport()
        Else
            Me.Close()
        End If
        Me.RV.RefreshReport()
    End Sub
    Private Sub tsbClose_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.ButtonClick
        Me.Close()
    End Sub
    Private Sub SubreportProcessing(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        ' Every subreport gets all of the main report's data sources, whichever dataset it asks
        ' for.
        For Each rd As ReportDataSource In RP.DataSources
            e.DataSources.Add(rd)
        Next
    End Sub
    Private Sub FPrintPreview_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Done on Shown rather than Load, once the viewer is visible, so the page opens in print
        ' layout at full-page zoom.
        Me.RV.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.RV.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
    End Sub
End Class
