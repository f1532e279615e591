''' <summary>
''' Opens the colour mapping from the main window twice. It checks the title, that the blue line
''' holds "a" exactly once and no "d", and that "d" is in the green line.
''' </summary>
Public Class FarbzuordungenTests
    <Fact>
    Public Sub HilfeFarbzuordnungListetDieGrundreiheUnterIhrerFarbe()
        StarteMain()
        ' The form shows only what GetColor finds, so the key map is loaded first.
        LoadChar2Color()
        Dim strBlau As String = "", strGruen As String = "", strTitel As String = ""
        ' Opened twice: the second opening shows the same lines again.
        For i As Integer = 1 To 2
            Antworte("Farbzuordungen", Sub(frm)
                                           Dim dlg As Farbzuordungen = frm
                                           strTitel = dlg.Text
                                           strBlau = dlg.lblBlue.Text & ": " & dlg.txtBlue.Text
                                           strGruen = dlg.lblGreen.Text & ": " & dlg.txtGreen.Text
                                           dlg.cmdClose.PerformClick()
                                       End Sub)
            Forms.Main.FarbanimationToolStripMenuItem.PerformClick()
        Next

        Assert.Equal("Farbzuordnung", strTitel)
        Assert.StartsWith("Blau: ", strBlau)
        ' One "a " after the second opening shows that the list was rebuilt, not appended to.
        Assert.Single(Regex.Matches(strBlau, "a "))
        Assert.DoesNotContain("d ", strBlau)
        Assert.Contains("d ", strGruen)
    End Sub
End Class
