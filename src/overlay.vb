' Shows a borderless overlay with a background picture taken from the current schema's Bitmaps
' folder, makes both it and Main fully opaque on load, then fades itself out and closes when the
' timer ticks. What starts the timer is not set here.
Option Explicit On
Imports System.Windows

Public Class overlay
    Private Sub overlay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadBackgroundImage()
        Me.Refresh()

        ' opacity auf "1", form wird sichtbar
        Me.ShowInTaskbar = False
        Me.Opacity = 1

        ' opacity für Hauptform (Main) einstellen
        '------------------------------------------
        Main.Opacity = 1
    End Sub

    Public Sub LoadBackgroundImage()
        Dim strImagePath As String
        strImagePath = gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "overlay2.jpg"

        ' If the picture is missing, the form simply keeps no background image.
        If System.IO.File.Exists(strImagePath) Then
            ' The bitmap keeps its stream; a copy in memory leaves the file closed.
            Me.BackgroundImage = New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strImagePath)))
        End If
    End Sub

    Private Sub timAusblenden_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timAusblenden.Tick
        ' Timer anhalten
        timAusblenden.Enabled = False

        Dim iTimer As Integer
        iTimer = 100
        ' Opacity steps 1.0, 0.8, 0.6, 0.4, 0.2, 0.0, sleeping 100 ms each on the UI thread, so
        ' the fade blocks input for about 600 ms.
        Do
            Me.Opacity = iTimer / 100
            Threading.Thread.Sleep(100)
            iTimer = iTimer - 20
        Loop Until iTimer < 0
        Me.Opacity = 0
        Me.Close()
    End Sub
End Class
