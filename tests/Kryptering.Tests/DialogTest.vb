Imports System.IO

''' <summary>
''' The search box, the about box and "Reparer filtype".
''' </summary>
Public Class DialogTest
    ''' <summary>
    ''' Reads the titles in the order that the shown search form lists them.
    ''' </summary>
    Private Shared Function Hits(ByVal f As Form) As String()
        Return DirectCast(f, frmSøg).lstResultat.Items.Cast(Of ZenratroData).Select(Function(d) d.Titel).ToArray()
    End Function

    ''' <summary>
    ''' Opens the search from the toolbar box and then from the menu box, checks case-insensitive
    ''' hits, and opens details from a hit.
    ''' </summary>
    <Fact>
    Public Sub SøgefeltetFinderDokumenterUdenHensynTilStoreBogstaver()
        Kør(Sub()
                Gem("k", Dok("Bank", "anna", "pin 1234"), Dok("Alfa", "bo"))
                Start()
                Dim FørsteSøgning As String() = Nothing, AndenSøgning As String() = Nothing, TomSøgning As String() = Nothing, MenuSøgning As String() = Nothing
                Dim Detaljer As String = Nothing
                Besvar(DialogResult.Cancel, Sub(f)
                                                ' The form's Load runs the search on the text passed
                                                ' in, so hits exist before anything is typed here.
                                                FørsteSøgning = Hits(f)
                                                Forms.frmSøg.txtSøg.Text = "a"
                                                ' "a" occurs in "Alfa" and in "Bank"; the hits come
                                                ' out as Alfa, Bank although the entries were saved
                                                ' as Bank, Alfa.
                                                AndenSøgning = Hits(f)
                                                Forms.frmSøg.txtSøg.Text = ""
                                                ' An empty box clears the list and adds nothing.
                                                TomSøgning = Hits(f)
                                            End Sub)
                ' The uppercase query is matched against Bank's lowercase user name "anna", which
                ' checks that case is ignored.
                Forms.frmMain.cmdSøg.Text = "ANNA"
                Enter(Forms.frmMain, "cmdSøg_KeyDown")
                Forms.frmMain.mnuSøgefeltMenu.PerformClick()
                ' Moving the search field to the menu makes mnuSøg the box used by the second
                ' search.
                Assert.True(Forms.frmMain.mnuSøg.Available)
                Besvar(DialogResult.Cancel, Sub(f)
                                                MenuSøgning = Hits(f)
                                                ' The selection is made before the dialog closes and
                                                ' is read afterwards by the double-click handler.
                                                Forms.frmSøg.lstResultat.SelectedIndex = 0
                                            End Sub)
                Forms.frmMain.mnuSøg.Text = "BO"
                Enter(Forms.frmMain, "mnuSøg_KeyDown")
                Besvar(DialogResult.Cancel, Sub(d) Detaljer = Forms.frmDetaljer.tpDetaljer.Text)
                ' The handler is private, so reflection calls it on the default frmSøg instance,
                ' which still holds the selected first hit.
                Dim Dobbeltklik = GetType(frmSøg).GetMethod("LstResultat_DoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Dobbeltklik.Invoke(Forms.frmSøg, {Forms.frmSøg, EventArgs.Empty})
                Assert.Equal({"Bank"}, FørsteSøgning)
                Assert.Equal({"Alfa", "Bank"}, AndenSøgning)
                Assert.Equal("Alfa", Detaljer)
                Assert.Empty(TomSøgning)
                ' "BO" matches only Alfa's user name "bo".
                Assert.Equal({"Alfa"}, MenuSøgning)
            End Sub)
    End Sub

    <Fact>
    Public Sub OmViserNavnOgVersion()
        Kør(Sub()
                Dim Navn As String = Nothing, Version As String = Nothing
                Besvar(DialogResult.Cancel, Sub(f)
                                                Navn = Forms.FrmOm.lblNavn.Text
                                                Version = Forms.FrmOm.lblVersion.Text
                                            End Sub)
                Forms.frmMain.mnuOm.PerformClick()
                Assert.Equal("Kryptering", Navn)
                ' The expected version comes from the assembly that defines ZenratroData.
                Assert.Equal("Version " & GetType(ZenratroData).Assembly.GetName().Version.ToString, Version)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReparerFiltypeRegistrererKtf()
        Kør(Sub()
                ' Each click on the button shows one dialog, answered OK.
                Besvar(DialogResult.OK)
                Klik(Forms.frmIndstillinger.cmdFileType)
                Besvar(DialogResult.OK)
                Klik(Forms.frmIndstillinger.cmdFileType)
                ' Each line of registry.txt holds a key and a value, separated by a tab.
                Dim Linjer As String() = File.ReadAllLines("registry.txt")
                Assert.Contains("HKEY_CLASSES_ROOT\.ktf" & vbTab & "Krypteret dokument", Linjer)
                ' The open command quotes both the program's path and the %1 argument.
                Assert.Contains("HKEY_CLASSES_ROOT\Krypteret dokument\shell\open\command" & vbTab & """" & AppPath() & "\Kryptering.exe"" ""%1""", Linjer)
                Assert.Contains("HKEY_CLASSES_ROOT\Krypteret dokument\DefaultIcon" & vbTab, Linjer)
                ' The button is clicked twice but leaves only one open-command line.
                Assert.Single(Linjer, Function(l) l.StartsWith("HKEY_CLASSES_ROOT\Krypteret dokument\shell\open\command"))
                Assert.Contains("# SHChangeNotify 0x08000000", Linjer)
            End Sub)
    End Sub
End Class
