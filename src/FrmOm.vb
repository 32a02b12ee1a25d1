''' <summary>
''' Fills the name and version labels from the application's assembly information when the form
''' loads.
''' </summary>
Public Class FrmOm

    Private Sub FrmOm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblNavn.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
