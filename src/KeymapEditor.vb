' Windows Forms editor for an on-screen keyboard layout: it builds a grid of clKey controls, saves
' their settings to keymap.dat in the program directory, loads them back, and moves, scales and
' frames them. Keys live in objKeyArray at indexes 1 to gblKeyCount, and the editing loops walk
' that range, so gblKeyCount must hold the highest key index after Generieren or Laden. The file
' is a list of "[number]" sections with Name=Value lines, closed by one Frame line. setzeFrame
' sizes objShape from key 1 and key gblKeyCount, taking them as the top-left and bottom-right
' corners, and moveAllKeys shifts keys and frame together.
Imports System.IO
Imports System.Text
Public Class KeymapEditor
    Private Sub cmdKeymapGenerieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeymapGenerieren.Click
        Dim reihen, spalten As Integer
        Dim i As Integer

        Dim n As Integer
        ' Val reads only leading digits, so an answer such as "6 Reihen" gives 6 and text without
        ' digits gives 0.
        reihen = CType(Val(InputBox("Wieviele Reihen?", "Tastenreihen", "6")), Integer)
        spalten = CType(Val(InputBox("Wieviele Spalten?", "Tastenspalten", "17")), Integer)
        ' A cancelled or empty prompt makes no keys and keeps those on the form.
        If reihen = 0 Or spalten = 0 Then Exit Sub
        ' The new keys replace those already on the form.
        For Each objKey As clKey In Controls.OfType(Of clKey).ToList
            ' The keys are copied into a list first, because disposing a control removes it from
            ' Controls while that collection would still be walked.
            objKey.Dispose()
        Next
        For n = 1 To spalten
            For j As Integer = 1 To reihen
                ' Keys are numbered row by row although the outer loop runs over columns: with 17
                ' columns, row 2 column 3 gets 17*1+3 = 20, so row 1 holds keys 1 to 17.
                i = (spalten * (j - 1)) + n
                objKeyArray(i) = New clKey
                With objKeyArray(i)
                    .SetSize(50, 50, 2)
                    ' Keys sit on a 60-pixel pitch: column 1 starts at Left 10 and column 2 at 70,
                    ' while row 1 sits at Top 60 and row 2 at 120.
                    .Left = (n * 60) - 50
                    .Top = j * 60
                    .setShape(False)
                    .setBGColor(Color.Wheat)
                    .SetKeyNumber(i)
                    AddHandler .Click, AddressOf objKeyArray_Click
                End With

                Me.Controls.Add(objKeyArray(i))
                ' The last pass has n = spalten and j = reihen, the highest index spalten*reihen
                ' (102 for the defaults 6 and 17), so gblKeyCount ends at the key count.
                gblKeyCount = i

            Next j
        Next n

    End Sub
    Public Sub objKeyArray_Click()
    End Sub

    Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        Dim strPfad As String
        Dim i As Integer
        ' The file is overwritten on each save, since the writer is opened with append set to
        ' False.
        strPfad = My.Application.Info.DirectoryPath & "\keymap.dat"
        ' UTF-8, as the trainer and Laden read the file.
        Using File As StreamWriter = New StreamWriter(strPfad, False, New UTF8Encoding(False))
        For i = 1 To gblKeyCount
            ' Keys whose PicKey is hidden get no section at all.
            If objKeyArray(i).PicKey.Visible = True Then
                ' The header carries the key number used as the array index on load; removing a
                ' key renumbers the keys after it, so the visible keys count up without gaps.
                File.WriteLine("[" & objKeyArray(i).txtNummer.Text + "]")
                File.WriteLine("Value=" & objKeyArray(i).txtText.Text)
                File.WriteLine("Height=" & objKeyArray(i).Height.ToString)
                File.WriteLine("Width=" & objKeyArray(i).Width.ToString)
                File.WriteLine("XPos=" & objKeyArray(i).Left.ToString)
                File.WriteLine("YPos=" & objKeyArray(i).Top.ToString)
                File.WriteLine("Pic=" & objKeyArray(i).txtBild.Text)
                ' Color and Hand lines appear only when one of their buttons is checked; on load a
                ' missing Hand line leaves the left hand and a missing Color line leaves the
                ' colour buttons untouched.
                If objKeyArray(i).radBlue.Checked = True Then
                    File.WriteLine("Color=Blue")
                End If
                If objKeyArray(i).radGray.Checked = True Then
                    File.WriteLine("Color=Gray")
                End If
                If objKeyArray(i).radGreen.Checked = True Then
                    File.WriteLine("Color=Green")
                End If
                If objKeyArray(i).radYel.Checked = True Then
                    File.WriteLine("Color=Yellow")
                End If
                If objKeyArray(i).radPink.Checked = True Then
                    File.WriteLine("Color=Pink")
                End If

                If objKeyArray(i).radLeft.Checked = True Then
                    File.WriteLine("Hand=L")
                End If
                If objKeyArray(i).radRight.Checked = True Then
                    File.WriteLine("Hand=R")
                End If

            End If
        Next i
        ' The Frame line follows all keys, and Laden reads it only after a header has set a
        ' nonzero key number.
        File.WriteLine("Frame=" & txtFrameSpace.Text)
        End Using
        MsgBox("Die Keymap wurde gespeichert: " & strPfad)
    End Sub

    Private Sub cmdLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLaden.Click
        Dim SchlüsselNummer, Height, Width, Shape As Integer
        Dim strPfad As String, strWert As String
        Dim i As Integer
        ' gblSchema names the Bitmaps subfolder in which Pic names are looked up below.
        gblSchema = "Tiere"

        strPfad = My.Application.Info.DirectoryPath & "\keymap.dat"
        ' The keys of an earlier load or of Generieren make way for the loaded ones.
        For Each objKey As clKey In Controls.OfType(Of clKey).ToList
            objKey.Dispose()
        Next
        Using File As StreamReader = New StreamReader(strPfad)
        While File.EndOfStream = False
            Dim line As String = File.ReadLine()
            Dim originalLine As String = line
            ' Blank lines are skipped, which also keeps Substring(0, 1) from running on an empty
            ' string.
            If line <> "" Then

                ' A header starts a new key; line is cut to the bare number, so none of the name
                ' checks below match it, while originalLine still shows it was a header.
                If line.Substring(0, 1) = "[" Then
                    'Bei Key anfange wird neues Key erzeugt
                    line = line.Replace("[", "").Replace("]", "")
                    ' A header that reads as 0 still creates key 0, but the check further down
                    ' then ignores every line of its section.
                    SchlüsselNummer = CType(Val(line), Integer)
                    objKeyArray(SchlüsselNummer) = New clKey
                    Me.Controls.Add(objKeyArray(SchlüsselNummer))
                    objKeyArray(SchlüsselNummer).setBGColor(Color.Wheat)
                    objKeyArray(SchlüsselNummer).setShape(False)
                    objKeyArray(SchlüsselNummer).SetKeyNumber(SchlüsselNummer)
                    ' gblKeyCount follows the most recent header, so it ends at the last section's
                    ' number rather than the largest number in the file.
                    gblKeyCount = SchlüsselNummer
                    If chkInfoEin.Checked = True Then
                        objKeyArray(SchlüsselNummer).DebugKey(True)
                    End If

                End If
                ' Lines before the first header are ignored.
                If SchlüsselNummer <> 0 Then
                    If InStr(line, "Width") > 0 Then
                        ' InStr gives the 1-based position of "=" and Substring counts from 0, so
                        ' the text after the sign is returned: for "XPos=130" InStr is 5 and
                        ' Substring(5) is "130". Names are found anywhere in the line, not only at
                        ' its start.
                        Width = CType(Val(line.Substring(InStr(line, "="))), Integer)
                    End If
                    If InStr(line, "Height") > 0 Then
                        Height = CType(Val(line.Substring(InStr(line, "="))), Integer)
                    End If
                    If InStr(line, "Shape") > 0 Then
                        Shape = CType(Val(line.Substring(InStr(line, "="))), Integer)
                    End If
                    If InStr(line, "XPos") > 0 Then
                        objKeyArray(SchlüsselNummer).Left = CType(Val(line.Substring(InStr(line, "="))), Integer)
                    End If
                    If InStr(line, "YPos") > 0 Then
                        objKeyArray(SchlüsselNummer).Top = CType(Val(line.Substring(InStr(line, "="))), Integer)
                    End If
                    If InStr(line, "Pic") > 0 Then
                        objKeyArray(SchlüsselNummer).txtBild.Text = (line.Substring(InStr(line, "=")))
                        ' The image path is the program directory, Bitmaps, the schema and the Pic
                        ' name plus .png, so Pic=A loads Bitmaps\Tiere\A.png.
                        objKeyArray(SchlüsselNummer).setPicture(My.Application.Info.DirectoryPath & "\Bitmaps\" & gblSchema & "\" & objKeyArray(SchlüsselNummer).txtBild.Text & ".png")

                    End If
                    If InStr(line, "Hand") > 0 Then
                        strWert = (line.Substring(InStr(line, "=")))
                        ' Any Hand value other than L or R falls back to the left hand.
                        If strWert = "L" Then
                            objKeyArray(SchlüsselNummer).radLeft.Checked = True
                        ElseIf strWert = "R" Then
                            objKeyArray(SchlüsselNummer).radRight.Checked = True
                        Else
                            objKeyArray(SchlüsselNummer).radLeft.Checked = True

                        End If
                    ElseIf originalLine.Substring(0, 1) = "[" Then
                        ' On a header line the new key gets the left hand as its default; a later
                        ' Hand=R in its section overrides it.
                        objKeyArray(SchlüsselNummer).radLeft.Checked = True
                    End If
                    If InStr(line, "Color") > 0 Then
                        strWert = (line.Substring(InStr(line, "=")))
                        If strWert = "Blue" Then
                            objKeyArray(SchlüsselNummer).radBlue.Checked = True

                        ElseIf strWert = "Gray" Then
                            objKeyArray(SchlüsselNummer).radGray.Checked = True
                        ElseIf strWert = "Green" Then
                            objKeyArray(SchlüsselNummer).radGreen.Checked = True
                        ElseIf strWert = "Yellow" Then
                            objKeyArray(SchlüsselNummer).radYel.Checked = True
                        ElseIf strWert = "Pink" Then
                            objKeyArray(SchlüsselNummer).radPink.Checked = True
                        Else

                        End If
                    End If
                    If InStr(line, "Value") > 0 Then
                        objKeyArray(SchlüsselNummer).txtText.Text = (line.Substring(InStr(line, "=")))
                    End If

                    'Erste Schlüssel ist "Standard". ergo bei Groesse Änderung werden alle angepasst.
                    If (originalLine.Substring(0, 1) = "[" And Width > 0) Then
                        ' Width, Height and Shape still hold what the previous section read, since
                        ' those lines come after its header, so the previous key (number minus
                        ' one) is sized only when the next header arrives, and the new key borrows
                        ' that size until its own is applied. Before any Width line Width is 0 and
                        ' nothing is resized; Shape keeps the last value read, 0 if the file has
                        ' none.
                        objKeyArray(SchlüsselNummer - 1).SetSize(Width, Height, gblShapeWidth)
                        objKeyArray(SchlüsselNummer).SetSize(Width, Height, Shape)
                    End If
                    If InStr(line, "Frame") > 0 Then
                        ' Setting the text raises TextChanged, which runs setzeFrame with the
                        ' loaded margin.
                        txtFrameSpace.Text = (line.Substring(InStr(line, "=")))
                    End If

                End If
            End If
        End While
        End Using
        ' No header follows the last key, so its own size is applied here.
        If Width > 0 Then objKeyArray(SchlüsselNummer).SetSize(Width, Height, gblShapeWidth)
        ' Sending keys back from the highest number down leaves key 1 rearmost and each higher
        ' number in front of the lower ones; the frame is then sent behind all of them.
        For i = gblKeyCount To 1 Step -1
            objKeyArray(i).SendToBack()
        Next
        setzeFrame()
        objShape.SendToBack()

    End Sub
    Sub setzeFrame()
        Dim i As Integer
        ' Without keys there is no key 1 or last key to measure from.
        If gblKeyCount = 0 Then
            Exit Sub
        End If
        i = CType(Val(txtFrameSpace.Text), Integer)
        ' The frame spans from key 1 to the last key, plus the last key's size and the margin on
        ' both sides: for the default grid, keys 50 wide and margin 10, that is 970-10+50+20 =
        ' 1030.
        objShape.Width = (objKeyArray(gblKeyCount).Left - objKeyArray(1).Left) + objKeyArray(gblKeyCount).Width + (i * 2)
        objShape.Height = (objKeyArray(gblKeyCount).Top - objKeyArray(1).Top) + objKeyArray(gblKeyCount).Height + (i * 2)
        ' The frame starts one margin above and to the left of key 1.
        objShape.Top = objKeyArray(1).Top - i
        objShape.Left = objKeyArray(1).Left - i
        objShape.BackColor = glbKeyBoradColor
    End Sub

    Private Sub chkInfoEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInfoEin.CheckedChanged
        Dim i As Integer
        If gblKeyCount = 0 Then
            Exit Sub
        End If
        For i = 1 To gblKeyCount
            ' Laden applies the same switch to keys it creates while the box is checked.
            If chkInfoEin.Checked = True Then
                objKeyArray(i).DebugKey(True)
            Else
                objKeyArray(i).DebugKey(False)
            End If
        Next i

    End Sub
    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        ' Up and Left negate the step from txtSprung; a step without digits reads as 0 and moves
        ' nothing.
        moveAllKeys(0, CType(Val(txtSprung.Text) * -1, Integer))
    End Sub
    ''' <summary>
    ''' Keys and frame move by the same offset, so the frame stays around the keys without a new
    ''' setzeFrame.
    ''' </summary>
    Sub moveAllKeys(ByVal mleft As Integer, ByVal mtop As Integer)
        Dim n As Integer
        For n = 1 To gblKeyCount
            objKeyArray(n).Top = objKeyArray(n).Top + mtop
            objKeyArray(n).Left = objKeyArray(n).Left + mleft
        Next
        objShape.Top = objShape.Top + mtop
        objShape.Left = objShape.Left + mleft

    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        moveAllKeys(0, CType(Val(txtSprung.Text), Integer))
    End Sub

    Private Sub cmdRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRight.Click
        moveAllKeys(CType(Val(txtSprung.Text), Integer), 0)
    End Sub

    Private Sub cmdLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeft.Click
        moveAllKeys(CType(Val(txtSprung.Text) * -1, Integer), 0)
    End Sub

    Private Sub cmdEND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEND.Click
        Me.Close()
    End Sub

    Private Sub txtFrameSpace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFrameSpace.TextChanged
        setzeFrame()
    End Sub

    Private Sub cmdScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScale.Click
        Dim n As Integer
        ' IsNumeric guards the CDbl conversions below.
        If Not IsNumeric(txtScale.Text) Then Exit Sub
        For n = 1 To gblKeyCount
            ' txtScale is a percentage: at 150 a Left of 70 becomes 105, and CType rounds halves
            ' to even, so 75 at 50 gives 37.5 and then 38.
            objKeyArray(n).Left = CType((objKeyArray(n).Left * CDbl(txtScale.Text)) / 100, Integer)
            objKeyArray(n).Top = CType((objKeyArray(n).Top * CDbl(txtScale.Text)) / 100, Integer)
            objKeyArray(n).Width = CType((objKeyArray(n).Width * CDbl(txtScale.Text)) / 100, Integer)
            objKeyArray(n).Height = CType((objKeyArray(n).Height * CDbl(txtScale.Text)) / 100, Integer)
        Next
    End Sub
End Class
