' Acts as the login screen: it loads translated captions, reads the user file (one "name<TAB>image
' key" line per user) into the lstUser ListView and shows the chosen user's name and picture. It
' then opens Main for a user or for admin. txtMeinName.Text holds the chosen user name; StartMain
' stores it as the last user and uses it as the section name in the session ini. ladeImageList
' runs before ladeUser because ladeUser uses the first ImageList key for users whose picture file
' is missing.
Imports System.IO
Imports System.Text

Public Class Anmeldung

    ''' <summary>
    ''' Holds the "&lt;form name&gt;-Form" language text that gwF searches; strWordsStringCode holds
    ''' the "-Code" text for gwC. Both are filled first in Load, before any caption or message is
    ''' looked up.
    ''' </summary>
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    ''' <summary>
    ''' End stops the whole application, so closing this form exits the program rather than just
    ''' hiding the login.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        End
    End Sub

    Private Sub Anmeldung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        Me.Text = gwF(Me.Name)
        tblTitel.Text = gwF(tblTitel.Name)
        cmdNewUser.Text = gwF(cmdNewUser.Name)
        cmdChBild.Text = gwF(cmdChBild.Name)
        cmdLetzteÜbung.Text = gwF(cmdLetzteÜbung.Name)
        cmdLoadMain.Text = gwF(cmdLoadMain.Name)
        cmdAdminLogin.Text = gwF(cmdAdminLogin.Name)
        cmdEnd.Text = gwF(cmdEnd.Name)
        lblDaten.Text = gwF(lblDaten.Name)

        ' If the form is wider than the primary screen, the user gets a message built from five
        ' translated lines.
        If Me.Width > Screen.PrimaryScreen.Bounds.Width Then
            MsgBox(gwC("txtDPI1") & vbCrLf & gwC("txtDPI2") & vbCrLf & gwC("txtDPI3") & vbCrLf & gwC("txtDPI4") & vbCrLf & gwC("txtDPI5"), MsgBoxStyle.Information, gwC("txtDPITitel"))
        End If

        LoadChar2Color()

        ' An empty licence name is replaced by the translated "txtNichtLizenziert" text.
        If gblLizenzName = "" Then gblLizenzName = gwC("txtNichtLizenziert")

        StartLogo.Visible = False

        Dim strLastUser As String
        ' The last user name sits under key lstUser in section "Session" of the local ini;
        ' StartMain writes it there.
        strLastUser = ReadSettings(glbLocalIniPfad, "Session", "lstUser", "")

        ' "Last exercise" starts disabled when that user has no saved lstText; with no last user
        ' the lookup goes to section "".
        If ReadSettings(glbSessionIniPfad, strLastUser, "lstText", "") = "" Then cmdLetzteÜbung.Enabled = False

        'Load the Imagelist
        ladeImageList()

        'Check for the existing Userfile
        'And load the Users to the ListView
        ladeUser(txtFilter.Text)

        ' With no users listed, the new-user dialog opens modally before the form finishes
        ' loading.
        If lstUser.Items.Count = 0 Then UserNeu.ShowDialog()

        If strLastUser <> "" Then
            For i = 0 To lstUser.Items.Count - 1
                If lstUser.Items(i).Text = strLastUser Then lstUser.Items(i).Selected = True
            Next
        End If

        ' When users may not be created at logon, both the new-user and change-picture buttons are
        ' hidden.
        If gblUserCreateOnLogon = False Then
            cmdChBild.Visible = False
            cmdNewUser.Visible = False
        End If

        ' SelectedItems(0) throws when nothing is selected; the empty Catch then leaves the name
        ' and picture hidden.
        Try
            LadeUserDaten(lstUser.SelectedItems(0).Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the picture path from the selected item's ImageKey, not from UserName, so an item must
    ''' be selected. If the image fails to load, the Catch skips every later step and the name stays
    ''' unchanged.
    ''' </summary>
    Sub LadeUserDaten(ByVal UserName As String)
        Try
            'Set the User Pic, Name, and the Button "Letztes Traning"
            picMyImage.BackgroundImage = Image.FromFile(gblMyApplicationDirectoryPath & gblSla & lstUser.SelectedItems(0).ImageKey)
            txtMeinName.Text = UserName
            lblDaten.Visible = True
            txtMeinName.Visible = True
            picMyImage.Visible = True
            If ReadSettings(glbSessionIniPfad, UserName, "lstText", "") = "" Then
                cmdLetzteÜbung.Enabled = False
            Else
                cmdLetzteÜbung.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdLoadMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadMain.Click

        ' Example: the filter leaves three users, none selected, but txtMeinName still shows
        ' "Anna" from an earlier click; the inner empty branch falls through and Main starts for
        ' Anna. With exactly one item, that item is selected instead.
        If lstUser.SelectedItems.Count = 0 Then
            If lstUser.Items.Count = 1 Then
                lstUser.Items(0).Selected = True
            Else
                If txtMeinName.Text <> "" Then
                Else
                    MsgBox(gwC("txtBitteNamen"), MsgBoxStyle.Information, gwC("txtStart"))
                    Exit Sub
                End If
            End If
        End If

        gblAdminMode = False
        StartMain()
    End Sub

    Private Sub cmdNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUser.Click

        ' Setting the default form instance to Nothing makes Visual Basic build a fresh form on
        ' the next access, so the dialog starts with empty fields.
        UserNeu = Nothing
        UserNeu.ShowDialog()


    End Sub

    ''' <summary>
    ''' Re-reads the whole user file for each call and keeps a line only if it has exactly two
    ''' tab-separated fields. It also filters by a case-insensitive substring match: filter "an"
    ''' keeps "Anna" because "ANNA" contains "AN".
    ''' </summary>
    Sub ladeUser(ByVal filter As String)

        'Check for the existing Userfile
        'And load the Users to the ListView
        If File.Exists(gblUserFilePfad) = True Then
            Using objReader As New StreamReader(gblUserFilePfad, Encoding.Default)
            ' The list is cleared only when the file exists; if it is missing, earlier items stay.
            lstUser.Items.Clear()

            Do Until objReader.EndOfStream
                Dim strZeile As String
                Dim tmpSplit() As String
                'Read the UserFile untill you reach the end
                'Split the data into user and image file
                strZeile = objReader.ReadLine()

                If Not strZeile.Trim = "" Then
                    tmpSplit = Split(strZeile, vbTab)

                    If UBound(tmpSplit) = 1 Then
                        'Add the User to the Listview
                        If InStr(UCase(tmpSplit(0)), UCase(filter)) > 0 Or filter = "" Then
                            If File.Exists(gblMyApplicationDirectoryPath & gblSla & tmpSplit(1)) Then
                                lstUser.Items.Add(tmpSplit(0), tmpSplit(1))
                            Else
                                ' A missing picture file falls back to the first ImageList key,
                                ' which needs ladeImageList to have added at least one image.
                                lstUser.Items.Add(tmpSplit(0), ImageList.Images.Keys(0))
                            End If

                            ' Re-selects the current user's name so a new filter keeps the
                            ' selection when that user still matches.
                            If tmpSplit(0) = txtMeinName.Text Then lstUser.Items(lstUser.Items.Count - 1).Selected = True
                        End If
                    End If
                End If

            Loop
            End Using

        End If

        ' Exactly one match is selected and its details are shown at once.
        If lstUser.Items.Count = 1 Then
            lstUser.Items(0).Selected = True
            LadeUserDaten(lstUser.SelectedItems(0).Text)
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the whole file from the items now in lstUser, so it holds only the users the
    ''' current filter shows; cmdChBild clears txtFilter before opening the picture dialog.
    ''' </summary>
    Sub SaveUserFile()
        'Savethe Userfile
        Try
            Dim objWriter As New StreamWriter(gblUserFilePfad, False, Encoding.Default)
            For i = 0 To lstUser.Items.Count - 1
                '(UserName. MyImagefile)
                Dim strZeile As String = lstUser.Items(i).Text & vbTab & lstUser.Items(i).ImageKey
                objWriter.WriteLine(strZeile)
            Next
            objWriter.Close()

        Catch ex As Exception
            MsgBox(gwC("txtDieDatei") & " " & gblUserFilePfad & " " & gwC("txtNichtSpeichern") & vbCrLf & gwC("txtCheckRO"), MsgBoxStyle.Critical, gwC("txtSpeicherFehler"))
        End Try

    End Sub

    ''' <summary>
    ''' Scans every subfolder of "Bitmaps" for a "User" folder and adds each .gif file in it. Each
    ''' key is the full path with the application directory and gblSla removed, so it matches the
    ''' image keys in the user file and rebuilds the path in LadeUserDaten.
    ''' </summary>
    Sub ladeImageList()

        Dim dirInfo_GruppenVerzeichnis As New System.IO.DirectoryInfo(gblMyApplicationDirectoryPath & gblSla & "Bitmaps")
        Dim dirInfoArray_GruppenVerzeichnis() As System.IO.DirectoryInfo = dirInfo_GruppenVerzeichnis.GetDirectories("*")
        Dim objDirInfo As System.IO.DirectoryInfo
        Dim objUserDirInfo As System.IO.DirectoryInfo

        ImageList.Images.Clear()

        For Each objDirInfo In dirInfoArray_GruppenVerzeichnis
            If Directory.Exists(objDirInfo.FullName & gblSla & "User") Then
                objUserDirInfo = New System.IO.DirectoryInfo(objDirInfo.FullName & gblSla & "User")
                Dim bmpFileInfoArray() As FileInfo = objUserDirInfo.GetFiles("*.gif")

                For Each objBmpFileInfo As FileInfo In bmpFileInfoArray
                    Dim bmp As Image = Image.FromFile(objBmpFileInfo.FullName)
                    ImageList.Images.Add(Replace(objBmpFileInfo.FullName, gblMyApplicationDirectoryPath & gblSla, ""), bmp)
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Saves the name as the last user, then reads group, text and exercise from that user's
    ''' session section, using fixed defaults when none are stored. It then opens a fresh Main with
    ''' the name and picture.
    ''' </summary>
    Sub StartMain()

        WriteSettings(glbLocalIniPfad, "Session", "lstUser", txtMeinName.Text)

        gblÜbungstextgruppe = ReadSettings(glbSessionIniPfad, txtMeinName.Text, "lstGroup", "01 Reihen (ab Mittellinie)")
        gblLstÜbungstext = ReadSettings(glbSessionIniPfad, txtMeinName.Text, "lstText", "01. Im Stall kl. (Grundstellung)")
        gblLstÜbung = ReadSettings(glbSessionIniPfad, txtMeinName.Text, "lstÜbung", "")

        Main = Nothing
        Main.Show()
        Main.lxtMeinName.Text = txtMeinName.Text
        Main.picMyImage.BackgroundImage = picMyImage.BackgroundImage


    End Sub

    ''' <summary>
    ''' Resumes the last session: after StartMain it restores MixText and the text group, then calls
    ''' the Main button handler that matches the stored exercise code. An empty or unknown code
    ''' leaves Main open with no exercise started.
    ''' </summary>
    Private Sub cmdLetzteÜbung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetzteÜbung.Click

        If txtMeinName.Text = "" Then
            If lstUser.Items.Count = 1 Then
                lstUser.Items(0).Selected = True
                LadeUserDaten(lstUser.SelectedItems(0).Text)
            Else
                MsgBox(gwC("txtBitteNamen"), MsgBoxStyle.Information, gwC("txtStart"))
                Exit Sub
            End If
        End If

        StartMain()
        ' The default CStr(False) gives the text "False", which is turned into a Boolean when it
        ' is assigned to Checked.
        Main.chkMixText.Checked = (ReadSettings(glbSessionIniPfad, Main.lxtMeinName.Text, "MixText", CStr(False)))
        Main.cmbÜbungstextgruppe.Text = gblÜbungstextgruppe
        Select Case gblLstÜbung
            Case "TTRFI"
                Main.cmdTrainerTiere_Click(sender, e)
            Case "TTRFA"
                Main.cmdTrainerFarben_Click(sender, e)
            Case "TTRWE"
                Main.cmdTrainerWeiß_Click(sender, e)
            Case "TTRGE"
                Main.cmdTrainerGedächtnis_Click(sender, e)
            Case "MTSWE"
                Main.cmdMaustrainerWeiß_Click(sender, e)
            Case "MTLFI"
                Main.cmdMausTrainer_Click(sender, e)
            Case "MTLFA"
                Main.cmdMaustrainerFarben_Click(sender, e)
            Case "MTSFA"
                Main.cmdFarbtastatur_Click(sender, e)
            Case "MTSGE"
                Main.cmdMaustrainerGedächtnis_Click(sender, e)
        End Select

    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click

        End

    End Sub

    Private Sub cmdAdminLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdminLogin.Click

        ' The password dialog appears only when an admin password is set; it reports success
        ' through gblBolPass, which is reset to False first.
        If gblAdminPass <> "" Then
            gblBolPass = False
            Authentifizierung = Nothing
            Authentifizierung.ShowDialog()
            If gblBolPass = False Then
                MsgBox(gwC("txtFehlerKennwort") & vbCrLf & gwC("txtGrossKlein"), MsgBoxStyle.Information, gwC("txtAM"))
                Exit Sub
            End If
        End If
        ' Admin settings come from the session section "ADMIN", with the same defaults as a user.
        gblÜbungstextgruppe = ReadSettings(glbSessionIniPfad, "ADMIN", "lstGroup", "01 Reihen (ab Mittellinie)")
        gblLstÜbungstext = ReadSettings(glbSessionIniPfad, "ADMIN", "lstText", "01. Im Stall kl. (Grundstellung)")
        gblLstÜbung = ReadSettings(glbSessionIniPfad, "ADMIN", "lstÜbung", "")
        gblAdminMode = True
        Main = Nothing
        Main.Show()
        Main.lxtMeinName.Text = "ADMIN"
        ' Admin gets the first ImageList image as its picture.
        Main.picMyImage.BackgroundImage = ImageList.Images.Item(0)

    End Sub

    Private Sub cmdChBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChBild.Click

        'Hier wird je nach Selektion "Neuen Namen eingeben"
        'oder "Mein Bild ändern"
        'aufgerufen
        'Das hier aufgerufene Form "UserNeuBild"
        'ist exakt das gleiche Form wie "UserNeu"
        'gleiche Funktionen

        txtFilter.Text = ""

        If lstUser.SelectedItems.Count = 0 Then
            MsgBox(gwC("txtBitteNamenLinks"), MsgBoxStyle.Information, gwC("txtBildCh"))
        Else
            UserNeu = Nothing
            UserNeuBild = Nothing
            UserNeuBild.ShowDialog()
        End If

    End Sub

    Private Sub lstUser_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUser.DoubleClick

        cmdLoadMain_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Returns GetWord's result for strWord from the form captions text; with no As clause the
    ''' result is typed Object.
    ''' </summary>
    Public Function gwF(ByVal strWord As String)

        gwF = GetWord(strWord, strWordsStringForm)

    End Function

    Public Function gwC(ByVal strWord As String)

        gwC = GetWord(strWord, strWordsStringCode)

    End Function

    Private Sub txtMeinName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMeinName.TextChanged

        Dim strTextFarbe As String

        ' Colours each character by what GetColor returns for it: select one character, set its
        ' colour, then put the caret after it. "Gray" is shown in red, and unknown results in
        ' black.
        For i = 1 To Len(txtMeinName.Text)
            strTextFarbe = GetColor(Mid(txtMeinName.Text, i, 1))
            txtMeinName.Select(i - 1, 1)

            Select Case strTextFarbe
                Case "Blue"
                    txtMeinName.SelectionColor = Color.Blue

                Case "Green"
                    txtMeinName.SelectionColor = Color.Green

                Case "Yellow"
                    txtMeinName.SelectionColor = Color.Yellow

                Case "Gray"
                    txtMeinName.SelectionColor = Color.Red

                Case "Pink"
                    txtMeinName.SelectionColor = Color.Pink

                Case Else

                    txtMeinName.SelectionColor = Color.Black
            End Select

            txtMeinName.Select(i, 0)

        Next

    End Sub

    Private Sub lstUser_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstUser.MouseUp

        ' A click that lands on no item makes SelectedItems(0) throw, and the Catch ignores it.
        Try
            LadeUserDaten(lstUser.SelectedItems(0).Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilter.TextChanged
        ' Every keystroke in the filter box re-reads the user file from disk.
        ladeUser(txtFilter.Text)
    End Sub
End Class
