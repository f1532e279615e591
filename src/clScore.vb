''' <summary>
''' Scales its child controls in step with its own size. Load records the starting size and turns
''' scaling on. Each Resize then multiplies the children's positions, sizes and font heights by the
''' width and height ratios. It then saves the new size as the base for the next resize.
''' </summary>
Public Class clScore

    Dim meX As Integer
    Dim meY As Integer
    ''' <summary>
    ''' Stays True until Load runs, so any resize before Load is ignored.
    ''' </summary>
    Dim bolstart = True

    Private Sub clScore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        bolstart = False
        meX = Me.Width
        meY = Me.Height
    End Sub

    Private Sub clScore_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeForm()
    End Sub

    Sub resizeForm()
        ' A control shrunk to nothing (a minimized parent) keeps its last size as the base.
        If meX = 0 Or meY = 0 Or Me.Width = 0 Or Me.Height = 0 Then
            Exit Sub
        End If

        If bolstart = True Then
            Exit Sub
        End If

        ' Ratios compare against the previous size: 400 to 800 wide gives x = 2, and a later 800
        ' to 1000 gives 1.25.
        Dim x As Double = Me.Width / meX
        Dim y As Double = Me.Height / meY

        ' Assigning the Double product to an Integer property rounds to the nearest whole pixel.
        sha.Width = sha.Width * x
        sha.Height = sha.Height * y
        sha.Top = sha.Top * y
        sha.Left = sha.Left * x

        ' Fonts follow height only, unrounded: y = 2 turns 20.25 into 40.5.
        Dim size As Single = txtText.Font.Size * y
        txtText.Width = txtText.Width * x
        txtText.Height = txtText.Height * y
        txtText.Top = txtText.Top * y
        txtText.Left = txtText.Left * x
        txtText.Font = New System.Drawing.Font("Microsoft Sans Serif", size, FontStyle.Regular)

        size = TextBox1.Font.Size * y
        TextBox1.Width = TextBox1.Width * x
        TextBox1.Height = TextBox1.Height * y
        TextBox1.Top = TextBox1.Top * y
        TextBox1.Left = TextBox1.Left * x
        TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", size, FontStyle.Bold)

        meX = Me.Width
        meY = Me.Height
    End Sub

    Private Sub sha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sha.Click

    End Sub
End Class
