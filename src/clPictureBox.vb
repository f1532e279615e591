Imports System.IO
Public Class clPictureBox

    Public Sub SetImage(ByVal PicturePath)
        ' A missing path returns quietly, keeping any earlier background.
        If Not File.Exists(PicturePath) Then
            Exit Sub
        End If
        ' The bitmap keeps its stream; a copy in memory leaves the file closed, also when it is no picture.
        ' Stretch fills the control whatever the picture's size.
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = New Bitmap(New MemoryStream(File.ReadAllBytes(PicturePath)))
    End Sub

    Private Sub clPictureBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
