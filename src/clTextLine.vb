Public Class clTextLine
    ''' <summary>
    ''' Keys marked for the character due; they are hidden again when the next one is marked.
    ''' </summary>
    Dim intMarkierteTasten As New List(Of Integer)

    ''' <summary>
    ''' Takes the exercise text without line feeds: the first character is due, the rest waits on
    ''' the right.
    ''' </summary>
    Public Sub SetText(ByVal strText As String)
        strText = Replace(strText, vbLf, "")
        txtLeft.Text = ""
        txtMid.Text = tLeft(strText, 1)
        txtRight.Text = Mid(strText, 2)
        Färbe(txtRight)
        MarkiereTaste()
    End Sub

    ''' <summary>
    ''' True, and on by one character, when strZeichen is the character due; otherwise False and
    ''' the line stays.
    ''' </summary>
    Public Function CheckText(ByVal strZeichen As String) As Boolean
        If txtMid.Text = "" Or strZeichen <> txtMid.Text Then Return False

        txtLeft.Text &= txtMid.Text
        Färbe(txtLeft)
        txtLeft.Select(txtLeft.TextLength, 0)
        txtLeft.ScrollToCaret()

        txtMid.Text = tLeft(txtRight.Text, 1)
        ' Only the first character is taken away, so the rest keeps its colours.
        txtRight.Select(0, 1)
        txtRight.SelectedText = ""
        MarkiereTaste()
        Return True
    End Function

    ''' <summary>
    ''' With gblColorTextline each character takes its finger's colour.
    ''' </summary>
    Sub Färbe(ByVal txtBox As RichTextBox)
        If Not gblColorTextline Then Exit Sub
        For i As Integer = 0 To txtBox.TextLength - 1
            txtBox.Select(i, 1)
            txtBox.SelectionColor = FingerColor(GetColor(txtBox.Text.Chars(i)))
        Next
    End Sub

    ''' <summary>
    ''' gblCurKey becomes the key that types the character due. With gblShapeOn that key is marked,
    ''' and the shift key of the other hand or the AltGr key with it.
    ''' </summary>
    Sub MarkiereTaste()
        For Each intTaste As Integer In intMarkierteTasten
            objKeyArray(intTaste).shaKey.Visible = False
        Next
        intMarkierteTasten.Clear()

        txtMid.ForeColor = Color.Black
        If gblColorTextline Then txtMid.ForeColor = FingerColor(GetColor(txtMid.Text))

        gblCurKey = 0
        If txtMid.Text = "" Then Exit Sub
        For intTaste As Integer = 1 To gblKeyCount
            If objKeyArray(intTaste) IsNot Nothing AndAlso InStr(KeyChars(objKeyArray(intTaste).txtText.Text), txtMid.Text, CompareMethod.Binary) > 0 Then
                gblCurKey = intTaste
                Exit For
            End If
        Next
        If gblCurKey = 0 Then Exit Sub

        intMarkierteTasten.Add(gblCurKey)
        If InStr(gblSwitchShift, txtMid.Text, CompareMethod.Binary) > 0 Then
            If objKeyArray(gblCurKey).radLeft.Checked Then intMarkierteTasten.Add(gblSKeyR) Else intMarkierteTasten.Add(gblSKeyL)
        ElseIf InStr(gblSwitchAlt, txtMid.Text, CompareMethod.Binary) > 0 Then
            intMarkierteTasten.Add(gblAKey)
        End If
        If gblShapeOn Then
            For Each intTaste As Integer In intMarkierteTasten
                objKeyArray(intTaste).shaKey.Visible = True
                objKeyArray(intTaste).shaKey.BringToFront()
            Next
        End If

        KeyBoard.objHand.loadHandimage()
    End Sub

    ''' <summary>
    ''' Lays the three boxes across the width, the due character in a square, the font fitted to
    ''' the height.
    ''' </summary>
    Public Sub resizeForm()
        Dim intHöhe As Integer = Me.Height
        If intHöhe < 4 Then Exit Sub
        Dim fntZeile As New Font("Courier New", CSng(intHöhe * 0.55), FontStyle.Bold, GraphicsUnit.Pixel)
        txtLeft.SetBounds(0, 0, CInt((Me.Width - intHöhe) * 0.4), intHöhe)
        txtMid.SetBounds(txtLeft.Width, 0, intHöhe, intHöhe)
        txtRight.SetBounds(txtMid.Left + intHöhe, 0, Me.Width - txtMid.Left - intHöhe, intHöhe)
        txtLeft.Font = fntZeile
        txtMid.Font = fntZeile
        txtRight.Font = fntZeile
    End Sub

    Private Sub clTextLine_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeForm()
    End Sub
End Class
