''' <summary>
''' Collects a new entry's fields from the text boxes, appends it to DokumenterAccess, orders the
''' collection by Titel, saves it with XML_Gem, then clears and closes the form.
''' </summary>
Public Class FrmNy

#Region "Form Handler"

   Private Sub FrmNy_Load(sender As Object, e As EventArgs) Handles Me.Load
      ' The form is shown first because Focus has no effect on a control that is not yet visible.
      Me.Show()
      txtTitel.Focus()
   End Sub

#End Region

#Region "Handlere"

   Private Sub CmdGenerer_Click(sender As Object, e As EventArgs) Handles cmdGenerer.Click
      FrmGenererKode.ShowDialog(Me)
   End Sub

   Private Sub CmdGem_Click(sender As Object, e As EventArgs) Handles cmdGem.Click
      ' Billede starts empty; no image is chosen here.
      DokumenterAccess.Add(New ZenratroData With {.Titel = txtTitel.Text, .Brugernavn = txtBrugernavn.Text, .Adgangskode = txtAdgangskode.Text, .Hjemmeside = txtHjemmeside.Text, .Noter = txtNoter.Text, .Billede = String.Empty})
      DokumenterAccess.Sort(Function(Dokument) Dokument.Titel)
      XML_Gem()
      ' Reuses the cancel handler to clear the fields and close; it never reads its arguments, so
      ' passing Nothing is harmless.
      CmdAnnuller_Click(Me, Nothing)
   End Sub

   Private Sub CmdAnnuller_Click(sender As Object, e As EventArgs) Handles cmdAnnuller.Click
      txtAdgangskode.Text = String.Empty
      txtBrugernavn.Text = String.Empty
      txtHjemmeside.Text = String.Empty
      txtNoter.Text = String.Empty
      txtTitel.Text = String.Empty
      txtTitel.Focus()
      Me.Close()
   End Sub

#End Region

End Class
