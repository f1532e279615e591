''' <summary>
''' Checks the INI, language word and password helpers against a temporary INI file, then has the
''' main window's register dialog reject a wrong licence key.
''' </summary>
Public Class DeklarationenTests
    ''' <summary>
    ''' One temporary file shared by the INI tests; each writes or deletes it first.
    ''' </summary>
    Private ReadOnly strIni As String = Path.Combine(Path.GetTempPath(), "zft-ini-test.ini")

    <Fact>
    Public Sub ReadSettingsGibtDenVorgabewertOhneDateiSektionOderSchluessel()
        File.Delete(strIni)
        Assert.Equal("vorgabe", ReadSettings(strIni, "Config", "Linie", "vorgabe"))
        ' Linie exists only under [Andere], so asking for it under Config still gives the default.
        File.WriteAllText(strIni, "[Andere]" & vbCrLf & "Linie=false" & vbCrLf & "[Config]" & vbCrLf & "CapsLock=true" & vbCrLf)
        Assert.Equal("vorgabe", ReadSettings(strIni, "Fehlt", "Linie", "vorgabe"))
        Assert.Equal("vorgabe", ReadSettings(strIni, "Config", "Linie", "vorgabe"))
        ' Section and key names match regardless of case.
        Assert.Equal("true", ReadSettings(strIni, "config", "CAPSLOCK", "vorgabe"))
    End Sub

    <Fact>
    Public Sub WriteSettingsAendertNurSeinenSchluesselInDerGenauenForm()
        ' The section is written in lower case, while the calls below name it "Anna".
        File.WriteAllText(strIni, "[anna]" & vbCrLf & "lstText=alt" & vbCrLf & "lstGroup=Gruppe" & vbCrLf & "[Bert]" & vbCrLf & "lstText=bert" & vbCrLf)
        Assert.True(WriteSettings(strIni, "Anna", "LSTTEXT", "neu"))
        Assert.True(WriteSettings(strIni, "Anna", "MixText", "True"))
        Assert.True(WriteSettings(strIni, "Carla", "lstText", "carla"))
        ' The existing key is replaced in place with the caller's spelling, the new key goes after
        ' the section's last key, and the unknown section is appended at the end.
        Assert.Equal({"[anna]", "LSTTEXT=neu", "lstGroup=Gruppe", "MixText=True", "[Bert]", "lstText=bert", "[Carla]", "lstText=carla"}, File.ReadAllLines(strIni))
        ' Writing into a missing folder throws inside WriteSettings and comes back as False.
        Assert.False(WriteSettings(Path.Combine(Path.GetTempPath(), "fehlt", "x.ini"), "A", "b", "c"))
    End Sub

    <Fact>
    Public Sub GetWordFindetDasWortOderGibtDenSchluesselZurueck()
        ' Lines end in CRLF, so the word found must come back without its carriage return.
        Dim strText As String = "cmdOK=Weiter" & vbCrLf & "txtOKAY=Gut" & vbCrLf
        Assert.Equal("Weiter", GetWord("cmdOK", strText))
        Assert.Equal("txtFehlt", GetWord("txtFehlt", strText))
    End Sub

    <Fact>
    Public Sub KennwortUeberstehtVerUndEntschluesseln()
        Assert.NotEqual("Geheim 1ä", cryptStrg("Geheim 1ä"))
        Assert.Equal("Geheim 1ä", decryptStrg(cryptStrg("Geheim 1ä")))
        Assert.Equal("", cryptStrg(""))
        Assert.Equal("", decryptStrg(""))
    End Sub

    <Fact>
    Public Sub LizenzWeistEinenFalschenSchluesselAb()
        StarteMain()
        ' Nothing when no licence file exists, so the final check also covers a file that must
        ' stay absent.
        Dim strLizenz As String = If(File.Exists(gblLizenzdatPfad), File.ReadAllText(gblLizenzdatPfad), Nothing)
        Dim strMeldung As String = ""
        InDialog(Of register)(Sub() Forms.Main.LizenzToolStripMenuItem1.PerformClick(),
                              Sub(dlg)
                                  dlg.txtLizenzName.Text = "Schule"
                                  dlg.TextBox1.Text = "25"
                                  dlg.TextBox2.Text = "ABC"
                                  dlg.TextBox3.Text = "DEF"
                                  dlg.TextBox4.Text = "GHJ"
                                  AntworteMeldung("OK", Sub(s) strMeldung = s)
                                  dlg.cmdFreischlaten.PerformClick()
                              End Sub)

        Assert.Contains(GetWord("txtSchluesselFalsch", LoadLanguageFile("de", "register-Code")), strMeldung)
        Assert.Equal("", gblLizenzSchlüssel)
        ' The licence file is left exactly as it was, or still absent.
        Assert.Equal(strLizenz, If(File.Exists(gblLizenzdatPfad), File.ReadAllText(gblLizenzdatPfad), Nothing))
    End Sub
End Class
