' Keeps the appSettings pairs of a .config-style XML file in a case-insensitive hashtable. The
' constructor loads the add elements under configuration/appSettings. The indexer reads and edits
' the pairs in memory, and Save merges them back into the file, updating existing add nodes and
' appending new ones. A missing file counts as empty on load, and on save it becomes a new minimal
' configuration document. HasChanged records edits made through the indexer or Remove until Save
' clears it.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Xml

Public Class AppSettingsManager
    Private m_FileName As String
    Private m_HasChanged As Boolean
    Private htItems As New Hashtable(StringComparer.OrdinalIgnoreCase)

    Public Shared ReadOnly Property AppConfigFile() As String
        Get
            Return AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        End Get
    End Property

    Public Shared ReadOnly Property UserConfigFile() As String
        Get
            ' The user file has the same name as the application config (for example
            ' "MyApp.exe.config") but sits in the local application data folder.
            Return Path.Combine( _
                Environment.GetFolderPath( _
                    Environment.SpecialFolder.LocalApplicationData), _
                Path.GetFileName(AppSettingsManager.AppConfigFile))
        End Get
    End Property

    Public Sub New()
        Me.New(False)
    End Sub

    Public Sub New(ByVal userConfiguration As Boolean)
        If userConfiguration Then
            Me.Load(AppSettingsManager.UserConfigFile)
        Else
            Me.Load(AppSettingsManager.AppConfigFile)
        End If
    End Sub

    Public Sub New(ByVal fileName As String)
        Me.Load(fileName)
    End Sub

    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal Value As String)
            ' Load assigns this property first, so a null or empty name throws ArgumentException
            ' before any file access.
            If Value Is Nothing OrElse Value.Length = 0 Then
                Throw (New ArgumentException( _
                    "FileName can't be a null string."))
            End If
            If m_FileName <> Value Then
                m_FileName = Value
            End If
        End Set
    End Property

    Public ReadOnly Property HasChanged() As Boolean
        Get
            Return m_HasChanged
        End Get
    End Property

    Default Public Property Item(ByVal key As String) As Object
        Get
            ' An absent key returns Nothing, and GetValue relies on this to substitute its
            ' default.
            Return htItems(key)
        End Get
        Set(ByVal Value As Object)
            htItems(key) = Value
            m_HasChanged = True
        End Set
    End Property

    Public ReadOnly Property Keys() As ICollection
        Get
            Return htItems.Keys
        End Get
    End Property

    Public Sub SetValue(ByVal key As String, ByVal value As Object)
        Me.Item(key) = value
    End Sub

    Public Function GetValue(ByVal key As String) As Object
        Return GetValue(key, Nothing)
    End Function

    Public Function GetValue( _
          ByVal key As String, _
          ByVal defaultValue As Object) _
          As Object
        Dim value As Object
        value = Item(key)
        If value Is Nothing Then
            value = defaultValue
        End If
        Return value
    End Function

    Public Sub Remove(ByVal key As String)
        ' HasChanged is set even when the key was not present.
        htItems.Remove(key)
        m_HasChanged = True
    End Sub

    Private Sub Load(ByVal fileName As String)
        Me.FileName = fileName
        Dim xml As New XmlDocument
        ' External resources such as DTDs are not resolved while the XML is parsed.
        xml.XmlResolver = Nothing
        Try
            xml.Load(Me.FileName)
            Dim xnItem As XmlNode
            Dim Key, Value As String
            ' Each add element needs both a key and a value attribute. Only FileNotFoundException
            ' is caught, so malformed XML, a missing attribute or a missing folder propagates out
            ' of the constructor.
            For Each xnItem In xml.DocumentElement.SelectNodes( _
                  "//configuration/appSettings/add")
                Key = xnItem.Attributes("key").Value
                Value = xnItem.Attributes("value").Value
                htItems(Key) = Value
            Next
        Catch exFNF As FileNotFoundException
            ' ignore and assume empty app settings
        End Try
    End Sub

    Public Sub Save()

        Dim xml As New XmlDocument
        xml.XmlResolver = Nothing
        Try
            xml.Load(Me.FileName)
        Catch exFNF As FileNotFoundException
            ' assume empty user settings
            xml.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?>" & _
                "<configuration/>")
        End Try

        Dim xnConfiguration As XmlNode = _
            xml.SelectSingleNode("//configuration")
        Dim xnSection As XmlNode
        ' An appSettings section is created when the file lacks one, so the loop below always has
        ' a parent node.
        xnSection = xnConfiguration.SelectSingleNode("appSettings")
        If xnSection Is Nothing Then
            xnSection = xml.CreateElement("appSettings")
            xnConfiguration.AppendChild(xnSection)
        End If

        ' update the settings
        Dim de As DictionaryEntry
        For Each de In htItems
            Dim xnItem As XmlNode
            Dim xaKey, xaValue As XmlAttribute

            ' Existing add nodes are updated in place, which leaves their other attributes and the
            ' rest of the file untouched.
            xnItem = FindAddNode(xnSection, de.Key.ToString)
            If xnItem Is Nothing Then
                xnItem = xml.CreateElement("add")
                xnSection.AppendChild(xnItem)
                xaKey = xml.CreateAttribute("key")
                xaKey.Value = de.Key.ToString
                xnItem.Attributes.Append(xaKey)
                xaValue = xml.CreateAttribute("value")
                ' Values are written as text, so an Integer 5 is saved as "5" and read back later
                ' as the string "5".
                xaValue.Value = de.Value.ToString
                xnItem.Attributes.Append(xaValue)
            Else
                xnItem.Attributes("value").Value = de.Value.ToString
            End If
        Next

        xml.Save(Me.FileName)
        m_HasChanged = False

    End Sub

    Private Shared Function FindAddNode(ByVal section As XmlNode, ByVal key As String) As XmlNode
        For Each xnAdd As XmlNode In section.SelectNodes("add")
            Dim xaAttr As XmlAttribute = xnAdd.Attributes("key")
            ' This match is exact and case-sensitive, unlike the hashtable, so a key stored as
            ' "theme" does not match an add node keyed "Theme".
            If xaAttr IsNot Nothing AndAlso xaAttr.Value = key Then
                Return xnAdd
            End If
        Next
        Return Nothing
    End Function

End Class
