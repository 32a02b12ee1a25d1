''' <summary>
''' Holds the loaded password documents and moves them between encrypted data files, the shared
''' collection and a ListView. XML_Åbn replaces the collection with a file's contents, ImporterData
''' appends another file's contents, and XML_Gem writes the collection to Data.ktf beside the
''' executable and then reopens it. All three treat frmLogInd.DialogResult = OK as the logged-in
''' state and use frmLogInd.txtKode.Text as the key, so that form must be confirmed before data is
''' read or saved. A wrong key is handled by showing the login form again and calling the same
''' routine recursively.
''' </summary>
Module modProgram
    ''' <summary>
    ''' Shared by all three routines and filled only from decrypted XML; the ListView is always
    ''' rebuilt from it rather than edited in place.
    ''' </summary>
    Public DokumenterAccess As New ObjectModel.ObservableCollection(Of ZenratroData)
    Public SelectedDokument As ZenratroData = Nothing
    ''' <summary>
    ''' Merges a second encrypted file into the loaded documents; the file is opened with the key
    ''' typed in frmLogInd.
    ''' </summary>
    Public Sub ImporterData(ByVal LV As ListView, ByVal Filnavn As String)
        If My.Computer.FileSystem.FileExists(Filnavn) Then
            If frmLogInd.DialogResult = DialogResult.OK Then ''Brugernavn og kode er indtastet, læs fil:
                Dim Dekrypteret As String
                Dekrypteret = Decrypt(My.Computer.FileSystem.ReadAllText(Filnavn), frmLogInd.txtKode.Text)
                If Dekrypteret IsNot String.Empty Then
                    If Dekrypteret = "+ERR" Then ''Fejl i dekryptering
                        ' The key typed here opens only the imported file. XML_Gem encrypts with
                        ' txtKode after a login that returned OK, so both are put back afterwards.
                        Dim Kode As String = frmLogInd.txtKode.Text
                        If frmLogInd.ShowDialog(frmMain) = DialogResult.OK Then ''Prøv en gang til
                            ImporterData(LV, Filnavn)
                        End If
                        frmLogInd.txtKode.Text = Kode
                        frmLogInd.DialogResult = DialogResult.OK
                        Exit Sub
                    Else
                        Dim XDoc As XElement = XElement.Parse(Dekrypteret)
                        ' Only the ListView is cleared, not DokumenterAccess, so imported
                        ' documents are added after the ones already loaded and the whole list is
                        ' redrawn.
                        LV.Items.Clear()
                        For Each DokumentElement In XDoc.Descendants("Dokument")
                            DokumenterAccess.Add(New ZenratroData With {
                                                 .Titel = DokumentElement.Element("Titel"),
                                                 .Brugernavn = DokumentElement.Element("Brugernavn"),
                                                 .Adgangskode = DokumentElement.Element("Adgangskode"),
                                                 .Hjemmeside = DokumentElement.Element("Hjemmeside"),
                                                 .Noter = DokumentElement.Element("Noter").Value.Replace(vbLf, vbCrLf),
                                                 .Billede = DokumentElement.Element("Billede")
                                                 })

                        Next
                        ' Sort is given Titel as its key before the rows are built, so the
                        ' ListView follows the collection's order.
                        DokumenterAccess.Sort(Function(Dokument As ZenratroData) Dokument.Titel)
                        For Each Dok As ZenratroData In DokumenterAccess
                            Dim NewItem As New ListViewItem With {
                            .Text = Dok.Titel,
                            .ImageIndex = 0
                            }
                            NewItem.SubItems.Add(Dok.Brugernavn)
                            NewItem.SubItems.Add(Dok.Adgangskode)
                            NewItem.SubItems.Add(Dok.Hjemmeside)
                            ' Only the first line of the notes is shown in the list; "a" CRLF "b"
                            ' gives "a".
                            If Dok.Noter.Contains(vbCrLf) Then
                                NewItem.SubItems.Add(Dok.Noter.Substring(0, Dok.Noter.IndexOf(vbCrLf)))
                            Else
                                NewItem.SubItems.Add(Dok.Noter)
                            End If
                            LV.Items.Add(NewItem)
                        Next
                        frmMain.sbText.Text = "Antal dokumenter: " & DokumenterAccess.Count.ToString
                        ' Called directly with no sender event so the main form updates what
                        ' depends on the selection after the rows were replaced.
                        frmMain.lvMain_SelectedIndexChanged(frmMain, Nothing)
                        Exit Sub
                    End If
                End If
            Else
                ' Without an active login, a confirmed login dialog passes the file to XML_Åbn.
                If frmLogInd.ShowDialog(frmMain) = DialogResult.OK Then ''Prøv en gang til
                    XML_Åbn(LV, Filnavn)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the file into DokumenterAccess and the ListView; a wrong or cancelled key either
    ''' retries, falls back to Data.ktf, or closes frmMain when Data.ktf itself cannot be opened.
    ''' </summary>
    Public Sub XML_Åbn(ByVal LV As ListView, ByVal Filnavn As String)
        If My.Computer.FileSystem.FileExists(Filnavn) Then
            If frmLogInd.DialogResult = DialogResult.OK Then ''Brugernavn og kode er indtastet, læs fil:
                Dim Dekrypteret As String
                Dekrypteret = Decrypt(My.Computer.FileSystem.ReadAllText(Filnavn), frmLogInd.txtKode.Text)
                If Dekrypteret IsNot String.Empty Then
                    If Dekrypteret = "+ERR" Then ''Fejl i dekryptering
                        ' Each wrong key adds one recursive call, which ends when the user enters
                        ' the right key or cancels.
                        If frmLogInd.ShowDialog(frmMain) = DialogResult.OK Then ''Prøv en gang til
                            XML_Åbn(LV, Filnavn)
                        Else
                            ' The comparison is an exact string match with the path built from
                            ' AppPath.
                            If Filnavn = AppPath() & "\Data.ktf" Then
                                frmMain.Close()
                                Exit Sub
                            End If
                            ' Cancelling on any other file falls back to the default data file,
                            ' which asks for its own key.
                            XML_Åbn(LV, AppPath() & "\Data.ktf")
                        End If
                        Exit Sub
                    Else

                        Dim XDoc As XElement = XElement.Parse(Dekrypteret)
                        LV.Items.Clear()
                        ' Unlike ImporterData, the collection is emptied first, so the file
                        ' replaces what was loaded.
                        DokumenterAccess.Clear()
                        For Each DokumentElement In XDoc.Descendants("Dokument")
                            DokumenterAccess.Add(New ZenratroData With {
                                                 .Titel = DokumentElement.Element("Titel"),
                                                 .Brugernavn = DokumentElement.Element("Brugernavn"),
                                                 .Adgangskode = DokumentElement.Element("Adgangskode"),
                                                 .Hjemmeside = DokumentElement.Element("Hjemmeside"),
                                                 .Noter = DokumentElement.Element("Noter").Value.Replace(vbLf, vbCrLf),
                                                 .Billede = DokumentElement.Element("Billede")
                                                 })
                        Next
                        DokumenterAccess.Sort(Function(Dokument As ZenratroData) Dokument.Titel)
                        For Each Dok As ZenratroData In DokumenterAccess
                            Dim NewItem As New ListViewItem With {
                            .Text = Dok.Titel,
                            .ImageIndex = 0
                            }
                            NewItem.SubItems.Add(Dok.Brugernavn)
                            NewItem.SubItems.Add(Dok.Adgangskode)
                            NewItem.SubItems.Add(Dok.Hjemmeside)
                            If Dok.Noter.Contains(vbCrLf) Then ''Vis kun første linje af noter
                                NewItem.SubItems.Add(Dok.Noter.Substring(0, Dok.Noter.IndexOf(vbCrLf)))
                            Else
                                NewItem.SubItems.Add(Dok.Noter)
                            End If
                            LV.Items.Add(NewItem)
                        Next
                        frmMain.sbText.Text = "Antal dokumenter: " & DokumenterAccess.Count.ToString
                        frmMain.lvMain_SelectedIndexChanged(frmMain, Nothing)
                        Exit Sub

                    End If
                End If
            Else
                If frmLogInd.ShowDialog(frmMain) = DialogResult.OK Then ''Prøv en gang til
                    XML_Åbn(LV, Filnavn)
                Else
                    If Filnavn = AppPath() & "\Data.ktf" Then
                        frmMain.Close()
                        Exit Sub
                    End If
                End If
            End If
        Else
            '' Ingen fil. Indstil kode og opret ny fil?
            If frmVælgKode.ShowDialog(frmMain) = DialogResult.Cancel Then
                frmMain.Close()
                Exit Sub
            End If

        End If
    End Sub
    ''' <summary>
    ''' Does nothing unless a login succeeded, since txtKode would not hold the key.
    ''' </summary>
    Public Sub XML_Gem()
        If frmLogInd.DialogResult = DialogResult.OK Then ''Brugernavn og kode er indtastet, gem fil
            Dim XDoc As New XDocument
            Dim ParentElement As New XElement("Dokumenter")
            XDoc.Add(ParentElement)
            For Each Dokument In DokumenterAccess
                ParentElement.Add(New XElement("Dokument", New XElement("Titel", Dokument.Titel),
                                  New XElement("Brugernavn", Dokument.Brugernavn),
                                  New XElement("Adgangskode", Dokument.Adgangskode),
                                  New XElement("Hjemmeside", Dokument.Hjemmeside),
                                  New XElement("Noter", Dokument.Noter),
                                  New XElement("Billede", String.Empty)))
            Next
            ' Always writes Data.ktf, overwriting it (append is False), whichever file was loaded
            ' or imported.
            My.Computer.FileSystem.WriteAllText(AppPath() & "\Data.ktf", Encrypt(XDoc.ToString, frmLogInd.txtKode.Text), False)
            ' Reopening rebuilds DokumenterAccess and the list from the file just written, using
            ' the same key.
            XML_Åbn(frmMain.lvMain, AppPath() & "\Data.ktf") ''Reload
        End If
    End Sub
End Module
