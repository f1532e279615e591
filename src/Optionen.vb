' Shows and saves the program's options. On load it fills the captions from two language word
' lists, then copies global settings into the controls; on save it writes the controls back into
' the globals and into trainer.ini. The word lists must be loaded first, because gwF and gwC read
' them and the load code calls them straight away. Saving works out the texts folder first, then
' the trainer.ini location from it, then the results, session, user and mode paths from
' trainer.ini, so that order must be kept. The path box and the two radio buttons clear each other
' through their events.
Imports System.IO

Public Class Optionen
    ''' <summary>
    ''' Word list for control captions, read from this form's "-Form" language file; gwF looks words
    ''' up in it.
    ''' </summary>
    Private strWordsStringForm As String
    ''' <summary>
    ''' Word list for messages and list entries, read from the "-Code" language file; gwC looks
    ''' words up in it.
    ''' </summary>
    Private strWordsStringCode As String

    Private Sub Optionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")


        ' Each caption is looked up by the control's own Name, so renaming a control in the
        ' designer needs a matching entry in the language file.
        Me.Text = gwF(Me.Name)
        grpTrainer.Text = gwF(grpTrainer.Name)
        grpSpeicherOrte.Text = gwF(grpSpeicherOrte.Name)
        grpUser.Text = gwF(grpUser.Name)

        lblFigurenDarstellung.Text = gwF(lblFigurenDarstellung.Name)
        chkTrennlinie.Text = gwF(chkTrennlinie.Name)
        chkCaps.Text = gwF(chkCaps.Name)
        lblFehlerApM.Text = gwF(lblFehlerApM.Name)

        lblSpeicherortTexte.Text = gwF(lblSpeicherortTexte.Name)
        radProBenutzer.Text = gwF(radProBenutzer.Name)
        radProPC.Text = gwF(radProPC.Name)
        lblPfad.Text = gwF(lblPfad.Name)

        chkNetzwerkbetrieb.Text = gwF(chkNetzwerkbetrieb.Name)
        lblEinstellungen.Text = gwF(lblEinstellungen.Name)
        cmdSpeicherorte.Text = gwF(cmdSpeicherorte.Name)

        lblPasswort.Text = gwF(lblPasswort.Name)
        lblWiederholen.Text = gwF(lblWiederholen.Name)
        chkKannTexteErstellen.Text = gwF(chkKannTexteErstellen.Name)
        chkAnmeldeFenster.Text = gwF(chkAnmeldeFenster.Name)
        lblAnlegen.Text = gwF(lblAnlegen.Name)
        cmdAbbruch.Text = gwF(cmdAbbruch.Name)
        cmdSave.Text = gwF(cmdSave.Name)


        'Trainer.ini für - füllen
        cmbTrainerIniFür.Items.Clear()
        cmbTrainerIniFür.Items.Add(gwC("txtMe"))
        cmbTrainerIniFür.Items.Add(gwC("txtAll"))
        ' Under 20 licences the custom path controls and network option are hidden, and the list
        ' keeps only the two fixed choices; otherwise a third entry puts trainer.ini in the folder
        ' that holds the texts folder.
        If gblLizenzAnzahl < 20 Then
            chkNetzwerkbetrieb.Visible = False
            cmdSearchDir.Visible = False
            txtTextePfad.Visible = False
            lblPfad.Visible = False
        Else
            cmbTrainerIniFür.Items.Add(gwC("txtAuTextPfad"))
        End If

        'lade Schema Namen in Dropdown (Liste im Form Editor)
        cmbSchema.Items.Clear()
        ' A missing or unreadable Bitmaps folder leaves the list empty, and the error is ignored.
        Try
            Dim dirHauptVerz As DirectoryInfo = New DirectoryInfo(gblMyApplicationDirectoryPath & gblSla & "Bitmaps")
            Dim dirTeilVerzeichnisse() As DirectoryInfo = dirHauptVerz.GetDirectories("*")
            ' Each subfolder of Bitmaps is offered as one schema name.
            For Each dir As DirectoryInfo In dirTeilVerzeichnisse
                cmbSchema.Items.Add(dir.Name)
                cmbSchema.Text = gblÜbungstextgruppe
            Next
        Catch ex As Exception

        End Try
        cmbSchema.Text = gblSchema


        'Fellder aktuell setzen
        cmbFeherpunkte.Text = CStr(gblFehlerPunkte)
        chkCaps.Checked = gblLockCapsLock
        chkTrennlinie.Checked = gblLine
        chkNetzwerkbetrieb.Checked = gblNetzwerkbetrieb

        txtPass.Text = decryptStrg(gblAdminPass)
        txtPass2.Text = txtPass.Text

        chkAnmeldeFenster.Checked = gblUserCreateOnLogon
        chkKannTexteErstellen.Checked = gblKannTexteErstellen

        ' The cases compare against translated words, so a stored value that matches neither word
        ' falls to Case Else and shows the path entry; an empty value means all users.
        Select Case gblTrainerIniIn
            Case gwC("txtMe")
                cmbTrainerIniFür.Text = gblTrainerIniIn
            Case gwC("txtAll")
                cmbTrainerIniFür.Text = gblTrainerIniIn
            Case ""
                cmbTrainerIniFür.Text = gwC("txtAll")
            Case Else
                cmbTrainerIniFür.Text = gwC("txtAuTextPfad")
        End Select

        ' An empty value means per PC; any other unmatched value is taken as a folder path and put
        ' in the box, whose TextChanged then enables the network option and clears the radio
        ' buttons.
        Select Case gblÜbungstexteIn
            Case gwC("txtProBenutzer")
                radProBenutzer.Checked = True
            Case gwC("txtProPC")
                radProPC.Checked = True
            Case ""
                radProPC.Checked = True
            Case Else
                txtTextePfad.Text = gblÜbungstexteIn
        End Select

    End Sub

    Private Sub cmdAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbruch.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Mismatched entries stop here, before anything is saved, and the form stays open.
        If txtPass.Text <> txtPass2.Text Then
            MsgBox(gwC("txtWAdminPW"), MsgBoxStyle.Information, gwC("txtKennwoerter"))
            Exit Sub
        End If


        EinstellungenSpeichern()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the controls into the globals, moves trainer.ini and users.mem when their place
    ''' changes, records where trainer.ini lives, and writes the settings into trainer.ini at its
    ''' new place. Later steps read paths set by earlier ones, so the steps must stay in this order.
    ''' </summary>
    Sub EinstellungenSpeichern()
        Dim strOldÜbungstexteIn As String
        Dim strOldTrainerIniPfadFile As String
        Dim strNewTrainerIniIn As String
        Dim strOldHighscorePfad As String

        'Formularfelder abfragen und in Globale Variablen speichern

        strOldÜbungstexteIn = gblTextePfad
        If radProPC.Checked = True Then
            gblÜbungstexteIn = gwC("txtProPC")
        End If
        If radProBenutzer.Checked = True Then
            gblÜbungstexteIn = gwC("txtProBenutzer")
        End If
        ' A typed path is checked last, so it wins over either radio button.
        If txtTextePfad.Text <> "" Then
            gblÜbungstexteIn = txtTextePfad.Text
        End If


        'ist pfad!!!
        Select Case gblÜbungstexteIn
            Case gwC("txtProPC")
                ' Per PC uses the common application data folder and per user the user's
                ' application data folder; both paths end with a separator.
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case gwC("txtProBenutzer")
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case ""
                gblTextePfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & glbBaseTexte & gblSla
            Case Else
                ' A custom path gets a separator added, and unless it already ends in separator,
                ' base texts name, separator, a Texte subfolder is appended; the full path then
                ' becomes the stored choice.
                gblTextePfad = RepBackSlash(txtTextePfad.Text & gblSla)
                If UCase(Strings.Right(gblTextePfad, 7)) <> UCase(gblSla & glbBaseTexte & gblSla) Then
                    gblTextePfad &= "Texte" & gblSla
                End If
                gblÜbungstexteIn = gblTextePfad
        End Select

        strOldTrainerIniPfadFile = gblTrainerIniPfad
        ' The stored value is the translated list word, which the load code matches again.
        gblTrainerIniIn = cmbTrainerIniFür.Text
        strNewTrainerIniIn = cmbTrainerIniFür.Text
        Select Case strNewTrainerIniIn
            Case gwC("txtAll")
                gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
                strNewTrainerIniIn = cmbTrainerIniFür.Text
            Case gwC("txtMe")
                gblTrainerIniPfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini"
                strNewTrainerIniIn = cmbTrainerIniFür.Text
            Case Else
                ' For the path choice, the last seven characters are cut off to step up out of the
                ' texts folder, matching the seven-character suffix tested above; the full file
                ' path, not a word, is then recorded.
                gblTrainerIniPfad = gblTextePfad.Substring(0, Len(gblTextePfad) - 7) & gblSla & "trainer.ini"
                strNewTrainerIniIn = gblTrainerIniPfad
        End Select

        ' The move is done as an overwriting copy followed by a delete, into a folder made first if
        ' need be. If the copy fails, the old file stays and the error is ignored.
        If strOldTrainerIniPfadFile <> gblTrainerIniPfad Then
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(gblTrainerIniPfad))
                File.Copy(strOldTrainerIniPfadFile, gblTrainerIniPfad, True)
                File.Delete(strOldTrainerIniPfadFile)
            Catch ex As Exception
            End Try
        End If

        ' users.mem moves along with trainer.ini; cutting the 11 characters of "trainer.ini"
        ' leaves each folder with its trailing separator.
        If strOldTrainerIniPfadFile <> gblTrainerIniPfad Then
            Try
                File.Copy(strOldTrainerIniPfadFile.Substring(0, Len(strOldTrainerIniPfadFile) - 11) & "users.mem", gblTrainerIniPfad.Substring(0, Len(gblTrainerIniPfad) - 11) & "users.mem", True)
                File.Delete(strOldTrainerIniPfadFile.Substring(0, Len(strOldTrainerIniPfadFile) - 11) & "users.mem")
            Catch ex As Exception
            End Try
        End If

        ' In network mode the trainer.ini in the program folder records where the working
        ' trainer.ini is, and the licence file is copied there once if it is absent.
        If chkNetzwerkbetrieb.Checked = True Then
            Try
                'trainer.ini kopieren
                If Not WriteSettings(gblMyApplicationDirectoryPath & gblSla & "trainer.ini", "Config", "TrainerIniPfad", strNewTrainerIniIn) Then Throw New IOException()
                'lizenz.dat kopieren
                If Not File.Exists(gblMyApplicationDirectoryPath & gblSla & "lizenz.dat") Then
                    File.Copy(gblLizenzdatPfad, gblMyApplicationDirectoryPath & gblSla & "lizenz.dat", True)
                End If
            Catch ex As Exception
                chkNetzwerkbetrieb.Checked = False
                MsgBox(gwC("txtNoNet") & vbCrLf & gwC("txtCheckRO"), MsgBoxStyle.Critical, gwC("txtError"))
                ' The settings are then saved as without network mode, below.
            End Try
        End If
        ' Without network mode the location goes into the common application data trainer.ini, and
        ' any trainer.ini in the program folder is deleted.
        If chkNetzwerkbetrieb.Checked = False Then
            'trainer.ini kopieren
            WriteSettings(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & gblSla & "ZALNETOR" & gblSla & "Trainer" & gblSla & "trainer.ini", _
                    "Config", "TrainerIniPfad", strNewTrainerIniIn)

            Try
                If File.Exists(gblMyApplicationDirectoryPath & gblSla & "trainer.ini") Then
                    File.Delete(gblMyApplicationDirectoryPath & gblSla & "trainer.ini")
                End If
            Catch ex As Exception
            End Try
        End If

        strOldHighscorePfad = gblHighscorePfad

        'gblHighscorePfad
        gblHighscorePfad = gblTrainerIniPfad.Substring(0, Len(gblTrainerIniPfad) - 12) & gblSla & gblBaseErgebnisse & gblSla
        If Not Directory.Exists(gblHighscorePfad) Then
            Try
                Directory.CreateDirectory(gblHighscorePfad)
            Catch ex As Exception
            End Try
        End If

        'trainer.ini neuen text pfad eintragen
        WriteSettings(gblTrainerIniPfad, "Config", "TextePfad", gblÜbungstexteIn)


        ' The texts folder and three subfolders named by translated words are created under this
        ' condition; CreateDirectory does nothing for folders that already exist, and any error is
        ' ignored.
        If strOldHighscorePfad <> gblTextePfad Then
            Try
                Directory.CreateDirectory(gblTextePfad)
                Directory.CreateDirectory(gblTextePfad & gwC("txtEltern"))
                Directory.CreateDirectory(gblTextePfad & gwC("txtLehrer"))
                Directory.CreateDirectory(gblTextePfad & gwC("txtSchuler"))
            Catch ex As Exception

            End Try
        End If


        ' The results folder name and its separator are removed to get back to its parent folder.
        ' The session, user and mode files are built from that folder.
        glbSessionIniPfad = gblHighscorePfad.Substring(0, Len(gblHighscorePfad) - Len(gblBaseErgebnisse) - 1) & "local.ini"
        gblUserFilePfad = gblHighscorePfad.Substring(0, Len(gblHighscorePfad) - Len(gblBaseErgebnisse) - 1) & gblSla & "users.mem"
        gblSLModePfad = gblHighscorePfad.Substring(0, Len(gblHighscorePfad) - Len(gblBaseErgebnisse) - 1) & "slmode.ini"


        ' From here each setting is written into trainer.ini at its new location, under the Config
        ' section.
        gblSchema = cmbSchema.Text
        WriteSettings(gblTrainerIniPfad, "Config", "FigurenSchema", gblSchema)

        ' CInt raises an exception for text that is not a number, which would end the save at this
        ' point.
        gblFehlerPunkte = CInt(cmbFeherpunkte.Text)
        WriteSettings(gblTrainerIniPfad, "Config", "FehlerPunkte", CStr(gblFehlerPunkte))

        gblLine = chkTrennlinie.Checked
        WriteSettings(gblTrainerIniPfad, "Config", "Linie", CStr(gblLine))

        gblLockCapsLock = chkCaps.Checked
        WriteSettings(gblTrainerIniPfad, "Config", "CapsLock", CStr(gblLockCapsLock))

        ' The password is stored through cryptStrg, and the load code shows it again through
        ' decryptStrg.
        gblAdminPass = cryptStrg(txtPass.Text)
        WriteSettings(gblTrainerIniPfad, "Config", "AdminP", gblAdminPass)

        gblNetzwerkbetrieb = chkNetzwerkbetrieb.Checked
        WriteSettings(gblTrainerIniPfad, "Config", "Netzwerk", CStr(gblNetzwerkbetrieb))

        gblUserCreateOnLogon = chkAnmeldeFenster.Checked
        WriteSettings(gblTrainerIniPfad, "Config", "UserCreateOnLogon", CStr(gblUserCreateOnLogon))

        gblKannTexteErstellen = chkKannTexteErstellen.Checked
        WriteSettings(gblTrainerIniPfad, "Config", "UserKannTexteErstellen", CStr(gblKannTexteErstellen))

        ' The login form's picture and new-user buttons follow the flag right away.
        If gblUserCreateOnLogon = False Then
            Anmeldung.cmdChBild.Visible = False
            Anmeldung.cmdNewUser.Visible = False
        Else
            Anmeldung.cmdChBild.Visible = True
            Anmeldung.cmdNewUser.Visible = True
        End If

        'Background Bild laden
        Main.LoadBackgroundImage()


    End Sub

    ''' <summary>
    ''' Entering the path box clears both radio buttons first. Typing then makes TextChanged uncheck
    ''' buttons that are already clear, so no CheckedChanged is raised, and that event would empty
    ''' the box.
    ''' </summary>
    Private Sub txtTextePfad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextePfad.GotFocus
        radProBenutzer.Checked = False
        radProPC.Checked = False
    End Sub

    ''' <summary>
    ''' Network mode can only be chosen for a custom path; an empty box disables it.
    ''' </summary>
    Private Sub txtTextePfad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextePfad.TextChanged
        If Len(txtTextePfad.Text) > 0 Then
            chkNetzwerkbetrieb.Enabled = True
            radProBenutzer.Checked = False
            radProPC.Checked = False
        Else
            chkNetzwerkbetrieb.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Picking a fixed location turns off network mode and empties the path box; this also runs
    ''' when the button becomes unchecked.
    ''' </summary>
    Private Sub radProPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radProPC.CheckedChanged
        chkNetzwerkbetrieb.Checked = False
        txtTextePfad.Text = ""
    End Sub

    Private Sub radProBenutzer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radProBenutzer.CheckedChanged
        chkNetzwerkbetrieb.Checked = False
        txtTextePfad.Text = ""
    End Sub

    Private Sub cmdSearchDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchDir.Click
        Dim Dirdia As New FolderBrowserDialog

        ' The radio buttons are cleared before the path is set, for the same reason as on focus.
        radProPC.Checked = False
        radProBenutzer.Checked = False

        ' If the dialog is cancelled, a new dialog's SelectedPath is empty, so the box is emptied
        ' and network mode disabled.
        Dirdia.ShowDialog()
        txtTextePfad.Text = Dirdia.SelectedPath
    End Sub

    Private Sub cmdSpeicherorte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeicherorte.Click
        ' Opens the storage locations dialog modally; this form waits until it closes.
        SpeicherOrte.ShowDialog()
    End Sub

    ''' <summary>
    ''' Looks up a caption word for the given control name in the form word list.
    ''' </summary>
    Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function

    ''' <summary>
    ''' Looks up a word in the code word list; some of these words are also compared against stored
    ''' settings, so they must stay the same between the load code and the save code.
    ''' </summary>
    Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

End Class
