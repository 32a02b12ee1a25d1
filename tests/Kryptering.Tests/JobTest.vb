''' <summary>
''' The jobs of the main window, each run from the program's start as a user runs it.
''' </summary>
Public Class JobTest
    ''' <summary>
    ''' Adds an entry through FrmNy and checks that it is sorted in, saved, and cleared from the
    ''' form.
    ''' </summary>
    <Fact>
    Public Sub NytDokumentGemmesSorteretOgFelterneRyddes()
        Kør(Sub()
                Gem("k", Dok("Cafe"))
                Start()
                Besvar(DialogResult.OK, Sub(f)
                                            Forms.FrmNy.txtTitel.Text = "Bank"
                                            Forms.FrmNy.txtBrugernavn.Text = "anna"
                                            ' Clicking cmdGem inside the answer saves the entry
                                            ' before the dialog is closed with OK.
                                            Forms.FrmNy.cmdGem.PerformClick()
                                        End Sub)
                Forms.frmMain.mnuNytDokument.PerformClick()
                ' Bank is placed before the existing Cafe at once, not only after a reload.
                Assert.Equal({"Bank", "Cafe"}, Titler())
                ' The default FrmNy instance lives on after closing, so its empty title box shows
                ' that the fields were cleared.
                Assert.Equal("", Forms.FrmNy.txtTitel.Text)
                Genåbn()
                ' Row 0 is Bank after sorting, and subitem 1 holds the user name. Reading it after
                ' Genåbn proves the user name reached the file.
                Assert.Equal("anna", Forms.frmMain.lvMain.Items(0).SubItems(1).Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Opens the details of the selected entry and copies three fields from it.
    ''' </summary>
    <Fact>
    Public Sub DetaljerViserDokumentetOgKopiererFelterne()
        Kør(Sub()
                Gem("k", Dok("Bank", Hjemmeside:="bank.dk"), Dok("Cafe"))
                Start()
                Vælg("Bank")
                Dim Titel As String = Nothing, Kopier As New List(Of String)
                Besvar(DialogResult.Cancel, Sub(f)
                                                Titel = Forms.frmDetaljer.tpDetaljer.Text
                                                For Each Knap In {Forms.frmDetaljer.cmdKopierBrugernavn, Forms.frmDetaljer.cmdKopierAdgangskode, Forms.frmDetaljer.cmdKopierHjemmeside}
                                                    Knap.PerformClick()
                                                    ' The clipboard is read after each click, so each
                                                    ' value is taken before the next copy replaces it.
                                                    Kopier.Add(Clipboard.GetText())
                                                Next
                                            End Sub)
                Forms.frmMain.mnuVisDetaljer.PerformClick()
                Assert.Equal("Bank", Titel)
                ' Dok gives an empty user name by default and the password "kode-" plus the title,
                ' so the copies are "", "kode-Bank" and "bank.dk".
                Assert.Equal({"", "kode-Bank", "bank.dk"}, Kopier)
                ' After the dialog closes, the password box of the default instance is empty.
                Assert.Equal("", Forms.frmDetaljer.txtAdgangskode.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Renames Bank to Zulu, which must move it after Cafe in the list and in the file.
    ''' </summary>
    <Fact>
    Public Sub RedigerÆndrerSortererOgGemmer()
        Kør(Sub()
                Gem("k", Dok("Bank"), Dok("Cafe"))
                Start()
                Vælg("Bank")
                Besvar(DialogResult.OK, Sub(f)
                                            ' The edit form must open already holding the selected
                                            ' entry's title.
                                            Assert.Equal("Bank", Forms.FrmRediger.txtTitel.Text)
                                            Forms.FrmRediger.txtTitel.Text = "Zulu"
                                            Forms.FrmRediger.cmdGem.PerformClick()
                                        End Sub)
                Forms.frmMain.mnuRediger.PerformClick()
                Assert.Equal({"Cafe", "Zulu"}, Titler())
                Genåbn()
                Assert.Equal({"Cafe", "Zulu"}, Titler())
            End Sub)
    End Sub

    ''' <summary>
    ''' Deleting and clearing both ask first: No keeps everything, and Yes removes it, both in the
    ''' list and in the file.
    ''' </summary>
    <Fact>
    Public Sub SletOgRydAltSpørgerFørst()
        Kør(Sub()
                Gem("k", Dok("Bank"), Dok("Cafe"), Dok("Alfa"))
                Start()
                Vælg("Bank")
                Besvar(DialogResult.No)
                ' Answering No leaves all three entries, still sorted.
                Forms.frmMain.mnuSlet.PerformClick()
                Assert.Equal({"Alfa", "Bank", "Cafe"}, Titler())
                Besvar(DialogResult.Yes)
                Forms.frmMain.mnuSlet.PerformClick()
                Assert.Equal({"Alfa", "Cafe"}, Titler())
                Genåbn()
                Assert.Equal({"Alfa", "Cafe"}, Titler())
                Besvar(DialogResult.Yes)
                Forms.frmMain.mnuRydAlleData.PerformClick()
                Genåbn()
                Assert.Empty(Titler())
                ' After the file is cleared and read again, the status bar counts zero.
                Assert.Equal("Antal dokumenter: 0", Forms.frmMain.sbText.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub KopierLæggerFeltetPåUdklipsholderen()
        ' Checks which copy commands are enabled and what each one places on the clipboard.
        Kør(Sub()
                Gem("k", Dok("Bank", "anna", "pin" & vbCrLf & "1234"))
                Start()
                ' No entry is selected yet, so copying a field is disabled.
                Assert.False(Forms.frmMain.mnuKopierBrugernavn.Enabled)
                Vælg("Bank")
                ' Bank's website is empty by Dok's default, and the item stays disabled for it.
                Assert.False(Forms.frmMain.mnuKopierHjemmeside.Enabled)
                Dim Kopier As New List(Of String)
                For Each Punkt In {Forms.frmMain.mnuKopierTitel, Forms.frmMain.cmdKopierBrugernavn, Forms.frmMain.cmKopierAdgangskode, Forms.frmMain.mnuKopierNoter}
                    Punkt.PerformClick()
                    Kopier.Add(Clipboard.GetText())
                Next
                ' Notes of "pin", a line break and "1234" are copied as "pin" only, the first
                ' line.
                Assert.Equal({"Bank", "anna", "kode-Bank", "pin"}, Kopier)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each change to the length or to a character set regenerates the code at once, and the
    ''' assertions follow each change.
    ''' </summary>
    <Fact>
    Public Sub GenererKodeBrugerDeValgteTegnOgLængden()
        Kør(Sub()
                ' Saves a file without entries so that Start has a file to log in to.
                Gem("k")
                Start()
                Besvar(DialogResult.Cancel, Sub(f)
                                                Dim Generer = Forms.FrmGenererKode
                                                Generer.tbPass.Value = 12
                                                Generer.cmdGenerer.PerformClick()
                                                Assert.Equal(12, Generer.txtKode.Text.Length)
                                                Generer.chkStore.Checked = False
                                                Generer.chkTegn.Checked = False
                                                Generer.chkSmå.Checked = False
                                                ' With only chkTal left, each of the 12 characters
                                                ' is a digit.
                                                Assert.Matches("^[0-9]{12}$", Generer.txtKode.Text)
                                                Generer.chkTal.Checked = False
                                                ' With no character set chosen, the code is empty.
                                                ' The copy click after it must not throw, since an
                                                ' exception in the answer fails the run through Kør.
                                                Assert.Equal("", Generer.txtKode.Text)
                                                Generer.cmdKopier.PerformClick()
                                                Generer.chkSmå.Checked = True
                                                ' The pattern leaves out "l", so the lowercase set
                                                ' is checked to contain no "l".
                                                Assert.Matches("^[a-km-z]{12}$", Generer.txtKode.Text)
                                                Generer.cmdKopier.PerformClick()
                                                Assert.Equal(Generer.txtKode.Text, Clipboard.GetText())
                                                ' Copy also places the code in the password box of
                                                ' the default FrmNy.
                                                Assert.Equal(Generer.txtKode.Text, Forms.FrmNy.txtAdgangskode.Text)
                                            End Sub)
                Forms.frmMain.mnuGenerer.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Three steps, each with new default form instances, check that view settings written in one
    ''' run are read back in the next.
    ''' </summary>
    <Fact>
    Public Sub VisningenErDenSammeEfterGenstart()
        Kør(Sub()
                Gem("k", Dok("Bank"))
                Start()
                With Forms.frmMain
                    .mnuVærktøjslinje.PerformClick()
                    .mnuStatusbar.PerformClick()
                    .mnuKolonner.PerformClick()
                    .mnuSøgefeltMenu.PerformClick()
                    .mnuGitterlinjer.PerformClick()
                    .colNoter.Width = 77
                    .Left = 40
                    .Width = 700
                    ' Close ends this run; the next step builds new forms, so anything it sees
                    ' must have been stored.
                    .Close()
                End With
            End Sub,
            Sub()
                ' The new step's frmLogInd needs the code again, so Gem runs before Start; no
                ' login answer is queued.
                Gem("k")
                Start()
                With Forms.frmMain
                    ' Each toggle in the first step turned its item off, so the toolbar and status
                    ' bar are hidden and the search field has left the toolbar.
                    Assert.False(.tsMain.Visible Or .ssMain.Visible Or .mnuSøgefeltToolbar.Checked)
                    Assert.Equal(ColumnHeaderStyle.None, .lvMain.HeaderStyle)
                    Assert.True(.mnuSøg.Available And .lvMain.GridLines)
                    ' The column width and window position and size come back exactly as they were
                    ' set.
                    Assert.Equal({77, 40, 700}, { .colNoter.Width, .Left, .Width})
                    ' Tile view is chosen here and checked in the third step.
                    .mnuFliser.PerformClick()
                End With
            End Sub,
            Sub()
                Gem("k")
                Start()
                Assert.Equal(View.Tile, Forms.frmMain.lvMain.View)
            End Sub)
    End Sub

    <Fact>
    Public Sub IndstillingerSkjulerKnapperOgHuskerDem()
        Kør(Sub()
                Gem("k", Dok("Bank"))
                Start()
                ' Klik toggles the check box as a mouse click would; unchecking chkNytDokument
                ' hides both the button and its separator.
                Klik(Forms.frmIndstillinger.chkNytDokument)
                Klik(Forms.frmIndstillinger.chkItemHighlight)
                Assert.False(Forms.frmMain.cmdNytDokument.Visible Or Forms.frmMain.cmdSepNytDokument.Visible)
                Assert.True(Forms.frmMain.lvMain.HighlightItemUnderMouse)
                Forms.frmMain.colTitel.Width = 30
                Besvar(DialogResult.Yes)
                Klik(Forms.frmIndstillinger.cmdGendanKolonner)
                ' Confirming the restore with Yes puts colTitel back from 30 to 191.
                Assert.Equal(191, Forms.frmMain.colTitel.Width)
            End Sub,
            Sub()
                Gem("k")
                Start()
                ' Both choices survive the restart on the new forms, in the main window and in the
                ' settings form.
                Assert.False(Forms.frmMain.cmdNytDokument.Visible Or Forms.frmIndstillinger.chkNytDokument.Checked)
                Assert.True(Forms.frmMain.lvMain.HighlightItemUnderMouse And Forms.frmIndstillinger.chkItemHighlight.Checked)
                ' A second click turns the highlight off again.
                Klik(Forms.frmIndstillinger.chkItemHighlight)
                Assert.False(Forms.frmMain.lvMain.HighlightItemUnderMouse)
            End Sub)
    End Sub

    ''' <summary>
    ''' Hovers over a row, deletes that row, then hovers over the remaining row, which must still be
    ''' highlighted.
    ''' </summary>
    <Fact>
    Public Sub FremhævningFølgerMusenOgsåEfterSlet()
        Kør(Sub()
                Gem("k", Dok("Alfa"), Dok("Bank"))
                Start()
                Klik(Forms.frmIndstillinger.chkItemHighlight)
                Dim Liste As ListViewEx = Forms.frmMain.lvMain
                Dim Mus = Sub(Række As Integer)
                              Dim Felt = Liste.GetItemRect(Række, ItemBoundsPortion.Label)
                              ' The point lies 2 pixels inside the row's label rectangle, so the
                              ' move lands on that row.
                              GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Liste, {New MouseEventArgs(MouseButtons.None, 0, Felt.X + 2, Felt.Y + 2, 0)})
                          End Sub
                Mus(1)
                Vælg("Bank")
                Besvar(DialogResult.Yes)
                Forms.frmMain.mnuSlet.PerformClick()
                ' After the delete only Alfa is left, at row 0, and hovering it must colour it
                ' although the row hovered before no longer exists.
                Mus(0)
                Assert.NotEqual(Liste.BackColor, Liste.Items(0).BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub AfslutLukkerOgGemmerIndstillingerne()
        Kør(Sub()
                Gem("k")
                Start()
                Forms.frmMain.Top = 55
                Forms.frmMain.mnuAfslut.PerformClick()
                Assert.False(Forms.frmMain.Visible)
                ' Kør deleted the saved settings before starting, so "55" can only have been
                ' written by this exit.
                Assert.Equal("55", GetSetting(AppExeName(False), "Indstillinger", "frmMain.Top"))
            End Sub)
    End Sub
End Class
