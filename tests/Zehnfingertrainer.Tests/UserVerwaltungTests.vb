''' <summary>
''' Tests the user administration dialog that Main's menu opens after an admin login. Each test
''' starts from a fresh data folder through Umgebung.Starte, writes two users and one-character
''' result files, logs in as admin, and then drives the modal dialog through InDialog. Answers to
''' nested dialogs and message boxes are queued with Antworte before the click that opens them,
''' because that click does not return until the dialog closes. The outcome is read from the login
''' form's user list and from the files on disk.
''' </summary>
Public Class UserVerwaltungTests
    ''' <summary>
    ''' Anna and Bert with results, logged in as admin without a password.
    ''' </summary>
    Private Sub AlsAdminAngemeldet()
        Umgebung.Starte()
        ' Each line of the user file holds a user name and a picture path, separated by a tab.
        File.WriteAllLines(gblUserFilePfad, {"Anna" & vbTab & "Bitmaps/Tiere/User/gold.gif", "Bert" & vbTab & "Bitmaps/Tiere/User/gold.gif"})
        For Each strDatei As String In {"Anna.st", "Bert.st", "Gruppe.Text.Highscore"}
            File.WriteAllText(gblHighscorePfad & strDatei, "x")
        Next
        Forms.Anmeldung = Nothing
        Forms.Anmeldung.Show()
        ' The admin login needs no password and opens Main, so the test can check the name and the
        ' admin menu straight away.
        Forms.Anmeldung.cmdAdminLogin.PerformClick()
        Assert.Equal("ADMIN", Forms.Main.lxtMeinName.Text)
        Assert.True(Forms.Main.AdminToolStripMenuItem.Visible)
    End Sub

    Private Sub Verwalte(ByVal aktion As Action(Of UserVerwaltung))
        ' The menu click blocks while the dialog is open, and InDialog's timer runs aktion inside
        ' it.
        InDialog(Of UserVerwaltung)(Sub() Forms.Main.UserverwaltungToolStripMenuItem.PerformClick(), aktion)
    End Sub

    Private Sub Waehle(ByVal dlg As UserVerwaltung, ByVal strName As String)
        ' First throws if no entry carries that name.
        dlg.lstUser.Items.Cast(Of ListViewItem).First(Function(i) i.Text = strName).Selected = True
    End Sub

    Private Function Bild(ByVal strBild As String) As Action(Of Form)
        Return Sub(frm)
                   Dim dlgBild As UserNeuBild = frm
                   dlgBild.lstUser.Items.Cast(Of ListViewItem).First(Function(i) i.ImageKey.EndsWith(strBild)).Selected = True
                   ' The handler is called directly because setting Selected does not raise a
                   ' mouse event.
                   Rufe(dlgBild, "lstUser_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   dlgBild.cmdOK.PerformClick()
               End Sub
    End Function

    Private Function Namen() As String()
        ' Each entry becomes "name:picture file", for example "Carla:lightgreen.gif", so one
        ' string checks both the name and the picture.
        Return Forms.Anmeldung.lstUser.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & Path.GetFileName(i.ImageKey)).ToArray
    End Function

    <Fact>
    Public Sub NeuerBenutzerNeuesBildUndLoeschenEinesBenutzers()
        AlsAdminAngemeldet()
        Verwalte(Sub(dlg)
                     Antworte("UserNeu", Sub(frm)
                                             Dim dlgNeu As UserNeu = frm
                                             ' The picture dialog opens from within UserNeu, so
                                             ' its answer is queued before OK is clicked.
                                             Antworte("UserNeuBild", Bild("lightgreen.gif"))
                                             dlgNeu.txtUserName.Text = "Carla"
                                             dlgNeu.cmdOK.PerformClick()
                                         End Sub)
                     dlg.cmdNewUser.PerformClick()

                     Waehle(dlg, "Anna")
                     Antworte("UserNeuBild", Bild("lightblue.gif"))
                     dlg.cmdBildandern.PerformClick()

                     Waehle(dlg, "Bert")
                     AntworteMeldung("Yes")
                     dlg.cmdDelUser.PerformClick()
                 End Sub)
        ' Sorted so that the check does not depend on the list's order.
        Assert.Equal({"Anna:lightblue.gif", "Carla:lightgreen.gif"}, Namen().OrderBy(Function(s) s))
        Assert.Equal(2, File.ReadAllLines(gblUserFilePfad).Length)
        Assert.False(File.Exists(gblHighscorePfad & "Bert.st"))
        Assert.True(File.Exists(gblHighscorePfad & "Anna.st"))
    End Sub

    <Fact>
    Public Sub ErgebnisseHighscoresUndAlleBenutzerLoeschen()
        AlsAdminAngemeldet()
        Verwalte(Sub(dlg)
                     Waehle(dlg, "Anna")
                     AntworteMeldung("Yes")
                     dlg.cmdDelUserHigh.PerformClick()
                     Assert.False(File.Exists(gblHighscorePfad & "Anna.st"))
                     Assert.True(File.Exists(gblHighscorePfad & "Bert.st"))

                     ' The merke callback runs once the confirmation appears and queues an OK for
                     ' the message box that follows it.
                     AntworteMeldung("Yes", Sub(s) AntworteMeldung("OK"))
                     dlg.cmdDelAllHigh.PerformClick()
                     Assert.False(File.Exists(gblHighscorePfad & "Gruppe.Text.Highscore"))
                     Assert.True(File.Exists(gblHighscorePfad & "Bert.st"))

                     AntworteMeldung("Yes", Sub(s) AntworteMeldung("OK"))
                     dlg.cmdDelAllStat.PerformClick()
                     Assert.False(File.Exists(gblHighscorePfad & "Bert.st"))

                     ' The file is written again so the last step shows that deleting all users
                     ' empties the results folder.
                     File.WriteAllText(gblHighscorePfad & "Bert.st", "x")
                     AntworteMeldung("Yes", Sub(s) AntworteMeldung("OK"))
                     dlg.cmdDelAllUser.PerformClick()
                 End Sub)
        Assert.Empty(Namen())
        Assert.Empty(Directory.GetFiles(gblHighscorePfad))
    End Sub
End Class
