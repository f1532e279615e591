' Builds an on-screen typing trainer from keymap.dat and switch.dat, then runs timed exercises on
' it. KeyBoard_Load calls LoadKeyboard, which creates the keys in objKeyArray, calls setzeFrame to
' size objShape and draw the guide lines, and places the text line, hand, score, error and stroke
' displays. timCountDown counts intCountDown from 4 down to -1 and then starts the exercise. In
' "TTR" mode, txtEingabe_KeyPress checks and scores typed characters. In any other mode,
' PicFinger_click checks clicked fingers against the colour and hand of the current key. When
' objTextLine.txtMid is empty the Result dialog opens and InitGame restarts the countdown.
' ResizeKeyboard rescales everything against the last size stored in meX/meY, and bolStart keeps
' SizeChanged from calling it until Load has set that size.
Imports System.IO
Public Class KeyBoard
    ''' <summary>
    ''' Shared by both input paths: CheckText judges each input, and an empty txtMid means the
    ''' exercise is over.
    ''' </summary>
    Public objTextLine As New clTextLine
    Dim strStartFlacker As String = "{TAB}"
    ''' <summary>
    ''' Points, errors and net strokes per minute are kept as text in each display's txtText and
    ''' parsed back with CDbl whenever they are updated.
    ''' </summary>
    Public objScore As New clScore
    Public objFehler As New clScore
    Public objAnschläge As New clScore
    ''' <summary>
    ''' Seconds since timStart, rounded to one decimal by Format before the implicit conversion back
    ''' to Double.
    ''' </summary>
    Public dblZeit As Double
    ''' <summary>
    ''' Only indices 1 to 9 are filled, by setzeFrame; index 0 is never assigned.
    ''' </summary>
    Public objLine(9) As PictureBox
    ''' <summary>
    ''' Margin around the keys, taken from a "Frame=" line in keymap.dat and used on every side of
    ''' objShape.
    ''' </summary>
    Dim intFrameSpace As Integer
    ''' <summary>
    ''' Form size that the current control geometry belongs to; ResizeKeyboard scales by the ratio
    ''' between these and the new size, then stores the new size here.
    ''' </summary>
    Dim meX, meY As Double
    ''' <summary>
    ''' True while Load sizes the form, so the SizeChanged events raised by setting Width and Height
    ''' do not rescale before meX/meY exist.
    ''' </summary>
    Dim bolStart As Boolean = True
    Public objHand As New clHand
    ''' <summary>
    ''' 4 means a fresh countdown; values above 0 block input, and -1 starts the exercise.
    ''' </summary>
    Public intCountDown As Integer = 4
    ''' <summary>
    ''' Tick counts of the time of day (Now.TimeOfDay.Ticks) stored as strings; every use converts
    ''' them with CDbl.
    ''' </summary>
    Public timStart, timScore As String

    ''' <summary>
    ''' Hand of the last key that had a hand set; a space is expected on the pink finger of the
    ''' other hand.
    ''' </summary>
    Public lstHand As String = "L"
    ''' <summary>
    ''' Language text for form captions and for code messages, loaded once in Load and read through
    ''' gwF and gwC.
    ''' </summary>
    Private strWordsStringForm, strWordsStringCode As String
    ''' <summary>
    ''' True only while an exercise runs, so LostFocus pulls focus back to txtEingabe; set at
    ''' countdown -1 and cleared when the text is finished.
    ''' </summary>
    Dim bolStartEx As Boolean
    'Bildet die Struktur um die Tastatur auf dem Trainer
    Private Sub KeyBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Sprachdaten laden
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        ' Two language sections are loaded, keyed by the form name plus "-Form" and plus "-Code".
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        'Caption der Command-Buttons laden
        cmdRestart.Text = gwF(cmdRestart.Name)
        cmdBack.Text = gwF(cmdBack.Name)
        'Caption des Formulars setzen
        Me.Text = gwF(Me.Name)

        'Neues Handobjekt anlegen
        objHand = Nothing
        ' Replaces the instance made by the field initializer; this new one is the one
        ' LoadKeyboard adds to Controls.
        objHand = New clHand

        'Die Overlays hinzufügen
        'Fingertastaturoverlay
        picGesOverlay.Width = 4000
        ' The large fixed size covers the whole form while it loads; the first countdown tick
        ' hides it.
        picGesOverlay.Height = 3000
        picGesOverlay.Top = 0
        picGesOverlay.Left = 0


        'pgBar starten
        overlay.pgBar.Maximum = 100
        ' The bar on the overlay form advances through loading: 2 here, key number plus 3 per
        ' keymap line, then 93, 95 and 100.
        overlay.pgBar.Value = 2


        If Me.Width < 900 Then lblTrainerLaden.Font = New Font("Microsoft Sans Serif", 22, FontStyle.Bold)
        If Me.Width <= 1100 Then lblTrainerLaden.Font = New Font("Microsoft Sans Serif", 26, FontStyle.Bold)
        If Me.Width > 1100 Then lblTrainerLaden.Font = New Font("Microsoft Sans Serif", 48, FontStyle.Bold)


        'Tastaturoverlaybild laden
        Dim strPic As String = gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "overlay.png"

        If File.Exists(strPic) Then
            ' The bitmap keeps its stream; a copy in memory leaves the file closed.
            PicTastaturOverlay.BackgroundImage = New Bitmap(New MemoryStream(File.ReadAllBytes(strPic)))
        End If


        ' Set again so that the sizing below cannot start a resize pass early.
        bolStart = True

        txtMeinName.Text = Main.lxtMeinName.Text

        ' Must run before the form is sized below, because objShape gets its geometry from
        ' setzeFrame inside LoadKeyboard.
        LoadKeyboard()

        '>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>Anfang Eingabefeld>>>>>>>>>>>>>>>>>>

        txtEingabe.Left = -5000

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<Ende Eingabefeld<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

        txtEingabe.AcceptsTab = True

        'Originalbildgröße  
        Me.Width = objShape.Left * 2 + objShape.Width
        ' Gives equal margins left and right of the frame, and twice the frame height so the text
        ' line, hand and displays fit below it. Example: Left 20, Width 700 gives a width of 740.
        Me.Height = objShape.Top * 2 + objShape.Height * 2

        ' Stores this base size as the reference for the first ResizeKeyboard pass.
        meX = objShape.Left * 2 + objShape.Width
        meY = objShape.Top * 2 + objShape.Height * 2

        ' From here on, SizeChanged rescales, so the maximize below performs the first rescale.
        bolStart = False

        Me.WindowState = FormWindowState.Maximized


        ' Starts the countdown; its first tick closes the loading overlay and hides picGesOverlay.
        timCountDown.Enabled = True

    End Sub
    'Lädt die Grafik und das keyboard inkl. der Fingerstrukturen
    Private Sub LoadKeyboard()

        ' These values persist across lines, so each one holds the last value read until another
        ' line replaces it.
        Dim intShapeWidth, intShapeHeight, intShape, intKeyNumber As Integer
        Dim strAktZeile As String
        Dim strOriginalZeile As String
        ' keymap.dat holds "[n]" section headers, each followed by "Name=value" lines for key n.
        Dim strPfad As String = gblMyApplicationDirectoryPath & gblSla & "keymap.dat"
        Dim strPfadSwitch As String = gblMyApplicationDirectoryPath & gblSla & "switch.dat"
        'Neues Keyboardobjekt laden
        'Keyboarddaten laden
        Dim sr As New StreamReader(strPfad)
        ' Lets pending window messages, such as the progress bar repaint, run before the file is
        ' parsed.
        My.Application.DoEvents()

        While Not sr.EndOfStream
            strAktZeile = sr.ReadLine
            strOriginalZeile = strAktZeile
            ' Blank lines are skipped, which also keeps Substring(0, 1) away from empty strings.
            If strAktZeile <> "" Then
                ' Progress follows the key number currently being read.
                overlay.pgBar.Value = intKeyNumber + 3

                '----------------------------------------
                'Tastatur anlegen und relevante Eigenschaften laden
                '----------------------------------------
                If strAktZeile.Substring(0, 1) = "[" Then
                    strAktZeile = strAktZeile.Replace("[", "").Replace("]", "")
                    ' A header such as "[12]" becomes "12", and Val gives 12.
                    intKeyNumber = Val(strAktZeile)
                    ' The section number is used directly as the index into the global key array.
                    objKeyArray(intKeyNumber) = New clKey 'Neues Tastaturobjekt anlegen
                    'Der Parameter zur Dasbilddertastatur
                    If gblShowKeyboard = "" Then objKeyArray(intKeyNumber).Visible = False 'Zunächst mal nicht sichtbar machen

                    ' Each key is a control on this form; z-order and scaling are handled later
                    ' through objKeyArray.
                    Me.Controls.Add(objKeyArray(intKeyNumber))  ' Tastaturobjekt auf dem Trainermonitor anzeigen
                    objKeyArray(intKeyNumber).setBGColor(Color.Beige)
                    objKeyArray(intKeyNumber).setShape(False)
                    objKeyArray(intKeyNumber).SetKeyNumber(intKeyNumber)

                    ' After the loop this holds the last header's number; every later loop runs
                    ' from 1 to gblKeyCount, so keys are expected to be numbered contiguously from
                    ' 1.
                    gblKeyCount = intKeyNumber
                End If


                ' Lines before the first header are ignored while intKeyNumber is still 0.
                If intKeyNumber <> 0 Then
                    ' InStr gives the 1-based position of "=", which is the 0-based start of the
                    ' text after it. Example: "Width=40" gives InStr 6, and Substring(6) gives
                    ' "40". All these tests match the name anywhere in the line.
                    If InStr(strAktZeile, "Width") > 0 Then intShapeWidth = Val(strAktZeile.Substring(InStr(strAktZeile, "="))) 'shapewidht einlesen
                    If InStr(strAktZeile, "Height") > 0 Then intShapeHeight = Val(strAktZeile.Substring(InStr(strAktZeile, "="))) 'shape height einlesen
                    If InStr(strAktZeile, "Shape") > 0 Then intShape = Val(strAktZeile.Substring(InStr(strAktZeile, "="))) 'Shapetyp einlesen
                    If InStr(strAktZeile, "XPos") > 0 Then objKeyArray(intKeyNumber).Left = Val(strAktZeile.Substring(InStr(strAktZeile, "="))) 'xposition einlesen
                    If InStr(strAktZeile, "YPos") > 0 Then objKeyArray(intKeyNumber).Top = Val(strAktZeile.Substring(InStr(strAktZeile, "="))) 'y position einlesen
                    ' The picture name is kept in txtBild; the file loaded is name.png in mode "F"
                    ' or namep.png in mode "S", from the current schema folder.
                    If InStr(strAktZeile, "Pic") > 0 Then
                        objKeyArray(intKeyNumber).txtBild.Text = strAktZeile.Substring(InStr(strAktZeile, "="))
                        If gblShowKeyboard = "F" Then objKeyArray(intKeyNumber).setPicture(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & objKeyArray(intKeyNumber).txtBild.Text & ".png")
                        If gblShowKeyboard = "S" Then objKeyArray(intKeyNumber).setPicture(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & objKeyArray(intKeyNumber).txtBild.Text & "p.png")
                    End If
                    ' The key's value text; the Caps Lock check in KeyUp searches it for "!CAL".
                    If InStr(strAktZeile, "Value") > 0 Then objKeyArray(intKeyNumber).txtText.Text = strAktZeile.Substring(InStr(strAktZeile, "="))
                    ' On a header line the held sizes still belong to the previous key, so they
                    ' are applied to key n-1 and, provisionally, to key n. Example: after "[1]"
                    ' and "Width=40", reading "[2]" sizes keys 1 and 2 at 40. For key 1 nothing is
                    ' applied, because intShapeWidth is still 0.
                    If (strOriginalZeile.Substring(0, 1) = "[" And intShapeWidth > 0) Then
                        objKeyArray(intKeyNumber - 1).SetSize(intShapeWidth, intShapeHeight, intShape)
                        objKeyArray(intKeyNumber).SetSize(intShapeWidth, intShapeHeight, intShape)
                    End If
                    ' The text after "=" is converted implicitly to Integer.
                    If InStr(strAktZeile, "Frame") > 0 Then intFrameSpace = strAktZeile.Substring(InStr(strAktZeile, "="))
                    ' Only "L" and "R" check a radio button; any other value leaves both
                    ' unchecked.
                    If InStr(strAktZeile, "Hand") > 0 Then
                        Dim strWert As String = strAktZeile.Substring(InStr(strAktZeile, "="))
                        If strWert = "L" Then
                            objKeyArray(intKeyNumber).radLeft.Checked = True
                        ElseIf strWert = "R" Then
                            objKeyArray(intKeyNumber).radRight.Checked = True
                        End If
                    End If
                    ' The checked colour radio is what PicFinger_click reads to build the expected
                    ' finger code.
                    If InStr(strAktZeile, "Color") > 0 Then
                        'Ermittle welche Farbe ausgewählt ist
                        Dim strWert As String = strAktZeile.Substring(InStr(strAktZeile, "="))
                        If strWert = "Blue" Then
                            objKeyArray(intKeyNumber).radBlue.Checked = True
                        ElseIf strWert = "Gray" Then
                            objKeyArray(intKeyNumber).radGray.Checked = True
                        ElseIf strWert = "Green" Then
                            objKeyArray(intKeyNumber).radGreen.Checked = True
                        ElseIf strWert = "Yellow" Then
                            objKeyArray(intKeyNumber).radYel.Checked = True
                        ElseIf strWert = "Pink" Then
                            objKeyArray(intKeyNumber).radPink.Checked = True
                        End If
                    End If
                End If
            End If
        End While
        sr.Close()
        ' No header follows the last key, so its own size is applied here.
        If intShapeWidth > 0 Then objKeyArray(intKeyNumber).SetSize(intShapeWidth, intShapeHeight, intShape)
        ' Read with Encoding.Default; keymap.dat uses StreamReader's default encoding detection.
        sr = New StreamReader(strPfadSwitch, System.Text.Encoding.Default)

        While Not sr.EndOfStream
            strAktZeile = sr.ReadLine
            ' SHIFT and ALT hold lists of characters; KeyPress awards extra points when a typed
            ' character occurs in them.
            If InStr(strAktZeile, "SHIFT") > 0 Then
                gblSwitchShift = strAktZeile.Substring(InStr(strAktZeile, "="))
            End If
            If InStr(strAktZeile, "ALT") > 0 Then
                gblSwitchAlt = strAktZeile.Substring(InStr(strAktZeile, "="))
            End If
            If InStr(strAktZeile, "SKeyR") > 0 Then
                gblSKeyR = strAktZeile.Substring(InStr(strAktZeile, "="))
            End If
            If InStr(strAktZeile, "SKeyL") > 0 Then
                gblSKeyL = strAktZeile.Substring(InStr(strAktZeile, "="))
            End If
            If InStr(strAktZeile, "AKey") > 0 Then
                gblAKey = strAktZeile.Substring(InStr(strAktZeile, "="))
            End If
        End While
        sr.Close()

        overlay.pgBar.Value = 93

        'Alle Tasten auf dem Trainer nach hinten verschieben
        For intLoop As Integer = gblKeyCount To 1 Step -1
            ' Going from the last key down to key 1, each call drops a key under the earlier ones,
            ' so lower numbers end up further back.
            objKeyArray(intLoop).SendToBack()
        Next

        'Das Frame entsprechend aktualisieren
        setzeFrame()
        ' The frame goes behind all keys.
        objShape.SendToBack()

        ' With gblShowKeyboard empty the keys were created invisible, and this single overlay
        ' picture shows the keyboard instead.
        If gblShowKeyboard = "" Then
            PicTastaturOverlay.Visible = True
        Else
            PicTastaturOverlay.Visible = False
        End If

        '---------------------------------------
        'Eingabe/Ausgabefeld auf dem Trainer
        '---------------------------------------
        Me.Controls.Add(objTextLine)
        ' Design positions and sizes are divided by the DPI factors gblDpiCorX/gblDpiCorY.
        objTextLine.Left = 16 / gblDpiCorX
        objTextLine.Top = 338
        objTextLine.Height = 33
        ' Once here; every resize then scales the corrected height.
        CorrDPI()
        ' Stays hidden until the countdown reaches -1.
        objTextLine.Visible = False

        ' Scaled once for DPI here; ResizeKeyboard then scales these sizes relative to their
        ' current values.
        picClose.Width = picClose.Width / gblDpiCorX
        picClose.Height = picClose.Height / gblDpiCorY

        picMini.Width = picMini.Width / gblDpiCorX
        picMini.Height = picMini.Height / gblDpiCorY

        '---------------------------------------
        'Hand
        '---------------------------------------
        Me.Controls.Add(objHand)
        objHand.Left = 8
        objHand.Top = 383
        objHand.Width = 445
        objHand.Height = 240

        'Bild nur laden wenn Mathe
        If gblModus <> "TTR" Then
            ' In every mode other than "TTR" both hand surfaces are shown and the hand image is
            ' loaded.
            objHand.picHandFlächeRechts.Visible = True
            objHand.picHandFlächeLinks.Visible = True
            objHand.loadHandimage()
        End If


        '---------------------------------------
        'Anschlagmessung auf dem Trainer
        '---------------------------------------
        overlay.pgBar.Value = 95
        ' Net strokes per minute, updated on each keystroke in KeyPress.
        objAnschläge.txtText.Text = "0"
        objAnschläge.TextBox1.Text = gwC("txtApM")
        Me.Controls.Add(objAnschläge)
        objAnschläge.Left = 515
        objAnschläge.Top = 390
        objAnschläge.Width = (192) / gblDpiCorX
        objAnschläge.Height = (63) / gblDpiCorY

        '----------------------------------------
        'Score einblenden
        '----------------------------------------
        objScore.txtText.Text = "0"
        objScore.TextBox1.Text = gwC("txtPunkte")
        Me.Controls.Add(objScore)
        objScore.Left = 490
        objScore.Top = 455
        objScore.Width = (192) / gblDpiCorX
        objScore.Height = (63) / gblDpiCorY

        'Die Anschlagsmessung nicht anzeigen wenn Mathe oder TTR gespielt wird
        If gblModus <> "TTR" Then
            ' Visible only in "TTR" mode.
            objAnschläge.Visible = False
        End If

        '----------------------------------------
        'Fehler einblenden
        '----------------------------------------
        objFehler.txtText.Text = "0"
        objFehler.TextBox1.Text = gwC("txtFehler")
        Me.Controls.Add(objFehler)
        objFehler.Left = 470
        objFehler.Top = 520
        objFehler.Width = (192) / gblDpiCorX
        objFehler.Height = (63) / gblDpiCorY

        '----------------------------------------
        'CountDown aufbauen
        '----------------------------------------
        lblCountdown.Left = 203
        lblCountdown.Top = 400

        ' Dividing and assigning to Integer rounds the size. Example: 42 / 1.25 = 33.6 gives 34.
        Dim intFont As Integer = 42 / gblDpiCorY
        lblCountdown.Font = New Font("Microsoft Sans Serif", intFont, FontStyle.Regular)

        '----------------------------------------
        'Trainerauswahlmenu
        '----------------------------------------

        'Trainerlogo
        picLogo.Left = 175
        picLogo.Top = 580
        picLogo.Width = picLogo.Width / gblDpiCorX
        picLogo.Height = picLogo.Height / gblDpiCorY

        'Zurücksetzen-Button
        cmdBack.Left = 590
        cmdBack.Top = 595
        cmdBack.Height = cmdBack.Height / gblDpiCorY
        cmdBack.Width = cmdBack.Width / gblDpiCorX

        'Neustart
        cmdRestart.Left = 470
        cmdRestart.Top = 595
        cmdRestart.Height = cmdRestart.Height / gblDpiCorY
        cmdRestart.Width = cmdRestart.Width / gblDpiCorX

        '----------------------------------------
        'Titelzeile 
        '----------------------------------------
        txtTitel.Left = 6
        txtTitel.Top = 338
        txtTitel.Font = New Font("Microsoft Sans Serif", 13, FontStyle.Regular)
        txtTitel.Width = 703

        ' The name font is divided once for DPI here; later resizes scale it further.
        Dim intFont2 As Integer = txtMeinName.Font.Size / gblDpiCorY
        txtMeinName.Font = New Font("Comic Sans MS", intFont2, FontStyle.Bold)

        'Timer um das Formular einzublenden starten
        'Am Ende des Timerssoll das Formular langsam eingeblendet werden
        timEinblenden.Enabled = True

        ' Loading is complete; the overlay form is closed on the next countdown tick.
        overlay.pgBar.Value = 100


    End Sub
    'Der Punkt bei dem wir unser Formular geadded haben
    'Schiebt die Hintergrungtastatur aus dem Weg
    Public Sub setzeFrame()
        ' Spans from key 1's left edge to the right edge of the last key, plus the margin on both
        ' sides, so key 1 is expected top-left and the last key bottom-right. Example: Left 10 and
        ' 600, last width 50, margin 5 gives 590 + 50 + 10 = 650.
        objShape.Width = (objKeyArray(gblKeyCount).Left - objKeyArray(1).Left) + (objKeyArray(gblKeyCount).Width) + (intFrameSpace * 2)
        objShape.Height = objKeyArray(gblKeyCount).Top - objKeyArray(1).Top + objKeyArray(gblKeyCount).Height + (intFrameSpace * 2)
        objShape.Top = objKeyArray(1).Top - intFrameSpace
        objShape.Left = objKeyArray(1).Left - intFrameSpace

        'Eigenschaften der Linien festlegen
        For intLoop As Integer = 1 To 9
            ' New PictureBoxes are created on each call.
            objLine(intLoop) = New PictureBox
        Next

        ' Line thickness; each segment overlaps the previous one by this amount so the corners
        ' join.
        Dim intBreite As Integer = 2
        ' The segments form a staircase: odd indices run vertically, even ones horizontally,
        ' starting from a fixed x and 25 below the frame top.
        objLine(1).Left = 293
        objLine(1).Top = objShape.Top + 25
        objLine(1).Width = intBreite
        objLine(1).Height = 55 + intBreite

        ' Each segment starts where the previous one ends, less the thickness.
        objLine(2).Top = objLine(1).Top + objLine(1).Height - intBreite
        objLine(2).Width = 22
        ' Segments 2 and 4 extend left from their vertical; segments 6 and 8 extend right.
        objLine(2).Left = objLine(1).Left - objLine(2).Width + intBreite
        objLine(2).Height = intBreite

        objLine(3).Top = objLine(2).Top
        objLine(3).Width = intBreite
        objLine(3).Left = objLine(2).Left
        objLine(3).Height = 40 + intBreite

        objLine(4).Top = objLine(3).Top + objLine(3).Height - intBreite
        objLine(4).Width = 14
        objLine(4).Left = objLine(3).Left - objLine(4).Width + intBreite
        objLine(4).Height = intBreite

        objLine(5).Top = objLine(4).Top
        objLine(5).Width = intBreite
        objLine(5).Left = objLine(4).Left
        objLine(5).Height = 30 + intBreite

        objLine(6).Top = objLine(5).Top + objLine(5).Height - intBreite
        objLine(6).Width = 8 + intBreite
        objLine(6).Left = objLine(5).Left + intBreite
        objLine(6).Height = intBreite

        objLine(7).Top = objLine(6).Top
        objLine(7).Width = intBreite
        objLine(7).Left = objLine(6).Left + objLine(6).Width - intBreite
        objLine(7).Height = 32 + intBreite

        objLine(8).Top = objLine(7).Top + objLine(7).Height - intBreite
        objLine(8).Width = 18
        objLine(8).Left = objLine(7).Left
        objLine(8).Height = intBreite

        objLine(9).Top = objLine(8).Top
        objLine(9).Width = intBreite
        objLine(9).Left = objLine(8).Left + objLine(8).Width - intBreite
        ' The last vertical runs down to 5 pixels below the bottom of the frame.
        objLine(9).Height = objShape.Top + objShape.Height - objLine(9).Top + 5

        For intLoop As Integer = 1 To 9
            objLine(intLoop).BackColor = Color.Black

            ' Hidden lines are still added to the form, so ResizeKeyboard scales them with the
            ' rest.
            If gblLine = False Or gblShowKeyboard = "" Then objLine(intLoop).Visible = False

            Me.Controls.Add(objLine(intLoop))
            ' Drawn over the keys, which were sent to the back.
            objLine(intLoop).BringToFront()

        Next


    End Sub

    Private Sub KeyBoard_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'Keyboard anpassen
        ResizeKeyboard()


    End Sub
    'Ändert die Größe und Position des Keyboards
    Public Sub ResizeKeyboard()
        'Alle overlays schön übereinander legen
        Me.SendToBack()
        ' The loading overlay and its label are stacked over the form, and the form is then
        ' brought back to the front.
        picGesOverlay.BringToFront()
        picGesOverlay.Refresh()
        lblTrainerLaden.BringToFront()
        lblTrainerLaden.Refresh()
        Me.BringToFront()
        ' Keeps keystrokes going to txtEingabe after the layout changes.
        txtEingabe.Focus()

        ' Very small widths are ignored, so meX/meY keep the last real size.
        If Me.Width < 300 Then
        Else

            ' Restarts the fade-in, which restores Opacity after picMini set it to 0.
            timEinblenden.Enabled = True
            ' An unchanged width skips rescaling, even if only the height changed.
            If meX = Me.Width Then Exit Sub

            Dim intFontSize, intX As Integer
            ' Ratios of old size to new size, so dividing by them multiplies by new/old. Example:
            ' meY 600 and a new height of 900 give 0.667, and a width of 300 becomes 450.
            Dim dblResoX As Double = meX / Me.Width
            Dim dblResoY As Double = meY / Me.Height
            Dim intKeyNumber As Integer

            'Zunachst Die Faktor für xund y ermitteln
            objShape.Width = objShape.Width / dblResoY
            objShape.Height = objShape.Height / dblResoY

            'Mittelpunkt ermitteln
            intX = ((Me.Width - objShape.Width) / 2)

            objShape.Left = objShape.Left / dblResoY + intX
            objShape.Top = objShape.Top / dblResoY

            ' The overlay picture is kept exactly on the frame.
            PicTastaturOverlay.Left = objShape.Left
            PicTastaturOverlay.Top = objShape.Top
            PicTastaturOverlay.Width = objShape.Width
            PicTastaturOverlay.Height = objShape.Height

            'Alle Tasten Kenngrößen durchlaufen und entsprechend anpassen

            Me.Refresh()
            ' Every key is scaled and shifted like the frame; SetSize is then called with
            ' gblShapeWidth as its shape argument.
            For intKeyNumber = 1 To gblKeyCount
                objKeyArray(intKeyNumber).Width = objKeyArray(intKeyNumber).Width / dblResoY
                objKeyArray(intKeyNumber).Height = objKeyArray(intKeyNumber).Height / dblResoY
                objKeyArray(intKeyNumber).Left = (objKeyArray(intKeyNumber).Left / dblResoY) + intX
                objKeyArray(intKeyNumber).Top = objKeyArray(intKeyNumber).Top / dblResoY
                objKeyArray(intKeyNumber).SetSize(objKeyArray(intKeyNumber).Width, objKeyArray(intKeyNumber).Height, gblShapeWidth)

            Next

            'Sonstige Formelemente anpassen
            picClose.Width = picClose.Width / dblResoX
            picClose.Height = picClose.Height / dblResoY
            ' Close and minimize stay anchored to the right edge, at 35 and 65 design pixels
            ' scaled.
            picClose.Left = Me.Width - 35 / dblResoX
            picClose.Top = 8 / dblResoY

            picMini.Height = picMini.Height / dblResoY
            picMini.Width = picMini.Width / dblResoX
            picMini.Left = Me.Width - 65 / dblResoX
            picMini.Top = 8 / dblResoY

            'Label countdown
            intFontSize = CInt(lblCountdown.Font.Size)
            intFontSize = intFontSize / dblResoY

            lblCountdown.Font = New Font("Microsoft Sans Serif", intFontSize, FontStyle.Regular)
            lblCountdown.Height = lblCountdown.Height / dblResoY
            lblCountdown.Width = lblCountdown.Width / dblResoX
            lblCountdown.Left = lblCountdown.Left / dblResoX
            lblCountdown.Top = lblCountdown.Top / dblResoY


            'Zurücksetzen-Button
            cmdBack.Height = cmdBack.Height / dblResoY
            cmdBack.Width = cmdBack.Width / dblResoX
            cmdBack.Left = cmdBack.Left / dblResoX
            cmdBack.Top = cmdBack.Top / dblResoY

            'Neustart-Button
            cmdRestart.Height = cmdRestart.Height / dblResoY
            cmdRestart.Width = cmdRestart.Width / dblResoX
            cmdRestart.Left = cmdRestart.Left / dblResoX
            cmdRestart.Top = cmdRestart.Top / dblResoY

            picLogo.Height = picLogo.Height / dblResoY
            picLogo.Width = picLogo.Width / dblResoX
            picLogo.Left = picLogo.Left / dblResoX
            picLogo.Top = picLogo.Top / dblResoY

            'Felder links abgleichen 
            objTextLine.Left = 5
            objTextLine.Height = objTextLine.Height / dblResoY
            objTextLine.Top = objTextLine.Top / dblResoY
            objTextLine.Width = Me.Width - 10

            'Forms innerhalb objTextLine anpassen
            objTextLine.resizeForm()

            'Titelzeile
            txtTitel.Left = txtTitel.Left / dblResoX
            txtTitel.Top = txtTitel.Top / dblResoY
            txtTitel.Width = txtTitel.Width / dblResoX
            intFontSize = txtTitel.Font.Size / dblResoY
            txtTitel.Font = New Font("Microsoft Sans Serif", intFontSize, FontStyle.Bold)

            'Namen auf der Trainer-Titelzeile einsetzen
            txtMeinName.Left = txtMeinName.Left / dblResoX
            txtMeinName.Top = txtMeinName.Top / dblResoY
            txtMeinName.Width = txtMeinName.Width / dblResoX

            'Font anpassen
            intFontSize = txtMeinName.Font.Size / dblResoY
            txtMeinName.Font = New Font("Comic Sans MS", intFontSize, FontStyle.Bold)

            'Die Hand auf die richtigen Maße bringen
            objHand.Height = objHand.Height / dblResoY
            objHand.Width = objHand.Width / dblResoX
            objHand.Left = objHand.Left / dblResoX
            objHand.Top = objHand.Top / dblResoY
            objHand.resizeForm()

            'Die Größe der Auswerteobjekte anpassen
            objFehler.Height = objFehler.Height / dblResoY
            objFehler.Width = objFehler.Width / dblResoX
            objFehler.Left = objFehler.Left / dblResoX
            objFehler.Top = objFehler.Top / dblResoY

            objScore.Height = objScore.Height / dblResoY
            objScore.Width = objScore.Width / dblResoX
            objScore.Left = objScore.Left / dblResoX
            objScore.Top = objScore.Top / dblResoY
            objScore.resizeForm()

            objAnschläge.Height = objAnschläge.Height / dblResoY
            objAnschläge.Width = objAnschläge.Width / dblResoX
            objAnschläge.Left = objAnschläge.Left / dblResoX
            objAnschläge.Top = objAnschläge.Top / dblResoY
            objAnschläge.resizeForm()

            'Namen neben den Minimieren-Button setzen
            txtMeinName.Left = picMini.Left - txtMeinName.Width - 20

            'Einfassung des Frames
            For intLoop As Integer = 1 To 9
                ' Scaled by the height ratio and shifted by intX, exactly like the keys, so the
                ' lines stay aligned with them.
                objLine(intLoop).Height = objLine(intLoop).Height / dblResoY
                objLine(intLoop).Width = (objLine(intLoop).Width / dblResoY)
                objLine(intLoop).Left = (objLine(intLoop).Left / dblResoY) + intX
                objLine(intLoop).Top = (objLine(intLoop).Top / dblResoY)

            Next
            ' The new size becomes the reference for the next pass.
            meX = Me.Width
            meY = Me.Height

            'Das Formular und die Tastatur nach vorne holen
            Me.BringToFront()

        End If
    End Sub

    'Objekte verkleinern, die bereits in Pixeln gemessen sind
    Public Sub CorrDPI()

        ' Called once from LoadKeyboard; later resizes scale this corrected height.
        objTextLine.Height = objTextLine.Height / gblDpiCorY
    End Sub

    'Reaktion auf Größenveränderung 
    Private Sub KeyBoard_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' Skipped while Load is still sizing the form.
        If bolStart = False Then
            'Keyboard anpassen
            ResizeKeyboard()
        End If
    End Sub
    'Führt zum Verlassen der Form
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click

        'Sicherstellen das auch wirklich registriert ist 
        'Umprüfen ob die Seriennummer korrekt ist
        If crypt(gblLizenzName & gblLizenzAnzahl) <> Trim(gblLizenzSchlüssel) Then
            ' Setting the default form instance to Nothing makes the next access create a new
            ' dialog. It opens only when crypt of the licence name and count differs from the
            ' trimmed stored key.
            register = Nothing
            register.ShowDialog()
        End If


        Me.UseWaitCursor = True

        ' The fade-out timer closes the form when it finishes.
        timAusblenden.Enabled = True
    End Sub
    'Minimiert den Trainer
    Private Sub picMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMini.Click
        ' Hidden before minimizing; the fade-in started by the next resize pass makes it visible
        ' again.
        Me.Opacity = 0
        Me.WindowState = FormWindowState.Minimized
    End Sub
    'Testen
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Shows the stroke display's position, then restores a normal 800x600 window at the
        ' top-left corner.
        MsgBox(objAnschläge.Top & "  /  " & objAnschläge.Left)
        Me.WindowState = FormWindowState.Normal
        Me.Width = 800
        Me.Height = 600
        Me.Top = 0
        Me.Left = 0

    End Sub

    Private Sub txtEingabe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEingabe.KeyPress


        Dim dblTicks As Double
        Dim intAlP, intSZ As Integer
        Dim bolRichtig As Boolean
        'Im Modus Tippsttraining muss jedeeingabe mit dem Textobjekt abgeglichen werden
        If gblModus <> "TTR" Then Exit Sub

        ' Input is ignored while the countdown timer runs; the timer is switched off only at -1.
        If timCountDown.Enabled = True Then Exit Sub

        'Score aufbauen
        intSZ = 1
        'Die Anzahl der Punkte speichern 
        intAlP = 1

        ' Hier muss abgeprüft werden ober das Zeichen stimmt

        bolRichtig = objTextLine.CheckText(e.KeyChar)

        ' A wrong character is marked red in txtEingabe, is counted in gblFehler, and reverses the
        ' score delta.
        If bolRichtig = False Then
            'Das falsche Zeichen rot anzeigen 
            txtEingabe.SelectionColor = Color.Red
            gblFehler = gblFehler + 1

            'Die Anzahl der Fehler einsetzen
            objFehler.txtText.Text = gblFehler

            ' Changing KeyChar changes the character inserted, so a wrong space or tab is left as
            ' a visible red mark.
            If e.KeyChar = " " Then e.KeyChar = "_"
            If e.KeyChar = vbTab Then e.KeyChar = "-"

            ' Multiplies the score delta, so a wrong key costs twice the points a correct one
            ' earns.
            intSZ = -2
        Else
            txtEingabe.SelectionColor = Color.Black

        End If

        'Anschlagsmesser aufbauen
        Dim intNettoAnschläge As Integer = CInt((gblÜbungstext.Length - objTextLine.txtRight.Text.Length - 1 - gblFehlerPunkte * CDbl(objFehler.txtText.Text)))

        'Sicherstellen das TimeScore die 0 nicht unterschreitet
        If intNettoAnschläge < 0 Then intNettoAnschläge = 0

        ' Net strokes are the characters used up (text length minus remaining right part minus 1),
        ' less gblFehlerPunkte per error, divided by minutes since timStart. Example: 60 used, 2
        ' errors at 5, 30 s gives 50 / 0.5 = 100.
        objAnschläge.txtText.Text = Int(intNettoAnschläge / ((Now.TimeOfDay.Ticks - CDbl(timStart)) / TimeSpan.TicksPerSecond / 60))

        dblZeit = Format((Now.TimeOfDay.Ticks - CDbl(timStart)) / TimeSpan.TicksPerSecond, "###.0")

        ' Never below half a second.
        If dblZeit < 0.5 Then dblZeit = 0.5

        'zunächst abgucken ob eine der Umschalttasten gedrückt wurde 
        If InStr(gblSwitchAlt, e.KeyChar) > 0 Then
            'dblNrAl muss noch berücksichtigt werden 
            intAlP = gblAlPunkte
        End If
        ' Checked after ALT, so a character in both lists earns gblShPunkte.
        If InStr(gblSwitchShift, e.KeyChar) > 0 Then
            intAlP = gblShPunkte
        End If

        ' Ticks since the last scored input; the floor of 100000 ticks (0.01 s) caps the speed
        ' bonus.
        dblTicks = (Now.TimeOfDay.Ticks - CDbl(timScore))
        If dblTicks < 100000 Then
            dblTicks = 100000
        End If

        ' Delta = Int(gblTPB + intAlP + gblTPZ * gblMinTime / seconds) * intSZ. Example: 1 + 1 + 2
        ' * 0.5 / 0.25 = 6, or -12 when wrong; the total is then kept at 0 or more.
        objScore.txtText.Text = CDbl(objScore.txtText.Text) + Int(gblTPB + intAlP + (gblTPZ * (gblMinTime / (dblTicks / TimeSpan.TicksPerSecond)))) * intSZ
        If CDbl(objScore.txtText.Text) < 0 Then objScore.txtText.Text = "0"

        ' The next keystroke's interval starts here.
        timScore = Now.TimeOfDay.Ticks

    End Sub


    ''' <summary>
    ''' Expects sender to be one of objPicFinger(1 to 10); scores a finger click in any mode other
    ''' than "TTR".
    ''' </summary>
    Public Sub PicFinger_click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim bolRichtig As Boolean
        Dim strFinger As String
        Dim strGegeben As String
        Dim intAlP, intSZ As Integer

        ' Clicks are ignored until the countdown has reached 0.
        If intCountDown > 0 Then Exit Sub

        'Die Scorepunktzahl festlegen
        intAlP = 1

        ' The roles are swapped compared with KeyPress: here intSZ is the added base and intAlP is
        ' the multiplier.
        intSZ = gblmPunkte
        'Die Anzahl der Punkte speichern

        ' Hier muss abgeprüft werden ober das Zeichen stimmt
        If gblModus <> "TTR" Then
            'Strfinger korrekt bestimmen 
            strGegeben = ""
            strFinger = " "
            Dim intLoop As Integer

            'zunächst den Finger bestimmen der angeklickt wurde
            For intLoop = 1 To 10
                ' If sender is not in the array, the loop ends at 11 and strFinger stays " ",
                ' which never matches.
                If sender Is objPicFinger(intLoop) Then Exit For
            Next

            'gegebenen Finger bestimmen

            If objTextLine.txtMid.Text = " " Then
                ' A space is expected on the pink finger of the hand opposite the last key's hand.
                If lstHand = "R" Then
                    strGegeben = "PINL"
                Else
                    strGegeben = "PINR"
                End If

            Else

                ' The colour code plus the hand letter, for example "BLU" + "L", must match the
                ' codes the finger buttons map to below. If no colour is checked,
                ' strGegeben stays "" or just "R"/"L" and never matches.
                If objKeyArray(gblCurKey).radBlue.Checked = True Then strGegeben = "BLU"
                If objKeyArray(gblCurKey).radGray.Checked = True Then strGegeben = "GRA"
                If objKeyArray(gblCurKey).radGreen.Checked = True Then strGegeben = "GRE"
                If objKeyArray(gblCurKey).radYel.Checked = True Then strGegeben = "YEL"
                If objKeyArray(gblCurKey).radPink.Checked = True Then strGegeben = "PIN"

                If objKeyArray(gblCurKey).radRight.Checked = True Then strGegeben += "R"
                If objKeyArray(gblCurKey).radLeft.Checked = True Then strGegeben += "L"

                ' Remembers this key's hand for the next space.
                If objKeyArray(gblCurKey).radRight.Checked = True Then lstHand = "R"
                If objKeyArray(gblCurKey).radLeft.Checked = True Then lstHand = "L"
            End If

            'strfinger ermitteln also den Finger der angeklickt wurde
            If intLoop = 1 Then strFinger = "BLUL"
            If intLoop = 2 Then strFinger = "GRAL"
            If intLoop = 3 Then strFinger = "GREL"
            If intLoop = 4 Then strFinger = "YELL"
            If intLoop = 5 Then strFinger = "PINL"
            If intLoop = 6 Then strFinger = "PINR"
            If intLoop = 7 Then strFinger = "YELR"
            If intLoop = 8 Then strFinger = "GRER"
            If intLoop = 9 Then strFinger = "GRAR"
            If intLoop = 10 Then strFinger = "BLUR"

            ' A correct finger passes the expected character itself to CheckText; a wrong one
            ' passes the literal "falsch" instead.
            If strFinger = strGegeben Then
                bolRichtig = objTextLine.CheckText(objTextLine.txtMid.Text)
            Else
                bolRichtig = objTextLine.CheckText("falsch")
                gblFehler = gblFehler + 1

                'Die Anzahl der Fehler einsetzen
                objFehler.txtText.Text = gblFehler
                ' A wrong finger subtracts twice the delta; the delta adds 0.01 to the ticks
                ' before dividing.
                intAlP = -2

            End If
            'Die Scorepunkte hochzählen

            objScore.txtText.Text = CDbl(objScore.txtText.Text) + Int(gblTPB + intSZ + (gblTPZ * (gblMinTime / ((Now.TimeOfDay.Ticks - CDbl(timScore) + 0.01) / TimeSpan.TicksPerSecond)))) * intAlP

            dblZeit = Format((Now.TimeOfDay.Ticks - CDbl(timStart)) / TimeSpan.TicksPerSecond, "###.0")

            ' The score is kept at 0 or more.
            If CDbl(objScore.txtText.Text) < 0 Then objScore.txtText.Text = "0"

            timScore = Now.TimeOfDay.Ticks

            ' The text is used up: the countdown is reset, the Result dialog opens modally, and
            ' InitGame restarts the timer.
            If objTextLine.txtMid.Text = "" Then
                intCountDown = 4

                objTextLine.txtLeft.Text = ""
                objFehler.txtText.Text = "0"

                objHand.picHandFlächeRechts.Visible = False
                objHand.picHandFlächeLinks.Visible = False
                ' A fresh Result form instance is shown.
                Result = Nothing
                Result.ShowDialog()
                InitGame()

            End If
            'Die Buchstabenhand erscheinen lassen
            objHand.loadHandimage()
        End If

    End Sub
    'Fängt die Eingaben in das txtEinabefeld ab
    Private Sub txtEingabe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEingabe.KeyUp

        If intCountDown > 0 Then Exit Sub

        If gblModus <> "TTR" Then Exit Sub

        'Caps lock abgleichen
        If Console.CapsLock = True And gblLockCapsLock Then
            ' When Caps Lock is on and gblLockCapsLock is set, the first key whose value contains
            ' "!CAL" is highlighted in coral while the warning is shown, then hidden again with
            ' its colour reset to red.
            Dim intLoop As Integer
            For intLoop = 1 To gblKeyCount
                If InStr(objKeyArray(intLoop).txtText.Text, "!CAL") > 0 Then

                    objKeyArray(intLoop).shaKey.BackColor = Color.Coral
                    objKeyArray(intLoop).shaKey.Visible = True
                    Exit For

                End If
            Next
            MsgBox(gwC("txtMsgCaps"), MsgBoxStyle.Information, gwC("txtAchtung"))
            ' Past the last key when the keymap has no Caps Lock key.
            If intLoop <= gblKeyCount Then
                objKeyArray(intLoop).shaKey.BackColor = Color.Red
                objKeyArray(intLoop).shaKey.Visible = False
            End If

        End If


        ' The exercise is finished in "TTR" mode; the red-marked input is handed over as RTF in
        ' gblResultText for Result.
        If objTextLine.txtMid.Text = "" Then
            objTextLine.txtLeft.Text = ""
            objTextLine.txtMid.Text = ""
            objHand.picHand.BringToFront()

            objHand.picHandFlächeRechts.Visible = False
            objHand.picHandFlächeLinks.Visible = False
            gblResultText = txtEingabe.Rtf
            'Beendet Frame und zeigt die Textobjekte an

            Me.Focus()
            txtEingabe.Visible = False
            objTextLine.Visible = False


            intCountDown = 4

            Result = Nothing
            ' Cleared before the modal dialog so LostFocus stops pulling focus back to the hidden
            ' input box.
            bolStartEx = False
            Me.Focus()
            Result.ShowDialog()
            InitGame()

        End If

    End Sub

    ''' <summary>
    ''' Keeps typing going to txtEingabe while an exercise runs.
    ''' </summary>
    Private Sub txtEingabe_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEingabe.LostFocus

        'Der Focus bleibt auf der Texteingabezeile
        If bolStartEx = True Then

            txtEingabe.Focus()

        End If
    End Sub
    'Der Countdown für den Start wird hier beeinflusst
    Private Sub timCountDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timCountDown.Tick
        ' Sequence: 4 becomes 3, 2 and 1 with the label shown, then 0 hides it and shortens the
        ' interval, and -1 starts the exercise.
        intCountDown = intCountDown - 1

        ' Only 1 to 3 are displayed; 0 and below clear the label.
        If intCountDown > 0 And intCountDown < 4 Then
            lblCountdown.Text = intCountDown
        Else
            lblCountdown.Text = ""
        End If

        objTextLine.Visible = False
        ' The loading overlays are hidden and the overlay form is closed on the ticks.
        picGesOverlay.Visible = False
        overlay.Close()
        picLogo.Visible = True

        ' One second between the visible numbers.
        timCountDown.Interval = 1000

        'Beginn der TTR Countdownphase
        If intCountDown > 0 Then
            lblCountdown.Visible = True
            txtTitel.Visible = True
        End If

        'Ende der CTTr Countdownphase 
        If intCountDown = 0 Then
            lblCountdown.Text = ""
            lblCountdown.Visible = False
            txtTitel.Visible = False
            ' Only a short pause between 0 and the start.
            timCountDown.Interval = 100
        End If

        ' The exercise starts: errors are reset, the text is loaded, and input is enabled.
        If intCountDown = -1 Then
            'Beginn der tatsächlichen Erhebung

            'Initiale Werte auf den Ausgangswert setzen
            gblFehler = 0

            objTextLine.Visible = True
            objTextLine.SetText(gblÜbungstext) 'Jetzt wird der Übungstext manipuliert
            txtEingabe.Text = ""
            ' Both stamps are set together, so the first keystroke's interval counts from the
            ' start.
            timStart = Now.TimeOfDay.Ticks
            timScore = Now.TimeOfDay.Ticks

            objFehler.txtText.Text = gblFehler
            objHand.loadHandimage()

            txtEingabe.Visible = True
            txtEingabe.Focus()


            ' With the timer off, KeyPress accepts input; bolStartEx keeps focus on the input box.
            timCountDown.Enabled = False
            bolStartEx = True

        End If

    End Sub
    'Lädt den Coundtown aufs neue und startet den Trainer
    Public Sub InitGame()

        ' Only re-enables the timer; callers reset intCountDown to 4 first.
        timCountDown.Enabled = True

    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click

        Me.UseWaitCursor = True

        'Umprüfen ob die Seriennummer korrekt ist
        If crypt(gblLizenzName & gblLizenzAnzahl) <> Trim(gblLizenzSchlüssel) Then
            ' The licence name is cleared before the dialog and read back from Main.txtLizenz
            ' afterwards.
            gblLizenzName = ""
            register = Nothing
            register.ShowDialog()
            gblLizenzName = Main.txtLizenz.Text
        End If

        ' Fades out and closes the form.
        timAusblenden.Enabled = True

    End Sub


    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click


        'Objekte verstecken
        clearFingerShape()
        ' Clears all three text parts and all displays to 0 before a new countdown.
        objTextLine.txtLeft.Text = ""
        objTextLine.txtMid.Text = ""
        objTextLine.txtRight.Text = ""
        objFehler.txtText.Text = "0"
        objAnschläge.txtText.Text = "0"
        objScore.txtText.Text = "0"
        objTextLine.Visible = False

        'Neuen Text anzeigen 
        If gblModus = "TTR" Then objHand.picHand.BringToFront()
        objHand.picHandFlächeRechts.Visible = False
        objHand.picHandFlächeLinks.Visible = False
        ' Saves the current input as RTF in gblResultText before the input box is hidden.
        gblResultText = txtEingabe.Rtf


        Me.Focus()
        txtEingabe.Visible = False

        'Spiel erneut Laden

        intCountDown = 4
        ' intCountDown was set to 4 just above, so the full countdown runs again.
        InitGame()
    End Sub
    'Alle gesetzten Striche verbergen
    Public Sub clearFingerShape()
        If gblModus = "TTR" Then objHand.picHand.BringToFront()

        For intLoop As Integer = 1 To gblKeyCount
            ' Hides the highlight shape on every key.
            objKeyArray(intLoop).shaKey.Visible = False
        Next

    End Sub
    ''' <summary>
    ''' Once the file at gblSLModePfad exists and the exercise, text or mix setting differs between
    ''' the last and new values, this stops itself, shows a message, checks the licence, shows Main
    ''' and closes the form.
    ''' </summary>
    Private Sub timSLModus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timSLModus.Tick
        'abgucken ob das Spiel durchgeführt wurde
        If File.Exists(gblSLModePfad) Then
            If gblLstÜbungstext <> gblNeuÜbungstext Or gblLstÜbung <> gblNeuÜbung Or gblNeuMixText <> Main.chkMixText.Checked Then
                timSLModus.Enabled = False
                MsgBox(gwC("txtSLM") & vbCrLf & gwC("txtEnde"), MsgBoxStyle.Information, gwC("txtSLM"))
                'Umprüfen ob die Seriennummer korrekt ist
                If crypt(gblLizenzName & gblLizenzAnzahl) <> Trim(gblLizenzSchlüssel) Then
                    gblLizenzName = ""
                    register = Nothing
                    register.ShowDialog()
                    gblLizenzName = Main.txtLizenz.Text
                End If
                Main.Visible = True
                Me.Close()
            End If
        End If

    End Sub

    'Gibt die Sprachdaten für das Form aus
    Public Function gwF(ByVal strWord As String)
        ' Looks the word up in the form-caption language text.
        Return GetWord(strWord, strWordsStringForm)
    End Function
    'Gibt die Sprachdaten für den Code aus
    Public Function gwC(ByVal strWord As String)
        ' Looks the word up in the code-message language text.
        Return GetWord(strWord, strWordsStringCode)
    End Function

    ''' <summary>
    ''' Runs once per start: Opacity steps 0, 0.2 to 1.0, with a 100 ms sleep on the UI thread
    ''' between steps.
    ''' </summary>
    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick
        timEinblenden.Enabled = False

        Dim intTemp As Integer = 0
        While intTemp <= 100
            Me.Opacity = intTemp / 100
            System.Threading.Thread.Sleep(100)

            intTemp = intTemp + 20
        End While
        Me.Opacity = 1

    End Sub
    Private Sub timAusblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAusblenden.Tick
        timAusblenden.Enabled = False
        ' The overlay's bar is set to full before the fade-out.
        overlay.pgBar.Value = 100

        Dim intTemp As Integer = 100
        ' The opacity steps down from 1.0 to 0 in steps of 0.2, with 100 ms pauses, before the
        ' form closes.
        While intTemp >= 0
            Me.Opacity = intTemp / 100
            System.Threading.Thread.Sleep(100)
            intTemp = intTemp - 20
        End While
        Me.Opacity = 0
        Me.Close()

    End Sub


End Class
