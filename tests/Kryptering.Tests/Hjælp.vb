Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own code as a user runs it: each step on a fresh STA thread, so the default
''' form instances are new as after a restart, all steps in one empty folder, where
''' AppPath() &amp; "\Data.ktf" lands under Mono, and with no saved settings to begin with.
''' </summary>
Module Hjælp
    Private ReadOnly Svar As New Queue(Of KeyValuePair(Of DialogResult, Action(Of Form)))
    Private Ur As System.Windows.Forms.Timer
    Private Lukker As Form
    Private Fejl As Exception

    Public ReadOnly Property Forms As Global.Kryptering.My.MyProject.MyForms
        Get
            Return Global.Kryptering.My.MyProject.Forms
        End Get
    End Property

    Public Sub Kør(ParamArray Trin As Action())
        Dim Mappe As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Mappe)
        Try
            DeleteSetting(AppExeName(False))
        Catch
        End Try
        For Each Test In Trin
            Dim Tråd As New Thread(Sub()
                                       Try
                                           Environment.CurrentDirectory = Mappe
                                           DokumenterAccess.Clear()
                                           SelectedDokument = Nothing
                                           Test()
                                       Catch ex As Exception
                                           If Fejl Is Nothing Then Fejl = ex
                                       End Try
                                       Ur?.Dispose()
                                       Ur = Nothing
                                       Lukker = Nothing
                                   End Sub)
            Tråd.SetApartmentState(ApartmentState.STA)
            Tråd.Start()
            Tråd.Join()
            Dim Ubesvaret As Integer = Svar.Count
            Svar.Clear()
            If Fejl IsNot Nothing Then
                Dim ex As Exception = Fejl
                Fejl = Nothing
                Throw New Exception(ex.Message, ex)
            End If
            Assert.Equal(0, Ubesvaret)
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog (a form or a MsgBox), in the order asked: Handling runs on
    ''' it, and it then closes with Resultat, as a click on one of its buttons would close it.
    ''' </summary>
    Public Sub Besvar(ByVal Resultat As DialogResult, Optional ByVal Handling As Action(Of Form) = Nothing)
        Svar.Enqueue(New KeyValuePair(Of DialogResult, Action(Of Form))(Resultat, Handling))
        If Ur IsNot Nothing Then Exit Sub
        Ur = New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Ur.Tick, Sub()
                                If Lukker IsNot Nothing Then Exit Sub
                                Dim Dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                If Dialog Is Nothing OrElse Svar.Count = 0 Then Exit Sub
                                Dim Næste = Svar.Dequeue()
                                Lukker = Dialog
                                AddHandler Dialog.FormClosed, AddressOf Lukket
                                Try
                                    Næste.Value?.Invoke(Dialog)
                                Catch ex As Exception
                                    If Fejl Is Nothing Then Fejl = ex
                                End Try
                                If Dialog.Visible Then Dialog.DialogResult = Næste.Key
                            End Sub
        Ur.Start()
    End Sub

    Private Sub Lukket(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        RemoveHandler DirectCast(sender, Form).FormClosed, AddressOf Lukket
        Lukker = Nothing
    End Sub

    ''' <summary>
    ''' Starts the main window as the program does; the test host's own command line is taken for
    ''' a file to import, and that question is answered No.
    ''' </summary>
    Public Sub Start()
        Besvar(DialogResult.No)
        Forms.frmMain.Show()
    End Sub

    ''' <summary>
    ''' A mouse click on a control such as a check box: it changes as a click changes it, and its
    ''' Click handlers run.
    ''' </summary>
    Public Sub Klik(ByVal Kontrol As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Kontrol, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Enter in a text box whose KeyDown handler is the form's own private one.
    ''' </summary>
    Public Sub Enter(ByVal Form As Form, ByVal Handler As String)
        Form.GetType().GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Form, New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Logs in with Kode as frmLogInd does, and saves the given entries as Data.ktf.
    ''' </summary>
    Public Sub Gem(ByVal Kode As String, ParamArray Dokumenter As ZenratroData())
        Forms.frmLogInd.txtKode.Text = Kode
        Forms.frmLogInd.DialogResult = DialogResult.OK
        For Each Dokument In Dokumenter
            DokumenterAccess.Add(Dokument)
        Next
        XML_Gem()
    End Sub

    ''' <summary>
    ''' Reads Data.ktf again, as the next start does.
    ''' </summary>
    Public Sub Genåbn()
        DokumenterAccess.Clear()
        XML_Åbn(Forms.frmMain.lvMain, AppPath() & "\Data.ktf")
    End Sub

    Public Function Dok(ByVal Titel As String, Optional ByVal Brugernavn As String = "", Optional ByVal Noter As String = "", Optional ByVal Hjemmeside As String = "") As ZenratroData
        Return New ZenratroData With {.Titel = Titel, .Brugernavn = Brugernavn, .Adgangskode = "kode-" & Titel, .Hjemmeside = Hjemmeside, .Noter = Noter, .Billede = ""}
    End Function

    Public Function Titler() As String()
        Return Forms.frmMain.lvMain.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Public Sub Vælg(ByVal Titel As String)
        Forms.frmMain.lvMain.Items.Cast(Of ListViewItem).First(Function(i) i.Text = Titel).Selected = True
    End Sub
End Module
