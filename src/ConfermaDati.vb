''' <summary>
''' A form that copies the first row of the given DataTable, one column per control, into its fields
''' and closes when either button is pressed.
''' </summary>
Public Class ConfermaDati

    Public Sub New(ByVal dt As DataTable)
        InitializeComponent()
        ' Only row 0 is read, so an empty table throws here, and each named column must exist;
        ' ToString turns a DBNull value into an empty string.
        Denominazione.Text = dt.Rows(0).Item("Denominazione").ToString
        Indirizzo.Text = dt.Rows(0).Item("Indirizzo").ToString
        Citta.Text = dt.Rows(0).Item("Citta").ToString
        Provincia.Text = dt.Rows(0).Item("Provincia").ToString
        CAP.Text = dt.Rows(0).Item("CAP").ToString
        CodiceFiscale.Text = dt.Rows(0).Item("CodiceFiscale").ToString
        IVA.Text = dt.Rows(0).Item("IVA").ToString
        Telefono.Text = dt.Rows(0).Item("Telefono").ToString
        Email.Text = dt.Rows(0).Item("Email").ToString
        Fax.Text = dt.Rows(0).Item("Fax").ToString

    End Sub
    ''' <summary>
    ''' Closes the form just as btnIndietro does, and sets no result here.
    ''' </summary>
    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        Me.Close()
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        Me.Close()
    End Sub
End Class
