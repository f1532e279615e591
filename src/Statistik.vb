' Shows a user's typing results in a list box, then lets the user print it, export it as a
' semicolon-separated file or delete the underlying results file. On load the form reads its words
' from two language strings, and everything else looks words up in them through gwF and gwC. If
' the user's .st file exists, each record becomes one fixed-width row, followed by a legend.
' Otherwise the .Highscore file is read, listing the best entry per exercise category and then
' each user's scores. The path of whichever file was shown is kept in strErgebnisFile so that the
' delete button removes exactly that file.
Imports System.Drawing.Printing
Imports System.IO
Imports Zehnfingertrainer.Deklarationen
Imports System.Text

Public Class Statistik

    Private strWordsStringForm As String
    Private strWordsStringCode As String
    Public strName As String 'Wird übergeben
    ''' <summary>
    ''' Path of the file the list was built from; it stays empty when neither file exists, in which
    ''' case the form closes during load.
    ''' </summary>
    Private strErgebnisFile = ""

    Private Sub Statistik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Sprache einstellen
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form") 'Beinhaltet alle Worte für die Form
        ' Both word strings must be loaded before any gwF or gwC call, because every caption and
        ' list text below is looked up in them.
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code") 'Beinhaltet alle Worte für den Code 

        Me.Text = gwF(Me.Name) 'Beschriftung der Form, siehe Funktion
        lblTitel.Text = gwF(lblTitel.Name) 'Beschriftung des Titels, siehe Funktion
        cmdExport.Text = gwF(cmdExport.Name) 'Beschriftung des Tasters, siehe Funktion
        cmdDrucken.Text = gwF(cmdDrucken.Name) 'Beschriftung des Tasters, siehe Funktion
        cmdOK.Text = gwF(cmdOK.Name) 'Beschriftung des Tasters, siehe Funktion

        cmdErgebnisseLoeschen.Text = gwF(cmdErgebnisseLoeschen.Name) 'Beschriftung des Tasters, siehe Funktion

        ' The single-line Dim makes only Eintrag a String; gelesen, strFile and strHighscoreFile
        ' are untyped, and gelesen receives the array from Split.
        Dim gelesen(), strFile, strHighscoreFile, Eintrag As String

        Eintrag = ""
        strFile = ""
        strHighscoreFile = ""
        strFile = gblHighscorePfad & strName & ".st" 'Statistik-Datei
        ' The best-marks file name is derived from the same strName, with every occurrence of
        ' gblSla replaced by a dot, so it differs from the .st name.
        strHighscoreFile = gblHighscorePfad & Replace(strName, gblSla, ".") & ".Highscore" 'Bestmarken-Datei
        lblTitel.Text = strName & gwC("txtsErgebnisse") 'Name übernehmen

        'Das ist meine Ergebnisdatei. Sie enthält alle bisherigen Ergebnisse.
        'Das Format ist: Name;Tag;Uhrzeit;Schwierigkeitslevel;Übungsart;Zeichen;Zeit;Fehler;Geschwindigkeit;Score;
        If IO.File.Exists(strFile) Then 'Die Ergebnisdatei existiert, es handet sich um die *.st Datei
            ' In this branch the delete button keeps its designer state; the admin check further
            ' down applies only when there is no .st file.
            strErgebnisFile = strFile 'Zum Löschen der Ergebnisse

            'Überschrift eintragen mit entsprechenden Unterstreichungen
            lstStatistik.Items.Add(gwC("txtUeberschrift"))
            lstStatistik.Items.Add(gwC("txtUnterstreichen"))

            'Alle Einträge in das Listfeld kopieren
            Dim objReader As New IO.StreamReader(strFile, System.Text.Encoding.Default) 'Einlesen des Quelltextes
            Do While Not objReader.EndOfStream = True
                Eintrag = objReader.ReadLine()

                gelesen = Split(Eintrag, ";")
                ' Field 1 is skipped, and fields 0 and 2 to 7 are joined with " | ". Each padded
                ' field is padded with spaces and cut to a fixed width so the columns line up. For
                ' example, a level of "3" becomes "3    " at width 5, and a 40-character field 2
                ' is cut to 38. A line with fewer than eight semicolon fields raises an index
                ' error here.
                Eintrag = gelesen(0) & " | " & (gelesen(2) & Space(38)).Substring(0, 38) & " | " & (gelesen(3) & Space(5)).Substring(0, 5) & " | " & (gelesen(4) & Space(8)).Substring(0, 8) & " | " & (gelesen(5) & Space(4)).Substring(0, 4) & " | " & (gelesen(6) & Space(4)).Substring(0, 4) & " | " & (gelesen(7) & Space(4)).Substring(0, 4)
                lstStatistik.Items.Add(Eintrag)
            Loop
            ' The reader is closed only after the loop, so the file stays open while all rows are
            ' added.
            objReader.Close()

            lstStatistik.Items.Add(" ")
            lstStatistik.Items.Add(gwC("txtLegende"))
            lstStatistik.Items.Add(gwC("txtTTRFI"))
            lstStatistik.Items.Add(gwC("txtTTRFA"))
            lstStatistik.Items.Add(gwC("txtTTRWE"))
            lstStatistik.Items.Add(gwC("txtTTRGE"))
            lstStatistik.Items.Add(gwC("txtMTLFI"))
            lstStatistik.Items.Add(gwC("txtMTLFA"))
            lstStatistik.Items.Add(gwC("txtMTSFA"))
            lstStatistik.Items.Add(gwC("txtMTSWE"))
            lstStatistik.Items.Add(gwC("txtMTSGE"))
            lstStatistik.Items.Add(" ")
            lstStatistik.Items.Add(" ")
            lstStatistik.Items.Add(gwC("txtApM"))
        Else
            'Wenn es nicht der Admin ist keine Ergebnisse löschen
            If UCase(Main.lxtMeinName.Text) <> "ADMIN" Then cmdErgebnisseLoeschen.Enabled = False

            If IO.File.Exists(strHighscoreFile) Then 'Die Ergebnisdatei existiert
                strErgebnisFile = strHighscoreFile 'Zum Löschen der Ergebnisse

                'Überschrift eintragen mit entsprechenden Unterstreichungen
                lstStatistik.Items.Add(gwC("txtBestmarkenUebungen"))
                ' The underline text is cut to the heading's length so the underline ends under
                ' the heading's last character.
                lstStatistik.Items.Add(Mid(gwC("txtUnterstreichen"), 1, Len(gwC("txtBestmarkenUebungen"))))

                'Beste Ergebnisse eintragen
                'TTRFIL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "TTRFI", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    ' The label is padded to 37 characters before the score is appended, then the
                    ' whole line is padded or cut to 43. A score of "250" gives 40 characters
                    ' padded to 43, and a score longer than six characters would be cut.
                    Eintrag = Mid(gwC("txtTTRFIL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "TTRFI", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'TTRFAL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "TTRFA", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtTTRFAL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "TTRFA", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'TTRWEL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "TTRWE", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtTTRWEL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "TTRWE", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'TTRGEL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "TTRGE", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtTTRGEL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "TTRGE", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'MTLFIL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "MTLFI", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtMTLFIL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "MTLFI", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'MTLFAL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "MTLFA", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtMTLFAL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "MTLFA", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'MTSFAL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "MTSFA", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtMTSFAL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "MTSFA", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'MTSWEL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "MTSWE", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtMTSWEL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "MTSWE", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                'MTSGEL - Punkte
                Eintrag = ReadSettings(strHighscoreFile, "MTSGE", "User", "")
                If Eintrag <> "" Then
                    lstStatistik.Items.Add("[" & Eintrag & "]")
                    Eintrag = Mid(gwC("txtMTSGEL") & " " & Space(37), 1, 37) & ReadSettings(strHighscoreFile, "MTSGE", "Score", "")
                    Eintrag = Mid(Eintrag & Space(43), 1, 43) & " " & gwC("txtPunkte")
                    lstStatistik.Items.Add("  " & Eintrag)
                End If

                ' The same User/Score layout repeats for all nine category keys; adding a category
                ' needs a block like the ones above and its key in the filter below.
                lstStatistik.Items.Add(" ")
                lstStatistik.Items.Add(" ")

                'Alle Einträge in das Listfeld kopieren
                Dim objReader As New IO.StreamReader(strHighscoreFile, System.Text.Encoding.Default) 'Einlesen des Quelltextes

                'Überschrift eintragen mit entsprechenden Unterstreichungen
                lstStatistik.Items.Add(gwC("txtBestmarkenUser"))
                ' The reader is opened before these headings are added but only read afterwards,
                ' in the loop.
                lstStatistik.Items.Add(Mid(gwC("txtUnterstreichen"), 1, Len(gwC("txtBestmarkenUser"))))

                Do While Not objReader.EndOfStream = True
                    Eintrag = objReader.ReadLine()

                    ' This skips the nine category section headers and their Score= and User=
                    ' lines, which were already shown above. What remains are the per-user section
                    ' headers and lines of the form KEY=value.
                    If Eintrag <> "[TTRFI]" And Eintrag <> "[TTRFA]" And Eintrag <> "[TTRWE]" And Eintrag <> "[TTRGE]" And Eintrag <> "[MTLFI]" And Eintrag <> "[MTLFA]" And Eintrag <> "[MTSFA]" And Eintrag <> "[MTSWE]" And Eintrag <> "[MTSGE]" And Mid(Eintrag, 1, 6) <> "Score=" And Mid(Eintrag, 1, 5) <> "User=" Then
                        ' Each key prefix is replaced by its label padded to 37 characters, so
                        ' values line up in the same column as the category best entries.
                        Eintrag = Replace(Eintrag, "TTRFI=", Mid(gwC("txtTTRFIL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "TTRFA=", Mid(gwC("txtTTRFAL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "TTRWE=", Mid(gwC("txtTTRWEL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "TTRGE=", Mid(gwC("txtTTRGEL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "MTLFI=", Mid(gwC("txtMTLFIL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "MTLFA=", Mid(gwC("txtMTLFAL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "MTSFA=", Mid(gwC("txtMTSFAL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "MTSWE=", Mid(gwC("txtMTSWEL") & ": " & Space(37), 1, 37))
                        Eintrag = Replace(Eintrag, "MTSGE=", Mid(gwC("txtMTSGEL") & ": " & Space(37), 1, 37))
                        ' Lines starting with "[" are per-user section headers and are shown
                        ' unpadded. An empty line in the file would make Substring raise an
                        ' exception here.
                        If Eintrag.Substring(0, 1) = "[" Then 'Wenn es sich um den User handelt
                            lstStatistik.Items.Add(Eintrag & " ")
                        Else
                            ' Score lines get the same 43-character width as the category best
                            ' entries, followed by the points word.
                            Eintrag = Mid(Eintrag & Space(43), 1, 43)
                            lstStatistik.Items.Add("  " & Eintrag & " " & gwC("txtPunkte"))
                        End If
                    End If
                Loop
                objReader.Close()
            Else 'Datei existiert nicht (*.Highscore)
                MsgBox(gwC("txtKeineErgebnisse"), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, gwC("txtErgebnisse"))
                ' Closing from inside the load handler means the form never shows when there are
                ' no results.
                Call Me.Close()
            End If
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call Me.Close()
    End Sub

    Private Sub cmdDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDrucken.Click
        Dim prtDialog As New PrintDialog()

        ' With an empty list there is nothing to print, so no dialog is shown.
        If lstStatistik.Items.Count = 0 Then Exit Sub

        If prtDialog.ShowDialog() = DialogResult.OK Then
            PrintDocument.PrinterSettings = prtDialog.PrinterSettings
            ' Print raises PrintPage once per page until that handler sets HasMorePages to False.
            PrintDocument.Print()
        End If
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' Static keeps the character offset across the PrintPage calls of one print job, so each
        ' page continues where the previous one stopped.
        Static intCurrentChar As Integer
        Dim intPrintHeight As Integer
        Dim intPrintWidth As Integer
        Dim numLinesFitted As Integer
        Dim numCharsFitted As Integer
        Dim leftMargin As Integer
        Dim topMargin As Integer
        Dim rectPrintingArea As RectangleF
        Dim fmt As StringFormat
        Dim fntPrint As Font
        Dim intLoop As Integer

        ' The text is rebuilt identically on every page from the title, today's date and all list
        ' items. The offset therefore always refers to the same string.
        Dim prtString As String = lblTitel.Text & " " & Format(Now(), "dd.MM.yyyy") & vbCrLf & vbCrLf & vbCrLf


        For intLoop = 0 To lstStatistik.Items.Count - 1
            prtString = prtString & lstStatistik.Items.Item(intLoop) & vbCrLf
        Next

        'Berechnung der Textgrösse
        fntPrint = lstStatistik.Font
        With PrintDocument.DefaultPageSettings
            ' These margins are in hundredths of an inch, the PrintDocument page unit.
            .Margins.Left = 15
            .Margins.Top = 50
            .Margins.Right = 15
            .Margins.Bottom = 50

            'Breite und Höhe inkl. Ränder
            intPrintHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            intPrintWidth = .PaperSize.Width - .Margins.Left - .Margins.Right

            'die oberen und linken Papierränder
            leftMargin = .Margins.Left
            topMargin = .Margins.Top
        End With

        'Rechteck des Textes
        If PrintDocument.DefaultPageSettings.Landscape Then
            'Höhe und Breite vertauschen
            intLoop = intPrintHeight
            ' Paper size is given in portrait orientation, so in landscape mode height and width
            ' are swapped to get the usable area.
            intPrintHeight = intPrintWidth
            intPrintWidth = intLoop
        End If

        'Anzahl der Zeilen
        numLinesFitted = intPrintHeight / fntPrint.Height

        ' The drawing rectangle begins at the left and top margins and has the usable size
        ' computed above.
        rectPrintingArea = New RectangleF(leftMargin, topMargin, intPrintWidth, intPrintHeight)

        'Format zum Aufbrechen der Zeilen
        fmt = New StringFormat(StringFormatFlags.LineLimit)

        'Wieviel passt in das Rechteck
        e.Graphics.MeasureString(Mid(prtString, intCurrentChar + 1), fntPrint, New SizeF(intPrintWidth, intPrintHeight), fmt, numCharsFitted, numLinesFitted)

        'Text zeichnen.
        e.Graphics.DrawString(Mid(prtString, intCurrentChar + 1), fntPrint, Brushes.Black, rectPrintingArea, fmt)

        'Merken, wo die nächste Seite beginnen muss
        intCurrentChar += numCharsFitted

        ' Example: with 5000 characters and 3200 fitting on page one, the offset becomes 3200 and
        ' another page follows. That page starts at character 3201, fits the remaining 1800 and
        ' reaches 5000. Printing then stops and the offset resets to 0 for the next job.
        If intCurrentChar < Len(prtString) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            intCurrentChar = 0
        End If
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        'Export in eine *.csv - Datei
        Dim prtString As String = ""
        Dim intLoop As Integer
        Dim strSaveFileName As String
        Dim fs As System.IO.StreamWriter

        ' The export uses the list exactly as displayed, whichever of the two views was loaded.
        For intLoop = 0 To lstStatistik.Items.Count - 1
            prtString = prtString & lstStatistik.Items.Item(intLoop) & vbCrLf
        Next

        strSaveFileName = ""
        ' The suggested name comes from the main form's name box, not from strName.
        SaveFileDialog.FileName = Main.lxtMeinName.Text & ".csv"
        SaveFileDialog.DefaultExt = "csv"
        SaveFileDialog.Filter = gwC("txtCSVFiles") & " (*.csv)|*.csv"
        If SaveFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub 'Abgebrochen
        strSaveFileName = SaveFileDialog.FileName

        ' This guards against an OK result that returns an empty file name.
        If strSaveFileName = "" Then 'Kein Dateiname, also raus
            Exit Sub
        End If

        'Datei schreiben/ändern/ersetzen
        Try
            ' False overwrites any existing file instead of appending to it.
            fs = New System.IO.StreamWriter(strSaveFileName, False, System.Text.Encoding.Default)
            ' The " | " column separators become semicolons, so each fixed-width column becomes a
            ' CSV field with its padding spaces kept.
            prtString = Replace(prtString, "|", ";")
            ' Only the full-length underline text is removed; the shortened underlines under the
            ' best-marks headings are not an exact match and stay in the file.
            prtString = Replace(prtString, gwC("txtUnterstreichen"), "")
            fs.Write(prtString)
            fs.Close()
        Catch ex As Exception
            MsgBox(gwC("txtDieDatei") & " '" & strSaveFileName & "' " & gwC("txtKannNicht") & vbCrLf & gwC("txtCheckFileRO"), MsgBoxStyle.Critical, gwC("txtSpeicherfehler"))
        End Try
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns Object; it looks strWord up in the form word string loaded
    ''' during Load.
    ''' </summary>
    Function gwF(ByVal strWord As String)
        'gwF = Get Word Form. Gets Words for the Form
        gwF = GetWord(strWord, strWordsStringForm)
    End Function

    ''' <summary>
    ''' Same lookup as gwF, but in the word string for texts used by the code.
    ''' </summary>
    Function gwC(ByVal strWord As String)
        'gwC = Get Word Code. Gets Words for the Code
        gwC = GetWord(strWord, strWordsStringCode)
    End Function

    ''' <summary>
    ''' Deletes only the file the current view was built from; an empty path makes File.Exists
    ''' false, so nothing is deleted.
    ''' </summary>
    Private Sub cmdErgebnisseLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErgebnisseLoeschen.Click
        If MsgBox(gwC("txtFileWirklichLoeschen"), MsgBoxStyle.YesNo, gwC("txtLoeschen")) = MsgBoxResult.Yes Then
            Try
                'Löscht die Datei
                If System.IO.File.Exists(strErgebnisFile) = True Then
                    ' The form is then closed rather than refreshed, so a reopened statistics form
                    ' reads the files again.
                    System.IO.File.Delete(strErgebnisFile)
                End If

                'Resetet die Statistik- bzw. Bestmarkenseite
                Call Me.Close()
            Catch ex As Exception
                MsgBox(gwC("txtFehlerBeimLoeschen") & " '" & strErgebnisFile & "' " & vbCrLf & gwC("txtCheckFileRO"), MsgBoxStyle.Critical, gwC("txtFehler"))
            End Try
        End If 'Abbruch
    End Sub
End Class
