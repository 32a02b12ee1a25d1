Imports System.IO

Public Class KrypteringTest
    <Fact>
    Public Sub GemOgÅbnListerDokumenterneSorteret()
        Kør(Sub()
                Gem("hemmelig", Dok("Bank", "anna", "pin 1234" & vbCrLf & "linje 2"), Dok("Alfa", "bo"))
                Assert.DoesNotContain("anna", File.ReadAllText(AppPath() & "\Data.ktf"))
                DokumenterAccess.Clear()
                XML_Åbn(Forms.frmMain.lvMain, AppPath() & "\Data.ktf")
                Assert.Equal({"Alfa", "Bank"}, Titler())
                Assert.Equal("pin 1234", Forms.frmMain.lvMain.Items(1).SubItems(4).Text)
                Assert.Equal("pin 1234" & vbCrLf & "linje 2", DokumenterAccess(1).Noter)
                Assert.Equal("Antal dokumenter: 2", Forms.frmMain.sbText.Text)
            End Sub)
    End Sub
End Class
