' Shows the title, user name, password, website and notes of the shared SelectedDokument, and
' offers edit, open and copy actions on them.
Imports System.ComponentModel

Public Class frmDetaljer

    Private Sub FrmDetaljer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Paired with GemPosition in the Closing handler; both are keyed by AppExeName(False).
        HentPosition(AppExeName(False), Me, 848, 480)

        ' With no selection, the fields keep what they hold, which the Closing handler leaves
        ' empty.
        If SelectedDokument IsNot Nothing Then
            With SelectedDokument
                tpDetaljer.Text = .Titel
                txtBrugernavn.Text = .Brugernavn
                txtAdgangskode.Text = .Adgangskode
                txtHjemmeside.Text = .Hjemmeside
                txtNoter.Text = .Noter
            End With
        End If
    End Sub

    Private Sub FrmDetaljer_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        GemPosition(AppExeName(False), Me)

        ' Clearing here means a later opening with no selection shows blank fields rather than the
        ' previous entry's password.
        tpDetaljer.Text = String.Empty
        txtBrugernavn.Text = String.Empty
        txtAdgangskode.Text = String.Empty
        txtHjemmeside.Text = String.Empty
        txtNoter.Text = String.Empty

    End Sub

    Private Sub CmdLuk_Click(sender As Object, e As EventArgs) Handles cmdLuk.Click

        Close()

    End Sub

    Private Sub CmdRediger_Click(sender As Object, e As EventArgs) Handles cmdRediger.Click

        ' Shown modally, so this returns after the edit form closes; the fields here are not
        ' reloaded afterwards.
        My.Forms.FrmRediger.ShowDialog(Me)

    End Sub

    Private Sub CmdHjemmeside_Click(sender As Object, e As EventArgs) Handles cmdHjemmeside.Click
        ' Any exception from Hjemmeside is discarded, so a failure shows no message.
        Try
            Hjemmeside(txtHjemmeside.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmdKopierBrugernavn_Click(sender As Object, e As EventArgs) Handles cmdKopierBrugernavn.Click
        Kopier(txtBrugernavn.Text)
    End Sub

    Private Sub CmdKopierAdgangskode_Click(sender As Object, e As EventArgs) Handles cmdKopierAdgangskode.Click
        Kopier(txtAdgangskode.Text)
    End Sub

    Private Sub CmdKopierHjemmeside_Click(sender As Object, e As EventArgs) Handles cmdKopierHjemmeside.Click
        Kopier(txtHjemmeside.Text)
    End Sub

End Class
