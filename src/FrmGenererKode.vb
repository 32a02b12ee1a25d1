''' <summary>
''' Builds a random password from the character groups ticked in four check boxes, at the length set
''' on the track bar, and shows it in txtKode. Each check box change, track bar scroll or click on
''' the generate button calls CreateRandomPassword again. That function joins the chosen groups into
''' one pool and fills each position with a character that RandomIndex picks using a cryptographic
''' generator. The copy button passes the text to Kopier and also puts it in FrmNy's password field.
''' </summary>
Public Class FrmGenererKode
    ' Name: CreateRandomPassword
    ' Inputs: 4 flag values, password length
    ' Returns: Random string
    Private Function CreateRandomPassword(ByVal UseUCase As Boolean,
       ByVal UseSpecials As Boolean, ByVal UseLcase As Boolean,
       ByVal UseNumbers As Boolean, ByVal Length As Integer) As String
        ' If no options are checked, return an empty string
        If chkSmå.Checked = False And chkStore.Checked = False And chkTegn.Checked = False And chkTal.Checked = False Then
            ' With no group ticked the result is empty, so RandomIndex is never asked to pick from
            ' an empty pool.
            Return String.Empty
        End If
        Dim strUpperCase As String = "ABCDEFGHJKLMNOPQRSTUVWXYZ"
        Dim strLowerCase As String = "abcdefghijkmnopqrstuvwxyz"
        Dim strNumbers As String = "0123456789"
        Dim strSpecials As String = "!#æ-}¤@|'$ø]\€{_%£(&å/)=?["

        Dim strAllChars As String = String.Empty
        ' A Length of 0 gives a zero-length array and so an empty password.
        Dim chRandomChars(Length - 1) As Char

        Using vRnd As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
            ' Build string with the ones that are true
            ' and only use items that were included
            If UseUCase Then strAllChars = strUpperCase
            ' The groups join in the order upper, lower, specials, numbers, so a larger group
            ' makes up more of the pool.
            If UseLcase Then strAllChars &= strLowerCase
            If UseSpecials Then strAllChars &= strSpecials
            If UseNumbers Then strAllChars &= strNumbers

            ' Now that we have a string with the chars
            ' fill the array with random values
            For intLoop As Integer = 0 To Length - 1
                ' Each position is drawn on its own, so characters can repeat and a ticked group
                ' may not appear.
                chRandomChars(intLoop) = strAllChars.Chars(RandomIndex(vRnd, strAllChars.Length))
            Next
        End Using
        ' Convert char array to string type
        Return New String(chRandomChars)
    End Function

    ' Returns a uniformly distributed index from 0 to max - 1
    Private Function RandomIndex(ByVal rng As System.Security.Cryptography.RandomNumberGenerator, ByVal max As Integer) As Integer
        If max <= 0 Then Return 0
        Dim buffer(3) As Byte
        ' This is the largest multiple of max in the 32-bit range. For max = 10, 2^32 mod 10 is 6,
        ' so limit is 4294967290; draws at or above it are rejected, which makes each remainder 0
        ' to 9 equally likely.
        Dim limit As ULong = 4294967296UL - (4294967296UL Mod CULng(max))
        Dim value As ULong
        Do
            rng.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CULng(max))
    End Function

    Private Sub CmdLuk_Click(sender As Object, e As EventArgs) Handles cmdLuk.Click
        Close()
    End Sub

    Private Sub ChkStore_CheckedChanged(sender As Object, e As EventArgs) Handles chkStore.CheckedChanged
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub ChkSmå_CheckedChanged(sender As Object, e As EventArgs) Handles chkSmå.CheckedChanged
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub ChkTal_CheckedChanged(sender As Object, e As EventArgs) Handles chkTal.CheckedChanged
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub ChkTegn_CheckedChanged(sender As Object, e As EventArgs) Handles chkTegn.CheckedChanged
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub TbPass_Scroll(sender As Object, e As EventArgs) Handles tbPass.Scroll
        lblLen.Text = tbPass.Value.ToString
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub CmdGenerer_Click(sender As Object, e As EventArgs) Handles cmdGenerer.Click
        txtKode.Text = CreateRandomPassword(chkStore.Checked, chkTegn.Checked, chkSmå.Checked, chkTal.Checked, tbPass.Value)
    End Sub

    Private Sub CmdKopier_Click(sender As Object, e As EventArgs) Handles cmdKopier.Click
        Kopier(txtKode.Text)
        ' Uses FrmNy's default instance, so no form reference is passed in.
        FrmNy.txtAdgangskode.Text = txtKode.Text
    End Sub
End Class
