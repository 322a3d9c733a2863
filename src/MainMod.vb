Imports System.Data.SQLite
Imports System.Data.OleDb

''' <summary>
''' Program-wide state: the connections, the settings, the theme, the company and customers, and
''' the helpers that the forms share.
''' </summary>
Module MainMod

    ''' <summary>Left closed between uses; opened by MyApplication at startup.</summary>
    Friend cnnGespre As SQLiteConnection
    Friend cnnListino As OleDbConnection
    ' Created with the module, so Startup can read the settings before anything else.
    Friend CfgValues As New ConfigValues
    Friend Tema As Theme
    Friend Azienda As AziendaAnag
    Friend OCliente As DataCliente
    Friend CloseAbort As Boolean = False
    Friend DBRelease As Integer = 0
    Friend SQLEXPRConnectionString As String = ""

    Friend AziendaListinoLogoBig As Image
    Friend AziendaListinoLogoSmall As Image
    Friend AziendaListinoRagSoc As String = ""
    Friend AziendaListinoGespreURL As String = ""

    Friend Enum FileActions
        Import = 0
        Export = 1
    End Enum

    ''' <summary>
    ''' Handles cnnGespre.StateChange: foreign keys on at every open. System.Data.SQLite 2.0.4 takes
    ''' them for SQLite's default and so ignores "foreign keys=true", while the library it runs on
    ''' starts with them off; cnnGespre is reopened for each use.
    ''' </summary>
    Friend Sub SQLiteForeignKeysOn(ByVal sender As Object, ByVal e As StateChangeEventArgs)
        If e.CurrentState = ConnectionState.Open Then
            Using cmd As New SQLiteCommand("PRAGMA foreign_keys=ON", CType(sender, SQLiteConnection))
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

    ''' <summary>Opens the product's site, followed by APath, in the user's browser.</summary>
    Friend Sub OpenSitoGespre(ByVal APath As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's shell-execute of a URL finds the desktop's opener but does not run it.
                Process.Start("xdg-open", AziendaListinoGespreURL & APath)
            Else
                Process.Start(AziendaListinoGespreURL & APath)
            End If
        Catch ex As Exception
            GeneralMsg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the XML file of a document of type DocType: where to save it on Export, which one
    ''' to read on Import. Returns "" when the user cancels.
    ''' </summary>
    Friend Function GetImportExportFileName(ByVal Action As FileActions, ByVal DocType As ChildTypes) As String
        Dim dlg As FileDialog
        If Action = FileActions.Export Then
            dlg = New SaveFileDialog
            dlg.FileName = DocType.ToString & ".xml"
        Else
            dlg = New OpenFileDialog
        End If
        dlg.Filter = DocType.ToString & " (*.xml)|*.xml"
        dlg.DefaultExt = "xml"
        Using dlg
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.FileName
        End Using
        Return ""
    End Function

    ''' <summary>True when an open tab holds the document IDDoc of type DocType.</summary>
    Friend Function IsOpenDoc(ByVal IDDoc As Integer, ByVal DocType As ChildTypes) As Boolean
        For Each f As Form In Application.OpenForms
            Dim fd As FormDoc = TryCast(f, FormDoc)
            If fd IsNot Nothing AndAlso fd.ChildType = DocType AndAlso fd.IDDoc = IDDoc Then Return True
        Next
        Return False
    End Function

End Module

''' <summary>The colours of the windows: BackColor for grids and panels, BackColorMDI for the main window and the tabs.</summary>
Public Class Theme
    Public BackColor1 As Color
    Public BackColor2 As Color
    Public BackColorMDI1 As Color
    Public BackColorMDI2 As Color
End Class

''' <summary>A value paired with the text that a list or combo shows for it.</summary>
Public Class ObjectText
    Public Value As Object
    Private m_Description As String

    Public Sub New(ByVal AValue As Object, ByVal AText As String)
        Value = AValue
        m_Description = AText
    End Sub

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return m_Description
    End Function
End Class
