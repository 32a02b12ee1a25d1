''' <summary>
''' Dialog asking for a code: on load it selects and focuses the code box, and each button sets
''' DialogResult, which closes a modal dialog and returns that value.
''' </summary>
Public Class frmLogInd

    Private Sub FrmLogInd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shown first because Focus has no effect on a control that is not yet visible.
        Show()
        txtKode.SelectAll()
        txtKode.Focus()
    End Sub

    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        If txtKode.Text IsNot String.Empty Then
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub CmdAnnuller_Click(sender As Object, e As EventArgs) Handles cmdAnnuller.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
