''' <summary>
''' Tests open the Statistik dialog through Ergebnisse, which hands the opening action and the
''' dialog's handler to InDialog. The first test writes one result for Anna, then prints it to a
''' preview, exports it as CSV and deletes it. The second shows that a text's highscores can be
''' deleted only when Main's name field reads ADMIN.
''' </summary>
Public Class StatistikTests
    Private Sub Ergebnisse(ByVal oeffne As Action, ByVal aktion As Action(Of Statistik))
        InDialog(Of Statistik)(oeffne, aktion)
    End Sub

    <Fact>
    Public Sub MeineErgebnisseDruckenExportierenUndLoeschen()
        StarteMain()
        Dim strSt As String = gblHighscorePfad & "Anna.st"
        ' One result line with eight fields separated by semicolons.
        File.WriteAllText(strSt, "12/14/2026 10:00:00;01 Reihen;01. Im Stall;TTRFI;5 s;100;1;50" & vbCrLf)
        Dim intSeiten As Integer
        Ergebnisse(Sub() Forms.Main.cmdMeineErgebnisse.PerformClick(),
                   Sub(dlg)
                       Dim ctlVorschau As New PreviewPrintController
                       dlg.PrintDocument.PrintController = ctlVorschau
                       Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
                       dlg.cmdDrucken.PerformClick()
                       ' Pages are counted while the dialog is still open, as the controller
                       ' belongs to this print.
                       intSeiten = ctlVorschau.GetPreviewPageInfo().Length

                       ' Exporting into Daten and accepting the save dialog writes Anna.csv there.
                       dlg.SaveFileDialog.InitialDirectory = Daten
                       Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
                       dlg.cmdExport.PerformClick()

                       ' Yes answers the question before results are deleted.
                       AntworteMeldung("Yes")
                       dlg.cmdErgebnisseLoeschen.PerformClick()
                   End Sub)
        Assert.Equal(1, intSeiten)
        Dim strCsv() As String = File.ReadAllLines(Daten & "/Anna.csv")
        Assert.Contains("12/14/2026 10:00:00 ; 01. Im Stall", strCsv(2))
        ' The export's second line is empty, and its third joins the fields with " ; ".
        Assert.Equal("", strCsv(1))
        Assert.False(File.Exists(strSt))
    End Sub

    <Fact>
    Public Sub BestmarkenDesTextesLoeschtNurDerAdmin()
        StarteMain()
        ' The highscore file is named by group, dot, text name and .Highscore.
        Dim strHighscore As String = gblHighscorePfad & "01 Reihen (ab Mittellinie).01. Im Stall kl. (Grundstellung).Highscore"
        File.WriteAllText(strHighscore, "[TTRFI]" & vbCrLf & "User=Anna" & vbCrLf & "Score=12" & vbCrLf & "[Anna]" & vbCrLf & "TTRFI=12" & vbCrLf)
        Ergebnisse(Sub() Forms.Main.ErgebnisseAktuellerTextToolStripMenuItem.PerformClick(),
                   Sub(dlg)
                       Assert.Contains("[Anna]", dlg.lstStatistik.Items.Cast(Of String))
                       ' For Anna the delete button is disabled.
                       Assert.False(dlg.cmdErgebnisseLoeschen.Enabled)
                   End Sub)

        ' Only with the name ADMIN may this text's highscores be deleted.
        Forms.Main.lxtMeinName.Text = "ADMIN"
        Ergebnisse(Sub() Forms.Main.ErgebnisseAktuellerTextToolStripMenuItem.PerformClick(),
                   Sub(dlg)
                       AntworteMeldung("Yes")
                       dlg.cmdErgebnisseLoeschen.PerformClick()
                   End Sub)
        Assert.False(File.Exists(strHighscore))
    End Sub
End Class
