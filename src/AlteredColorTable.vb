' Supplies a ToolStrip color table built from one base color. The gradient "Begin" and "Middle"
' colors return that color, and the "End" colors lighten or darken it through ControlPaint. The
' extra application colors fall back to system colors, or to shades of the toolstrip gradient,
' while their backing field holds Color.Empty. Every getter reads the current BaseColor, so
' changing it after construction changes what the next read returns.
Imports System.Windows.Forms
Imports System.Drawing

Public Class AlteredColorTable
    Inherits BaseApplicationColorTable

    Private mBaseColor As Color

    Public Sub New(ByVal baseColor As Color)
        Me.mBaseColor = baseColor
    End Sub

    Public Property BaseColor() As Color
        Get
            Return Me.mBaseColor
        End Get
        Set(ByVal value As Color)
            Me.mBaseColor = value
        End Set
    End Property

    Private mSelectedColor As Color
    Public Property SelectedColor() As Color
        Get
            ' Color equality compares more than ARGB, so only Color.Empty itself triggers the
            ' fallback to the inherited ButtonSelectedGradientMiddle. A transparent color built
            ' with Color.FromArgb(0) does not trigger it.
            If mSelectedColor = Color.Empty Then
                Return ButtonSelectedGradientMiddle
            End If
            Return mSelectedColor
        End Get
        Set(ByVal value As Color)
            mSelectedColor = value
        End Set
    End Property

    Private mToolbarForeColor As Color
    Public Overrides ReadOnly Property ToolbarForeColor() As Color
        Get
            If mToolbarForeColor = Color.Empty Then
                Return SystemColors.ControlText
            End If
            Return mToolbarForeColor
        End Get
    End Property

    Private mGroupBoxForeColor As Color
    Public Overrides ReadOnly Property GroupBoxForeColor() As Color
        Get
            If mGroupBoxForeColor = Color.Empty Then
                Return SystemColors.HighlightText
            End If
            Return mGroupBoxForeColor
        End Get
    End Property

    Private mControlBackColor As Color
    Public Overrides ReadOnly Property ControlBackColor() As Color
        Get
            If mControlBackColor = Color.Empty Then
                ' ToolStripGradientEnd is the plain Dark shade of the base color. A factor of 0.9
                ' moves the result most of the way toward LightLight, which gives a pale tint of
                ' that darker shade.
                Return ControlPaint.Light(ToolStripGradientEnd, 0.9F)
            End If
            Return mControlBackColor
        End Get
    End Property

    Private mWindowBackColor As Color
    Public Overrides ReadOnly Property WindowBackColor() As Color
        Get
            If mWindowBackColor = Color.Empty Then
                ' ToolStripGradientBegin is already the lightest shade of the base color, so this
                ' is lighter still. With the Gold base (217,208,162), both steps stay in the same
                ' hue and end close to white.
                Return ControlPaint.Light(ToolStripGradientBegin)
            End If
            Return mWindowBackColor
        End Get
    End Property

    Private mControlText As Color
    Public Overrides ReadOnly Property ControlText() As Color
        Get
            If mControlText = Color.Empty Then
                Return SystemColors.ControlText
            End If
            Return mControlText
        End Get
    End Property

    Private mWindowText As Color
    Public Overrides ReadOnly Property WindowText() As Color
        Get
            If mWindowText = Color.Empty Then
                Return SystemColors.WindowText
            End If
            Return mWindowText
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            ' Only this gradient falls back to the inherited value when the base color is Empty.
            ' The other gradients below return or shade whatever mBaseColor holds, Empty included.
            If mBaseColor = Color.Empty Then
                Return MyBase.MenuStripGradientBegin
            End If

            Return mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return Me.mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Me.mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return Me.mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Me.mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return ControlPaint.LightLight(Me.mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return ControlPaint.LightLight(Me.mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return ControlPaint.LightLight(Me.mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return ControlPaint.Light(Me.mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return ControlPaint.LightLight(Me.mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            ' A factor of 1.0 gives the lightest shade Light can produce, the same amount
            ' LightLight applies. Together with Middle and End, the toolstrip therefore runs from
            ' lightest, to the base color, to darker.
            Return ControlPaint.Light(Me.mBaseColor, 1.0F)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Me.mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            ' A factor of 0.0 selects the plain Dark shade rather than DarkDark.
            Return ControlPaint.Dark(Me.mBaseColor, 0.0F)
        End Get
    End Property

End Class
