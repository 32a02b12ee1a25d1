''' <summary>
''' A settings form that edits the main window (frmMain) directly and saves each option with
''' SaveSetting under the "Indstillinger" section. Each toolbar checkbox is routed through
''' HandleCheckboxes, which shows or hides a frmMain toolbar item and its optional separator, then
''' stores the new state. Other handlers toggle list highlighting, reset column widths, and register
''' the file type. Registering the file type needs IsAdministrator to be True; otherwise the form
''' offers to relaunch elevated.
''' </summary>
Public Class frmIndstillinger

    Private Sub FrmIndstillinger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When already elevated, the button's image is removed. The click handler then registers
        ' directly instead of offering a restart.
        If IsAdministrator() Then
            cmdFileType.Image = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The item's visibility mirrors the checkbox. A separator passed as Nothing is skipped, so
    ''' only the three callers that pass one also hide a divider.
    ''' </summary>
    Private Sub HandleCheckboxes(ByVal ctrl As ToolStripItem, ByVal chk As CheckBox, Optional ByVal sep As ToolStripSeparator = Nothing)
        ctrl.Visible = chk.Checked
        If Not sep Is Nothing Then
            sep.Visible = chk.Checked
        End If
        ' The key is the checkbox's Name and the value is "True" or "False", so renaming a
        ' checkbox changes the stored key.
        SaveSetting(AppExeName(False), "Indstillinger", chk.Name, chk.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Click fires after AutoCheck has toggled Checked, so the new state is read. Setting Checked
    ''' from code raises no Click, so only user clicks save anything.
    ''' </summary>
    Private Sub ChkNytDokument_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNytDokument.Click
        HandleCheckboxes(frmMain.cmdNytDokument, chkNytDokument, frmMain.cmdSepNytDokument)
    End Sub

    Private Sub ChkDetaljer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetaljer.Click
        HandleCheckboxes(frmMain.cmdVisDetaljer, chkDetaljer)
    End Sub

    Private Sub ChkRediger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRediger.Click
        HandleCheckboxes(frmMain.cmdRediger, chkRediger)
    End Sub

    Private Sub ChkHjemmeside_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHjemmeside.Click
        HandleCheckboxes(frmMain.cmdHjemmeside, chkHjemmeside)
    End Sub

    Private Sub ChkSlet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSlet.Click
        HandleCheckboxes(frmMain.cmdSlet, chkSlet)
    End Sub

    Private Sub ChkKopier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKopier.Click
        HandleCheckboxes(frmMain.cmdKopier, chkKopier)
    End Sub

    Private Sub ChkIndstillinger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIndstillinger.Click
        HandleCheckboxes(frmMain.cmdIndstillinger, chkIndstillinger, frmMain.cmdSepIndstillinger)
    End Sub

    Private Sub ChkOm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOm.Click
        HandleCheckboxes(frmMain.cmdOm, chkOm, frmMain.cmdSepOm)
    End Sub

    Private Sub ChkItemHighlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkItemHighlight.Click
        frmMain.lvMain.HighlightItemUnderMouse = chkItemHighlight.Checked
        ' Stored the same way as HandleCheckboxes, keyed by chkItemHighlight.Name.
        SaveSetting(AppExeName(False), "Indstillinger", chkItemHighlight.Name, chkItemHighlight.Checked.ToString)
    End Sub

    Private Sub CmdGendanKolonner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGendanKolonner.Click
        ' Widths change only after Yes: 191 for the title column and 156 for the other four.
        ' Nothing is saved here.
        If MsgBox("Dette vil gendanne kolonnerne i listen til deres oprindelige bredde. Ønsker du at fortsætte?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gendan kolonner") = MsgBoxResult.Yes Then
            With frmMain
                .colTitel.Width = 191
                .colBrugernavn.Width = 156
                .colAdgangskode.Width = 156
                .colHjemmeside.Width = 156
                .colNoter.Width = 156
            End With
        End If
    End Sub

    Private Sub CmdFileType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFileType.Click
        If IsAdministrator() Then
            Registrer_Filtype("Krypteret dokument", AppPath() & "\" & "Kryptering.exe", ".ktf", String.Empty)
            MsgBox("Filtypen til Kryptering er nu gendannet. " + vbNewLine + vbNewLine + "Du kan importere dokumenter, ved at dobbeltklikke på en fil med endelsen .kft.", MsgBoxStyle.Information, Nothing)
        Else
            Dim result As MsgBoxResult = MsgBox("Kan ikke gendanne filtypen, da det kræver administrator rettigheder. " + vbNewLine + vbNewLine + "Vil du genstarte Kryptering i administrator tilstand?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If result = MsgBoxResult.Yes Then
                'Programmet skal startes med administratorrettigheder, og brugeren bedes derfor om dette
                Dim procInfo As New ProcessStartInfo With {.UseShellExecute = True, .WorkingDirectory = Environment.CurrentDirectory, .FileName = Application.ExecutablePath, .Verb = "runas"}
                ' Process.Start throws if the elevated launch fails or is refused. Exit Sub then
                ' leaves this instance running instead of closing with nothing to replace it.
                Try
                    Process.Start(procInfo)
                Catch
                    Exit Sub
                End Try

                'Programmet genstartes og dette lukkes
                System.Windows.Forms.Application.Exit()
            End If
        End If
    End Sub

    Private Sub CmdLuk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuk.Click
        Me.Close()
    End Sub

End Class
