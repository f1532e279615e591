''' <summary>
''' Holds the state that the program's forms share, such as paths, settings, the current exercise
''' and the on-screen keyboard keys, along with the helpers they use. INI access reads and rewrites
''' whole files line by line. Language texts are loaded once as a whole file and then looked up word
''' by word with GetWord. LoadChar2Color has to run after gblMyApplicationDirectoryPath is set and
''' before any call to GetColor, because GetColor only reads the map that LoadChar2Color fills.
''' FingerColor then turns the colour names in that map into screen colours.
''' </summary>
Public Module Deklarationen
    '-------------------------------------------------------------------------------------
    ' Pfade und Dateien
    Public gblSla As String = "\"
    ''' <summary>
    ''' Program folder without a trailing separator: LoadLanguageFile and LoadChar2Color append
    ''' gblSla and the rest of the path to it.
    ''' </summary>
    Public gblMyApplicationDirectoryPath As String = ""
    Public gblLangIniPath As String = ""
    Public gblTLDFile As String = ""
    Public glbLocalIniPfad As String = ""
    Public glbSessionIniPfad As String = ""
    Public gblTrainerIniPfad As String = ""
    Public gblTrainerIniIn As String = ""
    Public gblUpdateExePfad As String = ""
    ''' <summary>
    ''' Callers append file names directly, so this path carries its own trailing separator.
    ''' </summary>
    Public gblHighscorePfad As String = ""
    Public gblTextePfad As String = ""
    Public gblTextePfadFix As String = ""
    Public gblÜbungstexteIn As String = ""
    Public gblUserFilePfad As String = ""
    Public gblSLModePfad As String = ""
    Public gblLizenzdatPfad As String = ""
    Public glbBaseTexte As String = "Texte"
    Public gblBaseErgebnisse As String = "Ergebnisse"

    '-------------------------------------------------------------------------------------
    ' Sprache, Einstellungen (trainer.ini) und Lizenz
    Public gblLanguage As String = "de"
    Public gblSchema As String = "Tiere"
    Public gblVersion As String = ""
    Public gblFehlerPunkte As Integer = 25
    Public gblLine As Boolean = True
    Public gblLockCapsLock As Boolean
    ''' <summary>
    ''' Kept in the Base64 form that cryptStrg produces, not as typed.
    ''' </summary>
    Public gblAdminPass As String = ""
    Public gblNetzwerkbetrieb As Boolean
    Public gblUserCreateOnLogon As Boolean = True
    Public gblKannTexteErstellen As Boolean = True
    Public gblEnableOnlineUpdate As Boolean
    Public gblLizenzName As String = ""
    Public gblLizenzSchlüssel As String = ""
    Public gblLizenzAnzahl As String = "0"
    Public gblTestLizenzRestTage As Long
    Public gblAdminMode As Boolean
    Public gblBolPass As Boolean
    Public glbUserVerwaltungAktiv As Boolean
    Public gblDpiCorX As Double = 1
    Public gblDpiCorY As Double = 1

    '-------------------------------------------------------------------------------------
    ' Übung und Trainer
    Public gblÜbungstext As String = ""
    Public gblÜbungstextgruppe As String = ""
    Public gblLstÜbungstext As String = ""
    Public gblLstÜbungstextPfad As String = ""
    Public gblLstÜbung As String = ""
    Public gblNeuÜbung As String = ""
    Public gblNeuÜbungstext As String = ""
    Public gblNeuÜbungstextGruppe As String = ""
    Public gblNeuMixText As Boolean
    Public gblModus As String = ""
    Public gblShowKeyboard As String = "F"
    Public gblShapeOn As Boolean
    Public gblColorTextline As Boolean
    Public gblFiguren As String = ""
    Public gblResultText As String = ""
    Public gblFehler As Integer
    Public gblKeyCount As Integer
    ''' <summary>
    ''' Index into objKeyArray of the key that types the character due, set by
    ''' clTextLine.MarkiereTaste; it is 0 when no key has that character or the line is finished.
    ''' </summary>
    Public gblCurKey As Integer
    Public gblShapeWidth As Integer = 4
    ''' <summary>
    ''' Characters that need shift or AltGr; MarkiereTaste searches these strings case-sensitively
    ''' to decide which modifier key to mark as well.
    ''' </summary>
    Public gblSwitchShift As String = ""
    Public gblSwitchAlt As String = ""
    ''' <summary>
    ''' These three hold objKeyArray indices of the left shift, right shift and AltGr keys.
    ''' </summary>
    Public gblSKeyL As Integer
    Public gblSKeyR As Integer
    Public gblAKey As Integer
    Public glbKeyBoradColor As Color = Color.Gainsboro
    ''' <summary>
    ''' Indices run from 0 to 255; MarkiereTaste scans 1 to gblKeyCount and skips empty slots.
    ''' </summary>
    Public objKeyArray(255) As clKey
    Public objPicFinger(10) As clPictureBox

    ' Punkte je Anschlag: Basis (gblTPB), Zeitfaktor (gblTPZ) mit der Mindestzeit gblMinTime in
    ' Sekunden, Zuschlag für Shift- und AltGr-Zeichen, Punkte je richtigem Finger im Maustrainer.
    Public gblTPB As Double = 1
    Public gblTPZ As Double = 1
    Public gblMinTime As Double = 0.5
    Public gblShPunkte As Integer = 2
    Public gblAlPunkte As Integer = 3
    Public gblmPunkte As Integer = 1

    '-------------------------------------------------------------------------------------
    ' Texte verschieben (TexteBearbeiten, moveForm, SaveAsForm)
    Public gblmoveText As String = ""
    Public gblMoveGroup As String = ""
    Public gblMovePath As String = ""

    ' Zeichen -> Fingerfarbe aus keymap.dat
    Private colChar2Color As New Dictionary(Of String, String)

    '-------------------------------------------------------------------------------------
    ' INI-Dateien: [Sektion] und Schlüssel=Wert, Namen ohne Beachtung der Groß-/Kleinschreibung
    Public Function ReadSettings(ByVal strFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        ' An empty path or a missing file gives the default.
        If strFile = "" OrElse Not IO.File.Exists(strFile) Then Return strDefault
        Dim bolInSection As Boolean = False
        For Each strLine As String In IO.File.ReadAllLines(strFile, Text.Encoding.Default)
            ' A header must start in the first column. Every header resets bolInSection, so a
            ' section name that appears twice is searched in both places, and the first matching
            ' key wins.
            If strLine.StartsWith("[") Then
                bolInSection = (String.Compare(strLine.Trim, "[" & strSection & "]", True) = 0)
            ElseIf bolInSection AndAlso InStr(strLine, "=") > 0 Then
                ' InStr is 1-based: for "Linie=false" it gives 6, so Substring(0, 5) is the key
                ' "Linie" and Substring(6) is the value "false". Nothing is trimmed, so in "Linie
                ' = x" the key is "Linie ".
                If String.Compare(strLine.Substring(0, InStr(strLine, "=") - 1), strKey, True) = 0 Then Return strLine.Substring(InStr(strLine, "="))
            End If
        Next
        Return strDefault
    End Function

    ''' <summary>
    ''' Rewrites the whole file. It either replaces the key's line in the first matching section,
    ''' inserts the key after that section's last key line, or appends a new section at the end. Any
    ''' exception, such as a missing folder, gives False.
    ''' </summary>
    Public Function WriteSettings(ByVal strFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strValue As String) As Boolean
        Try
            Dim lstLines As New List(Of String)
            If IO.File.Exists(strFile) Then lstLines.AddRange(IO.File.ReadAllLines(strFile, Text.Encoding.Default))
            Dim intSection As Integer = -1
            Dim intInsert As Integer = -1
            For i As Integer = 0 To lstLines.Count - 1
                If lstLines(i).StartsWith("[") Then
                    ' The next header ends the search, so only the first section with that name is
                    ' changed.
                    If intSection >= 0 Then Exit For
                    If String.Compare(lstLines(i).Trim, "[" & strSection & "]", True) = 0 Then intSection = i : intInsert = i + 1
                ElseIf intSection >= 0 AndAlso InStr(lstLines(i), "=") > 0 Then
                    If String.Compare(lstLines(i).Substring(0, InStr(lstLines(i), "=") - 1), strKey, True) = 0 Then
                        ' The line takes the key as passed, so asking for "LSTTEXT" turns
                        ' "lstText=alt" into "LSTTEXT=neu".
                        lstLines(i) = strKey & "=" & strValue
                        IO.File.WriteAllLines(strFile, lstLines.ToArray, Text.Encoding.Default)
                        Return True
                    End If
                    ' Moves the insertion point past each key line of the section, so a new key
                    ' lands after the last key, before any blank lines or the next header.
                    intInsert = i + 1
                End If
            Next
            ' Section not found: the header and the key go to the end, and a new file starts with
            ' just these two lines.
            If intSection < 0 Then
                lstLines.Add("[" & strSection & "]")
                intInsert = lstLines.Count
            End If
            lstLines.Insert(intInsert, strKey & "=" & strValue)
            IO.File.WriteAllLines(strFile, lstLines.ToArray, Text.Encoding.Default)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    ' Sprachdateien Lang/<Sprache>/<Name>.txt mit Zeilen Wort=Text
    Public Function LoadLanguageFile(ByVal strLanguage As String, ByVal strName As String) As String
        ' With "de" and "Farbzuordungen-Form" this is the program folder
        ' \Lang\de\Farbzuordungen-Form.txt. A missing file gives "", and then every GetWord on it
        ' returns the word itself.
        Dim strFile As String = gblMyApplicationDirectoryPath & gblSla & "Lang" & gblSla & strLanguage & gblSla & strName & ".txt"
        If Not IO.File.Exists(strFile) Then Return ""
        Return IO.File.ReadAllText(strFile, Text.Encoding.UTF8)
    End Function

    Public Function GetWord(ByVal strWord As String, ByVal strText As String) As String
        ' strText & "" turns Nothing into an empty string. Splitting on LF and trimming CR handles
        ' both LF and CRLF files.
        For Each strLine As String In Split(strText & "", vbLf)
            ' The "=" in the prefix keeps "cmdOK" from matching a line "cmdOKAY=..."; the match is
            ' case-sensitive.
            If strLine.StartsWith(strWord & "=") Then Return strLine.Substring(strWord.Length + 1).TrimEnd(vbCr)
        Next
        ' An unknown word comes back unchanged, so a missing translation shows its key.
        Return strWord
    End Function

    '-------------------------------------------------------------------------------------
    ' Lizenzschlüssel XXX-XXX-XXX aus einem Text
    Public Function crypt(ByVal strText As String) As String
        ' 33 symbols: the alphabet without O, and the digits 2 to 9.
        Const strZeichen As String = "ABCDEFGHIJKLMNPQRSTUVWXYZ23456789"
        Dim bytHash() As Byte = System.Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(strText))
        Dim strKey As String = ""
        ' Nine hash bytes give nine symbols, with dashes before the fourth and the seventh. A byte
        ' of 40 gives 40 Mod 33 = 7, which is "H". The same text always yields the same key.
        For i As Integer = 0 To 8
            If i = 3 Or i = 6 Then strKey &= "-"
            strKey &= strZeichen.Substring(bytHash(i) Mod strZeichen.Length, 1)
        Next
        Return strKey
    End Function

    ' Admin-Kennwort speicherbar machen und zurückholen
    Public Function cryptStrg(ByVal strText As String) As String
        ' Reverses the text, then Base64-encodes its UTF-8 bytes; decryptStrg undoes both steps in
        ' the opposite order. An empty string stays empty.
        Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(StrReverse(strText)))
    End Function

    Public Function decryptStrg(ByVal strText As String) As String
        Return StrReverse(Text.Encoding.UTF8.GetString(Convert.FromBase64String(strText)))
    End Function

    '-------------------------------------------------------------------------------------
    ' Zeichenketten und Pfade
    Public Function RepBackSlash(ByVal strPfad As String) As String
        ' Repeats until no doubled separator is left: "a\\\b" becomes "a\\b" after one pass and
        ' "a\b" after the next.
        While InStr(strPfad, "\\") > 0 Or InStr(strPfad, "//") > 0
            strPfad = strPfad.Replace("\\", "\").Replace("//", "/")
        End While
        Return strPfad
    End Function

    Public Function tLeft(ByVal strText As String, ByVal intAnzahl As Integer) As String
        Return Left(strText, intAnzahl)
    End Function

    ''' <summary>
    ''' Cuts intAnzahl characters off the end, so tRight("Texte\", 1) gives "Texte"; a text no
    ''' longer than intAnzahl gives "".
    ''' </summary>
    Public Function tRight(ByVal strText As String, ByVal intAnzahl As Integer) As String
        If Len(strText) <= intAnzahl Then Return ""
        Return strText.Substring(0, strText.Length - intAnzahl)
    End Function

    '-------------------------------------------------------------------------------------
    ' Fingerfarben der Zeichen
    ' Die Zeichen einer Taste: Value ohne Umschalt-Codes, !TAB, !ENT und !SPC als Tab, Enter, Leerzeichen
    Public Function KeyChars(ByVal strValue As String) As String
        Select Case strValue
            Case "!TAB" : Return vbTab
            Case "!ENT" : Return vbCr
            Case "!SPC" : Return " "
        End Select
        ' Other "!" codes type no character, so they match nothing in MarkiereTaste and get no
        ' colour.
        If strValue.StartsWith("!") Then Return ""
        Return strValue
    End Function

    ''' <summary>
    ''' Each Value= line sets the characters of one key, and the next Color= line gives each of them
    ''' that colour. A later key with the same character overwrites it, and a Color= line with no
    ''' Value= before it assigns nothing.
    ''' </summary>
    Public Sub LoadChar2Color()
        Dim strValue As String = ""
        ' Cleared first so that a repeated call keeps nothing from an earlier map. Without
        ' keymap.dat the map stays empty and GetColor returns "" for everything.
        colChar2Color.Clear()
        Dim strFile As String = gblMyApplicationDirectoryPath & gblSla & "keymap.dat"
        If Not IO.File.Exists(strFile) Then Exit Sub
        For Each strLine As String In IO.File.ReadAllLines(strFile)
            If strLine.StartsWith("Value=") Then strValue = KeyChars(strLine.Substring(6))
            If strLine.StartsWith("Color=") Then
                For Each chrZeichen As Char In strValue
                    colChar2Color(chrZeichen) = strLine.Substring(6)
                Next
                strValue = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only single-character strings can match; an empty or longer string, or an unmapped
    ''' character, gives "".
    ''' </summary>
    Public Function GetColor(ByVal strZeichen As String) As String
        If colChar2Color.ContainsKey(strZeichen) Then Return colChar2Color(strZeichen)
        Return ""
    End Function

    ' Die Farbe, in der ein Finger gezeigt wird: "Gray" erscheint wie im Hauptmenü rot
    Public Function FingerColor(ByVal strFarbe As String) As Color
        Select Case strFarbe
            Case "Blue" : Return Color.Blue
            Case "Green" : Return Color.Green
            Case "Yellow" : Return Color.Yellow
            Case "Gray" : Return Color.Red
            Case "Pink" : Return Color.Pink
        End Select
        ' An empty or unknown name, which is what GetColor returns for unmapped characters, shows
        ' as black.
        Return Color.Black
    End Function
End Module
