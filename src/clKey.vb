''' <summary>
''' Represents one on-screen key as a user control: a picture framed by a shape, plus a caption and
''' a number. Clicking the picture enlarges the control into an edit group, filled with the key's
''' size, caption and a bitmap name built from its number. OK applies those values and reloads the
''' bitmap from the current schema's Bitmaps folder. Arrow buttons or arrow keys move the control by
''' the step typed in txtSprung. Removing or activating a key hides or shows it and rewrites the
''' numbers of keys in the shared objKeyArray, counting only visible ones.
''' </summary>
Public Class clKey
   Dim strBasis As String

   ''' <summary>
   ''' The picture is shrunk by ShapeWidth and offset by half of it, so the shape shows as a border;
   ''' 60x40 with ShapeWidth 4 gives a 56x36 picture at (2,2).
   ''' </summary>
   Sub SetSize(ByVal width As Integer, ByVal height As Integer, ByVal ShapeWidth As Integer)

      Me.Width = width
      Me.Height = height
      Me.PicKey.Width = (width - ShapeWidth)
      Me.PicKey.Height = (height - ShapeWidth)
      Me.PicKey.Top = (ShapeWidth / 2)
      Me.PicKey.Left = (ShapeWidth / 2)
      Me.shaKey.Width = width
      Me.shaKey.Height = height
      Me.shaKey.Top = 0
      Me.shaKey.Left = 0
   End Sub
   Sub setShape(ByVal setVal As Boolean)
      Me.shaKey.Visible = setVal
   End Sub

   Sub setPicture(ByVal PicturePath As String)
      ' A missing file leaves the current image as it is.
      If System.IO.File.Exists(PicturePath) = False Then

      Else

         ' The bitmap keeps its stream; a copy in memory leaves the file closed.
         PicKey.Image = New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(PicturePath)))
      End If
   End Sub
   Sub setValues(ByVal Text As String)
      strBasis = Text
      txtText.Text = strBasis
   End Sub
   Sub setBGColor(ByVal col As System.Drawing.Color)
      PicKey.BackColor = col
   End Sub
   ''' <summary>
   ''' Tag keeps the number as the starting index that Activate and removal use in objKeyArray.
   ''' </summary>
   Sub SetKeyNumber(ByVal num As Integer)
      txtNummer.Text = num
      Me.Tag = num
   End Sub

   Private Sub PicKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicKey.Click
      ' Hidden keys, whose caption removal has turned off, do not open the editor.
      If txtText.Visible = False Then Exit Sub
      txtTextEdit.Text = txtText.Text
      txtHöhe.Text = Me.Height
      txtBreite.Text = Me.Width
      ' Prefixing "0" and keeping the last two characters pads to two digits: 7 gives "07", so
      ' "key07"; 12 gives "012", so "12".
      Dim strNummer As String = "0" & txtNummer.Text
      strNummer = strNummer.Substring(strNummer.Length - 2, 2)
      txtBild.Text = "key" & strNummer
      ' The fixed size makes room for the edit group; the previous size stays in txtBreite and
      ' txtHöhe for OK to restore.
      Me.Width = 392
      Me.Height = 191
      Me.grpEdit.Visible = True
      Me.setPicture(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & txtBild.Text & ".bmp")
      Me.txtTextEdit.Focus()
      txtTextEdit.SelectAll()
      ' Brought to front so the enlarged control is not hidden by neighbouring keys.
      Me.BringToFront()
   End Sub

   Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

      ' Val turns non-numeric text into 0, which CInt then passes on as the size.
      SetSize(CInt(Val(txtBreite.Text)), CInt(Val(txtHöhe.Text)), gblShapeWidth)

      grpEdit.Visible = False
      txtText.Text = txtTextEdit.Text
      If txtBild.Text <> "" Then

         Me.setPicture(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & txtBild.Text & ".bmp")
      End If
   End Sub

   Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
      ' The step is read with Val, so an empty step box moves nothing.
      Me.Top = Me.Top - Val(txtSprung.Text)
   End Sub


   Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
      Me.Top = Me.Top + Val(txtSprung.Text)
   End Sub


   Private Sub cmdRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRight.Click
      Me.Left = Me.Left + Val(txtSprung.Text)
   End Sub


   Private Sub cmdLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeft.Click
      Me.Left = Me.Left - Val(txtSprung.Text)
   End Sub


   Private Sub cmdLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLaden.Click
      Me.setPicture(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & txtBild.Text & ".bmp")

   End Sub

   Private Sub cmdEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEntfernen.Click
      Dim i As Integer

      Dim ZNummer As Integer = CInt(Val(txtNummer.Text))
      Dim tstKey As Integer = CInt(Val(Me.Tag))
      ' Each following key takes the running number, starting with this key's own, and only the
      ' visible ones raise it, so the saved numbers have no gaps. objKeyArray must reach index
      ' gblKeyCount.
      For i = tstKey To gblKeyCount - 1
         objKeyArray(i + 1).txtNummer.Text = ZNummer
         If objKeyArray(i + 1).PicKey.Visible Then ZNummer = ZNummer + 1
      Next
      ' The size is restored first because the editor left the control enlarged.
      SetSize(CInt(Val(txtBreite.Text)), CInt(Val(txtHöhe.Text)), gblShapeWidth)
      txtNummer.Visible = False
      txtText.Visible = False
      PicKey.Visible = False
      ' The grey background marks the empty slot so it can still be clicked to call Activate.
      Me.BackColor = Color.WhiteSmoke


   End Sub


   ''' <summary>
   ''' Shows the key again and renumbers from index Tag through gblKeyCount inclusive, one index
   ''' earlier than the loop in removal.
   ''' </summary>
   Sub Activate()

      Me.txtNummer.Visible = True
      Me.txtText.Visible = True
      Me.PicKey.Visible = True
      ' Taking the caption's colour makes the key look filled again after the removal grey.
      Me.BackColor = Me.txtText.BackColor
      Dim i As Integer
      Dim ZNummer As Integer = CInt(Val(txtNummer.Text))
      Dim tstKey As Integer = CInt(Val(Me.Tag))
      For i = tstKey To gblKeyCount
         objKeyArray(i).txtNummer.Text = ZNummer
         If objKeyArray(i).PicKey.Visible Then ZNummer = ZNummer + 1
      Next
   End Sub


   Private Sub clKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
      Activate()
   End Sub


   Private Sub txtTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTextEdit.KeyDown
      moveKey(sender, e)


   End Sub

   Private Sub txtTextEdit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextEdit.TextChanged

   End Sub


   Private Sub txtSprung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSprung.KeyDown
      moveKey(sender, e)
   End Sub

   ''' <summary>
   ''' Only the four arrow keys move the control; any other key changes nothing here.
   ''' </summary>
   Sub moveKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
      Select Case e.KeyCode
         Case Keys.Left
            Me.Left = Me.Left - Val(txtSprung.Text)
         Case Keys.Up
            Me.Top = Me.Top - Val(txtSprung.Text)
         Case Keys.Right
            Me.Left = Me.Left + Val(txtSprung.Text)
         Case Keys.Down
            Me.Top = Me.Top + Val(txtSprung.Text)
      End Select
   End Sub

   Private Sub clKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      Me.BackColor = glbKeyBoradColor
   End Sub

   ''' <summary>
   ''' Only the caption and number are toggled; the picture keeps its visibility.
   ''' </summary>
   Sub DebugKey(ByVal ShowLabel As Boolean)
      txtText.Visible = ShowLabel
      txtNummer.Visible = ShowLabel
   End Sub
End Class
