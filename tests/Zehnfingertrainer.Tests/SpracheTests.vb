''' <summary>
''' One test scans the program's source files for language lookups and checks that each key is a
''' line of the matching German language file. Form lookups are checked against the class's -Form
''' file and code lookups against its -Code file, and all missing keys are gathered into one list.
''' The other test writes localized words for the settings locations into two ini files and checks
''' that a fresh StartLogo turns them into the same paths the untranslated choices give.
''' </summary>
Public Class SpracheTests
    <Fact>
    Public Sub JederSchluesselDesCodesStehtInSeinerSprachdatei()
        Umgebung.Starte()
        ' Five levels up from the test output folder, then into src, reaches the program's
        ' sources.
        Dim strQuellen As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "src")
        Dim lstFehlt As New List(Of String)
        For Each strDatei As String In Directory.GetFiles(strQuellen, "*.vb")
            Dim strCode As String = File.ReadAllText(strDatei)
            ' Only files that load a language file are checked.
            If Not strCode.Contains("LoadLanguageFile(gblLanguage") Then Continue For
            ' The first "Class" in the file names both language files, e.g. Main gives Main-Form
            ' and Main-Code.
            Dim strName As String = Regex.Match(strCode, "Class (\w+)").Groups(1).Value
            Dim strForm As String = LoadLanguageFile("de", strName & "-Form")
            Dim strCodeWorte As String = LoadLanguageFile("de", strName & "-Code")
            ' Three call forms are matched: gwF with a control's Name, gwF with a quoted key, and
            ' gwF with the form's own Name, which sets group 3.
            For Each m As Match In Regex.Matches(strCode, "gwF\((?:Me\.)?(\w+)\.Name\)|gwF\(""(\w+)""\)|gwF\((?:Me\.)?(Name)\)")
                Dim strWort As String = If(m.Groups(3).Success, strName, m.Groups(1).Value & m.Groups(2).Value)
                ' For gwF(Me.Name) the first pattern also matches, taking "Me" as the control, so
                ' "Me" is turned into the class name.
                If strWort = "Me" Then strWort = strName
                ' A key counts as present only at the start of a line and followed by "=".
                If Not Regex.IsMatch(strForm, "(?m)^" & strWort & "=") Then lstFehlt.Add(strName & "-Form: " & strWort)
            Next
            For Each m As Match In Regex.Matches(strCode, "gwC\(""(\w+)""( & \w+)?\)")
                ' A call like gwC("txt" & f) is expanded to the five colour keys txtBlue, txtGray,
                ' txtGreen, txtYellow and txtPink.
                Dim strWorte() As String = If(m.Groups(2).Success, {"Blue", "Gray", "Green", "Yellow", "Pink"}.Select(Function(f) m.Groups(1).Value & f).ToArray, {m.Groups(1).Value})
                For Each strWort As String In strWorte
                    If Not Regex.IsMatch(strCodeWorte, "(?m)^" & strWort & "=") Then lstFehlt.Add(strName & "-Code: " & strWort)
                Next
            Next
        Next
        ' Every missing key is reported at once instead of failing at the first.
        Assert.Empty(lstFehlt)
    End Sub

    <Fact>
    Public Sub DieGespeichertenWorteFuehrenZuDenselbenPfaden()
        Umgebung.Starte()
        Dim strWorte As String = LoadLanguageFile("de", "StartLogo-Code")
        Dim strGemeinsam As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/ZALNETOR/Trainer/"
        ' The trainer.ini beside the program points TrainerIniPfad at the German word txtAll
        ' instead of a path.
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trainer.ini"), "[Config]" & vbCrLf & "TrainerIniPfad=" & GetWord("txtAll", strWorte) & vbCrLf)
        ' The common trainer.ini stores the texts location as the German word txtProPC.
        Assert.True(WriteSettings(strGemeinsam & "trainer.ini", "Config", "TextePfad", GetWord("txtProPC", strWorte)))
        Forms.StartLogo = Nothing
        Forms.StartLogo.Show()
        Forms.StartLogo.Timer.Enabled = False

        Assert.Equal(strGemeinsam & "trainer.ini", gblTrainerIniPfad)
        ' Both words lead to the common application data folder, with the texts in its Texte
        ' subfolder.
        Assert.Equal(strGemeinsam & "Texte/", gblTextePfad)
        Forms.StartLogo.Close()
    End Sub
End Class
