' Test helpers: a fresh data folder with the settings loaded as StartLogo loads them, and answers
' to the modal dialogs a job opens.
Friend Module Umgebung
    Public ReadOnly Daten As String = Path.Combine(Path.GetTempPath(), "zft-tests")

    ''' <summary>
    ''' The program's default form instances, as its own code reaches them.
    ''' </summary>
    Public ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' A trainer.ini beside the program points every data file into Daten; StartLogo then loads
    ''' the settings, its licence check stays unstarted.
    ''' </summary>
    Public Sub Starte()
        excAntwort = Nothing
        If Not bolExitHandler Then
            bolExitHandler = True
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                SyncLock lstFormen
                                                                    lstFormen.UnionWith(Application.OpenForms.Cast(Of Form))
                                                                    For Each frm As Form In lstFormen
                                                                        GC.SuppressFinalize(frm)
                                                                    Next
                                                                End SyncLock
                                                            End Sub
        End If
        ' A trainer left by an earlier test would react to this test's class mode file: one left
        ' open, and the default instance that the program's code created but never showed.
        For Each kb As KeyBoard In Application.OpenForms.OfType(Of KeyBoard).ToList
            kb.timSLModus.Enabled = False
        Next
        Forms.KeyBoard = Nothing
        ' libgdiplus can free a font twice when the finalizer thread deletes fonts while this thread
        ' makes new ones; the fonts of earlier tests are finalized here, with this thread waiting.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If Directory.Exists(Daten) Then Directory.Delete(Daten, True)
        Directory.CreateDirectory(Daten)
        ' The per-user folder (Mono: XDG_CONFIG_HOME) lies in Daten too.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Daten & "/config")
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trainer.ini"), "[Config]" & vbCrLf & "TrainerIniPfad=" & Daten & "/trainer.ini" & vbCrLf)
        File.WriteAllText(Daten & "/trainer.ini", "[Config]" & vbCrLf & "TextePfad=" & Daten & "/Texte/" & vbCrLf)
        Forms.StartLogo = Nothing
        Forms.StartLogo.Show()
        Forms.StartLogo.Timer.Enabled = False
        Forms.StartLogo.Hide()
    End Sub

    ''' <summary>
    ''' Every form the tests met. Mono finalizes undisposed forms at exit and fails on dialogs
    ''' whose owner is gone, so their finalizers are switched off then.
    ''' </summary>
    Private ReadOnly lstFormen As New HashSet(Of Form)
    Private bolExitHandler As Boolean

    ''' <summary>
    ''' A failure inside an answer; the answered form is closed so the test goes on to report it.
    ''' </summary>
    Public excAntwort As Exception

    ''' <summary>
    ''' Runs aktion once on the first open form whose name or type name is strForm, as soon as the
    ''' message loop (a modal dialog's too) shows it.
    ''' </summary>
    Public Sub Antworte(ByVal strForm As String, ByVal aktion As Action(Of Form))
        Dim tim As New Timer With {.Interval = 50}
        AddHandler tim.Tick, Sub()
                                 SyncLock lstFormen
                                     lstFormen.UnionWith(Application.OpenForms.Cast(Of Form))
                                 End SyncLock
                                 For Each frm As Form In Application.OpenForms
                                     If (frm.Name = strForm Or frm.GetType.Name = strForm) And frm.Visible Then
                                         tim.Stop()
                                         Try
                                             aktion(frm)
                                         Catch ex As Exception
                                             excAntwort = ex
                                             frm.Close()
                                         End Try
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tim.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box (Mono's MessageBoxForm) with the button whose caption holds
    ''' strKnopf, and hands its title and text to merke.
    ''' </summary>
    Public Sub AntworteMeldung(ByVal strKnopf As String, Optional ByVal merke As Action(Of String) = Nothing)
        Antworte("MessageBoxForm", Sub(frm)
                                       If merke IsNot Nothing Then merke(frm.Text & ": " & frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm))
                                       For Each btn As Button In Knöpfe(frm)
                                           If btn.Text.Contains(strKnopf) Then btn.PerformClick() : Exit Sub
                                       Next
                                       frm.Close()
                                   End Sub)
    End Sub

    Private Function Knöpfe(ByVal ctl As Control) As IEnumerable(Of Button)
        Return ctl.Controls.OfType(Of Button).Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) Knöpfe(c)))
    End Function

    ''' <summary>
    ''' Lets the message loop run until bedingung holds, at most intSekunden.
    ''' </summary>
    Public Sub Warte(ByVal bedingung As Func(Of Boolean), Optional ByVal intSekunden As Integer = 15)
        Dim datEnde As Date = Now.AddSeconds(intSekunden)
        While Not bedingung() And Now < datEnde
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(bedingung(), "Zeit abgelaufen")
    End Sub

    ''' <summary>
    ''' Main opened for Anna with the default text, as the login opens it.
    ''' </summary>
    Public Sub StarteMain()
        Umgebung.Starte()
        gblÜbungstextgruppe = "01 Reihen (ab Mittellinie)"
        gblLstÜbungstext = "01. Im Stall kl. (Grundstellung)"
        gblLstÜbung = ""
        Forms.Main = Nothing
        Forms.Main.Show()
        Forms.Main.lxtMeinName.Text = "Anna"
    End Sub

    ''' <summary>
    ''' Opens a modal dialog through oeffne, runs aktion on it and closes it; a failure inside is
    ''' raised here.
    ''' </summary>
    Public Sub InDialog(Of T As Form)(ByVal oeffne As Action, ByVal aktion As Action(Of T))
        Dim bolGelaufen As Boolean = False
        Antworte(GetType(T).Name, Sub(frm)
                                      aktion(frm)
                                      bolGelaufen = True
                                      frm.Close()
                                  End Sub)
        oeffne()
        If excAntwort IsNot Nothing Then Throw New Exception("In " & GetType(T).Name, excAntwort)
        Assert.True(bolGelaufen)
    End Sub

    ''' <summary>
    ''' Calls a form's private event handler, as its control would.
    ''' </summary>
    Public Sub Rufe(ByVal obj As Object, ByVal strHandler As String, Optional ByVal e As EventArgs = Nothing)
        obj.GetType().GetMethod(strHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(obj, {obj, If(e, EventArgs.Empty)})
    End Sub
End Module
