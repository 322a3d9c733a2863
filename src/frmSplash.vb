Public Class frmSplash
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' DisplayMode 1 hides the loading picture; any other value keeps it visible.
    ''' </summary>
    Public Sub New(ByVal DisplayMode As Integer)
        Me.New()
        If DisplayMode = 1 Then
            pcbLoading.Visible = False
        End If
    End Sub
    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        pcbLogoAziendaListino.Image = AziendaListinoLogoBig
        ' The label's designer text is the format string, filled with major, minor and build; text
        ' without placeholders is left as it is.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
        ' Shows DBRelease as it stands at load time, so a splash loaded before
        ' UpdateRelease.CheckDB runs shows the older value.
        lblDBVersion.Text = System.String.Format(lblDBVersion.Text, DBRelease.ToString)
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub frmSplash_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub ApplicationTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Version.Click
        Me.Close()
    End Sub

    Private Sub Copyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyright.Click
        Me.Close()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Me.Close()
    End Sub

    Private Sub pcbLogoAziendaListino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pcbLogoAziendaListino.Click
        Me.Close()
    End Sub

End Class
