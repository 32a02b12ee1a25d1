Imports System.IO

''' <summary>
''' The encrypted data file Data.ktf: first start, log in, save, reopen, import and export.
''' </summary>
Public Class DatafilTest
    ''' <summary>
    ''' Saves Bank before Alfa and reads the file back, so the listing must come out sorted by title
    ''' and must not depend on the order of saving.
    ''' </summary>
    <Fact>
    Public Sub GemOgÅbnListerDokumenterneSorteretMedNoternesFørsteLinje()
        Kør(Sub()
                Gem("hemmelig", Dok("Bank", "anna", "pin 1234" & vbCrLf & "linje 2"), Dok("Alfa", "bo"))
                ' The user name must not appear anywhere in the file's raw text, so the entries
                ' are not stored as plain XML.
                Assert.DoesNotContain("anna", File.ReadAllText(AppPath() & "\Data.ktf"))
                Genåbn()
                Assert.Equal({"Alfa", "Bank"}, Titler())
                ' After sorting, row 1 is Bank; its column 4 shows only the first line of the
                ' notes, while the entry itself keeps both lines, as the next assertion checks.
                Assert.Equal("pin 1234", Forms.frmMain.lvMain.Items(1).SubItems(4).Text)
                Assert.Equal("pin 1234" & vbCrLf & "linje 2", DokumenterAccess(1).Noter)
                Assert.Equal("Antal dokumenter: 2", Forms.frmMain.sbText.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DecryptGiverFejlVedForkertKodeOgFremmedTekst()
        ' A round trip with the same key keeps non-ASCII text, and each failing case below returns
        ' "+ERR" instead of throwing.
        Assert.Equal("æøå <Dokumenter />", Decrypt(Encrypt("æøå <Dokumenter />", "k"), "k"))
        ' The key is compared with case intact, so "K" does not open text encrypted with "k".
        Assert.Equal("+ERR", Decrypt(Encrypt("<Dokumenter />", "k"), "K"))
        Assert.Equal("+ERR", Decrypt("<Dokumenter />", "k"))
        ' Valid Base64 made of zero bytes, and then an empty string, are both refused like plain
        ' text.
        Assert.Equal("+ERR", Decrypt(Convert.ToBase64String(New Byte(95) {}), "k"))
        Assert.Equal("+ERR", Decrypt("", "k"))
        ' Flipping the lowest bit of the last byte keeps the Base64 valid but changes the
        ' ciphertext, and Decrypt must still answer "+ERR".
        Dim Ændret As Byte() = Convert.FromBase64String(Encrypt("<Dokumenter />", "k"))
        Ændret(Ændret.Length - 1) = Ændret(Ændret.Length - 1) Xor CByte(1)
        Assert.Equal("+ERR", Decrypt(Convert.ToBase64String(Ændret), "k"))
    End Sub

    ''' <summary>
    ''' Runs in three steps in one folder: the first saves with "rigtig", the second logs in after
    ''' two refused answers, and the third cancels the login.
    ''' </summary>
    <Fact>
    Public Sub StartBederOmKodenIgenVedForkertKode()
        Kør(Sub() Gem("rigtig", Dok("Bank"), Dok("Alfa")),
            Sub()
                ' Holds the login form's DialogResult just after OK is clicked with an empty code
                ' box.
                Dim TomtSvar As DialogResult
                Besvar(DialogResult.OK, Sub(f)
                                            Forms.frmLogInd.cmdOk.PerformClick()
                                            TomtSvar = f.DialogResult
                                            ' When the answer then closes the form with OK, the
                                            ' code is wrong, so the login must be asked again; the
                                            ' second answer gives the right code.
                                            Forms.frmLogInd.txtKode.Text = "forkert"
                                        End Sub)
                Besvar(DialogResult.OK, Sub(f) Forms.frmLogInd.txtKode.Text = "rigtig")
                Start()
                ' None means the OK click with an empty code did not close the login form.
                Assert.Equal(DialogResult.None, TomtSvar)
                Assert.Equal({"Alfa", "Bank"}, Titler())
                Assert.Equal("Antal dokumenter: 2", Forms.frmMain.sbText.Text)
            End Sub,
            Sub()
                ' Only one answer is queued and Start is not called. Kør fails if an answer stays
                ' unused, so cancelling the login must end startup before the import question.
                Besvar(DialogResult.Cancel)
                Forms.frmMain.Show()
                Assert.False(Forms.frmMain.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DokumentUdenFelterÅbnesMedTommeFelter()
        Kør(Sub()
                ' Writes the file directly: one entry has only a title and notes, and the other
                ' has only notes, so the missing fields must open without an error.
                File.WriteAllText(AppPath() & "\Data.ktf", Encrypt("<Dokumenter><Dokument><Titel>Bank</Titel><Noter /></Dokument><Dokument><Noter /></Dokument></Dokumenter>", "k"))
                Besvar(DialogResult.OK, Sub(f) Forms.frmLogInd.txtKode.Text = "k")
                Start()
                ' The entry without a title shows an empty title, which sorts before "Bank".
                Assert.Equal({"", "Bank"}, Titler())
                ' Setting the text runs the search through TextChanged. Lowercase "bank" matches
                ' "Bank", and the entry with no fields adds no hit.
                Forms.frmSøg.txtSøg.Text = "bank"
                Assert.Single(Forms.frmSøg.lstResultat.Items)
            End Sub)
    End Sub

    ''' <summary>
    ''' With no data file, the first dialog is frmVælgKode. An OK click with an empty code is
    ''' ignored, and the code "ny" creates the file.
    ''' </summary>
    <Fact>
    Public Sub FørsteStartIndstillerKodenOgOpretterFilen()
        Kør(Sub()
                Dim TomtSvar As DialogResult
                Besvar(DialogResult.OK, Sub(f)
                                            Dim Vælg = DirectCast(f, frmVælgKode)
                                            Vælg.cmdOk.PerformClick()
                                            TomtSvar = Vælg.DialogResult
                                            Vælg.txtKode.Text = "ny"
                                            Vælg.cmdOk.PerformClick()
                                        End Sub)
                Start()
                Assert.Equal(DialogResult.None, TomtSvar)
                Assert.Equal("Antal dokumenter: 0", Forms.frmMain.sbText.Text)
                ' The new file decrypts with the chosen code to an empty document list.
                Assert.Equal("<Dokumenter />", Decrypt(File.ReadAllText(AppPath() & "\Data.ktf"), "ny"))
            End Sub,
            Sub()
                ' The second step logs in with the new code and finds the file that the first step
                ' created.
                Besvar(DialogResult.OK, Sub(f) Forms.frmLogInd.txtKode.Text = "ny")
                Start()
                Assert.True(Forms.frmMain.Visible)
            End Sub)
        ' A new Kør call uses a fresh empty folder, so this is a first start again. Cancelling the
        ' only dialog leaves the window hidden and writes no file.
        Kør(Sub()
                Besvar(DialogResult.Cancel)
                Forms.frmMain.Show()
                Assert.False(Forms.frmMain.Visible)
                Assert.False(File.Exists(AppPath() & "\Data.ktf"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ImporterTilføjerEnEksporteretFilsDokumenter()
        Kør(Sub()
                Gem("k", Dok("Bank"))
                Start()
                ' The relative name resolves in the run's current folder, which Kør has set to its
                ' temporary folder.
                Forms.frmMain.dlgSave.FileName = Path.GetFullPath("kopi.ktf")
                ' The answer fills nothing itself: FileName is set beforehand, and the dialog's
                ' accept button takes it.
                Besvar(DialogResult.OK, Sub(f) f.AcceptButton.PerformClick())
                Forms.frmMain.mnuEksporterData.PerformClick()
                ' The clear-all question is confirmed, so the export is the only remaining copy of
                ' Bank.
                Besvar(DialogResult.Yes)
                Forms.frmMain.mnuRydAlleData.PerformClick()
                Gem("k", Dok("Alfa"))
                ' The import asks a question before its open dialog; both are answered in that
                ' order.
                Besvar(DialogResult.Yes)
                Forms.frmMain.dlgOpen.FileName = Path.GetFullPath("kopi.ktf")
                Besvar(DialogResult.OK, Sub(f) f.AcceptButton.PerformClick())
                Forms.frmMain.mnuImporterData.PerformClick()
                Assert.Equal({"Alfa", "Bank"}, Titler())
                Genåbn()
                ' Reopening the file shows that the imported entry was saved as well as listed.
                Assert.Equal({"Alfa", "Bank"}, Titler())
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportMedEnAndenKodeGemmerMedBrugerensEgenKode()
        Kør(Sub()
                Gem("anden", Dok("Cafe"))
                ' The target name is relative, so the file stays in the shared folder that the
                ' next step also uses.
                File.Move(AppPath() & "\Data.ktf", "andet.ktf")
            End Sub,
            Sub()
                Gem("k", Dok("Alfa"))
                Start()
                Forms.frmMain.dlgOpen.FileName = Path.GetFullPath("andet.ktf")
                Besvar(DialogResult.Yes)
                Besvar(DialogResult.OK, Sub(f) f.AcceptButton.PerformClick())
                ' The foreign file's code is typed into frmLogInd, the same form that holds the
                ' user's own key.
                Besvar(DialogResult.OK, Sub(f) Forms.frmLogInd.txtKode.Text = "anden")
                Forms.frmMain.mnuImporterData.PerformClick()
                Besvar(DialogResult.Yes)
                Besvar(DialogResult.OK, Sub(f) f.AcceptButton.PerformClick())
                ' The second import is cancelled at the code prompt.
                Besvar(DialogResult.Cancel)
                Forms.frmMain.mnuImporterData.PerformClick()
                ' After both imports, the data file still opens with the user's code "k" and holds
                ' the imported entry.
                Assert.Contains("<Titel>Cafe</Titel>", Decrypt(File.ReadAllText(AppPath() & "\Data.ktf"), "k"))
                Besvar(DialogResult.Yes)
                Forms.frmMain.mnuRydAlleData.PerformClick()
                ' Clearing afterwards still writes with "k", not with the foreign code entered
                ' earlier.
                Assert.Equal("<Dokumenter />", Decrypt(File.ReadAllText(AppPath() & "\Data.ktf"), "k"))
            End Sub)
    End Sub
End Class
