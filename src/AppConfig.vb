' Reads and writes appSettings keys in the application's own configuration file through an
' AppSettingsManager opened once in the constructor. Reads fall back to a caller default when a
' key is missing. Every failure is shown to the user in a message box instead of being thrown.
Imports System
Imports System.ComponentModel.Design

Public Class AppConfig

    Private CfgApp As AppSettingsManager = Nothing

    Public Sub New()

        CfgApp = New AppSettingsManager(False)

    End Sub

#Region "App config"

    Public Function GetConfigString(ByVal Key As String, ByVal ADefaultVal As String) As String

        Try
            ' Values loaded from the file are strings. A key set earlier through SetConfigValue
            ' with a non-string object makes DirectCast fail, and the caller then gets "".
            Return DirectCast(CfgApp.GetValue(Key, ADefaultVal), String)
        Catch ex As Exception
            StandardMsg("Si è verificata un'anomalia leggendo la chiave " & Key & " nel file di configurazione applicazione.")
            Return ""
        End Try

    End Function

    Public Function GetConfigInt(ByVal Key As String, ByVal ADefaultVal As Integer) As Integer

        Try
            ' Stored text such as "12" converts to 12. Text that CInt cannot convert shows the
            ' message, and the function then falls through to VB's Integer default, 0.
            Return CInt(CfgApp.GetValue(Key, ADefaultVal))
        Catch ex As Exception
            StandardMsg("Si è verificata un'anomalia leggendo la chiave " & Key & " nel file di configurazione applicazione.")
        End Try

    End Function

    ''' <summary>
    ''' The value is written to the configuration file at once.
    ''' </summary>
    Public Sub SetConfigValue(ByVal Key As String, ByVal AValue As Object)

        Try
            ' The change is made in memory, and Save then re-reads the file and writes it back
            ' whole, so each call costs one file rewrite.
            CfgApp(Key) = AValue
            CfgApp.Save()
        Catch ex As Exception
            StandardMsg("Si è verificata un'anomalia impostando la chiave " & Key & " nel file di configurazione applicazione.")
        End Try

    End Sub

    Public Sub SetConfigString(ByVal Key As String, ByVal AValue As String)

        Try
            CfgApp(Key) = AValue
            CfgApp.Save()
        Catch ex As Exception
            StandardMsg("Si è verificata un'anomalia impostando la chiave " & Key & " nel file di configurazione applicazione.")
        End Try

    End Sub

#End Region

#Region "Standard msg"

    Private Sub StandardMsg(ByVal AMsgText As String)

        MessageBox.Show(AMsgText, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
