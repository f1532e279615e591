Public Class FarbzuordungenTests
    <Fact>
    Public Sub HilfeFarbzuordnungListetDieGrundreiheUnterIhrerFarbe()
        StarteMain()
        LoadChar2Color()
        Dim strBlau As String = "", strGruen As String = "", strTitel As String = ""
        Antworte("Farbzuordungen", Sub(frm)
                                       Dim dlg As Farbzuordungen = frm
                                       strTitel = dlg.Text
                                       strBlau = dlg.lblBlue.Text & ": " & dlg.txtBlue.Text
                                       strGruen = dlg.lblGreen.Text & ": " & dlg.txtGreen.Text
                                       dlg.cmdClose.PerformClick()
                                   End Sub)
        Forms.Main.FarbanimationToolStripMenuItem.PerformClick()

        Assert.Equal("Farbzuordnung", strTitel)
        Assert.StartsWith("Blau: ", strBlau)
        Assert.Contains("a ", strBlau)
        Assert.DoesNotContain("d ", strBlau)
        Assert.Contains("d ", strGruen)
    End Sub
End Class
