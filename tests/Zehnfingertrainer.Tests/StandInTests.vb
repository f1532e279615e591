Public Class StandInTests
    <Fact>
    Public Sub UpdatePruefungMeldetAktuellUndBietetNeuereVersionAn()
        Umgebung.Starte()
        Dim strOrdner As String = Daten & "/server"
        Directory.CreateDirectory(strOrdner)
        Dim tcpFrei As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tcpFrei.Start()
        Dim intPort As Integer = CType(tcpFrei.LocalEndpoint, Net.IPEndPoint).Port
        tcpFrei.Stop()
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & AppDomain.CurrentDomain.BaseDirectory & "UpdateServer.exe"" """ & strOrdner & """ " & intPort) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & intPort)
        Try
            Assert.StartsWith("Serving", server.StandardOutput.ReadLine())
            Dim upd As New OnlineUpdateStart
            Dim strWorte As String = LoadLanguageFile("de", "OnlineUpdateStart-Code")
            GetType(OnlineUpdateStart).GetField("strWordsStringCode", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(upd, strWorte)
            Dim strMeldung As String = ""

            File.WriteAllText(strOrdner & "/version-3.00.dat", "[Trainer]" & vbCrLf & "Version=" & gblVersion & vbCrLf)
            AntworteMeldung("OK", Sub(s) strMeldung = s)
            upd.StartUpdate()
            Assert.EndsWith("/version-3.00.dat 200 OK", server.StandardOutput.ReadLine())
            Assert.Contains(GetWord("txtProgramAtkuell", strWorte), strMeldung)

            File.WriteAllText(strOrdner & "/version-3.00.dat", "[Trainer]" & vbCrLf & "Version=3.01" & vbCrLf)
            AntworteMeldung("No", Sub(s) strMeldung = s)
            upd.StartUpdate()
            Assert.Contains("3.01 " & GetWord("txtStehtBereit", strWorte), strMeldung)
            Assert.False(File.Exists(gblUpdateExePfad & "/Zehnfingertrainer-OnlineUpdate.exe"))
        Finally
            Environment.SetEnvironmentVariable("http_proxy", Nothing)
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ArbeitsblattWirdMitSeinemBildGedruckt()
        StarteMain()
        Forms.ABPrint = Nothing
        Forms.ABPrint.Show()
        Dim objAb() As clAB = GetType(ABPrint).GetField("objAb", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.ABPrint)
        objAb(3).chkDruck.Checked = True
        Dim ctlVorschau As New PreviewPrintController
        Forms.ABPrint.PrintDocument.PrintController = ctlVorschau
        Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
        Forms.ABPrint.cmdPrint.PerformClick()

        Dim pages() As PreviewPageInfo = ctlVorschau.GetPreviewPageInfo()
        Assert.Single(pages)
        Dim bmpSeite As New Bitmap(pages(0).Image)
        Assert.Equal(Color.FromArgb(208, 208, 208).ToArgb, bmpSeite.GetPixel(bmpSeite.Width \ 2, bmpSeite.Height \ 2).ToArgb)
        Forms.ABPrint.Close()
    End Sub
End Class
