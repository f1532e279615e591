' Runs the teacher window: it lists exercise text groups and texts from two text folders, shows
' the chosen text, and lists student names from the highscore folder. Start writes the chosen
' group, text, exercise type and mix flag into a handover file at gblSLModePfad. Stop and closing
' the window delete that file. Load must fill the two language strings before any gwF or gwC call,
' and must fill the group combo box before the texts are listed, because every later loader reads
' cmbÜbungstextgruppe.Text.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text
Public Class LehrerModus

    Dim bolstart As Boolean = True         'beim Start des Forms wird das Flag gesetzt
    Dim strWordsStringForm As String       'nimmt die Stringwerte für die Formularwerte auf
    Dim strWordsStringCode As String       'nimmt die Stringwerte für die Codewerte auf

    ''' <summary>
    ''' Closing is cancelled when StopSLMode reports that the handover file could not be deleted, so
    ''' the window stays open while that file may still exist.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If StopSLMode() = True Then
            e.Cancel = True
        End If
    End Sub

    Private Sub LehrerModus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------------------------------------------
        'lädt die Wörter in den Strings entsprechend gewählter Sprache
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        ' Every gwF call below reads strWordsStringForm, so both strings must be loaded before the
        ' captions are set.
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")
        '-----------------------------------------------------------------------
        'Versieht die Objekte mit sprachlich angepassten Texten
        Me.Text = gwF(Me.Name)
        '--------------------------------------------------------------------------
        lblGruppe.Text = gwF(lblGruppe.Name)
        lblText.Text = gwF(lblText.Name)
        lblÜbungstext.Text = gwF(lblÜbungstext.Name)
        txtTexteditor.Text = gwF(txtTexteditor.Name)
        grpUebung.Text = gwF(grpUebung.Name)
        radMTLFI.Text = gwF(radMTLFI.Name)
        radMTLFA.Text = gwF(radMTLFA.Name)
        radMTSFA.Text = gwF(radMTSFA.Name)
        radMTSWE.Text = gwF(radMTSWE.Name)
        radMTSGE.Text = gwF(radMTSGE.Name)
        radTTRFI.Text = gwF(radTTRFI.Name)
        radTTRFA.Text = gwF(radTTRFA.Name)
        radTTRWE.Text = gwF(radTTRWE.Name)
        radTTRGE.Text = gwF(radTTRGE.Name)
        chkMixText.Text = gwF(chkMixText.Name)
        grpLehrerModus.Text = gwF(grpLehrerModus.Name)
        cmdStart.Text = gwF(cmdStart.Name)
        cmdStop.Text = gwF(cmdStop.Name)
        cmdZuruck.Text = gwF(cmdZuruck.Name)
        cmdErgebnisseAktuellerText.Text = gwF(cmdErgebnisseAktuellerText.Name)
        cmdErgebnisse.Text = gwF(cmdErgebnisse.Name)
        grpErgebnisse.Text = gwF(grpErgebnisse.Name)
        cmdAktualisieren.Text = gwF(cmdAktualisieren.Name)

        '------------------------------------------------------------------------
        'Startausrichtung der Textgruppen und Texte und Ergebnisse
        Call LadeÜbungstextGruppen()
        ' Order matters: groups first, because LadeÜbungstexte and LadeText build their paths from
        ' the combo text, and ladeImageList before LadeÜbungstexte so the image indexes 0 and 1
        ' exist when items are added.
        Call ladeNamen()
        Call ladeImageList()
        Call LadeÜbungstexte()
        Call LadeText()
        '------------------------------------------------------------------------
        'Ab hier dürfen die Ergebnisse des lädens nicht mehr gespeichert werden
        bolstart = False
        txtAktuellerTextName.Text = gblLstÜbungstext
        ' Restores the last exercise type from gblLstÜbung; a value matching none of these cases
        ' leaves every radio button unchecked.
        Select Case gblLstÜbung
            Case "TTRFI"
                radTTRFI.Checked = True
            Case "TTRFA"
                radTTRFA.Checked = True

            Case "TTRWE"
                radTTRWE.Checked = True
            Case "TTRGE"
                radTTRGE.Checked = True
            Case "MTSWE"
                radMTSWE.Checked = True
            Case "MTLFI"
                radMTLFI.Checked = True
            Case "MTLFA"
                radMTLFA.Checked = True
            Case "MTSFA"
                radMTSFA.Checked = True
            Case "MTSGE"
                radMTSGE.Checked = True
        End Select
    End Sub

    Sub ladeNamen()
        lstNamen.Items.Clear()
        Try
            Dim di As New IO.DirectoryInfo(gblHighscorePfad)
            ' Each file ending in ".st" stands for one name; dropping the last three characters
            ' removes the extension, e.g. "Anna.st" (7 chars) becomes "Anna".
            Dim aryFi As IO.FileInfo() = di.GetFiles("*.st")
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                lstNamen.Items.Add(fi.Name.Substring(0, Len(fi.Name) - 3))
            Next
        Catch ex As Exception
            ' A missing or unreadable highscore folder only writes to the console and leaves the
            ' list empty.
            Console.WriteLine("The process failed: {0}", ex.ToString())
        End Try
    End Sub
    Sub LadeText()
        'Läd einen Übungstext in die Textbox des Lehrerformulars
        Dim strTextPfad As String = ""
        ' The fixed folder is checked second, so when the same group/text exists in both folders
        ' the fixed copy wins.
        If IO.File.Exists(gblTextePfad & cmbÜbungstextgruppe.Text & gblSla & gblLstÜbungstext & ".txt") = True Then strTextPfad = gblTextePfad & cmbÜbungstextgruppe.Text & gblSla & gblLstÜbungstext & ".txt"
        If IO.File.Exists(gblTextePfadFix & cmbÜbungstextgruppe.Text & gblSla & gblLstÜbungstext & ".txt") = True Then strTextPfad = gblTextePfadFix & cmbÜbungstextgruppe.Text & gblSla & gblLstÜbungstext & ".txt"
        ' With no grouped file found, it falls back to a text lying directly in gblTextePfad; if
        ' that is missing too, nothing is loaded and txtÜbungstext keeps its old content.
        If strTextPfad = "" Then
            If IO.File.Exists(gblTextePfad & gblLstÜbungstext & ".txt") = True Then strTextPfad = gblTextePfad & gblLstÜbungstext & ".txt"
            If strTextPfad = "" Then Exit Sub
        End If

        If IO.File.Exists(strTextPfad) = True Then
            'Instr prüft ob der Übungstext schon in einer Übungstextgruppe gespeichert wurde. Wenn ja, läd er die Gruppe, wenn nein, lädt er "". 
            If InStr(Replace(strTextPfad, gblTextePfad, ""), gblSla) = 0 Then gblÜbungstextgruppe = "" Else gblÜbungstextgruppe = cmbÜbungstextgruppe.Text
            gblLstÜbungstextPfad = strTextPfad
            ' Encoding.Default reads the file with the system ANSI code page rather than UTF-8.
            Dim objReader As New StreamReader(strTextPfad, System.Text.Encoding.Default)
            txtÜbungstext.Text = objReader.ReadToEnd()
            objReader.Close()
        End If
    End Sub

    Sub LadeÜbungstextGruppen()
        'suche in Übungstexte und Übungstexte Fix nach Schreibverzeichnissen (Ordner). Hier kann der Lehrer seine Übungstextgruppen erstellen. 
        Dim aktauswahl = cmbÜbungstextgruppe.Text
        cmbÜbungstextgruppe.Items.Clear()
        ' Each folder has its own Try, so a missing fixed folder does not stop the groups of the
        ' normal folder from being listed; a name found in both folders is added twice.
        Try
            Dim diGruppe As System.IO.DirectoryInfo
            Dim diOrdner As System.IO.DirectoryInfo
            diOrdner = New IO.DirectoryInfo(gblTextePfadFix)
            Dim aryGruppen As IO.DirectoryInfo() = diOrdner.GetDirectories("*")
            For Each diGruppe In aryGruppen
                cmbÜbungstextgruppe.Items.Add(diGruppe.Name)
                cmbÜbungstextgruppe.Text = gblÜbungstextgruppe
            Next
        Catch ex As Exception
            Console.WriteLine("The process failed: {0}", ex.ToString())
        End Try
        Try
            Dim diGruppe As System.IO.DirectoryInfo
            Dim diOrdner As System.IO.DirectoryInfo
            diOrdner = New IO.DirectoryInfo(gblTextePfad)

            Dim aryGruppen As IO.DirectoryInfo() = diOrdner.GetDirectories("*")

            For Each diGruppe In aryGruppen
                cmbÜbungstextgruppe.Items.Add(diGruppe.Name)

                cmbÜbungstextgruppe.Text = gblÜbungstextgruppe
            Next
            'hier wird die vorherige Auswahl wieder in den Focus gesetzt
            If aktauswahl <> "" Then cmbÜbungstextgruppe.Text = aktauswahl
        Catch ex As Exception
            Console.WriteLine("The process failed: {0}", ex.ToString())
        End Try
        '-----------------------------------------------------------------------
    End Sub
    Sub LadeÜbungstexte()
        'Der Code sucht nach Textedateien in den Ordnern "Übungstexte" und "Übungstexe Fix". Hat man eine Übungstextgruppe
        'ausgewählt, so ladet er die Texte in der Gruppe aus (Ordner). Hat man keine Gruppe ausgewählt, so wird die Auswahl
        'der Einzelnen Textdateien und Ordner mit der Auswahl der gesamten Ordner addiert. 
        Dim strUebungsOrdner As String = ""
        ' The fixed folder is tested last and so wins when both contain the group. With an empty
        ' combo text both tests check the base folders themselves. When neither exists, the method
        ' exits before Clear, so the list keeps its old items.
        If IO.Directory.Exists(gblTextePfad & cmbÜbungstextgruppe.Text) = True Then strUebungsOrdner = gblTextePfad
        If IO.Directory.Exists(gblTextePfadFix & cmbÜbungstextgruppe.Text) = True Then strUebungsOrdner = gblTextePfadFix
        If strUebungsOrdner = "" Then Exit Sub
        Try
            Dim di As New IO.DirectoryInfo(strUebungsOrdner & gblSla & cmbÜbungstextgruppe.Text)
            lstÜbungstexte.Clear()

            lstÜbungstexte.LargeImageList = ImageList
            Dim aryFi As IO.FileInfo() = di.GetFiles("*.txt")
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                ' Image index 0 is the "FIX" picture and 1 the "UNI" picture, in the order
                ' ladeImageList adds them; texts from gblTextePfad get 1, texts from the fixed
                ' folder get 0.
                If strUebungsOrdner = gblTextePfad Then lstÜbungstexte.Items.Add(tRight(fi.Name, 4), 1) Else lstÜbungstexte.Items.Add(tRight(fi.Name, 4), 0)
            Next
            Dim diOrdner As System.IO.DirectoryInfo
            diOrdner = New IO.DirectoryInfo(gblTextePfad)

            ' Ungrouped texts lying directly in gblTextePfad are always appended after the group's
            ' texts, marked with image 1.
            Dim aryFiOrdner As IO.FileInfo() = diOrdner.GetFiles("*.txt")
            For Each fi In aryFiOrdner
                lstÜbungstexte.Items.Add(tRight(fi.Name, 4), 1)
            Next
        Catch ex As Exception
            Console.WriteLine("The process failed: {0}", ex.ToString())
        End Try
    End Sub

    Sub ladeImageList()
        'Läd die Thumbnails für den Lehrerder Listview. Der Pfad ergibt sich aus Wurzelverzeichnis - Bitmaps - Schema - listimage1.jpg / listimage2.jpg
        Dim Bild As Image = Image.FromFile(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "listimage1.jpg")
        ' Clearing first lets this run again without adding the keys "FIX" and "UNI" twice; the
        ' path is the application folder, then Bitmaps, then gblSchema.
        ImageList.Images.Clear()
        ImageList.Images.Add("FIX", Bild)
        Bild = Image.FromFile(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "listimage2.jpg")
        ImageList.Images.Add("UNI", Bild)
    End Sub
    Private Sub cmbÜbungstextgruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbÜbungstextgruppe.SelectedIndexChanged
        Call LadeÜbungstexte()
    End Sub
    Private Sub lstÜbungstexte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstÜbungstexte.Click
        ' The item text becomes the global text name, to which LadeText appends ".txt" to find the
        ' file.
        gblLstÜbungstext = lstÜbungstexte.SelectedItems(0).Text
        txtAktuellerTextName.Text = gblLstÜbungstext
        Call LadeText()
    End Sub

    Private Sub cmdZuruck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZuruck.Click
        ' Returning True means deletion failed; the window then stays open, matching Me_Closing.
        If StopSLMode() = True Then Exit Sub
        Close()
    End Sub
    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        Call StopSLMode()
        cmdStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns True only when deleting the handover file throws, after showing an error; a missing
    ''' file counts as success and returns False.
    ''' </summary>
    Function StopSLMode()
        'löscht die Übergabdatei und gibt false oder true als ergebnis zurück
        Try
            If IO.File.Exists(gblSLModePfad) = True Then IO.File.Delete(gblSLModePfad)
        Catch ex As Exception
            MsgBox(gwC("txtDelSLC"), MsgBoxStyle.Critical, gwC("txtFehler"))
            Return True
        End Try
        Return False
    End Function

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        'Jetzt werden die Werte an den Schülermodus weitergegegeben. Hierbei wird der ReadSetting übersprungen, da die Werte direkt
        'vom Lehrermodus an den Schülermodus gegeben werden.
        cmdStop.Enabled = True
        ' All values go into a ".tmp" file first and are copied over the handover file at the end,
        ' so the handover file is replaced in one step rather than filled key by key.
        WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Group", cmbÜbungstextgruppe.Text)
        WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Text", txtAktuellerTextName.Text)
        ' Every branch writes the same key "Übung", so only a checked button leaves a value; with
        ' none checked the key is not written.
        If radTTRFI.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "TTRFI")
        If radTTRFA.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "TTRFA")
        If radTTRWE.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "TTRWE")
        If radTTRGE.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "TTRGE")
        If radMTSWE.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "MTSWE")
        If radMTLFI.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "MTLFI")
        If radMTLFA.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "MTLFA")
        If radMTSFA.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "MTSFA")
        If radMTSGE.Checked = True Then WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Übung", "MTSGE")
        WriteSettings(gblSLModePfad & ".tmp", "SLMode", "Mix", chkMixText.Checked)
        Try
            ' Overwrite is True so a handover file from an earlier start is replaced; if copying
            ' or deleting fails, an error message is shown and cmdStop stays enabled.
            IO.File.Copy(gblSLModePfad & ".tmp", gblSLModePfad, True)
            IO.File.Delete(gblSLModePfad & ".tmp")
        Catch ex As Exception
            MsgBox(gwC("txtAktSLM"), MsgBoxStyle.Critical, gwC("txtFehler"))
        End Try
    End Sub

    Private Sub txtTexteditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTexteditor.Click
        ' Setting the default form instance to Nothing makes the next access create a new
        ' instance, so the editor opens without earlier state.
        TexteBearbeiten = Nothing
        TexteBearbeiten.ShowDialog()
        ' The editor can add or change groups and texts, so both lists are reloaded after the
        ' dialog closes.
        Call LadeÜbungstextGruppen()
        Call LadeÜbungstexte()
    End Sub

    Function gwF(ByVal strWord As String)
        'Holt sich aus dem strWords die  sprachlich angepassten Worte für die zur Laufzeit generierten Objekte / Forms / Controls
        gwF = GetWord(strWord, strWordsStringForm)
    End Function
    Function gwC(ByVal strWord As String)
        'Holt sich aus dem strWords String die Wörter, welche für Meldungen im Code etc. entsprechend eingsetzt werden sollen
        gwC = GetWord(strWord, strWordsStringCode)
    End Function

    ''' <summary>
    ''' Rebuilds the name list so that highscore files created since loading also appear.
    ''' </summary>
    Private Sub cmdAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAktualisieren.Click
        Call ladeNamen()
    End Sub

    Private Sub cmdErgebnisse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErgebnisse.Click
        ' Without a selected name the statistics window would get an empty name, so the user is
        ' told to choose one first.
        If lstNamen.Text = "" Then
            MsgBox(gwC("txtNamenAuswählen"), MsgBoxStyle.Information, gwC("txtErgebnisse"))
            Exit Sub
        End If

        Statistik = Nothing
        Statistik.strName = lstNamen.Text
        Statistik.ShowDialog()
    End Sub

    Private Sub cmdErgebnisseAktuellerText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErgebnisseAktuellerText.Click
        Statistik = Nothing
        ' Highscore files are named group, dot, text, ".Highscore"; e.g. group "Klasse5" and text
        ' "Brief" look for "Klasse5.Brief.Highscore" and pass "Klasse5" & gblSla & "Brief".
        If IO.File.Exists(gblHighscorePfad & cmbÜbungstextgruppe.Text & "." & txtAktuellerTextName.Text & ".Highscore") = True Then Statistik.strName = cmbÜbungstextgruppe.Text & gblSla & txtAktuellerTextName.Text
        ' The ungrouped file (leading dot, empty group) is tested second and wins if both exist;
        ' when neither exists, strName is not set by this method.
        If IO.File.Exists(gblHighscorePfad & "." & txtAktuellerTextName.Text & ".Highscore") = True Then Statistik.strName = gblSla & txtAktuellerTextName.Text
        Statistik.ShowDialog()
    End Sub

    Private Sub lstNamen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNamen.SelectedIndexChanged
        ' The results button becomes usable only after a name has been chosen in the list.
        cmdErgebnisse.Enabled = True
    End Sub
End Class
