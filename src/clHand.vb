' Shows a hand picture with ten clickable finger targets and lights up the palm image for the
' finger that types the current key. Load builds the targets in objPicFinger(1..10) at
' DPI-corrected designer positions. It then clears bolStart and calls resizeForm. resizeForm
' scales the targets and both palm pictures by the ratio of the current size to the size stored in
' meX/meY. loadHandimage reads the current key and its colour and side radio buttons, maps them to
' a picture number from 1 to 10, and loads the matching GIF into the left or right palm picture.
Imports System.IO
Public Partial Class clHand
    ''' <summary>
    ''' These hold the size the children were last laid out for, starting at 697x413 scaled by DPI.
    ''' resizeForm divides by them.
    ''' </summary>
    Dim meX As Integer = 697 * Deklarationen.gblDpiCorX
    Dim meY As Integer = 413 * Deklarationen.gblDpiCorY
    ''' <summary>
    ''' Stays True until Load has created the finger targets, so resizeForm leaves the empty
    ''' objPicFinger slots alone.
    ''' </summary>
    Dim bolStart As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' clHand_Load has no Handles clause, so this line is what makes it run.
        AddHandler Me.Load, AddressOf clHand_Load
    End Sub

    Public Sub loadHandimage()
        Dim objPic As Drawing.Bitmap
        Dim intPicNumber As Integer
        Dim strFile As String
        Dim strPic As String = ""
        Dim strKey As String

        If gblModus = "MTS" Then Exit Sub

        ' If there is no current key or no text, the method leaves the shown image as it is.
        strKey = KeyBoard.objTextLine.txtMid.Text

        If gblCurKey = 0 Then
            Exit Sub
        End If

        If strKey = "" Then
            Exit Sub
        End If

        ' A space uses the pink palm of the hand opposite lstHand: "R" gives PINL (5), anything
        ' else gives PINR (6).
        If KeyBoard.objTextLine.txtMid.Text = " " Then
            If KeyBoard.lstHand = "R" Then
                strPic = "PINL"
            Else
                strPic = "PINR"
            End If
        Else

            ' The colour prefix comes from the checked colour radio, and the side letter is
            ' appended after it. Example: green plus right gives "GRER", which maps to 8.
            If objKeyArray(gblCurKey).radBlue.Checked Then strPic = "BLU"
            If objKeyArray(gblCurKey).radGray.Checked Then strPic = "GRA"
            If objKeyArray(gblCurKey).radGreen.Checked Then strPic = "GRE"
            If objKeyArray(gblCurKey).radYel.Checked Then strPic = "YEL"
            If objKeyArray(gblCurKey).radPink.Checked Then strPic = "PIN"
            If objKeyArray(gblCurKey).radRight.Checked Then strPic = strPic & "R"
            If objKeyArray(gblCurKey).radLeft.Checked Then strPic = strPic & "L"
        End If


        ' The numbers follow the finger targets built in Load: 1 to 5 go blue to pink on the left,
        ' and 6 to 10 go pink back to blue on the right. An unmatched string leaves 0.
        If strPic = "BLUL" Then intPicNumber = 1
        If strPic = "GRAL" Then intPicNumber = 2
        If strPic = "GREL" Then intPicNumber = 3
        If strPic = "YELL" Then intPicNumber = 4
        If strPic = "PINL" Then intPicNumber = 5
        If strPic = "PINR" Then intPicNumber = 6
        If strPic = "YELR" Then intPicNumber = 7
        If strPic = "GRER" Then intPicNumber = 8
        If strPic = "GRAR" Then intPicNumber = 9
        If strPic = "BLUR" Then intPicNumber = 10

        ' Prefixing "0" pads the number to two digits, and Replace repairs 10. Example: 3 gives
        ' fingerh03.gif, and 10 gives "010.gif", which becomes fingerh10.gif.
        If gblFiguren = "TRUE" Then
            strFile = gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & _
                             "fingerh" & Replace("0" & intPicNumber & ".gif", "010", "10")
        Else
            strFile = gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & _
                            "fingerhp" & Replace("0" & intPicNumber & ".gif", "010", "10")
        End If

        If Not System.IO.File.Exists(strFile) Then Exit Sub

        ' The bitmap keeps its stream; a copy in memory leaves the file closed.
        objPic = New Bitmap(New MemoryStream(File.ReadAllBytes(strFile)))

        ' Only one palm picture is visible at a time. The old image is disposed before it is
        ' replaced.
        If intPicNumber < 6 Then
            If picHandFlächeLinks.BackgroundImage IsNot Nothing Then picHandFlächeLinks.BackgroundImage.Dispose()
            picHandFlächeLinks.BackgroundImage = objPic
            picHandFlächeLinks.Visible = True
            picHandFlächeRechts.Visible = False
        Else
            If picHandFlächeRechts.BackgroundImage IsNot Nothing Then picHandFlächeRechts.BackgroundImage.Dispose()
            picHandFlächeRechts.BackgroundImage = objPic
            picHandFlächeLinks.Visible = False
            picHandFlächeRechts.Visible = True
        End If
    End Sub
    Public Sub resizeForm()

        If meX = 0 Or meY = 0 Then
            Exit Sub
        End If

        If bolStart Then Exit Sub

        Dim intI As Integer
        Dim dblX As Double
        Dim dblY As Double

        ' Example: growing the form from 697 to 1394 wide gives dblX 2, so a target at Left 30
        ' moves to 60. Each result is rounded to an integer.
        dblX = Me.Width / meX
        dblY = Me.Height / meY

        For intI = 1 To 10

            objPicFinger(intI).Left = objPicFinger(intI).Left * dblX
            objPicFinger(intI).Top = objPicFinger(intI).Top * dblY
            objPicFinger(intI).Width = objPicFinger(intI).Width * dblX
            objPicFinger(intI).Height = objPicFinger(intI).Height * dblY

        Next

        ' picHand is stretched to fill the form instead of being scaled.
        picHand.Top = 0
        picHand.Left = 0
        picHand.Width = Me.Width
        picHand.Height = Me.Height

        picHandFlächeRechts.Left = picHandFlächeRechts.Left * dblX
        picHandFlächeRechts.Top = picHandFlächeRechts.Top * dblY
        picHandFlächeRechts.Width = picHandFlächeRechts.Width * dblX
        picHandFlächeRechts.Height = picHandFlächeRechts.Height * dblY

        picHandFlächeLinks.Left = picHandFlächeLinks.Left * dblX
        picHandFlächeLinks.Top = picHandFlächeLinks.Top * dblY
        picHandFlächeLinks.Width = picHandFlächeLinks.Width * dblX
        picHandFlächeLinks.Height = picHandFlächeLinks.Height * dblY

        meX = Me.Width
        meY = Me.Height

    End Sub

    ''' <summary>
    ''' Places the ten finger targets over the hand picture, 1 = left little finger to 10 = right
    ''' little finger, in the colours of their keys; a click goes to KeyBoard.PicFinger_click.
    ''' </summary>
    Private Sub clHand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index 0 is unused. For intI 6 to 10, intF = 11 - intI mirrors the left hand, and the
        ' left edge is reflected across the 697-wide designer width. Example: intI 10 gives intF 1
        ' and a left edge of 697-30-50 = 617.
        Dim intLinks() As Integer = {0, 30, 95, 160, 225, 285}
        Dim intOben() As Integer = {0, 120, 55, 30, 60, 190}
        Dim strFarbe() As String = {"", "Blue", "Gray", "Green", "Yellow", "Pink"}
        For intI As Integer = 1 To 10
            Dim intF As Integer = IIf(intI <= 5, intI, 11 - intI)
            objPicFinger(intI) = New clPictureBox
            objPicFinger(intI).BackColor = FingerColor(strFarbe(intF))
            ' Designer coordinates, corrected for DPI like the other children.
            objPicFinger(intI).SetBounds(IIf(intI <= 5, intLinks(intF), 697 - intLinks(intF) - 50) * gblDpiCorX, intOben(intF) * gblDpiCorY, 50 * gblDpiCorX, 90 * gblDpiCorY)
            objPicFinger(intI).Cursor = Cursors.Hand
            AddHandler objPicFinger(intI).Click, AddressOf KeyBoard.PicFinger_click
            Me.Controls.Add(objPicFinger(intI))
            ' This keeps each target above picHand and the palm pictures.
            objPicFinger(intI).BringToFront()
        Next
        ' meX/meY still hold the starting size here, so the new targets are scaled at once to the
        ' form's current size.
        bolStart = False
        resizeForm()
    End Sub

    Private Sub clHand_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeForm()
    End Sub

    Private Sub picHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHand.Click

    End Sub
End Class
