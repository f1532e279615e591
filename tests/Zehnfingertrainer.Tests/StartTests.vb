''' <summary>
''' Tests follow the program's start: a new user is made through the UserNeu and UserNeuBild dialogs
''' and Main then shows the first standard text; a changed results folder name and a pointer ini in
''' English give valid paths; and mixing the practice text keeps its characters and unchecking
''' reloads it. Each test starts from a fresh environment, and the second restores lang.ini and
''' removes the folders and files it made.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub NeuerBenutzerMeldetSichAnUndMainZeigtDenStandardtext()
        Umgebung.Starte()
        ' The handlers are nested: the picture dialog's handler is registered inside the UserNeu
        ' handler, before the OK click there.
        Antworte("UserNeu", Sub(frm)
                                Dim dlg As UserNeu = frm
                                Antworte("UserNeuBild", Sub(bild)
                                                            Dim dlgBild As UserNeuBild = bild
                                                            dlgBild.lstUser.Items(0).Selected = True
                                                            ' The first picture is selected and its list gets a
                                                            ' left mouse up at 0, 0.
                                                            Rufe(dlgBild, "lstUser_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                            dlgBild.cmdOK.PerformClick()
                                                        End Sub)
                                dlg.txtUserName.Text = "Anna"
                                dlg.cmdOK.PerformClick()
                            End Sub)
        Forms.Anmeldung = Nothing
        ' With the handlers registered, showing a fresh Anmeldung creates the user Anna.
        Forms.Anmeldung.Show()

        ' users.mem holds the name, a tab and a path that starts with Bitmaps.
        Assert.Contains("Anna" & vbTab & "Bitmaps", File.ReadAllText(Daten & "/users.mem"))
        Assert.Equal("Anna", Forms.Anmeldung.lstUser.Items(0).Text)
        Forms.Anmeldung.StartMain()
        Assert.Equal(File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "/Texte-Fix/01 Reihen (ab Mittellinie)/01. Im Stall kl. (Grundstellung).txt"), Forms.Main.txtÜbungstext.Text)
        ' Main lists two texts for the default group.
        Assert.Equal(2, Forms.Main.lstÜbungstexte.Items.Count)
    End Sub

    <Fact>
    Public Sub WoerterUndOrdnernamenEinerAnderenSpracheGebenGueltigePfade()
        Umgebung.Starte()
        Dim strLangIni As String = AppDomain.CurrentDomain.BaseDirectory & "Lang/lang.ini"
        Dim strLang As String = File.ReadAllText(strLangIni)
        Dim strGemeinsam As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/ZALNETOR/Trainer/"
        Dim bolIniDa As Boolean = File.Exists(strGemeinsam & "trainer.ini")
        ' Installed with another results folder name; the pointer beside the program holds the
        ' word for all users in another language.
        File.WriteAllText(strLangIni, strLang.Replace("Ergebnisse=Ergebnisse", "Ergebnisse=Resultate"))
        File.WriteAllText(AppDomain.CurrentDomain.BaseDirectory & "trainer.ini", "[Config]" & vbCrLf & "TrainerIniPfad=All users" & vbCrLf)
        Try
            Forms.StartLogo = Nothing
            Forms.StartLogo.Show()
            Forms.StartLogo.Timer.Enabled = False
            ' The four paths compared are trainer.ini, the results folder with its new name,
            ' local.ini and slmode.ini, all in the common folder.
            Assert.Equal({strGemeinsam & "trainer.ini", strGemeinsam & "Resultate/", strGemeinsam & "local.ini", strGemeinsam & "slmode.ini"}, {gblTrainerIniPfad, gblHighscorePfad, glbSessionIniPfad, gblSLModePfad})
        Finally
            File.WriteAllText(strLangIni, strLang)
            If Directory.Exists(strGemeinsam & "Resultate") Then Directory.Delete(strGemeinsam & "Resultate", True)
            ' trainer.ini is deleted only if it was not there before the test.
            If Not bolIniDa Then File.Delete(strGemeinsam & "trainer.ini")
        End Try
    End Sub

    <Fact>
    Public Sub MixTextMischtDenGanzenTextUndAbwaehlenLaedtIhnNeu()
        StarteMain()
        Dim strOriginal As String = Forms.Main.txtÜbungstext.Text
        ' The 36 characters are in sorted order.
        Dim strText As String = "0123456789abcdefghijklmnopqrstuvwxyz"
        ' The text is in character order. Three draws: each keeps every character, and none leaves
        ' its second half in order.
        For i As Integer = 1 To 3
            Forms.Main.txtÜbungstext.Text = strText
            Forms.Main.chkMixText.Checked = True
            Dim strGemischt As String = Forms.Main.txtÜbungstext.Text
            ' Sorting the mixed text gives the original back, so no character was lost or added.
            Assert.Equal(strText, String.Concat(strGemischt.OrderBy(Function(c) c)))
            ' Substring(18) takes the last 18 of the 36 characters.
            Dim strHinten As String = strGemischt.Substring(18)
            Assert.NotEqual(String.Concat(strHinten.OrderBy(Function(c) c)), strHinten)
            Forms.Main.chkMixText.Checked = False
            ' Unchecking reloads the text Main showed before the loop, not the string set here.
            Assert.Equal(strOriginal, Forms.Main.txtÜbungstext.Text)
        Next
    End Sub
End Class
