''' <summary>
''' Tests run the teacher's LehrerModus form and the student's Main in one process; they pass
''' exercises to each other through the settings file at gblSLModePfad. Lehrer starts Main and shows
''' a fresh teacher form on a fixed text group. StarteUebung then chooses a text and mode and
''' starts, and SchuelerStartet waits for Main to offer that text and starts it in the trainer. The
''' tests call them in that order, and each test stops the exercise and closes the teacher form at
''' its end.
''' </summary>
Public Class LehrerModusTests
    Private Const strGruppe As String = "01 Reihen (ab Mittellinie)"

    ''' <summary>
    ''' A student's Main and the teacher's LehrerModus, opened with the settings StartLogo loads.
    ''' </summary>
    Private Function Lehrer() As LehrerModus
        StarteMain()
        ' Clearing the form first makes the next access build a fresh teacher form instead of
        ' reusing one left by an earlier test.
        Forms.LehrerModus = Nothing
        Forms.LehrerModus.Show()
        Forms.LehrerModus.cmbÜbungstextgruppe.Text = strGruppe
        Return Forms.LehrerModus
    End Function

    ''' <summary>
    ''' The teacher picks a text and mode and starts; the student's own last text, which the
    ''' teacher's form sets here in the same process, is kept as on another machine.
    ''' </summary>
    Private Sub StarteUebung(ByVal lm As LehrerModus, ByVal strText As String, ByVal rad As RadioButton)
        ' The teacher's start also rewrites gblLstÜbungstext, so the student's value is saved here
        ' and put back after the click.
        Dim strSchuelerText As String = gblLstÜbungstext
        ' First throws if no listed text has this name, which fails the test early.
        lm.lstÜbungstexte.Items.Cast(Of ListViewItem).First(Function(i) i.Text = strText).Selected = True
        Rufe(lm, "lstÜbungstexte_Click")
        rad.Checked = True
        lm.cmdStart.PerformClick()
        gblLstÜbungstext = strSchuelerText
    End Sub

    Private Sub SchuelerStartet(ByVal strText As String)
        ' Main picks up the teacher's text only after a while, so the test waits until the class
        ' mode group is visible and the current text name matches.
        Warte(Function() Forms.Main.grpSLMode.Visible And Forms.Main.txtAktuellerTextName.Text = strText)
        Forms.Main.cmdSLModeÜbungStart.PerformClick()
        ' The trainer is ready once its middle text line is filled.
        Warte(Function() Forms.KeyBoard.objTextLine.txtMid.Text <> "")
    End Sub

    <Fact>
    Public Sub LehrerStartetUndStopptDieUebungDerSchueler()
        Dim lm As LehrerModus = Lehrer()
        StarteUebung(lm, "02. Im Stall gr. (Grundstellung)", lm.radMTLFA)
        ' No .tmp file is left beside the settings file once the start has written it.
        Assert.False(File.Exists(gblSLModePfad & ".tmp"))
        ' The mode is stored under SLMode/Übung as the radio button's name without its rad prefix,
        ' e.g. radMTLFA gives MTLFA.
        Assert.Equal("MTLFA", ReadSettings(gblSLModePfad, "SLMode", "Übung", ""))

        SchuelerStartet("02. Im Stall gr. (Grundstellung)")
        Assert.True(Forms.Main.cmdSLModeÜbungStart.Visible)
        Assert.Equal("Asdf Jklö Das Fass Als Lass", Forms.Main.txtÜbungstext.Text)
        ' gblModus holds the first part MTL of the mode, gblLstÜbung the whole MTLFA, and the
        ' trainer's middle line starts at the text's first character A.
        Assert.Equal({"MTL", "MTLFA", "A"}, {gblModus, gblLstÜbung, Forms.KeyBoard.objTextLine.txtMid.Text})
        Forms.KeyBoard.Close()

        lm.cmdStop.PerformClick()
        ' Stopping deletes the settings file at once, while the student's Main hides its group
        ' only later, so that is waited for.
        Assert.False(File.Exists(gblSLModePfad))
        Warte(Function() Not Forms.Main.grpSLMode.Visible)
        lm.Close()
    End Sub

    <Fact>
    Public Sub NeuerTextDesLehrersBeendetDenTrainerDesSchuelers()
        Dim lm As LehrerModus = Lehrer()
        StarteUebung(lm, "01. Im Stall kl. (Grundstellung)", lm.radTTRFA)
        SchuelerStartet("01. Im Stall kl. (Grundstellung)")
        Dim kb As KeyBoard = Forms.KeyBoard
        Dim strMeldung As String = ""
        ' Unlicensed, the register dialog follows the message; it is closed.
        AntworteMeldung("OK", Sub(s)
                                  strMeldung = s
                                  Antworte("register", Sub(frm) frm.Close())
                              End Sub)

        StarteUebung(lm, "02. Im Stall gr. (Grundstellung)", lm.radTTRFA)
        ' kb is the trainer opened for the first text; sending a second text must dispose it.
        Warte(Function() kb.IsDisposed)
        ' The message is matched against the German word txtSLM from KeyBoard-Code.
        Assert.Contains(GetWord("txtSLM", LoadLanguageFile("de", "KeyBoard-Code")), strMeldung)
        Assert.True(Forms.Main.Visible)
        lm.cmdStop.PerformClick()
        lm.Close()
    End Sub
End Class
