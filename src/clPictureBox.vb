Imports System.IO
Public Class clPictureBox

    Public Sub SetImage(ByVal PicturePath)
        ' A missing path returns quietly, keeping any earlier background.
        If Not File.Exists(PicturePath) Then
            Exit Sub
        End If
        Dim PictureStream As New FileStream(PicturePath, FileMode.Open, FileAccess.Read)
        Dim Image As New Bitmap(PictureStream)
        PictureStream.Close()
        ' Stretch fills the control whatever the picture's size.
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = Image
    End Sub

    Private Sub clPictureBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
