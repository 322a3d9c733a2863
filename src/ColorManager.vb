' Holds the single shared ToolStripProfessionalRenderer for the application. SetRenderer builds it
' from an AvailableColors choice: palette entries wrap their ARGB in AlteredColorTable, and System
' uses ApplicationProfessionalColorTable. GetColorTable returns that renderer's table as the base
' type so callers can reach the extra application colors. SetRenderer must run first, because
' until then the renderer is Nothing and GetColorTable throws when it reads ColorTable.
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Public Class ColorManager
    Private Shared renderer As ToolStripProfessionalRenderer
    Private Shared mCurrentBaseColor As AvailableColors

    Public Shared Function GetRenderer() As ToolStripProfessionalRenderer
        Return renderer
    End Function

    Public Shared Function GetColorTable() As BaseApplicationColorTable

        Dim t As BaseApplicationColorTable = TryCast(renderer.ColorTable, BaseApplicationColorTable)
        Return t

    End Function

    Public Shared Function GetColor(ByVal AvColor As AvailableColors) As Color

        ' These ARGB values repeat those in SetRenderer and must stay in step with them. A value
        ' not listed here returns the default Color, which is Color.Empty.
        Select Case AvColor
            Case AvailableColors.Gold
                Return Color.FromArgb(217, 208, 162)
            Case AvailableColors.Blue
                Return Color.FromArgb(220, 216, 255)
            Case AvailableColors.Green
                Return Color.FromArgb(187, 225, 147)
            Case AvailableColors.Aqua
                Return Color.FromArgb(173, 219, 221)
            Case AvailableColors.Purple
                Return Color.FromArgb(216, 198, 221)
            Case AvailableColors.Azure
                Return Color.FromArgb(176, 196, 222)
            Case AvailableColors.System
                Return SystemColors.Control
        End Select
    End Function

    Public Shared ReadOnly Property CurrentBaseColor() As AvailableColors
        Get
            Return mCurrentBaseColor
        End Get
    End Property

    Public Shared Sub SetRenderer(ByVal selectedColor As AvailableColors)

        ' The choice is recorded before the table is checked, so an unlisted value changes
        ' CurrentBaseColor while the previous renderer stays in place.
        mCurrentBaseColor = selectedColor
        Dim table As ProfessionalColorTable = Nothing

        Select Case selectedColor
            Case AvailableColors.Gold
                table = New AlteredColorTable(Color.FromArgb(217, 208, 162))
            Case AvailableColors.Blue
                table = New AlteredColorTable(Color.FromArgb(220, 216, 255))
            Case AvailableColors.Green
                table = New AlteredColorTable(Color.FromArgb(187, 225, 147))
            Case AvailableColors.Aqua
                table = New AlteredColorTable(Color.FromArgb(173, 219, 221))
            Case AvailableColors.Purple
                table = New AlteredColorTable(Color.FromArgb(216, 198, 221))
            Case AvailableColors.Azure
                table = New AlteredColorTable(Color.FromArgb(176, 196, 222))
            Case AvailableColors.System
                table = New ApplicationProfessionalColorTable()
        End Select

        If table IsNot Nothing Then
            ' A new renderer object is created on each call. Controls that were given the old
            ' renderer keep it until they are handed this one through GetRenderer.
            renderer = New System.Windows.Forms.ToolStripProfessionalRenderer(table)
        End If

    End Sub
End Class
