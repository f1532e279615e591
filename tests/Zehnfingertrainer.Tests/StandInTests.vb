''' <summary>
''' Two tests check the online update: one against a local HTTP server process, one against a bare
''' TCP listener that answers only when the test says so. Each test points the web proxy at its
''' local port and clears it in Finally. A third test prints worksheets in ABPrint into a preview
''' controller, checks the page images, and checks how the previews grow with the window.
''' </summary>
Public Class StandInTests
    <Fact>
    Public Sub UpdatePruefungMeldetAktuellUndBietetNeuereVersionAn()
        Umgebung.Starte()
        Dim strOrdner As String = Daten & "/server"
        Directory.CreateDirectory(strOrdner)
        ' A listener on port 0 gets a free port from the system; it is stopped right away so the
        ' server process can bind that port.
        Dim tcpFrei As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tcpFrei.Start()
        Dim intPort As Integer = CType(tcpFrei.LocalEndpoint, Net.IPEndPoint).Port
        tcpFrei.Stop()
        ' The folder and port are the server's arguments; standard output is redirected so the
        ' test can read the server's lines.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & AppDomain.CurrentDomain.BaseDirectory & "UpdateServer.exe"" """ & strOrdner & """ " & intPort) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' As http_proxy does for the program; Mono reads that only once a process.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & intPort)
        Try
            ' Reading the first line waits until the server reports it is serving, before any
            ' request is made.
            Assert.StartsWith("Serving", server.StandardOutput.ReadLine())
            Dim upd As New OnlineUpdateStart
            Dim strWorte As String = LoadLanguageFile("de", "OnlineUpdateStart-Code")
            ' The German code words are put into the private field through reflection, so the
            ' messages can be matched with GetWord.
            GetType(OnlineUpdateStart).GetField("strWordsStringCode", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(upd, strWorte)
            Dim strMeldung As String = ""

            ' A version file with the program's own version makes the check report it is up to
            ' date.
            File.WriteAllText(strOrdner & "/version-3.00.dat", "[Trainer]" & vbCrLf & "Version=" & gblVersion & vbCrLf)
            AntworteMeldung("OK", Sub(s) strMeldung = s)
            upd.StartUpdate()
            ' The server logs each request; this line shows the version file was fetched and
            ' answered with 200.
            Assert.EndsWith("/version-3.00.dat 200 OK", server.StandardOutput.ReadLine())
            Assert.Contains(GetWord("txtProgramAtkuell", strWorte), strMeldung)

            File.WriteAllText(strOrdner & "/version-3.00.dat", "[Trainer]" & vbCrLf & "Version=3.01" & vbCrLf)
            ' Answering No to the offer of 3.01 means nothing is downloaded, so no updater file
            ' may appear.
            AntworteMeldung("No", Sub(s) strMeldung = s)
            upd.StartUpdate()
            Assert.Contains("3.01 " & GetWord("txtStehtBereit", strWorte), strMeldung)
            Assert.False(File.Exists(gblUpdateExePfad & "/Zehnfingertrainer-OnlineUpdate.exe"))

            ' With the server gone, the version file of the last check is not offered again.
            server.Kill()
            server.WaitForExit()
            AntworteMeldung("OK", Sub(s) strMeldung = s)
            upd.StartUpdate()
            ' After the server is gone the check again says the program is up to date instead of
            ' offering 3.01 from the last answer.
            Assert.Contains(GetWord("txtProgramAtkuell", strWorte), strMeldung)
        Finally
            Net.WebRequest.DefaultWebProxy = Nothing
            ' The server is killed here too if an assertion failed before it was stopped.
            If Not server.HasExited Then server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateDialogGehoertDemMenueUndAbbrechenBeendetDiePruefung()
        StarteMain()
        ' A server that answers only when told to.
        Dim tcpServer As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tcpServer.Start()
        ' The proxy points at the listener, so the dialog's request waits until the test accepts
        ' and answers it.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(tcpServer.LocalEndpoint, Net.IPEndPoint).Port)
        Dim upd As OnlineUpdateStart = Nothing
        Dim bolFremderThread As Boolean = True
        Try
            InDialog(Of OnlineUpdateStart)(Sub() Rufe(Forms.Main, "OnlineUpdateToolStripMenuItem_Click"),
                                           Sub(dlg)
                                               upd = dlg
                                               ' InvokeRequired is false when the handler runs on
                                               ' the dialog's own thread.
                                               bolFremderThread = dlg.InvokeRequired
                                               ' Cancel is clicked only once the request's
                                               ' connection is pending, so it comes while the
                                               ' worker is still waiting.
                                               Warte(Function() tcpServer.Pending())
                                               dlg.cmdCancel.PerformClick()
                                           End Sub)
            Assert.False(bolFremderThread)

            ' The answer comes after Abbrechen: no message follows, and the worker ends.
            Using client As Net.Sockets.TcpClient = tcpServer.AcceptTcpClient(), stream As Net.Sockets.NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                ' The request's header lines are read up to the blank line that ends them.
                While reader.ReadLine() <> ""
                End While
                ' A bare HTTP/1.0 reply offers version 3.01, which would otherwise raise the new
                ' version message.
                Dim bytAntwort() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & "[Trainer]" & vbCrLf & "Version=3.01" & vbCrLf)
                stream.Write(bytAntwort, 0, bytAntwort.Length)
            End Using
            Warte(Function() Not upd.BackgroundWorker.IsBusy)
            ' After the worker has ended, no message box form is open.
            Assert.DoesNotContain("MessageBoxForm", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType.Name))
        Finally
            Net.WebRequest.DefaultWebProxy = Nothing
            tcpServer.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ArbeitsblattWirdMitSeinemBildGedruckt()
        StarteMain()
        ' Sheet 4 has lost its picture file.
        Dim strFehlt As String = gblMyApplicationDirectoryPath & "/ABPrint/ab04.dat"
        ' The file is renamed to .weg and moved back in Finally.
        File.Move(strFehlt, strFehlt & ".weg")
        Try
            Forms.ABPrint = Nothing
            Forms.ABPrint.Show()
            ' The private worksheet array is read through reflection; entries 3 and 4 are ticked
            ' for printing.
            Dim objAb() As clAB = GetType(ABPrint).GetField("objAb", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.ABPrint)
            objAb(3).chkDruck.Checked = True
            objAb(4).chkDruck.Checked = True
            Dim ctlVorschau As New PreviewPrintController
            Forms.ABPrint.PrintDocument.PrintController = ctlVorschau
            ' The print dialog is answered by its accept button.
            Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
            Forms.ABPrint.cmdPrint.PerformClick()

            ' The controller keeps the last job: sheet 4, its footer only.
            Dim pages() As PreviewPageInfo = ctlVorschau.GetPreviewPageInfo()
            Assert.Single(pages)
            Dim bmpSeite As New Bitmap(pages(0).Image)
            ' The middle of the page is white, as the page carries no picture.
            Assert.Equal(Color.White.ToArgb, bmpSeite.GetPixel(bmpSeite.Width \ 2, bmpSeite.Height \ 2).ToArgb)

            objAb(4).chkDruck.Checked = False
            Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
            Forms.ABPrint.cmdPrint.PerformClick()
            pages = ctlVorschau.GetPreviewPageInfo()
            Assert.Single(pages)
            bmpSeite = New Bitmap(pages(0).Image)
            ' With entry 4 unticked, the last printed page's middle is gray 208, 208, 208.
            Assert.Equal(Color.FromArgb(208, 208, 208).ToArgb, bmpSeite.GetPixel(bmpSeite.Width \ 2, bmpSeite.Height \ 2).ToArgb)

            ' A window made taller, not wider, makes the previews taller, not wider.
            Forms.ABPrint.Height += 40
            ' Width and height ratio are taken after a first growth of 40, then compared after
            ' another 200.
            Dim intBreite As Integer = objAb(0).picVorschau.Width, dblHoehe As Double = objAb(0).picVorschau.Height / objAb(0).Height
            Forms.ABPrint.Height += 200
            Assert.Equal(intBreite, objAb(0).picVorschau.Width)
            ' The ratio may drift by up to 0.03 either way.
            Assert.InRange(objAb(0).picVorschau.Height / objAb(0).Height, dblHoehe - 0.03, dblHoehe + 0.03)
            Forms.ABPrint.Close()
        Finally
            File.Move(strFehlt & ".weg", strFehlt)
        End Try
    End Sub
End Class
