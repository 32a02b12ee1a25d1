Public Class frmVælgKode

    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        If txtKode.Text <> String.Empty Then
            ' XML_Gem and XML_Åbn read the key from frmLogInd, so the new code is handed on there
            ' before the new, empty file is written.
            frmLogInd.txtKode.Text = txtKode.Text
            frmLogInd.DialogResult = DialogResult.OK
            XML_Gem()
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
