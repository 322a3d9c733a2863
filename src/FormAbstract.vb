''' <summary>
''' Form generica che gestisce già la colorazione della form
''' </summary>
Public MustInherit Class FormAbstract

    Sub New()

        ' Questa chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo InitializeComponent().
    End Sub


    ''' <summary>
    ''' Runs after Recolor, so colours set by subclasses override the generic ones.
    ''' </summary>
    Protected Overridable Sub SpecificColoring()


    End Sub

    ''' <summary>
    ''' Repeats the Load sequence with an explicit theme, so it can recolour at run time.
    ''' </summary>
    Public Sub ColoringForm(ByVal selectedColor As AvailableColors)
        ColorManager.SetRenderer(selectedColor)
        Recolor(Me)

        'aggiunte per eventuali sottoclassi che hanno bisogno di colorare cose specifiche, QUI PER ADESSO c'è MechForm in Cards
        SpecificColoring()

    End Sub



    Private Sub Recolor(ByVal control As Control)
        'Manage Drawing e control styling
        'Se la lista rimanesse vuota anche per eventuali inserimenti futuri allora dovrà essere inserito il codice che forza
        'il colore in:
        '   -Funzione che aggiunge il control al manager
        '   -Form standard?
        Dim BAct As BaseApplicationColorTable
        BAct = ColorManager.GetColorTable



        'Colorazione dei controlli specifici
        Select Case True

            ' DigitBox inherits TextBox and lands here. Other TextBoxBase types, such as
            ' RichTextBox, fall to Case Else.
            Case TypeOf control Is TextBox, TypeOf control Is TreeView, TypeOf control Is ListControl
                control.BackColor = BAct.WindowBackColor
                control.ForeColor = BAct.WindowText

            Case TypeOf control Is Label
                control.BackColor = BAct.ControlBackColor
                control.ForeColor = BAct.WindowText

            Case TypeOf control Is GroupBox
                control.BackColor = BAct.ControlBackColor
                control.ForeColor = BAct.GroupBoxForeColor

            Case TypeOf control Is DateTimePicker
                Dim dtp = DirectCast(control, DateTimePicker)
                dtp.CalendarForeColor = BAct.ControlText
                dtp.CalendarMonthBackground = BAct.ControlBackColor
                dtp.CalendarTitleBackColor = BAct.ButtonSelectedGradientBegin
                dtp.CalendarTitleForeColor = BAct.ControlText
                dtp.CalendarTrailingForeColor = BAct.ButtonSelectedGradientEnd

                'Colorazione delle datagridview
            Case TypeOf control Is DataGridView
                Dim dgw = DirectCast(control, DataGridView)
                ' Without this, header cell styles are ignored under visual styles.
                dgw.EnableHeadersVisualStyles = False

                dgw.BackgroundColor = BAct.ControlBackColor
                dgw.ForeColor = BAct.ControlText

                Dim Cs As New DataGridViewCellStyle
                Cs.BackColor = BAct.ControlBackColor
                Cs.ForeColor = BAct.GroupBoxForeColor
                Cs.Font = New Font("Arial", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                dgw.ColumnHeadersDefaultCellStyle = Cs
                dgw.RowHeadersDefaultCellStyle = Cs

                'Colorazione avanzata del tabcontrol
            Case TypeOf control Is TabControl
                With DirectCast(control, TabControl)
                    ' DrawItem is raised only in an owner-draw mode.
                    .DrawMode = TabDrawMode.OwnerDrawFixed
                    RemoveHandler .DrawItem, AddressOf TabControlDrawItem
                    AddHandler .DrawItem, AddressOf TabControlDrawItem
                End With
            Case TypeOf control Is ToolStrip
                With DirectCast(control, ToolStrip)
                    ' Takes the renderer that SetRenderer chose just before.
                    .Renderer = ColorManager.GetRenderer
                    For Each u As ToolStripItem In .Items
                        u.ForeColor = BAct.ControlText
                    Next
                End With
            Case Else
                control.BackColor = BAct.ControlBackColor
                control.ForeColor = BAct.WindowText
        End Select

        For Each c As Control In control.Controls
            Recolor(c)
        Next
    End Sub

    Private Sub FormAbstract_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Falls back to the System theme when "AppColor" is not configured.
        ColorManager.SetRenderer(CType(MainMod.CfgValues.GetValueInt("AppColor", AvailableColors.System), AvailableColors))
        Recolor(Me)

        'aggiunte per eventuali sottoclassi che hanno bisogno di colorare cose specifiche, QUI PER ADESSO c'è MechForm in Cards
        SpecificColoring()


    End Sub


    Private Sub TabControlDrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim tabControl As TabControl = DirectCast(sender, TabControl)
        Dim BAct As BaseApplicationColorTable = ColorManager.GetColorTable

        Dim currentTab As TabPage = tabControl.TabPages(e.Index)

        Dim currentTabRect As Rectangle = tabControl.GetTabRect(e.Index)

        Dim drawBrush As New SolidBrush(BAct.ButtonCheckedHighlight)
        Dim textBrush As New SolidBrush(BAct.WindowText)
        Dim sf As New StringFormat()

        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If CBool(e.State And DrawItemState.Selected) Then
            drawBrush.Color = BAct.ControlBackColor
            textBrush.Color = BAct.GroupBoxForeColor
            ' The selected tab grows by 2 pixels on each side so it overlaps its neighbours.
            currentTabRect.Inflate(2, 2)
        End If


        If tabControl.Alignment = TabAlignment.Left Or tabControl.Alignment = TabAlignment.Right Then
            Dim degreesRotation As Single = 90

            If tabControl.Alignment = TabAlignment.Left Then
                degreesRotation = 270
            End If

            ' For side tabs, the origin moves to the tab's centre and the rectangle swaps width
            ' and height around it. Example: a 20×80 tab at (0,10) gets centre (10,50) and a new
            ' rect of (-40,-10,80,20).
            Dim rotatePoint As PointF = New PointF(CSng(currentTabRect.Left + (currentTabRect.Width \ 2)), currentTabRect.Top + (currentTabRect.Height \ 2))
            e.Graphics.TranslateTransform(rotatePoint.X, rotatePoint.Y)
            e.Graphics.RotateTransform(degreesRotation)
            currentTabRect = New Rectangle(-(currentTabRect.Height \ 2), -(currentTabRect.Width \ 2), currentTabRect.Height, currentTabRect.Width)
        End If

        e.Graphics.FillRectangle(drawBrush, currentTabRect)
        e.Graphics.DrawString(currentTab.Text, e.Font, textBrush, currentTabRect, sf)

        ' The Graphics object is shared across tabs, so the rotation must not carry over to the
        ' next one.
        e.Graphics.ResetTransform()

        drawBrush.Dispose()
        textBrush.Dispose()
        sf.Dispose()

    End Sub
End Class
