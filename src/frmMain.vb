' Main window of a password-list program whose entries (title, username, password, homepage,
' notes) are shown in lvMain and kept in DokumenterAccess. On load it restores window layout, view
' mode and toolbar choices from saved settings, then fills the list from Data.ktf in the program
' folder. It can also import a file passed on the command line. Selection changes enable or
' disable the matching actions on three surfaces: the context menu (cm*), the main menu (mnu*) and
' the toolbar (cmd*). Menu and toolbar handlers forward to the context-menu handlers. Every change
' to the data is followed by XML_Gem, which writes the file.
Imports System.ComponentModel

Public Class frmMain

#Region "Windows Support"

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Restores the saved window position and size, with 848 x 480 as the size used when
        ' nothing has been saved.
        HentPosition(AppExeName(False), Me, 848, 480)

        ' Settings are stored as text and compared here as Booleans, so a stored "False" hides the
        ' toolbar; the default "True" leaves the designer state unchanged.
        If GetSetting(AppExeName(False), "Indstillinger", "mnuVærktøjslinje", "True") = False Then
            mnuVærktøjslinje.Checked = False
            tsMain.Visible = False
            ' The menu grip is hidden together with the toolbar and shown again with it in
            ' MnuVærktøjslinje_Click.
            mnuMain.GripStyle = ToolStripGripStyle.Hidden
        End If

        If GetSetting(AppExeName(False), "Indstillinger", "mnuStatusbar", "True") = False Then
            mnuStatusbar.Checked = False
            ssMain.Visible = False
        End If

        If GetSetting(AppExeName(False), "Indstillinger", "mnuKolonner", "True") = False Then
            mnuKolonner.Checked = False
            ' Only hiding is done here; when the setting is True the header style set in the
            ' designer is kept.
            lvMain.HeaderStyle = ColumnHeaderStyle.None
        End If

        ' Exactly one of the two search boxes is visible: mnuSøg in the menu or cmdSøg in the
        ' toolbar. Any stored value other than "Toolbar" selects the menu box.
        Select Case GetSetting(AppExeName(False), "Indstillinger", "Søgefelt", "Toolbar")
            Case "Toolbar"
                mnuSøgefeltToolbar.Checked = True
                mnuSøgefeltMenu.Checked = False
                mnuSøg.Visible = False
                cmdSøg.Visible = True
            Case Else
                mnuSøgefeltMenu.Checked = True
                mnuSøgefeltToolbar.Checked = False
                mnuSøg.Visible = True
                cmdSøg.Visible = False
        End Select

        ' Unknown or damaged values fall back to Details, the same as the default.
        Select Case GetSetting(AppExeName(False), "Indstillinger", "View", "Details")
            Case "Details"
                mnuDetaljer.Checked = True
                mnuStoreIkoner.Checked = False
                mnuFliser.Checked = False
                lvMain.View = View.Details
            Case "LargeIcon"
                mnuDetaljer.Checked = False
                mnuStoreIkoner.Checked = True
                mnuFliser.Checked = False
                lvMain.View = View.LargeIcon
            Case "Tile"
                mnuDetaljer.Checked = False
                mnuStoreIkoner.Checked = False
                mnuFliser.Checked = True
                lvMain.View = View.Tile
            Case Else
                mnuDetaljer.Checked = True
                mnuStoreIkoner.Checked = False
                mnuFliser.Checked = False
                lvMain.View = View.Details
        End Select

        ' Each toolbar button can be hidden from the settings dialog. The same flag is copied to
        ' that dialog's checkbox so it opens showing the current state. Buttons with their own
        ' separator hide the separator too, so no empty dividers are left.
        If GetSetting(AppExeName(False), "Indstillinger", "chkNytDokument", "True") = False Then
            cmdNytDokument.Visible = False
            cmdSepNytDokument.Visible = False
            frmIndstillinger.chkNytDokument.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkDetaljer", "True") = False Then
            cmdVisDetaljer.Visible = False
            frmIndstillinger.chkDetaljer.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkRediger", "True") = False Then
            cmdRediger.Visible = False
            frmIndstillinger.chkRediger.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkHjemmeside", "True") = False Then
            cmdHjemmeside.Visible = False
            frmIndstillinger.chkHjemmeside.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkSlet", "True") = False Then
            cmdSlet.Visible = False
            frmIndstillinger.chkSlet.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkKopier", "True") = False Then
            cmdKopier.Visible = False
            frmIndstillinger.chkKopier.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkIndstillinger", "True") = False Then
            cmdIndstillinger.Visible = False
            cmdSepIndstillinger.Visible = False
            frmIndstillinger.chkIndstillinger.Checked = False
        End If
        If GetSetting(AppExeName(False), "Indstillinger", "chkOm", "True") = False Then
            cmdOm.Visible = False
            cmdSepOm.Visible = False
            frmIndstillinger.chkOm.Checked = False
        End If

        ' Grid lines are off unless the saved setting turns them on; nothing here turns them off.
        If GetSetting(AppExeName(False), "Indstillinger", "Gridlines", "False") = True Then
            mnuGitterlinjer.Checked = True
            lvMain.GridLines = True
        End If

        ' Hover highlighting follows the same pattern: it is only switched on, and the settings
        ' checkbox is kept in step.
        If GetSetting(AppExeName(False), "Indstillinger", "chkItemHighlight", "False") = True Then
            lvMain.HighlightItemUnderMouse = True
            frmIndstillinger.chkItemHighlight.Checked = True
        End If

        ' Widths are stored as text and converted on assignment. A title column narrower than 20
        ' pixels is widened to 80, so a column dragged almost shut reappears; for example, a saved
        ' "5" becomes 80.
        colTitel.Width = GetSetting(AppExeName(False), "Indstillinger", "colTitel", "191")
        If colTitel.Width < 20 Then colTitel.Width = 80
        colBrugernavn.Width = GetSetting(AppExeName(False), "Indstillinger", "colBrugernavn", "156")
        colAdgangskode.Width = GetSetting(AppExeName(False), "Indstillinger", "colAdgangskode", "156")
        colHjemmeside.Width = GetSetting(AppExeName(False), "Indstillinger", "colHjemmeside", "156")
        colNoter.Width = GetSetting(AppExeName(False), "Indstillinger", "colNoter", "156")

        ' Loads the list from the data file beside the executable, filling both lvMain and the
        ' document collection.
        XML_Åbn(lvMain, AppPath() & "\Data.ktf")

        ' A non-empty command line is treated as the path of a file to import. The form is shown
        ' first so the confirmation box appears over a visible main window.
        If Command() <> "" Then
            Me.Show()
            If MsgBox("Dette vil importere data fra et andet dokument." & vbNewLine &
                      "Ønsker du at fortsætte?", vbQuestion + vbYesNo, "Importer data") = vbYes Then

                ' Removes all double quotes from the argument; for example, "C:\My Files\x.ktf"
                ' with quotes becomes C:\My Files\x.ktf.
                Dim path As String = Replace(Command(), """", "", 1, -1, CompareMethod.Binary)
                ImporterData(lvMain, GetLongPathName(path))
                ' Writes the merged data back to Data.ktf straight away, so the import is kept
                ' even if the program closes next.
                XML_Gem()
            End If
        End If

        ' Parks focus on cmdDummy so the search box does not start focused; its GotFocus handler
        ' would otherwise clear the "Søg ..." prompt.
        cmdDummy.Focus()

    End Sub

    Private Sub FrmMain_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        ' Saves the window position for the next FrmMain_Load.
        GemPosition(AppExeName(False), Me)

        ' Column widths are only saved in Details view. In the other views the previously saved
        ' widths stay untouched.
        If lvMain.View = View.Details Then
            SaveSetting(AppExeName(False), "Indstillinger", "colTitel", colTitel.Width.ToString)
            SaveSetting(AppExeName(False), "Indstillinger", "colBrugernavn", colBrugernavn.Width.ToString)
            SaveSetting(AppExeName(False), "Indstillinger", "colAdgangskode", colAdgangskode.Width.ToString)
            SaveSetting(AppExeName(False), "Indstillinger", "colHjemmeside", colHjemmeside.Width.ToString)
            SaveSetting(AppExeName(False), "Indstillinger", "colNoter", colNoter.Width.ToString)
        End If

    End Sub

#End Region

#Region "ListView"

    ''' <summary>
    ''' Ændre kolonne overskrifter mv. alt efter markering.
    ''' </summary>
    ''' <param name="sender">N/A</param>
    ''' <param name="e">N/A</param>
    Friend Sub lvMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMain.SelectedIndexChanged

        ' Everything depends on the first selected item only. Each copy action is enabled only
        ' when its column (0 title, 1 username, 2 password, 3 homepage, 4 notes) has text.
        If (lvMain.SelectedItems.Count > 0) Then

            If (Not lvMain.SelectedItems(0).SubItems(0).Text Is String.Empty) Then
                mnuKopierTitel.Enabled = True
                cmdKopierTitel.Enabled = True
                cmKopierTitel.Enabled = True
            Else
                mnuKopierTitel.Enabled = False
                cmdKopierTitel.Enabled = False
                cmKopierTitel.Enabled = False
            End If

            If (Not lvMain.SelectedItems(0).SubItems(1).Text Is String.Empty) Then
                cmKopierBrugernavn.Enabled = True
                mnuKopierBrugernavn.Enabled = True
                cmdKopierBrugernavn.Enabled = True
            Else
                cmKopierBrugernavn.Enabled = False
                mnuKopierBrugernavn.Enabled = False
                cmdKopierBrugernavn.Enabled = False
            End If

            If (Not lvMain.SelectedItems(0).SubItems(2).Text Is String.Empty) Then
                cmKopierAdgangskode.Enabled = True
                mnuKopierAdgangskode.Enabled = True
                cmdKopierAdgangskode.Enabled = True
            Else
                cmKopierAdgangskode.Enabled = False
                mnuKopierAdgangskode.Enabled = False
                cmdKopierAdgangskode.Enabled = False
            End If

            ' The homepage column controls both the copy items and the open-homepage items on all
            ' three surfaces.
            If (Not lvMain.SelectedItems(0).SubItems(3).Text Is String.Empty) Then
                cmHjemmeside.Enabled = True
                cmKopierHjemmeside.Enabled = True
                cmdHjemmeside.Enabled = True
                mnuKopierHjemmeside.Enabled = True
                mnuHjemmeside.Enabled = True
                cmdKopierHjemmeside.Enabled = True
            Else
                cmHjemmeside.Enabled = False
                cmKopierHjemmeside.Enabled = False
                cmdHjemmeside.Enabled = False
                mnuKopierHjemmeside.Enabled = False
                mnuHjemmeside.Enabled = False
                cmdKopierHjemmeside.Enabled = False
            End If

            If (Not lvMain.SelectedItems(0).SubItems(4).Text Is String.Empty) Then
                cmKopierNoter.Enabled = True
                mnuKopierNoter.Enabled = True
                cmdKopierNoter.Enabled = True
            Else
                cmKopierNoter.Enabled = False
                mnuKopierNoter.Enabled = False
                cmdKopierNoter.Enabled = False
            End If

            ' Showing details, editing and deleting only need a selection, not any particular
            ' column.
            mnuVisDetaljer.Enabled = True
            cmVisDetaljer.Enabled = True
            cmdVisDetaljer.Enabled = True
            mnuRediger.Enabled = True
            mnuSlet.Enabled = True
            cmKopier.Enabled = True
            cmRediger.Enabled = True
            cmSlet.Enabled = True
            cmdRediger.Enabled = True
            cmdSlet.Enabled = True

        Else
            ' With nothing selected, every item that reads SelectedItems(0) is disabled on all
            ' three surfaces.
            mnuVisDetaljer.Enabled = False
            cmVisDetaljer.Enabled = False
            cmdVisDetaljer.Enabled = False
            cmdRediger.Enabled = False
            cmdSlet.Enabled = False
            cmdHjemmeside.Enabled = False
            cmKopier.Enabled = False
            cmHjemmeside.Enabled = False
            cmRediger.Enabled = False
            cmSlet.Enabled = False
            mnuKopierTitel.Enabled = False
            mnuKopierBrugernavn.Enabled = False
            mnuKopierAdgangskode.Enabled = False
            mnuKopierHjemmeside.Enabled = False
            mnuHjemmeside.Enabled = False
            mnuKopierNoter.Enabled = False
            mnuRediger.Enabled = False
            mnuSlet.Enabled = False

            cmdKopierTitel.Enabled = False
            cmdKopierBrugernavn.Enabled = False
            cmdKopierAdgangskode.Enabled = False
            cmdKopierHjemmeside.Enabled = False
            cmdKopierNoter.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The list index is used directly as the index into DokumenterAccess, so the two must stay in
    ''' the same order. SelectedDokument is set before the modal dialog opens so the dialog can read
    ''' it.
    ''' </summary>
    Private Sub lvMain_DoubleClick(sender As Object, e As EventArgs) Handles lvMain.DoubleClick
        If (lvMain.SelectedItems.Count > 0) Then
            SelectedDokument = DokumenterAccess(lvMain.SelectedItems(0).Index)
            frmDetaljer.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Selection changes reach the enabling logic through this event as well as
    ''' SelectedIndexChanged, so the menus are refreshed on each item change. The arguments are
    ''' unused, so Nothing is passed.
    ''' </summary>
    Private Sub lvMain_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles lvMain.ItemSelectionChanged
        lvMain_SelectedIndexChanged(Me, Nothing)
    End Sub

#End Region

#Region "ContextMenuStrip 'cmMain'"

    ''' <summary>
    ''' Asks for confirmation using the item's title. It reads SelectedItems(0) without a check; the
    ''' three delete entries are disabled when nothing is selected.
    ''' </summary>
    Private Sub CmSlet_Click(sender As Object, e As EventArgs) Handles cmSlet.Click
        If MsgBox("Er du sikker på at du vel slette »" & lvMain.SelectedItems(0).SubItems(0).Text &
                  "« permanent?" & vbNewLine &
                  "Denne handling kan ikke fortrydes.",
                  vbQuestion + vbCritical + vbYesNo) = vbYes Then

            ' Removes the entry by the same list index used everywhere else, then saves the file
            ' so the deletion is permanent.
            DokumenterAccess.RemoveAt(lvMain.SelectedItems(0).Index)
            XML_Gem() 'Gem XML dokumentet.
        End If
    End Sub

    Private Sub CmRediger_Click(sender As Object, e As EventArgs) Handles cmRediger.Click
        ' Same index mapping as in lvMain_DoubleClick; FrmRediger works on SelectedDokument.
        SelectedDokument = DokumenterAccess(lvMain.SelectedItems(0).Index)
        FrmRediger.ShowDialog(Me)
    End Sub

    Private Sub CmKopierTitel_Click(sender As Object, e As EventArgs) Handles cmKopierTitel.Click
        ' Any exception, such as the one SelectedItems(0) throws when nothing is selected, is
        ' swallowed, so the click simply does nothing.
        Try
            Kopier(lvMain.SelectedItems(0).SubItems(0).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmKopierBrugernavn_Click(sender As Object, e As EventArgs) Handles cmKopierBrugernavn.Click
        Try
            Kopier(lvMain.SelectedItems(0).SubItems(1).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmKopierAdgangskode_Click(sender As Object, e As EventArgs) Handles cmKopierAdgangskode.Click
        Try
            Kopier(lvMain.SelectedItems(0).SubItems(2).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmKopierHjemmeside_Click(sender As Object, e As EventArgs) Handles cmKopierHjemmeside.Click
        Try
            Kopier(lvMain.SelectedItems(0).SubItems(3).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmKopierNoter_Click(sender As Object, e As EventArgs) Handles cmKopierNoter.Click
        Try
            Kopier(lvMain.SelectedItems(0).SubItems(4).Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmHjemmeside_Click(sender As Object, e As EventArgs) Handles cmHjemmeside.Click
        Try
            ' Column 3 holds the homepage. Failures while opening it are swallowed in the same way
            ' as in the copy handlers.
            Hjemmeside(lvMain.SelectedItems(0).SubItems(3).Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shares the double-click path so both use the same index mapping and dialog.
    ''' </summary>
    Private Sub CmVisDetaljer_Click(sender As Object, e As EventArgs) Handles cmVisDetaljer.Click
        lvMain_DoubleClick(Me, Nothing)
    End Sub

#End Region


#Region "MenuStrip 'mnuMain'"

    ''' <summary>
    ''' Runs each time the View menu is opened. Grid lines only apply in Details view, so the item
    ''' is greyed out in the other views.
    ''' </summary>
    Private Sub MnuVis_Click(sender As Object, e As EventArgs) Handles mnuVis.Click
        If lvMain.View = View.Details Then
            mnuGitterlinjer.Enabled = True
        Else
            mnuGitterlinjer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the visible list and the collection together, then saves, leaving an empty data file.
    ''' </summary>
    Private Sub MnuRydAlleData_Click(sender As Object, e As EventArgs) Handles mnuRydAlleData.Click
        If MsgBox("Dette vil permanent slette alle data i listen." & vbNewLine &
                  "Denne handling kan ikke fortrydes." & vbNewLine & vbNewLine &
                  "Ønsker du at fortsætte?", vbQuestion + vbCritical + vbYesNo) = vbYes Then
            lvMain.Items.Clear()
            DokumenterAccess.Clear()
            XML_Gem() 'Gem XML dokumentet.
        End If
    End Sub

    ''' <summary>
    ''' Asks first, then lets the user pick a file. The entries are merged into the current list and
    ''' the result is saved at once.
    ''' </summary>
    Private Sub MnuImporterData_Click(sender As Object, e As EventArgs) Handles mnuImporterData.Click
        If MsgBox("Dette vil importere data fra et andet dokument." & vbNewLine &
                  "Ønsker du at fortsætte?", vbQuestion + vbYesNo, "Importer data") = vbYes Then
            If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK And dlgOpen.FileName IsNot String.Empty Then
                ImporterData(lvMain, dlgOpen.FileName)
                XML_Gem()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports by copying Data.ktf byte for byte to the chosen path, overwriting an existing file
    ''' there.
    ''' </summary>
    Private Sub MnuEksporterData_Click(sender As Object, e As EventArgs) Handles mnuEksporterData.Click
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK And dlgSave.FileName IsNot String.Empty Then
            My.Computer.FileSystem.CopyFile(AppPath() & "\Data.ktf", dlgSave.FileName, True)
        End If
    End Sub

    Private Sub MnuAfslut_Click(sender As Object, e As EventArgs) Handles mnuAfslut.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flips the toolbar state and stores "True" or "False", which FrmMain_Load reads on the next
    ''' start.
    ''' </summary>
    Private Sub MnuVærktøjslinje_Click(sender As Object, e As EventArgs) Handles mnuVærktøjslinje.Click
        If mnuVærktøjslinje.Checked = True Then
            mnuVærktøjslinje.Checked = False
            tsMain.Visible = False
            mnuMain.GripStyle = ToolStripGripStyle.Hidden
            SaveSetting(AppExeName(False), "Indstillinger", "mnuVærktøjslinje", "False")
        Else
            mnuVærktøjslinje.Checked = True
            tsMain.Visible = True
            mnuMain.GripStyle = ToolStripGripStyle.Visible
            SaveSetting(AppExeName(False), "Indstillinger", "mnuVærktøjslinje", "True")
        End If
    End Sub

    Private Sub MnuStatusbar_Click(sender As Object, e As EventArgs) Handles mnuStatusbar.Click
        If mnuStatusbar.Checked = True Then
            mnuStatusbar.Checked = False
            ssMain.Visible = False
            SaveSetting(AppExeName(False), "Indstillinger", "mnuStatusbar", "False")
        Else
            mnuStatusbar.Checked = True
            ssMain.Visible = True
            SaveSetting(AppExeName(False), "Indstillinger", "mnuStatusbar", "True")
        End If
    End Sub

    ''' <summary>
    ''' Showing the headers again uses Nonclickable, so header clicks do nothing after the toggle.
    ''' </summary>
    Private Sub MnuKolonner_Click(sender As Object, e As EventArgs) Handles mnuKolonner.Click
        If mnuKolonner.Checked = True Then
            mnuKolonner.Checked = False
            lvMain.HeaderStyle = ColumnHeaderStyle.None
            SaveSetting(AppExeName(False), "Indstillinger", "mnuKolonner", "False")
        Else
            mnuKolonner.Checked = True
            lvMain.HeaderStyle = ColumnHeaderStyle.Nonclickable
            SaveSetting(AppExeName(False), "Indstillinger", "mnuKolonner", "True")
        End If
    End Sub

    ''' <summary>
    ''' Moves the search box into the menu and saves "Menu"; at load any value other than "Toolbar"
    ''' gives this layout.
    ''' </summary>
    Private Sub MnuSøgefeltMenu_Click(sender As Object, e As EventArgs) Handles mnuSøgefeltMenu.Click
        mnuSøgefeltMenu.Checked = True
        mnuSøgefeltToolbar.Checked = False
        mnuSøg.Visible = True
        cmdSøg.Visible = False
        SaveSetting(AppExeName(False), "Indstillinger", "Søgefelt", "Menu")
    End Sub

    Private Sub MnuSøgefeltToolbar_Click(sender As Object, e As EventArgs) Handles mnuSøgefeltToolbar.Click
        mnuSøgefeltToolbar.Checked = True
        mnuSøgefeltMenu.Checked = False
        mnuSøg.Visible = False
        cmdSøg.Visible = True
        SaveSetting(AppExeName(False), "Indstillinger", "Søgefelt", "Toolbar")
    End Sub

    ''' <summary>
    ''' Besides switching view, reloads the saved column widths. The 120 defaults here only apply
    ''' when no width has been saved, and differ from the defaults used at load.
    ''' </summary>
    Private Sub MnuDetaljer_Click(sender As Object, e As EventArgs) Handles mnuDetaljer.Click
        mnuDetaljer.Checked = True
        mnuStoreIkoner.Checked = False
        mnuFliser.Checked = False
        lvMain.View = View.Details
        SaveSetting(AppExeName(False), "Indstillinger", "View", "Details")

        colTitel.Width = GetSetting(AppExeName(False), "Indstillinger", "colTitel", "120")
        ' Same minimum-width rule as at load: a title column below 20 pixels becomes 80.
        If colTitel.Width < 20 Then colTitel.Width = 80
        colBrugernavn.Width = GetSetting(AppExeName(False), "Indstillinger", "colBrugernavn", "120")
        colAdgangskode.Width = GetSetting(AppExeName(False), "Indstillinger", "colAdgangskode", "120")
        colHjemmeside.Width = GetSetting(AppExeName(False), "Indstillinger", "colHjemmeside", "120")
        colNoter.Width = GetSetting(AppExeName(False), "Indstillinger", "colNoter", "120")
    End Sub

    Private Sub MnuStoreIkoner_Click(sender As Object, e As EventArgs) Handles mnuStoreIkoner.Click
        mnuDetaljer.Checked = False
        mnuStoreIkoner.Checked = True
        mnuFliser.Checked = False
        lvMain.View = View.LargeIcon
        SaveSetting(AppExeName(False), "Indstillinger", "View", "LargeIcon")
    End Sub

    Private Sub MnuFliser_Click(sender As Object, e As EventArgs) Handles mnuFliser.Click
        mnuDetaljer.Checked = False
        mnuStoreIkoner.Checked = False
        mnuFliser.Checked = True
        lvMain.View = View.Tile
        SaveSetting(AppExeName(False), "Indstillinger", "View", "Tile")
    End Sub

    ''' <summary>
    ''' Stores the new state before applying it; FrmMain_Load only reads "True" to switch lines on.
    ''' </summary>
    Private Sub MnuGitterlinjer_Click(sender As Object, e As EventArgs) Handles mnuGitterlinjer.Click
        If mnuGitterlinjer.Checked = False Then
            SaveSetting(AppExeName(False), "Indstillinger", "Gridlines", "True")
            mnuGitterlinjer.Checked = True
            lvMain.GridLines = True
        Else
            SaveSetting(AppExeName(False), "Indstillinger", "Gridlines", "False")
            mnuGitterlinjer.Checked = False
            lvMain.GridLines = False
        End If
    End Sub

#Region "Funktioner"
    Private Sub MnuIndstillinger_Click(sender As Object, e As EventArgs) Handles mnuIndstillinger.Click
        frmIndstillinger.ShowDialog(Me)
    End Sub

    Private Sub MnuGenerer_Click(sender As Object, e As EventArgs) Handles mnuGenerer.Click
        FrmGenererKode.ShowDialog(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Åben vinduet FrmNy.
    ''' </summary>
    ''' <param name="sender">N/A</param>
    ''' <param name="e">N/A</param>
    Private Sub MnuNytDokument_Click(sender As Object, e As EventArgs) Handles mnuNytDokument.Click
        ' ShowDialog is modal and returns only after FrmNy closes, so the focus call runs after
        ' the dialog has closed.
        FrmNy.ShowDialog(Me)
        FrmNy.txtTitel.Focus()
    End Sub

#Region "Hjælp"
    Private Sub MnuOm_Click(sender As Object, e As EventArgs) Handles mnuOm.Click
        CmdOm_Click(Me, Nothing)
    End Sub
#End Region

#Region "Menu > Detalje muligheder"
    ''' <summary>
    ''' The menu entries below forward to the context-menu handlers, so each action, with its checks
    ''' and swallowed errors, is defined once.
    ''' </summary>
    Private Sub MnuSlet_Click(sender As Object, e As EventArgs) Handles mnuSlet.Click
        CmSlet_Click(Me, Nothing)
    End Sub

    Private Sub MnuRediger_Click(sender As Object, e As EventArgs) Handles mnuRediger.Click
        CmRediger_Click(Me, Nothing)
    End Sub

    Private Sub MnuHjemmeside_Click(sender As Object, e As EventArgs) Handles mnuHjemmeside.Click
        CmHjemmeside_Click(Me, Nothing)
    End Sub

    Private Sub MnuKopierTitel_Click(sender As Object, e As EventArgs) Handles mnuKopierTitel.Click
        CmKopierTitel_Click(Me, Nothing)
    End Sub

    Private Sub MnuKopierBrugernavn_Click(sender As Object, e As EventArgs) Handles mnuKopierBrugernavn.Click
        CmKopierBrugernavn_Click(Me, Nothing)
    End Sub

    Private Sub MnuKopierAdgangskode_Click(sender As Object, e As EventArgs) Handles mnuKopierAdgangskode.Click
        CmKopierAdgangskode_Click(Me, Nothing)
    End Sub

    Private Sub MnuKopierHjemmeside_Click(sender As Object, e As EventArgs) Handles mnuKopierHjemmeside.Click
        CmKopierHjemmeside_Click(Me, Nothing)
    End Sub

    Private Sub MnuVisDetaljer_Click(sender As Object, e As EventArgs) Handles mnuVisDetaljer.Click
        CmVisDetaljer_Click(Me, Nothing)
    End Sub

    Private Sub MnuKopierNoter_Click(sender As Object, e As EventArgs) Handles mnuKopierNoter.Click
        CmKopierNoter_Click(Me, Nothing)
    End Sub
#End Region

#End Region

#Region "SøgefeltToolStripMenuItem 'mnuSøg'"
    Private Sub mnuSøg_KeyDown(sender As Object, e As KeyEventArgs) Handles mnuSøg.KeyDown
        ' Enter in the menu search box copies the typed text into the search window and opens it
        ' modally.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return And cmdSøg.Text IsNot Nothing Then
            frmSøg.txtSøg.Text = mnuSøg.Text
            frmSøg.ShowDialog(Me)
        End If
    End Sub

    Private Sub mnuSøg_GotFocus(sender As Object, e As EventArgs) Handles mnuSøg.GotFocus
        ' Clears the "Søg ..." prompt on focus, but only while the prompt is still the text, so
        ' typed text is kept.
        If mnuSøg.Text = "Søg ..." Then
            mnuSøg.Text = String.Empty
        End If
    End Sub

    Private Sub mnuSøg_LostFocus(sender As Object, e As EventArgs) Handles mnuSøg.LostFocus
        ' Always restores the prompt, so any text typed but not searched is discarded when focus
        ' leaves.
        mnuSøg.Text = "Søg ..."
    End Sub
#End Region

#Region "SøgText 'cmdSøg'"
    Private Sub cmdSøg_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdSøg.KeyDown
        ' Same behaviour as the menu search box, using the toolbar box's text.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return And cmdSøg.Text IsNot Nothing Then
            frmSøg.txtSøg.Text = cmdSøg.Text
            frmSøg.ShowDialog(Me)
        End If
    End Sub

    Private Sub cmdSøg_GotFocus(sender As Object, e As EventArgs) Handles cmdSøg.GotFocus
        If cmdSøg.Text = "Søg ..." Then
            cmdSøg.Text = String.Empty
        End If
    End Sub

    Private Sub cmdSøg_LostFocus(sender As Object, e As EventArgs) Handles cmdSøg.LostFocus
        ' Like the menu box, the prompt replaces whatever was typed.
        cmdSøg.Text = "Søg ..."
    End Sub
#End Region

#Region "ToolStrip 'tsMain'"

    Private Sub CmdNytDokument_Click(sender As Object, e As EventArgs) Handles cmdNytDokument.Click
        FrmNy.ShowDialog(Me)
        FrmNy.txtTitel.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the list from the data file. It has no Handles clause, so it only runs if connected
    ''' elsewhere.
    ''' </summary>
    Private Sub CmdOpdater_Click(sender As Object, e As EventArgs)
        XML_Åbn(lvMain, AppPath() & "\Data.ktf")
    End Sub

    Private Sub CmdIndstillinger_Click(sender As Object, e As EventArgs) Handles cmdIndstillinger.Click
        frmIndstillinger.ShowDialog(Me)
    End Sub

    Private Sub CmdOm_Click(sender As Object, e As EventArgs) Handles cmdOm.Click
        FrmOm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Toolbar buttons forward to the context-menu handlers, like the menu entries, so they behave
    ''' the same way.
    ''' </summary>
    Private Sub CmdRediger_Click(sender As Object, e As EventArgs) Handles cmdRediger.Click
        CmRediger_Click(Me, Nothing)
    End Sub

    Private Sub CmdSlet_Click(sender As Object, e As EventArgs) Handles cmdSlet.Click
        CmSlet_Click(Me, Nothing)
    End Sub

    Private Sub CmdHjemmeside_Click(sender As Object, e As EventArgs) Handles cmdHjemmeside.Click
        CmHjemmeside_Click(Me, Nothing)
    End Sub

    Private Sub CmdKopierNoter_Click(sender As Object, e As EventArgs) Handles cmdKopierNoter.Click
        CmKopierNoter_Click(Me, Nothing)
    End Sub

    Private Sub CmdKopierHjemmeside_Click(sender As Object, e As EventArgs) Handles cmdKopierHjemmeside.Click
        CmKopierHjemmeside_Click(Me, Nothing)
    End Sub

    Private Sub CmdKopierAdgangskode_Click(sender As Object, e As EventArgs) Handles cmdKopierAdgangskode.Click
        CmKopierAdgangskode_Click(Me, Nothing)
    End Sub

    Private Sub CmdKopierBrugernavn_Click(sender As Object, e As EventArgs) Handles cmdKopierBrugernavn.Click
        CmKopierBrugernavn_Click(Me, Nothing)
    End Sub

    Private Sub CmdKopierTitel_Click(sender As Object, e As EventArgs) Handles cmdKopierTitel.Click
        CmKopierTitel_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Goes through CmVisDetaljer_Click to lvMain_DoubleClick, which opens frmDetaljer only when an
    ''' item is selected.
    ''' </summary>
    Private Sub CmdVisDetaljer_Click(sender As Object, e As EventArgs) Handles cmdVisDetaljer.Click
        CmVisDetaljer_Click(Me, Nothing)
    End Sub

#End Region
End Class
