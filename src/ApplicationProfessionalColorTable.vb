' Color table used for the System choice. It keeps every inherited ProfessionalColorTable gradient
' and maps each extra application color to a Windows system color, read from SystemColors on each
' access.
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Public Class ApplicationProfessionalColorTable
    Inherits BaseApplicationColorTable

    Public Overrides ReadOnly Property ControlBackColor() As Color
        Get
            Return System.Drawing.SystemColors.Control
        End Get
    End Property

    Public Overrides ReadOnly Property ControlText() As Color
        Get
            Return SystemColors.ControlText
        End Get
    End Property

    Public Overrides ReadOnly Property ToolbarForeColor() As Color
        Get
            Return SystemColors.ControlText
        End Get
    End Property

    Public Overrides ReadOnly Property WindowBackColor() As Color
        Get
            Return SystemColors.Window
        End Get
    End Property

    Public Overrides ReadOnly Property WindowText() As Color
        Get
            Return SystemColors.WindowText
        End Get
    End Property

    Public Overrides ReadOnly Property GroupBoxForeColor() As Color
        Get
            ' Group box text uses ControlText here, whereas AlteredColorTable falls back to
            ' HighlightText.
            Return SystemColors.ControlText
        End Get
    End Property

End Class
