Public Class frmSøg

    Private Sub FrmSøg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The entries may have changed since the last search, so the list is filled on every open.
        TxtSøg_TextChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Lists the entries whose title, user name, website or notes hold the text, ignoring case. A
    ''' field that the file left out is Nothing and holds no text.
    ''' </summary>
    Private Sub TxtSøg_TextChanged(sender As Object, e As EventArgs) Handles txtSøg.TextChanged
        lstResultat.Items.Clear()
        If txtSøg.Text = String.Empty Then Exit Sub
        For Each Dok As ZenratroData In DokumenterAccess
            If {Dok.Titel, Dok.Brugernavn, Dok.Hjemmeside, Dok.Noter}.Any(Function(Felt) Felt IsNot Nothing AndAlso Felt.IndexOf(txtSøg.Text, StringComparison.OrdinalIgnoreCase) >= 0) Then
                lstResultat.Items.Add(Dok)
            End If
        Next
    End Sub

    Private Sub LstResultat_DoubleClick(sender As Object, e As EventArgs) Handles lstResultat.DoubleClick
        If lstResultat.SelectedItem IsNot Nothing Then
            SelectedDokument = lstResultat.SelectedItem
            frmDetaljer.ShowDialog(Me)
        End If
    End Sub
End Class
