' Stands in for Microsoft Excel's interop (the Excel program). It keeps the cells in memory; when made
' visible it writes each sheet as a tab-separated file into the temp folder and prints its path.
Imports System.IO

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Private m_Visible As Boolean

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Active
            End Get
        End Property

        Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
            Get
                Return ActiveWorkbook.Sheets(Index - 1)
            End Get
        End Property

        ''' <summary>Closes every workbook; nothing else runs to be ended.</summary>
        Public Sub Quit()
            Workbooks.Items.Clear()
        End Sub

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                If value Then
                    For Each wb As Workbook In Workbooks.Items
                        For Each ws As Worksheet In wb.Sheets
                            Dim file As String = Path.Combine(Path.GetTempPath(), "Excel_" & Guid.NewGuid().ToString("N") & ".tsv")
                            IO.File.WriteAllText(file, ws.ToTsv())
                            Console.WriteLine(file)
                        Next
                    Next
                End If
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)
        Friend Active As Workbook

        Public Function Add() As Workbook
            Active = New Workbook
            Items.Add(Active)
            Return Active
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet) From {New Worksheet}

        ''' <summary>
        ''' Does nothing here. In Excel it makes this workbook the active one, but here
        ''' ActiveWorkbook stays the one Add made last.
        ''' </summary>
        Public Sub Activate()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly Values As New Dictionary(Of Point, Object)

        Public Sub [Select]()
        End Sub

        ''' <summary>
        ''' Reads give the stored value itself (Nothing for a cell never set), where Excel gives a
        ''' Range whose Value holds it.
        ''' </summary>
        Public Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Object
            Get
                Dim v As Object = Nothing
                Values.TryGetValue(New Point(Column, Row), v)
                Return v
            End Get
            Set(ByVal value As Object)
                Values(New Point(Column, Row)) = value
            End Set
        End Property

        Friend Function ToTsv() As String
            If Values.Count = 0 Then Return ""
            Dim sb As New Text.StringBuilder
            Dim cols As Integer = Values.Keys.Max(Function(k) k.X)
            For r As Integer = 1 To Values.Keys.Max(Function(k) k.Y)
                sb.AppendLine(String.Join(vbTab, Enumerable.Range(1, cols).Select(Function(c) Convert.ToString(Cells(r, c)))))
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
