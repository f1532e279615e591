''' <summary>
''' Shows the results of a finished typing exercise and records them. On load it reads the form and
''' code language strings, labels every control through gwF and gwC, and fills the fields from
''' globals and the KeyBoard form's counters. It then compares the score with the user's personal
''' best and the exercise highscore in a settings file, writes any new record and starts a blink
''' timer, and prepends a line to the user's stats file. The OK button and the close picture reset
''' the KeyBoard counters before closing, while the back button leaves them and starts KeyBoard's
''' timAusblenden timer. Focus is kept on an off-screen dummy button.
''' </summary>
Public Class Result
    '-----------------------------------------------------------------------------------------
    ' well-known variables
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String
    '-----------------------------------------------------------------------------------------


    Private Sub Result_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '----------------------------------------------------------------------------
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name + "-Form")
        ' Both strings must be loaded before any gwF or gwC call below, because those lookups read
        ' these fields.
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name + "-Code")

        '----------------------------------------------------------------------------

        Me.Text = gwF(Me.Name)
        grpResult.Text = gwF(grpResult.Name)
        lblPunkte.Text = gwF(lblPunkte.Name)
        lblApM.Text = gwF(lblApM.Name)
        lblZeit.Text = gwF(lblZeit.Name)
        lblFehlerAnzahl.Text = gwF(lblFehlerAnzahl.Name)
        lblGesamtanschlaege.Text = gwF(lblGesamtanschlaege.Name)
        lblNetto.Text = gwF(lblNetto.Name)
        lblAbzueglich.Text = gwF(lblAbzueglich.Name)
        cmdOk.Text = gwF(cmdOk.Name)
        cmdZurück.Text = gwF(cmdZurück.Name)
        lblPersBest.Text = gwF(lblPersBest.Name)
        lblHighscore.Text = gwF(lblHighscore.Name)
        lblNeuerRekord.Text = gwF(lblNeuerRekord.Name)
        lblVon.Text = gwF(lblVon.Name)
        lblKontrolle.Text = gwF(lblKontrolle.Name)

        ' The dummy button is moved off-screen so it can hold focus invisibly. The GotFocus
        ' handlers below send focus back to it.
        cmdDummy.Left = -1000

        txtResult.Rtf = gblResultText
        txtPunkte.Text = KeyBoard.objScore.txtText.Text
        txtFehler.Text = Format(gblFehler)

        ' Modes other than "TTR" hide the keystrokes-per-minute figures and the checked result
        ' text, and leave the group transparent.
        If gblModus <> "TTR" Then
            txtApM.Visible = False
            lblApM.Visible = False
            txtResult.Visible = False
            lblKontrolle.Visible = False

            grpResult.BackColor = Color.Transparent
        Else
            txtApM.Visible = True
            lblApM.Visible = True
            txtResult.Visible = True
            lblKontrolle.Visible = True
            grpResult.BackColor = Color.Gold
        End If

        picSmile1.Visible = False
        picSmile2.Visible = False

        txtGesamtAnschläge.Text = Format(Len(gblÜbungstext))
        ' txtFehler.Text is a string converted implicitly here. With a 200-character text, 3
        ' errors and gblFehlerPunkte of 5, net keystrokes are 200 - 15 = 185 and the deduction
        ' shown below is 15.
        txtAnNet.Text = gblÜbungstext.Length - txtFehler.Text * gblFehlerPunkte
        txtAbzüglAn.Text = txtFehler.Text * gblFehlerPunkte

        txtApM.Text = KeyBoard.objAnschläge.txtText.Text
        ' The time is shown with the localized unit word appended.
        txtZeit.Text = KeyBoard.dblZeit.ToString + " " & gwC("txts")

        ' Zero errors always counts as well done. Otherwise the characters-per-error ratio must
        ' exceed 5. For example, 200/3 ≈ 66.7 praises the user, while 20/5 = 4 asks for more
        ' practice.
        If Val(txtFehler.Text) <> 0 Then
            If gblÜbungstext.Length / txtFehler.Text > 5 Then
                txtFB.Text = Main.lxtMeinName.Text & gwC("txtGutGemacht")
                picSmile1.Visible = True
            Else
                txtFB.Text = Main.lxtMeinName.Text & gwC("txtUeben")
                picSmile2.Visible = True
            End If
        Else
            txtFB.Text = Main.lxtMeinName.Text & gwC("txtGutGemacht")
            picSmile1.Visible = True
        End If

        ' There is one highscore file per exercise text group and text, built as path + group +
        ' "." + text + ".Highscore".
        Dim strHighscoreFileName As String = gblHighscorePfad + gblÜbungstextgruppe + "." + gblLstÜbungstext + ".Highscore"

        'Hat der User in dieser Übung (nicht nur eine Zeile, sondern Sätze, Textübung)
        'schon Punkte erzielt? Was hat er erzielt?
        txtMeineHighscore.Text = ReadSettings(strHighscoreFileName, Main.lxtMeinName.Text, gblLstÜbung, "---")

        ' Val("---") is 0, so a first positive score is stored without the new-record banner. That
        ' banner needs an existing entry. An equal score changes nothing.
        If Val(txtMeineHighscore.Text) < Val(txtPunkte.Text) Then
            If txtMeineHighscore.Text <> "---" Then
                lblNeuerRekord.Visible = True

                timBestErgebnisBlink.Enabled = True

            End If
            txtMeineHighscore.Text = txtPunkte.Text
            WriteSettings(strHighscoreFileName, Main.lxtMeinName.Text, gblLstÜbung, txtPunkte.Text)
        End If

        'Hat bisher irgendein User in dieser Übung schon Punkte erzielt? Was ist der highscore?
        txtVon.Text = ReadSettings(strHighscoreFileName, gblLstÜbung, "User", "---")
        ' "User" and "Score" under the exercise key hold the overall highscore, separate from the
        ' per-user entry read above.
        txtHighscore.Text = ReadSettings(strHighscoreFileName, gblLstÜbung, "Score", "---")

        ' War der Wert im Programm höher als in der Datei und ist der bisherige Highscore kleiner,
        ' dann der neue Highscore.
        If Val(txtHighscore.Text) < Val(txtPunkte.Text) Then
            ' "---" means no earlier highscore was stored, so the score is saved without
            ' announcing a record.
            If txtHighscore.Text <> "---" Then
                lblNeuerRekord.Visible = True
                timHighscoreBlink.Enabled = True
            End If
            ' Wert in der Datei aktualisieren
            WriteSettings(strHighscoreFileName, gblLstÜbung, "User", Main.lxtMeinName.Text)
            WriteSettings(strHighscoreFileName, gblLstÜbung, "Score", txtPunkte.Text)
            ' Wert im Formular aktualisieren
            txtHighscore.Text = txtPunkte.Text
            txtVon.Text = Main.lxtMeinName.Text
        End If

        ' Stats
        WriteStats(gblHighscorePfad + Main.lxtMeinName.Text + ".st")

        cmdDummy.Focus()
    End Sub


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ok()

    End Sub
    Private Sub cmdZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZurück.Click
        ' If crypt of license name plus count does not match the trimmed stored key, the name is
        ' cleared. Setting the default register instance to Nothing makes the next access create a
        ' fresh form, which is shown modally. The name is then reread from Main.
        If crypt(gblLizenzName + gblLizenzAnzahl) <> Trim(gblLizenzSchlüssel) Then
            gblLizenzName = ""
            register = Nothing
            register.ShowDialog()
            gblLizenzName = Main.txtLizenz.Text
        End If

        ' Unlike ok(), this path leaves the KeyBoard counters as they are and hands over to
        ' KeyBoard's timAusblenden timer.
        KeyBoard.UseWaitCursor = True
        KeyBoard.timAusblenden.Enabled = True
        Close()

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click

        ok()

    End Sub

    ''' <summary>
    ''' Resets the KeyBoard score, keystroke and error counters to "0" and clears the finger display
    ''' before closing. This is shared by the OK button and the close picture.
    ''' </summary>
    Public Sub ok()

        KeyBoard.objAnschläge.txtText.Text = "0"
        KeyBoard.objScore.txtText.Text = "0"
        KeyBoard.objFehler.txtText.Text = "0"
        KeyBoard.clearFingerShape()
        Close()

    End Sub

    Private Sub txtApM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApM.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub txtFehler_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFehler.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub txtPunkte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPunkte.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub txtGesamtAnschläge_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGesamtAnschläge.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub txtAbzüglAn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAbzüglAn.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub txtAnNet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnNet.GotFocus

        cmdDummy.Focus()

    End Sub

    Private Sub cmdOk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.GotFocus

        cmdDummy.Focus()

    End Sub

    ''' <summary>
    ''' Alternates the highscore between white and red on each tick. The new-record label copies the
    ''' color, so it follows whichever blink timer ticked last.
    ''' </summary>
    Private Sub timHighscoreBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timHighscoreBlink.Tick

        If txtHighscore.ForeColor = Color.White Then
            txtHighscore.ForeColor = Color.Red
        Else
            txtHighscore.ForeColor = Color.White
        End If
        lblNeuerRekord.ForeColor = txtHighscore.ForeColor
        lblNeuerRekord.Refresh()

        txtHighscore.Refresh()

    End Sub

    ''' <summary>
    ''' Same toggle as the highscore blink, but for the personal best in white and green.
    ''' </summary>
    Private Sub timBestErgebnisBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timBestErgebnisBlink.Tick

        If txtMeineHighscore.ForeColor = Color.White Then
            txtMeineHighscore.ForeColor = Color.Green
        Else
            txtMeineHighscore.ForeColor = Color.White
        End If

        lblNeuerRekord.ForeColor = txtMeineHighscore.ForeColor
        lblNeuerRekord.Refresh()

        txtMeineHighscore.Refresh()

    End Sub

    ''' <summary>
    ''' Rebuilds the stats file with the newest run first. It keeps at most the first 100 existing
    ''' lines, so the rewritten file holds at most 101.
    ''' </summary>
    Public Sub WriteStats(ByVal strStatFileName As String)
        Dim strContent As String
        Dim streamOut As System.IO.StreamWriter
        Dim strLine As String
        Dim I As Integer

        strContent = ""
        I = 0

        If System.IO.File.Exists(strStatFileName) Then
            Dim sr As New System.IO.StreamReader(strStatFileName, System.Text.Encoding.Default)
            Do While Not sr.EndOfStream
                strLine = sr.ReadLine()
                strContent &= strLine & vbCrLf
                I = I + 1

                If I = 100 Then
                    Exit Do
                End If

            Loop
            sr.Close()
        End If

        ' One semicolon-separated record: current date and time, group, text, exercise, time text,
        ' score, errors, keystrokes per minute.
        strContent = Now & ";" & gblÜbungstextgruppe & ";" & gblLstÜbungstext & ";" & gblLstÜbung & ";" & txtZeit.Text & ";" & txtPunkte.Text & ";" & txtFehler.Text & ";" & txtApM.Text & vbCrLf & strContent

        Try
            ' Passing False overwrites the file, which is why the old lines were read into
            ' strContent first. Only the write is inside the Try. A failure shows a localized
            ' message and returns.
            streamOut = New System.IO.StreamWriter(strStatFileName, False, System.Text.Encoding.Default)
            streamOut.Write(strContent)
            streamOut.Close()

        Catch ex As Exception
            MsgBox(gwC("txtDieDatei") & " '" & strStatFileName & "' " & gwC("txtSpeicherFehler") & vbCrLf & gwC("txtCheckRO"), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, gwC("txtFehler"))

            Exit Sub
        End Try
    End Sub


    '----------------------------------------------------------------------------------------------
    ' well-known functions
    Public Function gwF(ByVal strWord As String)
        ' Looks up a form caption by control name in the form language string. There is no
        ' declared return type, so it returns Object.
        gwF = GetWord(strWord, strWordsStringForm)
    End Function


    Public Function gwC(ByVal strWord As String)
        ' Same lookup as gwF, but in the code language string used for messages and feedback
        ' texts.
        gwC = GetWord(strWord, strWordsStringCode)
    End Function
    '----------------------------------------------------------------------------------------------

    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick

        ' The timer is switched off first so the fade-in runs only once.
        timEinblenden.Enabled = False

        Dim i As Integer

        If i <> 100 Then
            ' Opacity climbs in 11 steps of 0.1 with 10 ms sleeps, about 110 ms on the UI thread,
            ' then is set to fully opaque.
            For i = 0 To 100 Step 10
                Me.Opacity = i / 100
                Threading.Thread.Sleep(10)
            Next
        End If

        i = 0
        Me.Opacity = 1

    End Sub

    Private Sub grpResult_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpResult.Enter

    End Sub
End Class
