' Shows the start and licence window, and while it loads it works out every path and setting the
' rest of the program reads from shared globals. These include the path separator, the application
' folder, the language files, where trainer.ini lives, and the results, texts, user and licence
' files. Load must finish before anything else, because the labels and StartTrainer rely on the
' globals it fills. A short timer countdown then calls StartTrainer, which checks the licence key,
' enforces the trial period through tld.dat and opens the logon window. Translated words come from
' two language strings loaded in Load: gwF reads form captions and gwC reads code texts.
Imports System.IO
Imports System.Drawing.Bitmap
Imports Zehnfingertrainer.Deklarationen
Public Class StartLogo
    ''' <summary>
    ''' Countdown read by Timer_Tick. Starting at 1, the first tick only lowers it to 0, and the
    ''' second tick runs StartTrainer.
    ''' </summary>
    Dim timContdown As Integer = 1
    ''' <summary>
    ''' Only the first Load forces the 750 by 400 size; the flag is cleared right after.
    ''' </summary>
    Dim bolFirstStart As Boolean = True
    ''' <summary>
    ''' Language data for captions, read by gwF; it must be loaded before the first gwF call.
    ''' </summary>
    Dim strWordsStringForm As String
    ''' <summary>
    ''' Language data for code texts, read by gwC; it is loaded together with the form data.
    ''' </summary>
    Dim strWordsStringCode As String
    ''' <summary>
    ''' Starts True. StartTrainer ends the whole application if it is still True after the register
    ''' dialog closes.
    ''' </summary>
    Public bolAbortRegister As Boolean = True
    Private Sub StartLogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---------------Geometrie
        Dim grafik As Graphics = Me.CreateGraphics


        ' Centres the window horizontally on the primary screen only; the vertical position is
        ' left as designed.
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
        '------------------------Verzeichnisse untersuchen
        If InStr(My.Application.Info.DirectoryPath, ":") > 0 Then
            gblSla = "\"
        Else
            gblSla = "/"
        End If
        ' Trial start file in common application data, read and written by StartTrainer.
        gblTLDFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "tld.dat"
        ' network.ini next to the program may name a shared application folder. If that folder
        ' does not exist, the program folder is used and the ini's attributes are reset; errors
        ' such as a missing network.ini are swallowed.
        gblMyApplicationDirectoryPath = ReadSettings(My.Application.Info.DirectoryPath & gblSla & "network.ini", "AppPath", "Path", "")
        Try
            If Not (System.IO.Directory.Exists(gblMyApplicationDirectoryPath)) Then
                gblMyApplicationDirectoryPath = My.Application.Info.DirectoryPath
                File.SetAttributes(gblMyApplicationDirectoryPath & gblSla & "network.ini", FileAttributes.Normal)
            End If
        Catch ex As Exception
        End Try


        ' The Bitmaps folder is required; without it the process ends at once with End.
        If Not (System.IO.Directory.Exists(gblMyApplicationDirectoryPath & gblSla & "Bitmaps")) Then
            MsgBox("Can not find the Directory " & gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & vbNewLine & "Can not start the application.", MsgBoxStyle.Information, "Error")
            End
        End If

        ' lang.ini under Lang sets the language, the default figure schema and the names of the
        ' texts and results folders, each with a default.
        gblLangIniPath = gblMyApplicationDirectoryPath & gblSla & "Lang" & gblSla & "lang.ini"
        gblLanguage = ReadSettings(gblLangIniPath, "Language", "Language", "de")
        gblSchema = ReadSettings(gblLangIniPath, "Language", "StandardSchema", "Tiere")
        glbBaseTexte = ReadSettings(gblLangIniPath, "Language", "Texte", "Texte")
        gblBaseErgebnisse = ReadSettings(gblLangIniPath, "Language", "Ergebnisse", "Ergebnisse")

        ' The form's name keys the sections, so captions and code texts come from separate "-Form"
        ' and "-Code" entries.
        strWordsStringForm = LoadLanguageFile(gblLanguage, Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Name & "-Code")
        Me.Text = gwF(Name)

        lblTitel.Text = gwF(lblTitel.Name)
        lblVersionUnten.Text = gwF(lblVersionUnten.Name)
        lblKontakt.Text = gwF(lblKontakt.Name)
        lblLizName.Text = gwF(lblLizName.Name)
        lblLizNummer.Text = gwF(lblLizNummer.Name)
        lblAnzahlLizenzen.Text = gwF(lblAnzahlLizenzen.Name)
        cmdZurück.Text = gwF(cmdZurück.Name)
        '----------------Local Path (Pfad zu den Highscores)
        Dim pfad As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        ' Creates the Trainer folder in common and in per-user application data; failures are
        ' ignored, so later writes there can fail.
        If Not (System.IO.Directory.Exists(pfad & gblSla & "ZALNETOR" & gblSla & "Trainer")) Then
            Try
                System.IO.Directory.CreateDirectory(pfad & gblSla & "ZALNETOR" & gblSla & "Trainer")
            Catch ex As Exception
            End Try
        End If
        pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Not (System.IO.Directory.Exists(pfad & gblSla & "ZALNETOR" & gblSla & "Trainer")) Then
            Try
                System.IO.Directory.CreateDirectory(pfad & gblSla & "ZALNETOR" & gblSla & "Trainer")
            Catch ex As Exception
            End Try
        End If
        glbLocalIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "local.ini"

        ' Default trainer.ini location. If the file is missing there, it is created with the
        ' translated "all" word as its location selector.
        gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
        If Not (System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini")) Then
            WriteSettings(gblTrainerIniPfad, "Config", "TrainerIniPfad", gwC("txtAll"))
        End If
        ' A trainer.ini in the application folder takes precedence over the common one.
        If System.IO.File.Exists(gblMyApplicationDirectoryPath & gblSla & "trainer.ini") Then
            gblTrainerIniPfad = gblMyApplicationDirectoryPath & gblSla & "trainer.ini"
        End If
        ' Reads the location selector from whichever trainer.ini was chosen above.
        gblTrainerIniIn = ReadSettings(gblTrainerIniPfad, "Config", "TrainerIniPfad", gwC("txtAll"))


        ' The stored value is compared with translated words. A custom location is the full path of
        ' its trainer.ini; a word written under another language is none and counts as all users.
        Select Case gblTrainerIniIn
            Case gwC("txtAll")
                gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
            Case gwC("txtMe")
                gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
            Case Else
                gblTrainerIniPfad = gblTrainerIniIn
                If Not gblTrainerIniIn.EndsWith("trainer.ini") Then gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
        End Select

        ' The update path is the folder that holds the chosen trainer.ini.
        gblUpdateExePfad = System.IO.Path.GetDirectoryName(gblTrainerIniPfad)
        ' Removes the separator plus "trainer.ini" (12 characters) and appends the results folder,
        ' e.g. "C:\Data\trainer.ini" gives "C:\Data\Ergebnisse\". The Select Case above ensures
        ' the path ends in trainer.ini.
        gblHighscorePfad = gblTrainerIniPfad.Substring(0, Len(gblTrainerIniPfad) - 12) & gblSla & gblBaseErgebnisse & gblSla
        If Not (System.IO.Directory.Exists(gblHighscorePfad)) Then
            Try
                System.IO.Directory.CreateDirectory(gblHighscorePfad)
            Catch ex As Exception
            End Try
        End If

        '---------Pfad bez. der Übungstexte
        gblÜbungstexteIn = ReadSettings(gblTrainerIniPfad, "Config", "TextePfad", gwC("txtProPC"))


        ' Same word comparison for the exercise texts folder; an empty value also counts as per
        ' PC.
        Select Case gblÜbungstexteIn
            Case (gwC("txtProPC"))
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case gwC("txtProBenutzer")
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case Is = ""
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case Else
                gblTextePfad = gblÜbungstexteIn
                ' A custom folder ends with a separator; a word of another language counts as per PC.
                If Not gblÜbungstexteIn.EndsWith(gblSla) Then gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
        End Select

        'Übungstexte anlegen
        If Not (System.IO.Directory.Exists(gblTextePfad)) Then
            ' The three subfolders named by translated words are made only when the texts folder
            ' is new, and the first failure skips the rest.
            Try
                System.IO.Directory.CreateDirectory(gblTextePfad)
                System.IO.Directory.CreateDirectory(gblTextePfad & gwC("txtEltern"))
                System.IO.Directory.CreateDirectory(gblTextePfad & gwC("txtLehrer"))
                System.IO.Directory.CreateDirectory(gblTextePfad & gwC("txtSchuler"))
            Catch ex As Exception
            End Try
        End If
        ' Cuts the results folder name plus separator, e.g. "C:\Data\Ergebnisse\" gives
        ' "C:\Data\local.ini".
        glbSessionIniPfad = gblHighscorePfad.Substring(0, Len(gblHighscorePfad) - Len(gblBaseErgebnisse) - 1) + "local.ini"
        gblUserFilePfad = gblTrainerIniPfad.Substring(0, Len(gblTrainerIniPfad) - 11) & "users.mem"
        ' Same cut as for local.ini, e.g. "C:\Data\slmode.ini".
        gblSLModePfad = gblHighscorePfad.Substring(0, Len(gblHighscorePfad) - Len(gblBaseErgebnisse) - 1) & "slmode.ini"
        ' Settings from trainer.ini; the schema falls back to the lang.ini default read earlier.
        gblSchema = ReadSettings(gblTrainerIniPfad, "Config", "FigurenSchema", gblSchema)
        gblFehlerPunkte = ReadSettings(gblTrainerIniPfad, "Config", "FehlerPunkte", "25")
        gblLine = ReadSettings(gblTrainerIniPfad, "Config", "Linie", "true")
        gblLockCapsLock = ReadSettings(gblTrainerIniPfad, "Config", "CapsLock", "false")
        gblAdminPass = ReadSettings(gblTrainerIniPfad, "Config", "AdminP", "")
        gblNetzwerkbetrieb = ReadSettings(gblTrainerIniPfad, "Config", "Netzwerk", False)
        gblUserCreateOnLogon = ReadSettings(gblTrainerIniPfad, "Config", "UserCreateOnLogon", "true")
        gblKannTexteErstellen = ReadSettings(gblTrainerIniPfad, "Config", "UserKannTexteErstellen", "true")

        ' Network mode stays on only when a trainer.ini exists in the application folder and the
        ' setting is true; otherwise it is forced off.
        If (File.Exists(gblMyApplicationDirectoryPath & gblSla & "trainer.ini") And gblNetzwerkbetrieb) Then
        Else
            gblNetzwerkbetrieb = False
        End If

        ' A lizenz.dat in the application folder is preferred over the common data copy.
        If File.Exists(gblMyApplicationDirectoryPath & gblSla & "lizenz.dat") Then
            gblLizenzdatPfad = gblMyApplicationDirectoryPath & gblSla & "lizenz.dat"
        Else
            gblLizenzdatPfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "lizenz.dat"
        End If
        gblTextePfadFix = gblMyApplicationDirectoryPath & gblSla & "Texte-Fix" & gblSla
        ' Must follow the line above, because getLizData reads from gblLizenzdatPfad.
        getLizData()
        gblEnableOnlineUpdate = ReadSettings(gblLizenzdatPfad, "Lizenz", "EnableOnlineUpdate", False)
        gblVersion = ReadSettings(gblMyApplicationDirectoryPath & gblSla & "version.dat", "Trainer", "Version", "3.00b")

        If bolFirstStart = True Then
            Me.Height = 400
            Me.Width = 750
        End If

        bolFirstStart = False

        lblVersion.Text = "Version " & gblVersion

        lblVersionUnten.Text = "Version: " & gblVersion

        lblName.Text = gblLizenzName
        lblSchlüssel.Text = gblLizenzSchlüssel
        ' A count above 100 marks a trial licence, so the label shows the translated trial text
        ' instead of the number.
        If gblLizenzAnzahl > 100 Then
            lblLizAnz.Text = gwC("txtTestLizenz")
        Else
            lblLizAnz.Text = gblLizenzAnzahl
        End If
        ' Scaling runs when the horizontal factor differs from 1; the vertical factor is not
        ' checked on its own.
        If Not (gblDpiCorX = 1) Then
            CorrDPI()
        End If
        ' Starts the countdown that leads to StartTrainer.
        Timer.Enabled = True
        ' Restacks the child windows; under Mono the top controls (Zurück, licence data) stay
        ' unpainted until their order is set once more.
        lblMail.BringToFront()

    End Sub
    ''' <summary>
    ''' Divides the size and position of each direct child control by the DPI factors, e.g. a width
    ''' of 100 at factor 1.25 becomes 80; nested controls are not touched. Fonts are then rebuilt at
    ''' lblVersionUnten's size divided by the vertical factor, stored as an Integer, so 8.25 / 1.25
    ''' = 6.6 becomes 7.
    ''' </summary>
    Sub CorrDPI()
        Dim schriftgr As Integer
        For i As Integer = 0 To (Me.Controls.Count - 1)
            Me.Controls(i).Width = (Me.Controls(i).Width / gblDpiCorX)
            Me.Controls(i).Height = (Me.Controls(i).Height / gblDpiCorY)
            Me.Controls(i).Top = (Me.Controls(i).Top / gblDpiCorY)
            Me.Controls(i).Left = (Me.Controls(i).Left / gblDpiCorX)
        Next i
        schriftgr = (lblVersionUnten.Font.Size / gblDpiCorY)
        lblVersionUnten.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Bold)
        lblKontakt.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Bold)
        lblLizName.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Bold)
        lblLizNummer.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Bold)
        lblAnzahlLizenzen.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Bold)

        lblMail.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Regular)
        lblName.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Regular)
        lblSchlüssel.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Regular)
        lblLizAnz.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Regular)
        lblVersion.Font = New Font("Microsoft Sans Serif", schriftgr, System.Drawing.FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Loads name, key and count from the licence file, with empty and 0 as defaults; StartTrainer
    ''' and the labels use these globals.
    ''' </summary>
    Sub getLizData()
        gblLizenzName = ReadSettings(gblLizenzdatPfad, "Lizenz", "Name", "")
        gblLizenzSchlüssel = ReadSettings(gblLizenzdatPfad, "Lizenz", "Schlüssel", "")
        gblLizenzAnzahl = ReadSettings(gblLizenzdatPfad, "Lizenz", "Lizenz", 0)
    End Sub
    ''' <summary>
    ''' A key is valid when crypt of the name joined with the count equals the trimmed stored key.
    ''' Counts above 100 are trials worth 31 days per unit above 100, counted from the date in
    ''' tld.dat. Example: count 103 gives 93 days; 100 days after the stored date leaves -7, and the
    ''' message reports 7 days expired.
    ''' </summary>
    Sub StartTrainer()
        Dim lDifferenz As Long
        Dim str_tld As String
        Dim strHeute As String
        If Deklarationen.crypt(gblLizenzName & gblLizenzAnzahl) = Trim(gblLizenzSchlüssel) Then ' Name und Lizenz zusammenfügen und mit crypt() verschlüsseln und mit dem Key vergleichen
            If gblLizenzAnzahl > 100 Then
                ' When tld.dat is missing, it is written with a fixed start date. Today is
                ' formatted in the same pattern, so CDate parses both dates the same way.
                If Not (System.IO.File.Exists(gblTLDFile)) Then WriteSettings(gblTLDFile, "TLD", "TLD", "01.01.2009")
                str_tld = ReadSettings(gblTLDFile, "TLD", "TLD", "")
                If Not (str_tld = "") Then
                    strHeute = Format(Now.Date, "dd.MM.yyyy")
                    lDifferenz = DateDiff("d", CDate(str_tld), CDate(strHeute))
                    gblTestLizenzRestTage = ((gblLizenzAnzahl - 100) * 31) - lDifferenz

                    ' Once LCK is TRUE it stays set, so the trial remains locked on later starts
                    ' even if the day count would allow it.
                    If (gblTestLizenzRestTage < 1) Or (ReadSettings(gblTLDFile, "TLD", "LCK", "FALSE") = "TRUE") Then
                        WriteSettings(gblTLDFile, "TLD", "LCK", "TRUE")
                        MsgBox(gwC("txtDieTestlizenzAbgelaufen") & " " & ((((gblLizenzAnzahl - 100) * 31) - lDifferenz) * -1 & " " & gwC("txtTagenAbgelaufen")), MsgBoxStyle.Information, gwC("txtTestLizenz"))
                        gblLizenzName = ""
                        gblLizenzAnzahl = 0
                        gblLizenzSchlüssel = ""
                        ' Clears the licence globals and shows the register dialog modally. If the
                        ' flag was cleared, execution falls through to the logon window.
                        register.ShowDialog()

                        If bolAbortRegister = True Then
                            End
                        End If
                    End If
                End If
            End If
            Anmeldung.Show()
        Else        ' Wenn der Key nicht passt
            gblLizenzName = ""
            gblLizenzAnzahl = 0
            gblLizenzSchlüssel = ""
            ' A key mismatch always leads to the register dialog before the logon window can open.
            register.ShowDialog()

            If bolAbortRegister = True Then
                End
            End If
            ' Remaining days are recalculated from the new count without the date difference, e.g.
            ' count 101 gives 31.
            gblTestLizenzRestTage = (((gblLizenzAnzahl) - 100) * 31)
            Anmeldung.Show()
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The timer is disabled before StartTrainer runs, so the modal register dialog cannot
        ' cause a second start.
        If timContdown = 0 Then
            Timer.Enabled = False
            StartTrainer()
        End If
        timContdown -= 1
    End Sub

    ''' <summary>
    ''' Only hides the window; it stays loaded and keeps its state.
    ''' </summary>
    Private Sub cmdZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZurück.Click
        Me.Visible = False
    End Sub
    ''' <summary>
    ''' Returns the translated caption from the form language data; the return value has no declared
    ''' type.
    ''' </summary>
    Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)

    End Function
    ''' <summary>
    ''' Returns the translated code text from the code language data loaded in Load.
    ''' </summary>
    Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick
        ' Disabled first, so the fade runs only once.
        timEinblenden.Enabled = False
        Dim f As Integer

        If Not (f = 100) Then
            ' Raises opacity from 0 to 1 in steps of 0.1 with a 10 ms pause each. This blocks the
            ' UI thread for about 110 ms, and opacity is then set to 1.
            For f = 0 To 100 Step 10
                Me.Opacity = f / 100
                System.Threading.Thread.Sleep(10)
            Next
        End If
        f = 0
        Me.Opacity = 1

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
