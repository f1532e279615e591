' Stand-in for the song animation (Liedanimation), a separate program that the trainer starts
' from Hilfe/FigurenAnimation.exe. It only shows a window that says what it stands in for.
Public Class FigurenAnimation
    Inherits Form

    Public Sub New()
        Text = "Liedanimation"
        ClientSize = New Size(420, 120)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                     .Text = "Platzhalter für die Liedanimation (FigurenAnimation)." & vbCrLf & "Die eigentliche Animation ist ein eigenes Programm."})
    End Sub

    Public Shared Sub Main()
        Application.Run(New FigurenAnimation)
    End Sub
End Class
