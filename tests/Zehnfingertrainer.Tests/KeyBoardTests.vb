''' <summary>
''' Plays a typing round and a mouse round on the home row from the main window, then checks errors,
''' points, the highscore and statistics files, and the statistics windows. Further tests cover the
''' text line's key marking, how the points font scales with the window, and whether the key map
''' covers every shipped text. Key presses go straight to the keyboard form's handlers by name
''' through Rufe. The result window is answered in advance through Antworte.
''' </summary>
Public Class KeyBoardTests
    ''' <summary>
    ''' Home row letters and spaces; the mouse round maps each letter to a finger below.
    ''' </summary>
    Private ReadOnly strText As String = "asdf jklö fdsa ölkj das fass als lass"

    Private Function HighscoreDatei() As String
        ' The highscore folder plus group, text and ".Highscore".
        Return gblHighscorePfad & "01 Reihen (ab Mittellinie).01. Im Stall kl. (Grundstellung).Highscore"
    End Function

    Private Sub WarteAufRunde()
        ' Waits until a character is due and the countdown timer has stopped, so the round accepts
        ' input.
        Warte(Function() Forms.KeyBoard.objTextLine.txtMid.Text <> "" And Not Forms.KeyBoard.timCountDown.Enabled)
    End Sub

    <Fact>
    Public Sub TipprundeMitEinemFehlerEndetImErgebnis()
        StarteMain()
        Forms.Main.cmdTrainerTiere.PerformClick()
        WarteAufRunde()
        Dim intPunkte As Integer
        Antworte("Result", Sub(frm)
                               intPunkte = CInt(Forms.Result.txtPunkte.Text)
                               Forms.Result.cmdOk.PerformClick()
                           End Sub)
        Dim kb As KeyBoard = Forms.KeyBoard
        ' A leading wrong "x" must count one error and leave "a" due; the rest is typed correctly.
        For Each chrZeichen As Char In "x" & strText
            Rufe(kb, "txtEingabe_KeyPress", New KeyPressEventArgs(chrZeichen))
            Rufe(kb, "txtEingabe_KeyUp", New KeyEventArgs(Keys.None))
            If chrZeichen = "x" Then Assert.Equal("a", kb.objTextLine.txtMid.Text)
        Next

        Assert.True(intPunkte > 0)
        Assert.Equal(1, gblFehler)
        ' The points are stored under the user's section with key TTRFI, and the user is stored
        ' under a section named TTRFI.
        Assert.Equal(CStr(intPunkte), ReadSettings(HighscoreDatei, "Anna", "TTRFI", ""))
        Assert.Equal("Anna", ReadSettings(HighscoreDatei, "TTRFI", "User", ""))
        ' First line of Anna's statistics: fields 1 to 3 are group, text and mode, and fields 5
        ' and 6 are points and errors; field 0 starts the line shown in Meine Ergebnisse.
        Dim strZeile() As String = File.ReadAllLines(gblHighscorePfad & "Anna.st")(0).Split(";"c)
        Assert.Equal({"01 Reihen (ab Mittellinie)", "01. Im Stall kl. (Grundstellung)", "TTRFI"}, strZeile.Skip(1).Take(3))
        Assert.Equal({CStr(intPunkte), "1"}, strZeile.Skip(5).Take(2))

        ' Meine Ergebnisse and Datei > Ergebnisse aktueller Text list the round.
        Assert.Contains(strZeile(0) & " | 01. Im Stall kl. (Grundstellung)", StatistikZeilen(Sub() Forms.Main.cmdMeineErgebnisse.PerformClick()))
        Assert.Contains("[Anna]", StatistikZeilen(Sub() Forms.Main.ErgebnisseAktuellerTextToolStripMenuItem.PerformClick()))
        kb.Close()
    End Sub

    <Fact>
    Public Sub PunkteschriftWaechstMitDemFenster()
        StarteMain()
        Forms.Main.cmdTrainerTiere.PerformClick()
        WarteAufRunde()
        Dim kb As KeyBoard = Forms.KeyBoard
        ' Dragged larger in small steps: the points' font grows with the window.
        Dim sngSchrift As Single = kb.objScore.txtText.Font.Size
        For i As Integer = 1 To 10
            ' Ten small steps of 8 by 6 pixels, each raising its own resize, rather than one jump.
            kb.Size = New Size(kb.Width + 8, kb.Height + 6)
        Next
        ' The font must grow by more than 3 %; the message reports the size reached.
        Assert.True(kb.objScore.txtText.Font.Size > sngSchrift * 1.03, CStr(kb.objScore.txtText.Font.Size))
        kb.Close()
    End Sub

    Private Function StatistikZeilen(ByVal öffne As Action) As String
        Dim strZeilen As String = ""
        Antworte("Statistik", Sub(frm)
                                  ' Joins the statistics list into LF-separated lines and closes
                                  ' the window so that the opening call returns.
                                  strZeilen = String.Join(vbLf, Forms.Statistik.lstStatistik.Items.Cast(Of Object))
                                  frm.Close()
                              End Sub)
        öffne()
        Return strZeilen
    End Function

    <Fact>
    Public Sub MausrundeMitEinemFalschenFingerEndetImErgebnis()
        StarteMain()
        Forms.Main.cmdMausTrainer.PerformClick()
        WarteAufRunde()
        Dim bolErgebnis As Boolean
        Antworte("Result", Sub(frm)
                               bolErgebnis = True
                               Forms.Result.cmdOk.PerformClick()
                           End Sub)
        ' Finger 1 = left little finger … 10 = right little finger; a space takes the thumb of the
        ' other hand.
        Dim intFinger As New Dictionary(Of Char, Integer) From {{"a"c, 1}, {"s"c, 2}, {"d"c, 3}, {"f"c, 4}, {"j"c, 7}, {"k"c, 8}, {"l"c, 9}, {"ö"c, 10}}
        Dim kb As KeyBoard = Forms.KeyBoard
        ' Finger 10 is wrong for "a": one error, and "a" stays due.
        kb.PicFinger_click(objPicFinger(10), EventArgs.Empty)
        Assert.Equal("a", kb.objTextLine.txtMid.Text)
        For Each chrZeichen As Char In strText
            ' A space takes the thumb that lstHand does not name: finger 5 when it is "R",
            ' otherwise 6.
            kb.PicFinger_click(objPicFinger(If(chrZeichen = " ", If(kb.lstHand = "R", 5, 6), intFinger(chrZeichen))), EventArgs.Empty)
        Next

        Assert.True(bolErgebnis)
        Assert.Equal(1, gblFehler)
        ' Mouse rounds write under the mode key MTLFI.
        Assert.Equal("Anna", ReadSettings(HighscoreDatei, "MTLFI", "User", ""))
        Assert.Contains(";MTLFI;", File.ReadAllText(gblHighscorePfad & "Anna.st"))
        kb.Close()
    End Sub

    <Fact>
    Public Sub CheckTextGehtNurBeimRichtigenZeichenWeiterUndMarkiertUmschalttasten()
        Umgebung.Starte()
        ' Typing mode with shapes and a coloured line, set before the form is built.
        gblModus = "TTR" : gblShowKeyboard = "F" : gblShapeOn = True : gblColorTextline = True
        Forms.KeyBoard = Nothing
        Forms.KeyBoard.Show()
        Dim line As clTextLine = Forms.KeyBoard.objTextLine
        ' SetText drops the line feed, so Q is due and @ follows.
        line.SetText("Q@" & vbLf)
        Dim intQ As Integer = gblCurKey
        ' The key for Q also types q and @. Because Q needs shift and the right shift key is
        ' marked, this key counts as a left-hand key.
        Assert.Equal("qQ@", objKeyArray(intQ).txtText.Text)
        Assert.True(objKeyArray(intQ).shaKey.Visible)
        Assert.True(objKeyArray(gblSKeyR).shaKey.Visible)

        ' Lower-case q is refused because the comparison is exact.
        Assert.False(line.CheckText("q"))
        Assert.Equal("Q", line.txtMid.Text)
        Assert.True(line.CheckText("Q"))
        Assert.Equal("@", line.txtMid.Text)
        ' @ is on the same key, so gblCurKey stays the same, and the AltGr mark replaces the shift
        ' mark.
        Assert.Equal(intQ, gblCurKey)
        Assert.True(objKeyArray(gblAKey).shaKey.Visible)
        Assert.False(objKeyArray(gblSKeyR).shaKey.Visible)

        Assert.True(line.CheckText("@"))
        Assert.Equal("", line.txtMid.Text)
        Assert.Equal("Q@", line.txtLeft.Text)
        ' At the end of the line every mark is hidden, and any further input, even empty, is
        ' refused.
        Assert.False(objKeyArray(gblAKey).shaKey.Visible)
        Assert.False(line.CheckText(""))
        Forms.KeyBoard.Close()
    End Sub

    <Fact>
    Public Sub GetColorGibtJedeFingerfarbe()
        Umgebung.Starte()
        LoadChar2Color()
        ' vbCr comes from the !ENT key and the space from !SPC; "¤" is on no key and gives "".
        Assert.Equal({"Blue", "Gray", "Green", "Yellow", "Pink", "Yellow", "Blue", ""}, {"a", "S", "3", "$", " ", "m", vbCr, "¤"}.Select(Function(c) GetColor(c)))
    End Sub

    <Fact>
    Public Sub JedesZeichenDerMitgeliefertenTexteLiegtAufDerTastatur()
        Umgebung.Starte()
        LoadChar2Color()
        For Each strDatei As String In Directory.GetFiles(gblTextePfadFix, "*.txt", SearchOption.AllDirectories)
            ' Line feeds are removed as SetText does; every other character, carriage returns
            ' included, needs a colour.
            For Each chrZeichen As Char In File.ReadAllText(strDatei).Replace(vbLf, "")
                Assert.True(GetColor(chrZeichen) <> "", "'" & chrZeichen & "' in " & strDatei)
            Next
        Next
    End Sub
End Class
