''' <summary>
''' Drives the login form in a fresh environment with a user file of three names. It covers
''' filtering, changing one's picture, rejecting and accepting the admin password, and switching to
''' the main window, the info screen and back. Each dialog is handled by a routine given to Antworte
''' before the click that opens it.
''' </summary>
Public Class AnmeldungTests
    Private Sub Anmeldung(Optional ByVal strKennwort As String = "")
        Umgebung.Starte()
        ' One user per line: the name, a tab, then the picture path.
        File.WriteAllLines(gblUserFilePfad, {"Anna" & vbTab & "Bitmaps/Tiere/User/gold.gif", "Bert" & vbTab & "Bitmaps/Tiere/User/gold.gif", "Hanna" & vbTab & "Bitmaps/Tiere/User/gold.gif"})
        ' Stored in the form cryptStrg produces; left empty when no password is given.
        gblAdminPass = If(strKennwort = "", "", cryptStrg(strKennwort))
        ' Dropping the default instance makes the next access build a new form rather than reuse
        ' one from an earlier test.
        Forms.Anmeldung = Nothing
        Forms.Anmeldung.Show()
    End Sub

    Private Function Namen() As String()
        Return Forms.Anmeldung.lstUser.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    <Fact>
    Public Sub FilterUndEigenesBildAendern()
        Anmeldung()
        ' "AN" keeps Anna and Hanna and drops Bert, so the filter ignores case and matches inside
        ' names.
        Forms.Anmeldung.txtFilter.Text = "AN"
        Assert.Equal({"Anna", "Hanna"}, Namen())

        Forms.Anmeldung.txtFilter.Text = ""
        ' With the filter cleared, item 1 is Bert, whose file line is checked below.
        Forms.Anmeldung.lstUser.Items(1).Selected = True
        Antworte("UserNeuBild", Sub(frm)
                                    Dim dlgBild As UserNeuBild = frm
                                    dlgBild.lstUser.Items.Cast(Of ListViewItem).First(Function(i) i.ImageKey.EndsWith("lightblue.gif")).Selected = True
                                    Rufe(dlgBild, "lstUser_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                    dlgBild.cmdOK.PerformClick()
                                End Sub)
        Forms.Anmeldung.cmdChBild.PerformClick()
        ' Only Bert's picture path changes, and the list still has three users.
        Assert.Contains("Bert" & vbTab & "Bitmaps/Tiere/User/lightblue.gif", File.ReadAllLines(gblUserFilePfad))
        Assert.Equal(3, Namen().Length)
    End Sub

    <Fact>
    Public Sub AdminKennwortFalschAbgewiesenRichtigAngenommen()
        Anmeldung("geheim")
        Dim strMeldung As String = ""
        Antworte("Authentifizierung", Sub(frm)
                                          Dim dlg As Authentifizierung = frm
                                          dlg.txtPass.Text = "falsch"
                                          ' Registered inside the dialog so that it catches the
                                          ' message raised by the OK click.
                                          AntworteMeldung("OK", Sub(s) strMeldung = s)
                                          dlg.cmdOk.PerformClick()
                                      End Sub)
        Forms.Anmeldung.cmdAdminLogin.PerformClick()
        ' The message is compared with the German language file's text, not with a fixed string.
        Assert.Contains(GetWord("txtFehlerKennwort", LoadLanguageFile("de", "Anmeldung-Code")), strMeldung)
        Assert.False(gblAdminMode)

        Antworte("Authentifizierung", Sub(frm)
                                          Dim dlg As Authentifizierung = frm
                                          dlg.txtPass.Text = "geheim"
                                          dlg.cmdOk.PerformClick()
                                      End Sub)
        Forms.Anmeldung.cmdAdminLogin.PerformClick()
        Assert.True(gblAdminMode)
        Assert.Equal("ADMIN", Forms.Main.lxtMeinName.Text)
    End Sub

    <Fact>
    Public Sub WechselnInfoUndZurueck()
        Anmeldung()
        Forms.Anmeldung.lstUser.Items(0).Selected = True
        ' Anna's data are loaded before the switch to the main window.
        Forms.Anmeldung.LadeUserDaten("Anna")
        Forms.Anmeldung.cmdLoadMain.PerformClick()
        Assert.True(Forms.Main.Visible)
        Assert.False(Forms.Anmeldung.Visible)

        Forms.Main.InfoToolStripMenuItem.PerformClick()
        Assert.True(Forms.StartLogo.Visible)
        Forms.StartLogo.cmdZurück.PerformClick()
        Assert.False(Forms.StartLogo.Visible)

        Forms.Main.cmdChangeUser.PerformClick()
        Assert.True(Forms.Anmeldung.Visible)
    End Sub
End Class
