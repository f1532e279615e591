' Stand-in for Zehnfingertrainer-OnlineUpdate.exe, the updater the update server hands out. It
' installs nothing: it only reports the program folder it was started for (its argument).
Public Module OnlineUpdate
    Public Sub Main(ByVal args() As String)
        Dim strOrdner As String = String.Join(" ", args)
        Console.WriteLine("Update stand-in started for: " & strOrdner)
        MessageBox.Show("Platzhalter für das Online-Update." & vbCrLf & "Gestartet für: " & strOrdner, "Zehnfingertrainer-OnlineUpdate")
    End Sub
End Module
