' Extends the professional ToolStrip color table with six extra colors that each concrete table
' must supply, so callers holding this base type can color text, windows, controls and group boxes
' to match the renderer.
Imports System.Windows.Forms
Imports System.Drawing

Public MustInherit Class BaseApplicationColorTable
    Inherits ProfessionalColorTable

    Public MustOverride ReadOnly Property ToolbarForeColor() As Color
    Public MustOverride ReadOnly Property ControlBackColor() As Color
    Public MustOverride ReadOnly Property WindowBackColor() As Color
    Public MustOverride ReadOnly Property ControlText() As Color
    Public MustOverride ReadOnly Property WindowText() As Color
    Public MustOverride ReadOnly Property GroupBoxForeColor() As Color

End Class
