''' <summary>
''' Runs the main window: it lists exercise text groups and texts from two text roots, shows the
''' chosen text in a coloured preview and starts one of nine trainer variants. Main_Load translates
''' every caption through gwF and gwC. It then fills the group combo, the image list and the text
''' list, in that order, and loads the last used text. bolstart turns False only after that, which
''' lets Main_Resize start scaling. Each trainer button sets shared globals such as gblModus and
''' gblLstÜbung, saves them with WriteSettings and hands over to StartTrainer, which opens the
''' KeyBoard form. A timer polls for a mode file and, while that file exists, takes over the group,
''' text and exercise selection.
''' </summary>
Public Class Main
    ''' <summary>
    ''' Base size for Main_Resize, scaled by the DPI factor. After each rescale it holds the last
    ''' form size, so every resize scales by the ratio to the previous size, not to the first one.
    ''' </summary>
    Dim meX As Integer = 780 * gblDpiCorX
    Dim meY As Integer = 554 * gblDpiCorY
    ''' <summary>
    ''' Stays True until Main_Load has filled the form, so Main_Resize ignores any resize that
    ''' happens during loading.
    ''' </summary>
    Dim bolstart As Boolean = True
    ''' <summary>
    ''' Word lists for the form captions and the code messages. Main_Load reads them, and gwF and
    ''' gwC look words up in them.
    ''' </summary>
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String


    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub LadeText(ByVal strTextName As String, ByVal strTextGroup As String)
        ' Finds a text file and shows it in txtÜbungstext. The group folder in gblTextePfad is
        ' tried first, then the group folder in gblTextePfadFix, which wins if both exist. Only if
        ' neither has the file is one directly in gblTextePfad used. If no file is found, the
        ' method returns and the preview keeps its old text.
        Dim MeinStrom As System.IO.StreamReader
        Dim strFgwTextPfad As String = ""

        If System.IO.File.Exists(gblTextePfad & strTextGroup & gblSla & strTextName & ".txt") Then strFgwTextPfad = gblTextePfad & strTextGroup & gblSla & strTextName & ".txt"
        ' Checked second so that the fixed root overrides the other root when both hold the file.
        If System.IO.File.Exists(gblTextePfadFix & strTextGroup & gblSla & strTextName & ".txt") Then strFgwTextPfad = gblTextePfadFix & strTextGroup & gblSla & strTextName & ".txt"

        If strFgwTextPfad = "" Then
            ' An ungrouped text lies directly in gblTextePfad; the fixed root has no such
            ' fallback.
            If System.IO.File.Exists(gblTextePfad & strTextName & ".txt") Then strFgwTextPfad = gblTextePfad & strTextName & ".txt"
            If strFgwTextPfad = "" Then
                Exit Sub
            End If
        End If

        If System.IO.File.Exists(strFgwTextPfad) = True Then

            ' Decides whether the text counts as grouped: it strips gblTextePfad from the path and
            ' looks for a separator. With gblTextePfad "T/" and gblSla "/", "T/abc.txt" leaves
            ' "abc.txt" and clears the group, while "T/Zahlen/abc.txt" leaves "Zahlen/abc.txt" and
            ' keeps it. A fixed-root path keeps its whole prefix, so it normally counts as
            ' grouped.
            If InStr(Replace(strFgwTextPfad, gblTextePfad, ""), gblSla) = 0 Then
                gblÜbungstextgruppe = ""
            Else
                gblÜbungstextgruppe = strTextGroup
            End If


            ' The path is remembered as the current text. StartTrainer later saves the
            ' gblÜbungstextgruppe value set just above.
            gblLstÜbungstextPfad = strFgwTextPfad
            ' Read with Encoding.Default, so the files are decoded with the platform's default
            ' encoding rather than a fixed one.
            MeinStrom = New System.IO.StreamReader(strFgwTextPfad, System.Text.Encoding.Default)
            txtÜbungstext.Text = MeinStrom.ReadToEnd
            MeinStrom.Close()

        End If
    End Sub

    Sub LadeÜbungstextGruppen()
        ' Rebuilds the group combo from the subfolders of both text roots. The current combo text
        ' is saved first, because Items.Clear and the Text assignments in the loops overwrite it.
        ' If it was not empty, it is put back at the end of the second pass; otherwise the combo
        ' shows gblÜbungstextgruppe.
        Dim strÜbungstextgruppe As String = cmbÜbungstextgruppe.Text

        cmbÜbungstextgruppe.Items.Clear()
        Dim di As System.IO.DirectoryInfo
        Dim dirInfo1 As System.IO.DirectoryInfo
        Dim strs As System.IO.DirectoryInfo()

        Try
            ' Each root has its own Try, so a missing root does not stop the other from being
            ' read. A group folder present in both roots is listed once.
            dirInfo1 = New System.IO.DirectoryInfo(gblTextePfadFix)
            strs = dirInfo1.GetDirectories("*")
            For Each di In strs


                cmbÜbungstextgruppe.Items.Add(di.Name)
                ' Set on every pass; when the root has no subfolders this assignment never runs.
                cmbÜbungstextgruppe.Text = gblÜbungstextgruppe
            Next di
        Catch ee As Exception
            Console.WriteLine("The process failed: {0}", ee.ToString())

        End Try

        Try
            dirInfo1 = New System.IO.DirectoryInfo(gblTextePfad)
            strs = dirInfo1.GetDirectories("*")
            For Each di In strs

                ' Folders already listed from the fixed root are skipped. Contains compares names
                ' as strings, case-sensitively, so a folder present in both roots appears once.
                If Not cmbÜbungstextgruppe.Items.Contains(di.Name) Then cmbÜbungstextgruppe.Items.Add(di.Name)
                cmbÜbungstextgruppe.Text = gblÜbungstextgruppe
            Next di

            If Not strÜbungstextgruppe = "" Then cmbÜbungstextgruppe.Text = strÜbungstextgruppe
        Catch ee As Exception
            Console.WriteLine("The process failed: {0}", ee.ToString())
        End Try


    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub LadeÜbungstexte()

        ' Picks the root that holds the selected group. The fixed root is tested last, so it wins
        ' when both roots have a folder of that name. With neither, the method returns and the
        ' list keeps its old items.
        Dim strBasisOrdner As String = ""

        If System.IO.Directory.Exists(gblTextePfad & cmbÜbungstextgruppe.Text) Then strBasisOrdner = gblTextePfad
        If System.IO.Directory.Exists(gblTextePfadFix & cmbÜbungstextgruppe.Text) Then strBasisOrdner = gblTextePfadFix

        If strBasisOrdner = "" Then Exit Sub

        Dim di As System.IO.FileInfo
        Dim dirInfo1 As System.IO.DirectoryInfo              'directory info 1
        Dim strs As System.IO.FileInfo()

        Try
            dirInfo1 = New System.IO.DirectoryInfo(strBasisOrdner & gblSla & cmbÜbungstextgruppe.Text)
            ' The list is cleared only once a base folder is known. The image list is attached
            ' before any item is added, so the image indexes resolve.
            lstÜbungstexte.Clear()
            lstÜbungstexte.LargeImageList = ImageList


            strs = dirInfo1.GetFiles("*.txt")                           '*.txt

            For Each di In strs
                ' Image index 1 is the "UNI" picture, used for the user root, and 0 is the "FIX"
                ' picture, used for the fixed root. This matches the order in which ladeImageList
                ' adds them.
                If strBasisOrdner = gblTextePfad Then
                    lstÜbungstexte.Items.Add(tRight(di.Name, 4), 1)
                Else
                    lstÜbungstexte.Items.Add(tRight(di.Name, 4), 0)
                End If
            Next di

            '==========================================

            dirInfo1 = New System.IO.DirectoryInfo(gblTextePfad)
            ' After the group's texts, the ungrouped files lying directly in gblTextePfad are
            ' appended. They therefore appear in every group's list, and they are not checked
            ' against names already listed.
            strs = dirInfo1.GetFiles("*.txt")                           '*.txt

            For Each di In strs

                lstÜbungstexte.Items.Add(tRight(di.Name, 4), 1)
            Next di

        Catch ee As Exception
            Console.WriteLine("The process failed: {0}", ee.ToString())
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub ladeImageList()
        Dim MyImage As System.Drawing.Image
        ' Loads the two list icons from the gblSchema subfolder of Bitmaps. The order of adding
        ' fixes the indexes that LadeÜbungstexte uses: 0 is "FIX" and 1 is "UNI". FromFile throws
        ' if an image is missing, and the exception reaches the caller, Main_Load.
        MyImage = System.Drawing.Bitmap.FromFile(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "listimage1.jpg")

        ' Cleared only after the first image has loaded, so a failing first load leaves the old
        ' images in place.
        ImageList.Images.Clear()

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ImageList.Images.Add("FIX", MyImage)
        MyImage = System.Drawing.Bitmap.FromFile(gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "listimage2.jpg")
        ImageList.Images.Add("UNI", MyImage)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The word lists must be loaded before any gwF or gwC call below. Their keys are the form
        ' name plus "-Form" or "-Code".
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.Text = gwF(Me.Name)
        ' Each caption is looked up by the control's own Name, so renaming a control in the
        ' designer also changes its lookup key.
        DateiToolStripMenuItem.Text = gwF(DateiToolStripMenuItem.Name)
        ArbeitsblätterDruckenToolStripMenuItem.Text = gwF(ArbeitsblätterDruckenToolStripMenuItem.Name)
        BeendenToolStripMenuItem.Text = gwF(BeendenToolStripMenuItem.Name)
        BearbeitenToolStripMenuItem.Text = gwF(BearbeitenToolStripMenuItem.Name)
        TexteBearbeitenToolStripMenuItem.Text = gwF(TexteBearbeitenToolStripMenuItem.Name)
        AdminToolStripMenuItem.Text = gwF(AdminToolStripMenuItem.Name)
        ErgebnisseAktuellerTextToolStripMenuItem.Text = gwF(ErgebnisseAktuellerTextToolStripMenuItem.Name)
        OptionenToolStripMenuItem.Text = gwF(OptionenToolStripMenuItem.Name)
        UserverwaltungToolStripMenuItem.Text = gwF(UserverwaltungToolStripMenuItem.Name)
        SchülerLehrerModusToolStripMenuItem.Text = gwF(SchülerLehrerModusToolStripMenuItem.Name)
        KeymapEditorToolStripMenuItem.Text = gwF(KeymapEditorToolStripMenuItem.Name)
        LizenzToolStripMenuItem1.Text = gwF(LizenzToolStripMenuItem1.Name)
        HilfeToolStripMenuItem.Text = gwF(HilfeToolStripMenuItem.Name)
        InfoToolStripMenuItem1.Text = gwF(InfoToolStripMenuItem1.Name)
        FarbanimationToolStripMenuItem.Text = gwF(FarbanimationToolStripMenuItem.Name)
        AnschlusslizenzBestellenToolStripMenuItem.Text = gwF(AnschlusslizenzBestellenToolStripMenuItem.Name)
        ZehnFingerTrainerHilfeToolStripMenuItem.Text = gwF(ZehnFingerTrainerHilfeToolStripMenuItem.Name)
        OnlineUpdateToolStripMenuItem.Text = gwF(OnlineUpdateToolStripMenuItem.Name)
        InfoToolStripMenuItem.Text = gwF(InfoToolStripMenuItem.Name)

        txtSLmodeAktiv.Text = gwF(txtSLmodeAktiv.Name)
        cmdSLModeÜbungStart.Text = gwF(cmdSLModeÜbungStart.Name)

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        lblGruppe.Text = gwF(lblGruppe.Name)
        lblText.Text = gwF(lblText.Name)
        lblÜbungstext.Text = gwF(lblÜbungstext.Name)
        chkMixText.Text = gwF(chkMixText.Name)

        lblDaten.Text = gwF(lblDaten.Name)
        cmdMeineErgebnisse.Text = gwF(cmdMeineErgebnisse.Name)

        cmdChangeUser.Text = gwF(cmdChangeUser.Name)
        txtLizenzRahmen.Text = gwF(txtLizenzRahmen.Name)
        lblmtl.Text = gwF(lblmtl.Name)
        lblttl.Text = gwF(lblttl.Name)
        lblMts.Text = gwF(lblMts.Name)
        lblTTs.Text = gwF(lblTTs.Name)
        cmdMausTrainer.Text = gwF(cmdMausTrainer.Name)
        cmdMaustrainerFarben.Text = gwF(cmdMaustrainerFarben.Name)

        cmdTrainerTiere.Text = gwF(cmdTrainerTiere.Name)
        cmdTrainerFarben.Text = gwF(cmdTrainerFarben.Name)
        cmdFarbtastatur.Text = gwF(cmdFarbtastatur.Name)

        cmdMaustrainerWeiß.Text = gwF(cmdMaustrainerWeiß.Name)
        cmdMaustrainerGedächtnis.Text = gwF(cmdMaustrainerGedächtnis.Name)
        cmdTrainerWeiß.Text = gwF(cmdTrainerWeiß.Name)
        cmdTrainerGedächtnis.Text = gwF(cmdTrainerGedächtnis.Name)

        LoadBackgroundImage()

        ' ++++++++++ Version und Lizenzinfo
        If CDbl(gblLizenzAnzahl) > 19 Then
            SchülerLehrerModusToolStripMenuItem.Visible = True
            ArbeitsblätterDruckenToolStripMenuItem.Visible = True
        Else
            SchülerLehrerModusToolStripMenuItem.Visible = False
            ArbeitsblätterDruckenToolStripMenuItem.Visible = False
        End If

        ' Above 100, with at least one day left, the label shows the remaining days between the
        ' two translated words; with 12 days the number 12 sits between them. With fewer than one
        ' day the label is not touched, and any count up to 100 clears it.
        If CDbl(gblLizenzAnzahl) > 100 Then
            If gblTestLizenzRestTage < 1 Then
            Else
                lblRestliz.Text = gwC("txtDieseTestlizenz") & " " & gblTestLizenzRestTage & " " & gwC("txtTageLang")

            End If
        Else
            lblRestliz.Text = ""
        End If

        ' The Bearbeiten menu is shown if the user may create texts or if admin mode is on.
        If gblKannTexteErstellen = True Then
            BearbeitenToolStripMenuItem.Visible = True
        Else
            If gblAdminMode = True Then
                BearbeitenToolStripMenuItem.Visible = True
            Else
                BearbeitenToolStripMenuItem.Visible = False
            End If
        End If

        txtLizenz.Text = gblLizenzName

        ' +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++Übungstexte 
        LadeÜbungstextGruppen()

        ' The order matters here. The groups fill the combo that LadeÜbungstexte reads, the image
        ' list must exist before list items refer to its indexes, and LadeText then uses the
        ' combo's group.
        ladeImageList()
        LadeÜbungstexte()

        LadeText(gblLstÜbungstext, cmbÜbungstextgruppe.Text)
        ' Restacks the child windows; under Mono the top controls (text, name, picture) stay
        ' unpainted until their order is set once more.
        txtÜbungstext.BringToFront()
        ' From here Main_Resize may scale. Maximising right after fires Resize, which rescales all
        ' controls from the DPI-scaled base size to the full window.
        bolstart = False
        Me.WindowState = FormWindowState.Maximized
        ' The login form is hidden, not closed; cmdChangeUser_Click shows it again.
        Anmeldung.Visible = False

        If gblAdminMode = False Then AdminToolStripMenuItem.Visible = False

        ' Online update is offered only when it is enabled, admin mode is on, and the configured
        ' application folder is the one the program runs from.
        If gblEnableOnlineUpdate And gblAdminMode And gblMyApplicationDirectoryPath = My.Application.Info.DirectoryPath Then
            OnlineUpdateToolStripMenuItem.Visible = True

        Else
            OnlineUpdateToolStripMenuItem.Visible = False
        End If


        Me.txtAktuellerTextName.Text = gblLstÜbungstext

        ' Markiere aktuelles Übungsmodul
        Select Case gblLstÜbung
            ' Marks the button of the last exercise in red. The codes are the nine that the
            ' trainer buttons write and that cmdSLModeÜbungStart_Click dispatches on; an unknown
            ' code marks nothing.
            Case "TTRFI"
                Me.cmdTrainerTiere.ForeColor = Color.Red

            Case "TTRFA"
                Me.cmdTrainerFarben.ForeColor = Color.Red

            Case "TTRWE"
                Me.cmdTrainerWeiß.ForeColor = Color.Red


            Case "TTRGE"
                Me.cmdTrainerGedächtnis.ForeColor = Color.Red

            Case "MTSWE"
                Me.cmdMaustrainerWeiß.ForeColor = Color.Red

            Case "MTLFI"
                Me.cmdMausTrainer.ForeColor = Color.Red

            Case "MTLFA"
                Me.cmdMaustrainerFarben.ForeColor = Color.Red

            Case "MTSFA"
                Me.cmdFarbtastatur.ForeColor = Color.Red

            Case "MTSGE"
                Me.cmdMaustrainerGedächtnis.ForeColor = Color.Red
        End Select


    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub LoadBackgroundImage()

        Dim strbackimagePfad As String

        strbackimagePfad = gblMyApplicationDirectoryPath & gblSla & "Bitmaps" & gblSla & gblSchema & gblSla & "menu.png"
        ' If the file is missing, the background set in the designer stays.
        If System.IO.File.Exists(strbackimagePfad) Then
            ' The bitmap keeps its stream; a copy in memory leaves the file closed.
            Me.BackgroundImage = New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strbackimagePfad)))


        End If
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub StartTrainer(ByVal strTitel As String, ByVal strTrainerLaden As String)
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        gblÜbungstext = txtÜbungstext.Text
        ' Starts the chosen trainer with the text in the preview box. With an empty preview it
        ' shows a message and returns before any form is opened or any setting saved.
        If gblÜbungstext = "" Then
            MsgBox(gwC("txtWaehleText"), MsgBoxStyle.Information, Me.gwC("txtTrainer"))
            Me.Visible = True
            Exit Sub
        End If

        ' The login form's cmdLetzteÜbung button is enabled once a trainer has been started from
        ' here.
        Anmeldung.cmdLetzteÜbung.Enabled = True
        ' Assigning Nothing to the default form instance discards it. The next access builds a
        ' fresh overlay with no state left from an earlier run.
        overlay = Nothing
        overlay.Show()
        overlay.txtText.Text = strTrainerLaden

        ' Refresh paints the overlay at once. The UI thread stays busy while KeyBoard is built, so
        ' without Refresh the loading text would not appear in time.
        overlay.txtText.Refresh()
        overlay.pgBar.Refresh()


        ' KeyBoard is reset the same way. Its label gets the loading text before Show, so the text
        ' is visible while the form builds, and it is hidden once Show returns.
        KeyBoard = Nothing
        KeyBoard.lblTrainerLaden.Text = strTrainerLaden

        ' For a flat text (empty group), the combo's group is saved only if one is selected, so an
        ' empty combo does not overwrite the stored group. A grouped text saves its own group.
        If gblÜbungstextgruppe = "" Then

            ' Write Settings, wenn die Übungstextgruppe leer ist, ist they flat und im FixDir
            If cmbÜbungstextgruppe.Text <> "" Then WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstGroup", cmbÜbungstextgruppe.Text)
        Else
            WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstGroup", gblÜbungstextgruppe)

        End If
        ' The text name and the mix flag go into the session file under the user's name, next to
        ' the group.
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstText", gblLstÜbungstext)
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "MixText", CStr(chkMixText.Checked))

        KeyBoard.Show()
        KeyBoard.txtTitel.Text = strTitel
        KeyBoard.lblTrainerLaden.Visible = False


    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub CmdBgReset()
        ' Maustrainer

        cmdMausTrainer.ForeColor = Color.Black
        ' Sets all nine exercise buttons back to black, so the red mark the caller sets next is
        ' the only one.
        cmdMaustrainerFarben.ForeColor = Color.Black
        cmdMaustrainerGedächtnis.ForeColor = Color.Black
        cmdMaustrainerWeiß.ForeColor = Color.Black
        cmdFarbtastatur.ForeColor = Color.Black

        ' Tastatur Trainer
        cmdTrainerFarben.ForeColor = Color.Black
        cmdTrainerGedächtnis.ForeColor = Color.Black
        cmdTrainerTiere.ForeColor = Color.Black
        cmdTrainerWeiß.ForeColor = Color.Black

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Public Sub cmdTrainerTiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrainerTiere.Click
        ' Each trainer button sets the same globals before StartTrainer runs: gblShowKeyboard
        ' ("F", "S" or empty), gblShapeOn, gblFiguren ("TRUE", "FALSE" or "NON"), gblModus and
        ' gblColorTextline. This variant uses "F" with shapes, figures and a coloured text line.
        gblShowKeyboard = "F"
        gblShapeOn = True
        gblFiguren = "TRUE"
        gblModus = "TTR"

        CmdBgReset()
        cmdTrainerTiere.ForeColor = Color.Red

        gblColorTextline = True
        gblLstÜbung = "TTRFI"
        ' The exercise code is saved before StartTrainer. It is therefore stored even when
        ' StartTrainer returns early for an empty text.
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)

        StartTrainer(gwC("txtTT"), gwC("txtLoadTT"))
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdTrainerFarben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrainerFarben.Click
        ' The same settings as the figure variant, except that gblFiguren is "FALSE".
        gblShowKeyboard = "F"
        gblShapeOn = True
        gblFiguren = "FALSE"
        gblModus = "TTR"

        Call CmdBgReset()
        cmdTrainerFarben.ForeColor = Color.Red

        gblColorTextline = True

        gblLstÜbung = "TTRFA"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)

        StartTrainer(gwC("txtTT"), gwC("txtLoadTT"))
    End Sub
    ' +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdTrainerWeiß_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrainerWeiß.Click
        ' Sets "S" for the keyboard, with no shapes, "NON" figures and a plain text line.
        gblShowKeyboard = "S"
        gblShapeOn = False
        gblFiguren = "NON"
        gblModus = "TTR"

        CmdBgReset()
        cmdTrainerWeiß.ForeColor = Color.Red

        gblColorTextline = False
        gblLstÜbung = "TTRWE"

        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)
        '==============================================================================================
        StartTrainer(gwC("txtTT"), gwC("txtLoadTT"))
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdTrainerGedächtnis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrainerGedächtnis.Click
        ' Sets an empty gblShowKeyboard, with no shapes and "NON" figures.
        gblShowKeyboard = ""
        gblShapeOn = False
        gblFiguren = "NON"
        gblModus = "TTR"

        CmdBgReset()
        cmdTrainerGedächtnis.ForeColor = Color.Red

        gblColorTextline = False
        gblLstÜbung = "TTRGE"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)

        StartTrainer(gwC("txtTT"), gwC("txtLoadTT"))
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdMaustrainerWeiß_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMaustrainerWeiß.Click
        ' The mouse variants use gblModus "MTS" or "MTL" and their own title and loading words.
        ' This one has "S", shapes and figures, and a plain text line.
        gblShowKeyboard = "S"
        gblShapeOn = True
        gblFiguren = "TRUE"
        gblModus = "MTS"


        CmdBgReset()
        cmdMaustrainerWeiß.ForeColor = Color.Red

        gblColorTextline = False
        gblLstÜbung = "MTSWE"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)

        StartTrainer(gwC("txtMT"), gwC("txtLoadMT"))
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Public Sub cmdMausTrainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMausTrainer.Click
        ' CmdBgReset runs before the globals are set here; the order makes no difference, since
        ' CmdBgReset only changes colours.
        CmdBgReset()
        cmdMausTrainer.ForeColor = Color.Red

        gblShowKeyboard = "F"
        gblShapeOn = True
        gblFiguren = "TRUE"
        gblModus = "MTL"
        gblColorTextline = True
        gblLstÜbung = "MTLFI"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)

        StartTrainer(gwC("txtFT"), gwC("txtLoadFT"))
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdMaustrainerFarben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMaustrainerFarben.Click
        ' The title and loading words come from the keys "FaT" and "txtLoadFaT", unlike the other
        ' mouse variants.
        CmdBgReset()

        cmdMaustrainerFarben.ForeColor = Color.Red
        gblShapeOn = True
        gblFiguren = "FALSE"
        gblShowKeyboard = "F"
        gblModus = "MTL"

        gblColorTextline = True
        gblLstÜbung = "MTLFA"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)


        StartTrainer(gwC("FaT"), gwC("txtLoadFaT"))
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdFarbtastatur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFarbtastatur.Click
        CmdBgReset()
        cmdFarbtastatur.ForeColor = Color.Red

        gblShowKeyboard = "F"
        gblShapeOn = True
        gblFiguren = "TRUE"
        gblModus = "MTS"

        gblColorTextline = True
        gblLstÜbung = "MTSFA"
        ' Writes the literal code, which is the value just put into gblLstÜbung.
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", "MTSFA")

        StartTrainer(gwC("txtMT"), gwC("txtLoadMT"))
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Sub cmdMaustrainerGedächtnis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMaustrainerGedächtnis.Click
        ' Sets an empty gblShowKeyboard, no shapes and a plain text line, with gblFiguren "TRUE".
        CmdBgReset()
        cmdMaustrainerGedächtnis.ForeColor = Color.Red

        gblShowKeyboard = ""
        gblShapeOn = False
        gblFiguren = "TRUE"
        gblModus = "MTS"

        gblColorTextline = False
        gblLstÜbung = "MTSGE"
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstÜbung", gblLstÜbung)
        StartTrainer(gwC("txtMT"), gwC("txtLoadMT"))

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' Ladet alle Übungstexte 
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub cmbÜbungstextgruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbÜbungstextgruppe.SelectedIndexChanged
        ' Changing the group refills the text list and saves the group at once, without waiting
        ' for StartTrainer.
        LadeÜbungstexte()
        WriteSettings(glbSessionIniPfad, lxtMeinName.Text, "lstGroup", cmbÜbungstextgruppe.Text)
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function MixText(ByVal strBchst As String)
        Dim i
        Dim strNewBchst = ""

        Dim rnd_neu

        ' Randomize seeds Rnd from the system timer, so each call gives a different order.
        Randomize()
        strBchst = Replace(strBchst, vbLf, "")

        ' The For bound is evaluated once, so the loop runs for the original length while strBchst
        ' shrinks.
        For i = 1 To Len(strBchst)
            ' Rnd lies in [0, 1), so with 4 characters left, Int(4 × Rnd + 1) gives 1 to 4. The
            ' two clamps keep the position inside the string.
            rnd_neu = Int(Len(strBchst) * Rnd + 1)

            If rnd_neu < 1 Then rnd_neu = 1
            If rnd_neu > Len(strBchst) Then rnd_neu = Len(strBchst)

            strNewBchst = strNewBchst & Mid(strBchst, rnd_neu, 1)
            ' Mid from rnd_neu + 1 keeps the part after the picked character, joined to the part
            ' before it.
            strBchst = tLeft(strBchst, rnd_neu - 1) & Mid(strBchst, rnd_neu + 1)

        Next i

        Return strNewBchst
    End Function
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub


    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim telX As Double
        Dim telY As Double
        Dim i As Integer
        Dim intfontsize As Integer

        ' No scaling happens during loading or at widths under 300, such as a minimised window.
        ' For every other resize the fade-in timer is enabled, which restores the opacity set to
        ' zero by picMini_Click.
        If bolstart Then Exit Sub
        If Me.Width < 300 Then Exit Sub
        timEinblenden.Enabled = True

        ' At a DPI factor of 1, meX is 780. A width of 1560 gives telX 2, so a control 100 wide at
        ' Left 50 becomes 200 wide at Left 100.
        telX = Me.Width / meX ' meX = original Pixel, in scale.. 
        telY = Me.Height / meY ' meY = original Pixel, in scale.. 
        ' An unchanged size returns early, leaving fonts and the SL-mode controls alone.
        If telX = 1 And telY = 1 Then Exit Sub
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Variablen für Verkleinerungsberechnung.
        ' Sub wird aus Resize_Event ausgelöst.
        For i = 0 To Me.Controls.Count - 1
            ' Sizes and positions are Integers, so each Double product is rounded back to a whole
            ' pixel.
            Me.Controls(i).Width = Me.Controls(i).Width * telX
            Me.Controls(i).Left = Me.Controls(i).Left * telX
            Me.Controls(i).Top = Me.Controls(i).Top * telY
            Me.Controls(i).Height = Me.Controls(i).Height * telY

            ' Buttonfonts ändern
            If Me.Controls(i).Name.Substring(0, 3) = "cmd" Or Me.Controls(i).Name.Substring(0, 3) = "chk" Or Me.Controls(i).Name.Substring(0, 3) = "lxt" Then
                intfontsize = Me.Controls(i).Font.Size
                intfontsize = intfontsize * telY
                Me.Controls(i).Font = New System.Drawing.Font("Comic Sans MS", intfontsize, FontStyle.Regular)
            End If
            If Me.Controls(i).Name.Substring(0, 3) = "lbl" Then
                intfontsize = Me.Controls(i).Font.Size
                intfontsize = intfontsize * telY
                Me.Controls(i).Font = New System.Drawing.Font("Comic Sans MS", intfontsize, FontStyle.Bold)
            End If
        Next


        ' All four top menus get one size, derived from Bearbeiten's current font.
        intfontsize = BearbeitenToolStripMenuItem.Font.Size * telY
        BearbeitenToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", intfontsize, FontStyle.Bold)
        DateiToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", intfontsize, FontStyle.Bold)
        HilfeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", intfontsize, FontStyle.Bold)
        AdminToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", intfontsize, FontStyle.Bold)

        ' Keeps lblRestliz 60 pixels to the left of picMini after scaling.
        lblRestliz.Left = picMini.Left - lblRestliz.Width - 60

        txtLizenz.Left = CInt(txtLizenzRahmen.Left + 180 * gblDpiCorX)

        ' The current size becomes the new base, so the next resize scales from here.
        meX = Me.Width 'meX = original Pixel, in scale.. 
        meY = Me.Height 'meY = original Pixel, in scale.. 

        ' The SL-mode panel is stretched past the form's edges so that it covers the whole form
        ' below picTexte.
        grpSLMode.Left = -10
        grpSLMode.Top = picTexte.Top - 8
        grpSLMode.Width = Me.Width + 30
        grpSLMode.Height = Me.Height

        ' The SL-mode start button is laid over the text list, with its notice 15 pixels above it.
        cmdSLModeÜbungStart.Top = lstÜbungstexte.Top
        cmdSLModeÜbungStart.Left = lstÜbungstexte.Left
        cmdSLModeÜbungStart.Width = lstÜbungstexte.Width

        txtSLmodeAktiv.Top = cmdSLModeÜbungStart.Top - txtSLmodeAktiv.Height - 15
        txtSLmodeAktiv.Left = cmdSLModeÜbungStart.Left
        txtSLmodeAktiv.Width = cmdSLModeÜbungStart.Width

    End Sub


    ''' <summary>
    ''' End stops the process at once, without raising closing events for open forms.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        End
    End Sub

    ''' <summary>
    ''' Opacity is set to zero before minimising. After a restore, Main_Resize enables
    ''' timEinblenden, which fades the form back in.
    ''' </summary>
    Private Sub picMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMini.Click
        Me.Opacity = 0.0
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub TexteBearbeitenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TexteBearbeitenToolStripMenuItem.Click
        ' Each time, a fresh editor instance opens modally while this form is hidden. Afterwards
        ' groups and texts are reloaded, since the editor may have changed them on disk, and the
        ' form fades back in through timEinblenden.
        TexteBearbeiten = Nothing

        Me.Visible = False
        TexteBearbeiten.ShowDialog()
        LadeÜbungstextGruppen()
        LadeÜbungstexte()

        Me.Opacity = 0.0
        timEinblenden.Enabled = True
        Me.Visible = True
    End Sub

    Private Sub cmdChangeUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeUser.Click
        ' Closes this form and shows Anmeldung again, the form that Main_Load hid.
        Me.Close()
        Anmeldung.Visible = True
    End Sub

    Private Sub cmdMeineErgebnisse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMeineErgebnisse.Click
        ' The name is set on the new instance before ShowDialog, so the statistics open for the
        ' user shown in lxtMeinName.
        Statistik = Nothing
        Statistik.strName = lxtMeinName.Text
        Statistik.ShowDialog()

    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click


        StartLogo.Height = 510
        StartLogo.Show()

    End Sub


    Private Sub LizenzToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LizenzToolStripMenuItem1.Click
        ' The licence name in the box is copied into the global before the fresh register dialog
        ' opens.
        gblLizenzName = txtLizenz.Text
        register = Nothing
        register.ShowDialog()
    End Sub

    Private Sub SchülerLehrerModusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchülerLehrerModusToolStripMenuItem.Click
        ' This dialog, like UserVerwaltung, KeymapEditor and Optionen below, is reset to Nothing
        ' first, so ShowDialog opens a new instance.
        LehrerModus = Nothing
        LehrerModus.ShowDialog()
    End Sub

    Private Sub timSLModus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timSLModus.Tick
        '<SLMode>
        '    <Group>Zahlen</Group>
        '    <Text>TwoCharFingerSetting</Text>
        '    <Übung>TTRFA</Übung>
        '    <Mix>false</Mix>


        If System.IO.File.Exists(gblSLModePfad) Then
            ' The file at gblSLModePfad switches SL mode on. The controls are raised only on a
            ' tick that finds grpSLMode hidden, so later ticks just refresh the selection.
            If grpSLMode.Visible = False Then

                ' These controls are brought above the panel, so they stay visible while it covers
                ' the rest of the form.
                picUserData.BringToFront()
                picTexte.BringToFront()
                txtAktuellerTextName.BringToFront()
                txtÜbungstext.BringToFront()
                lxtMeinName.BringToFront()
                picMyImage.BringToFront()
                cmdChangeUser.BringToFront()
                lblDaten.BringToFront()
                cmdMeineErgebnisse.BringToFront()

                lblÜbungstext.BringToFront()

                txtSLmodeAktiv.BringToFront()
                txtSLmodeAktiv.Visible = True
                cmdSLModeÜbungStart.BringToFront()
                cmdSLModeÜbungStart.Visible = True
                grpSLMode.Visible = True
            End If

            ' Each tick reads group, text and exercise from the file's SLMode section, with the
            ' current value as the third argument, and loads that text into the preview.
            cmbÜbungstextgruppe.Text = ReadSettings(gblSLModePfad, "SLMode", "Group", cmbÜbungstextgruppe.Text)
            txtAktuellerTextName.Text = ReadSettings(gblSLModePfad, "SLMode", "Text", txtAktuellerTextName.Text)
            gblNeuÜbung = ReadSettings(gblSLModePfad, "SLMode", "Übung", txtAktuellerTextName.Text)

            ' The gblNeu values hold what the file asks for, kept apart from gblLstÜbung and
            ' gblLstÜbungstext.
            gblNeuÜbungstext = txtAktuellerTextName.Text
            gblNeuÜbungstextGruppe = cmbÜbungstextgruppe.Text

            LadeText(gblNeuÜbungstext, gblNeuÜbungstextGruppe)

            ' CBool accepts "true" or "false" in any case. The mix flag is only stored here and is
            ' not applied to the preview.
            gblNeuMixText = CBool(ReadSettings(gblSLModePfad, "SLMode", "Mix", CStr(False)))

        Else
            ' Without the file, the panel, its button and its notice are hidden, and picTexte goes
            ' back behind the other controls.
            picTexte.SendToBack()
            cmdSLModeÜbungStart.Visible = False
            grpSLMode.Visible = False
            txtSLmodeAktiv.Visible = False
        End If
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub cmdSLModeÜbungStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSLModeÜbungStart.Click
        ' Reads the same entries as the timer but applies them to the live selection: the text
        ' becomes gblLstÜbungstext and is loaded.
        cmbÜbungstextgruppe.Text = ReadSettings(gblSLModePfad, "SLMode", "Group", cmbÜbungstextgruppe.Text)
        txtAktuellerTextName.Text = ReadSettings(gblSLModePfad, "SLMode", "Text", txtAktuellerTextName.Text)
        gblLstÜbungstext = txtAktuellerTextName.Text
        LadeText(gblLstÜbungstext, cmbÜbungstextgruppe.Text)
        ' Setting Checked fires chkMixText_CheckedChanged only when the value changes. That
        ' handler then mixes the loaded text or reloads it unmixed.
        chkMixText.Checked = CBool(ReadSettings(gblSLModePfad, "SLMode", "Mix", CStr(False)))

        ' Calls the matching button handler, with "TTRFI" as the third argument; a code that
        ' matches no Case starts nothing.
        Select Case ReadSettings(gblSLModePfad, "SLMode", "Übung", "TTRFI")
            Case "TTRFI"
                Call cmdTrainerTiere_Click(sender, e)

            Case "TTRFA"
                Call cmdTrainerFarben_Click(sender, e)

            Case "TTRWE"
                Call cmdTrainerWeiß_Click(sender, e)

            Case "TTRGE"
                Call cmdTrainerGedächtnis_Click(sender, e)

            Case "MTSWE"
                Call cmdMaustrainerWeiß_Click(sender, e)

            Case "MTLFI"
                Call cmdMausTrainer_Click(sender, e)

            Case "MTLFA"
                Call cmdMaustrainerFarben_Click(sender, e)

            Case "MTSFA"
                Call cmdFarbtastatur_Click(sender, e)

            Case "MTSGE"
                Call cmdMaustrainerGedächtnis_Click(sender, e)
        End Select

    End Sub
    Sub SLmodeÜbungsStart()

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub AdminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem.Click

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub UserverwaltungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserverwaltungToolStripMenuItem.Click
        UserVerwaltung = Nothing
        UserVerwaltung.ShowDialog()

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub KeymapEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeymapEditorToolStripMenuItem.Click
        KeymapEditor = Nothing
        KeymapEditor.ShowDialog()
    End Sub

    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click
        Optionen = Nothing
        Optionen.ShowDialog()
    End Sub


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub chkMixText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixText.CheckedChanged
        ' Mixing works on the current preview. Unchecking restores the order by reloading the
        ' file, because the shuffle keeps no copy of the original.
        If chkMixText.Checked = True Then
            txtÜbungstext.Text = MixText(txtÜbungstext.Text)
        Else
            LadeText(gblLstÜbungstext, cmbÜbungstextgruppe.Text)
        End If
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub AnschlusslizenzBestellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnschlusslizenzBestellenToolStripMenuItem.Click
        Dim Proc As Process
        ' Opens the licence order page through the system's default handler for the link.
        Proc = Process.Start("http://www.ixvetec.example/redirect/alicence.htm")

    End Sub

    Private Sub ZehnFingerTrainerHilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZehnFingerTrainerHilfeToolStripMenuItem.Click
        ' Opens the help PDF with whatever program is associated with .pdf files.
        Process.Start(gblMyApplicationDirectoryPath & gblSla & "Hilfe" & gblSla & "Zehnfingertrainer-Hilfe.pdf")
    End Sub

    Private Sub InfoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem1.Click
        ' Shell starts the program in the Hilfe folder with normal focus and returns without
        ' waiting for it.
        Shell(gblMyApplicationDirectoryPath & gblSla & "Hilfe" & gblSla & "FigurenAnimation.exe", AppWinStyle.NormalFocus)

    End Sub

    Private Sub FarbanimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbanimationToolStripMenuItem.Click
        ' Unlike the other dialogs, Farbzuordungen is not reset to Nothing first, so its default
        ' instance is reused.
        Farbzuordungen.ShowDialog()

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub ArbeitsblätterDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArbeitsblätterDruckenToolStripMenuItem.Click
        ' Uses the same sequence as TexteBearbeitenToolStripMenuItem_Click: hide, show the modal
        ' dialog, then fade back in.
        Me.Visible = False
        ABPrint = Nothing

        ABPrint.ShowDialog()
        Me.Opacity = 0.0
        timEinblenden.Enabled = True
        Me.Visible = True


    End Sub

    Private Sub OnlineUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineUpdateToolStripMenuItem.Click
        ' The dialog belongs to this thread and is modal, so the menu stays shut while it runs; its
        ' own worker does the download.
        OnlineUpdateStart = Nothing
        OnlineUpdateStart.ShowDialog()
    End Sub

    Function gwF(ByVal strWord As String)
        ' Looks a word up in the form word list; gwC does the same in the code word list. Both
        ' return Object, since no return type is declared.
        gwF = GetWord(strWord, strWordsStringForm)
    End Function
    Function gwC(ByVal strWord As String)
        gwC = GetWord(strWord, strWordsStringCode)
    End Function
    ' +++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick


        Dim i As Integer

        ' Disabled first, so one enable gives one fade. The loop sets opacity 0, 0.5 and 1 with a
        ' 100 ms sleep after each, holding the UI thread for about 300 ms.
        timEinblenden.Enabled = False

        If i = 100 Then Exit Sub
        For i = 0 To 100 Step 50
            Me.Opacity = i / 100
            System.Threading.Thread.Sleep(100)
        Next i

        Me.Opacity = 1.0
    End Sub
    Private Sub Menü_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Menü.ItemClicked

    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ErgebnisseAktuellerTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErgebnisseAktuellerTextToolStripMenuItem.Click
        Statistik = Nothing

        ' Highscore files are named group.text.Highscore, and ungrouped ones start with a dot.
        ' Group "Zahlen" with text "abc" gives "Zahlen.abc.Highscore" and strName "Zahlen" +
        ' gblSla + "abc". If both files exist, the ungrouped check runs second and wins.
        If System.IO.File.Exists(gblHighscorePfad & cmbÜbungstextgruppe.Text & "." & txtAktuellerTextName.Text & ".Highscore") Then Statistik.strName = cmbÜbungstextgruppe.Text & gblSla & txtAktuellerTextName.Text
        If System.IO.File.Exists(gblHighscorePfad & "." & txtAktuellerTextName.Text & ".Highscore") Then Statistik.strName = gblSla & txtAktuellerTextName.Text

        Statistik.ShowDialog()
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub lxtMeinName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lxtMeinName.TextChanged
        ' Colours each character by the name GetColor returns, and "Gray" is drawn in red. Select
        ' takes a 0-based start, so Mid's position i maps to i - 1.
        Dim i As Integer
        For i = 1 To Len(lxtMeinName.Text)
            Select Case GetColor(Mid(lxtMeinName.Text, i, 1))
                Case "Blue"
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Blue
                Case "Green"
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Green
                Case "Yellow"
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Yellow
                Case "Gray"
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Red
                Case "Pink"
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Pink
                Case Else
                    lxtMeinName.Select(i - 1, 1)
                    lxtMeinName.SelectionColor = Color.Black
            End Select
            ' Collapses the selection just after the character, so the caret ends up at the end of
            ' the text when the loop finishes.
            lxtMeinName.Select(i, 0)


        Next
    End Sub

    Private Sub txtÜbungstext_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtÜbungstext.TextChanged
        ' Uses the same colouring as lxtMeinName_TextChanged. It runs over the whole text on every
        ' change, one Select per character.
        Dim i As Integer
        For i = 1 To Len(txtÜbungstext.Text)
            Select Case GetColor(Mid(txtÜbungstext.Text, i, 1))
                Case "Blue"
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Blue
                Case "Green"
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Green
                Case "Yellow"
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Yellow
                Case "Gray"
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Red
                Case "Pink"
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Pink
                Case Else
                    txtÜbungstext.Select(i - 1, 1)
                    txtÜbungstext.SelectionColor = Color.Black

            End Select
            txtÜbungstext.Select(i, 0)


        Next
    End Sub

    Private Sub lstÜbungstexte_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstÜbungstexte.MouseUp
        Try
            ' With nothing selected, SelectedItems(0) throws, and the empty Catch turns such a
            ' click into a no-op.
            gblLstÜbungstext = lstÜbungstexte.SelectedItems(0).Text
            txtAktuellerTextName.Text = gblLstÜbungstext
            LadeText(gblLstÜbungstext, cmbÜbungstextgruppe.Text)


        Catch ex As Exception
        End Try
    End Sub
End Class
