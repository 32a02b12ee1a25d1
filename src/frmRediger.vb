''' <summary>
''' Edits one password entry, SelectedDokument, in a window whose position is restored on load and
''' saved on close. Loading fills the text boxes from the entry. Saving writes them back, copies
''' them to frmDetaljer, re-sorts DokumenterAccess, saves to XML and closes.
''' </summary>
Public Class FrmRediger
  Private Sub FrmRediger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    HentPosition(AppExeName(False), Me, 848, 480)

    ' With no selected entry, the fields stay blank.
    If SelectedDokument IsNot Nothing Then
      With SelectedDokument
        txtTitel.Text = .Titel
        txtBrugernavn.Text = .Brugernavn
        txtAdgangskode.Text = .Adgangskode
        txtHjemmeside.Text = .Hjemmeside
        txtNoter.Text = .Noter
      End With

    End If

    Show()
    txtTitel.Focus()
  End Sub

  Private Sub FrmRediger_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    GemPosition(AppExeName(False), Me)
  End Sub

  Private Sub CmdGem_Click(sender As Object, e As EventArgs) Handles cmdGem.Click
    With SelectedDokument
      .Titel = txtTitel.Text
      .Brugernavn = txtBrugernavn.Text
      .Adgangskode = txtAdgangskode.Text
      .Hjemmeside = txtHjemmeside.Text
      .Noter = txtNoter.Text
    End With

    With frmDetaljer
      .tpDetaljer.Text = txtTitel.Text
      .txtBrugernavn.Text = txtBrugernavn.Text
      .txtAdgangskode.Text = txtAdgangskode.Text
      .txtHjemmeside.Text = txtHjemmeside.Text
      .txtNoter.Text = txtNoter.Text
    End With

    ' Re-sorting keeps the list ordered by title after it has been edited.
    DokumenterAccess.Sort(Function(Dokument) Dokument.Titel)

    XML_Gem()

    ' Reusing the cancel handler clears the fields and closes the form, which triggers the
    ' position save in FormClosing.
    CmdAnnuller_Click(Me, Nothing)
  End Sub


  Private Sub CmdAnnuller_Click(sender As Object, e As EventArgs) Handles cmdAnnuller.Click
    txtAdgangskode.Text = String.Empty
    txtBrugernavn.Text = String.Empty
    txtHjemmeside.Text = String.Empty
    txtNoter.Text = String.Empty
    txtTitel.Text = String.Empty

    txtTitel.Focus()

    Close()
  End Sub

End Class
