' Stands in for Microsoft Report Viewer (WinForms control, local mode). It renders nothing: RefreshReport
' shows, as plain text, the parameters and the rows of each data source the report was given.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportParameter
        Friend ParName As String
        Friend ParValue As String
        Public Sub New(ByVal name As String, ByVal value As String)
            ParName = name
            ParValue = value
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class SubreportProcessingEventArgs
        Inherits EventArgs
        Friend ReportPath As String
        Private ReadOnly m_DataSources As New Collection(Of ReportDataSource)
        Public ReadOnly Property DataSources As IList(Of ReportDataSource)
            Get
                Return m_DataSources
            End Get
        End Property
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public Property DisplayName As String
        Public Property EnableExternalImages As Boolean
        Public Event SubreportProcessing As EventHandler(Of SubreportProcessingEventArgs)
        Private ReadOnly m_DataSources As New Collection(Of ReportDataSource)
        Friend ReadOnly Parameters As New Dictionary(Of String, String)

        Public ReadOnly Property DataSources As IList(Of ReportDataSource)
            Get
                Return m_DataSources
            End Get
        End Property

        Friend Function Definition() As XDocument
            Return XDocument.Load(ReportPath)
        End Function

        Friend Function Declared(ByVal ElementName As String) As List(Of String)
            Return Definition().Descendants().Where(Function(e) e.Name.LocalName = ElementName).Select(Function(e) CStr(e.Attribute("Name"))).ToList()
        End Function

        ''' <summary>Names of the data sets the report file declares, in their order.</summary>
        Public Function GetDataSourceNames() As IList(Of String)
            Return Declared("DataSet")
        End Function

        Public Sub SetParameters(ByVal values As IEnumerable(Of ReportParameter))
            Dim names As List(Of String) = Declared("ReportParameter")
            For Each p As ReportParameter In values
                If Not names.Contains(p.ParName) Then
                    Throw New ArgumentException("Il report non dichiara il parametro '" & p.ParName & "'.")
                End If
                Parameters(p.ParName) = p.ParValue
            Next
        End Sub

        Friend Function RaiseSubreport(ByVal Name As String) As SubreportProcessingEventArgs
            Dim e As New SubreportProcessingEventArgs With {.ReportPath = Name}
            RaiseEvent SubreportProcessing(Me, e)
            Return e
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private m_Report As New LocalReport
        Private ReadOnly Output As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}

        ''' <summary>
        ''' The zoom setting is only stored in this stub and has no effect, unlike Report Viewer,
        ''' where setting ZoomMode changes how the rendered page is scaled.
        ''' </summary>
        Public Property ZoomMode As ZoomMode

        Public Sub New()
            Controls.Add(Output)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return m_Report
            End Get
        End Property

        Public Sub Reset()
            m_Report = New LocalReport
            Output.Clear()
        End Sub

        ''' <summary>
        ''' This stub ignores the call, unlike Report Viewer, which switches to the print layout
        ''' view for DisplayMode.PrintLayout.
        ''' </summary>
        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        ''' <summary>Writes out what the report was given: parameters, then each declared data set's rows.</summary>
        Public Sub RefreshReport()
            If String.IsNullOrEmpty(m_Report.ReportPath) Then Return
            Dim sb As New Text.StringBuilder
            sb.AppendLine(m_Report.DisplayName & " - " & Path.GetFileName(m_Report.ReportPath))
            For Each p In m_Report.Parameters
                sb.AppendLine(p.Key & " = " & p.Value)
            Next
            WriteData(sb, m_Report.GetDataSourceNames(), m_Report.DataSources)
            For Each name As String In m_Report.Declared("Subreport")
                Dim e = m_Report.RaiseSubreport(name)
                sb.AppendLine().AppendLine("[" & name & "]")
                WriteData(sb, e.DataSources.Select(Function(d) d.Name).ToList(), e.DataSources)
            Next
            Output.Text = sb.ToString()
        End Sub

        Private Shared Sub WriteData(ByVal sb As Text.StringBuilder, ByVal names As IList(Of String), ByVal sources As IList(Of ReportDataSource))
            For Each name As String In names
                sb.AppendLine().AppendLine(name & ":")
                Dim ds As ReportDataSource = sources.FirstOrDefault(Function(d) d.Name = name)
                If ds Is Nothing Then
                    sb.AppendLine("  Nessuna origine dati fornita per '" & name & "'.")
                    Continue For
                End If
                ' This stub accepts only a DataTable and throws InvalidCastException for anything
                ' else, unlike Report Viewer, which also accepts sources such as a BindingSource
                ' or an IEnumerable.
                Dim dt As DataTable = CType(ds.Value, DataTable)
                sb.AppendLine(String.Join(vbTab, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In dt.Select()
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
        End Sub
    End Class

End Namespace
