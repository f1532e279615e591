''' <summary>
''' Keeps a list of user names with picture keys, read from and written to a tab-separated user
''' file, and deletes result files in the highscore folder for one user or for all users. On load it
''' reads the form's and the code's language texts, labels the controls through gwF, fills the image
''' list from GIFs and then reads the users. Each delete handler confirms with gwC texts, changes
''' the list and rewrites the file through SaveUserFile. Closing the form calls ladeUser on
''' Anmeldung with an empty string.
''' </summary>
Public Class UserVerwaltung
    ''' <summary>
    ''' Language text for the controls, looked up by gwF; strWordsStringCode serves gwC the same way
    ''' for message boxes.
    ''' </summary>
    Private strWordsStringForm As String
    Private strWordsStringCode As String

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Anmeldung.ladeUser("")
    End Sub
    Private Sub UserVerwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strUser As String

        ' Both texts must be loaded before any gwF or gwC call, so this comes before the labels
        ' are set.
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name + "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name + "-Code")

        Me.Text = gwF("txtFormText")
        'Form Controls
        lblTitel.Text = gwF("txtWahleNamen")
        grpUser.Text = gwF("txtWahleNamen")
        cmdNewUser.Text = gwF("txtNeu")
        cmdBildandern.Text = gwF("txtBildAndern")
        cmdDelUser.Text = gwF("txtLoschen")
        cmdDelAllUser.Text = gwF("txtAlleLoschen")
        cmdDelUserHigh.Text = gwF("txtErgebnisseLoschen")
        cmdDelAllStat.Text = gwF("txtAlleErgebnisseLoschen")
        grpAllUser.Text = gwF("txtAlleBenutzer")
        cmdDelAllHigh.Text = gwF("txtAlleHighscoresLoschen")
        cmdEnd.Text = gwF("Beenden")

        strUser = ReadSettings(glbLocalIniPfad, "Session", "lstUser", "")

        ' The image list must be filled first, because ladeUser uses its first key as the fallback
        ' picture.
        ladeImageList()
        ladeUser()

    End Sub
    ' **********************************************************************
    ' *  Unterprogramm: ladeUser
    ' **********************************************************************
    Public Sub ladeUser()
        Dim line As String
        Dim strzeile() As String

        If IO.File.Exists(gblUserFilePfad) Then
            Using sr As New IO.StreamReader(gblUserFilePfad, System.Text.Encoding.Default)
            ' The list is cleared only when the file exists; without a file the current items
            ' stay.
            lstUser.Items.Clear()

            Do While Not sr.EndOfStream
                line = sr.ReadLine
                If line.Trim <> "" Then
                    ' Each line is name, tab, image key; for example
                    ' "player1<TAB>Bitmaps\Set\User\a.gif" splits into two parts, so UBound is 1.
                    ' Lines with no tab or with more than one tab are skipped.
                    strzeile = Split(line, Chr(9))
                    If UBound(strzeile) = 1 Then
                        ' The key is a path relative to the application folder, as ladeImageList
                        ' builds it; if that GIF no longer exists, the first loaded image stands
                        ' in.
                        If IO.File.Exists(gblMyApplicationDirectoryPath & "\" & strzeile(1)) Then
                            lstUser.Items.Add(strzeile(0), strzeile(1))
                        Else
                            lstUser.Items.Add(strzeile(0), ImageList.Images.Keys(0))
                        End If
                    End If
                End If
            Loop
            End Using
        End If
    End Sub
    ' **********************************************************************
    ' *  Unterprogramm: SaveUserFile
    ' **********************************************************************
    Public Sub SaveUserFile()
        Dim i As Integer
        Dim strZeile As String
        Try
            ' False overwrites the file, so it ends up holding exactly the current list in display
            ' order, in the same format ladeUser reads.
            Dim sw As New IO.StreamWriter(gblUserFilePfad, False, System.Text.Encoding.Default)
            For i = 0 To lstUser.Items.Count - 1
                strZeile = lstUser.Items(i).Text & Chr(9) & lstUser.Items(i).ImageKey
                sw.WriteLine(strZeile)
            Next
            sw.Close()
        Catch ex As Exception
            ' On any write error only a message with the path is shown; the list in the form keeps
            ' its changes.
            MsgBox(gwC("txtDieDatei") & " " & gblUserFilePfad & " " & gwC("txtKannNichtSpeichern") & vbCrLf & _
                   gwC("txtCheckFileRO"), MsgBoxStyle.Critical, gwC("txtSpeicherfehler"))
        End Try
    End Sub
    ' **********************************************************************
    ' *  Unterprogramm: ladeImageList
    ' **********************************************************************
    Public Sub ladeImageList()
        Dim BitmapsDir As New IO.DirectoryInfo(gblMyApplicationDirectoryPath & "\Bitmaps")
        ' Every subfolder of Bitmaps is checked for a User folder holding GIFs.
        Dim diArr As IO.DirectoryInfo() = BitmapsDir.GetDirectories("*")
        Dim di As IO.DirectoryInfo
        Dim diFil As IO.DirectoryInfo
        Dim fi As IO.FileInfo
        Dim fiArr As IO.FileInfo()
        Dim FileImage As Image

        ImageList.Images.Clear()
        For Each di In diArr
            If IO.Directory.Exists(di.FullName & "\User") Then
                diFil = New IO.DirectoryInfo(di.FullName & "\User")
                fiArr = diFil.GetFiles("*.gif")
                For Each fi In fiArr
                    FileImage = Image.FromFile(fi.FullName)
                    ' The key is the full path with the application folder and gblSla cut out, the
                    ' relative form that ladeUser checks and SaveUserFile stores.
                    ImageList.Images.Add(Replace(fi.FullName, gblMyApplicationDirectoryPath & gblSla, ""), FileImage)
                Next
            End If
        Next
    End Sub
    ' **********************************************************************
    '*  Control:  EndButton
    ' **********************************************************************
    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        'UserVerwaltung beenden 
        Me.Close()
    End Sub
    Private Sub cmdNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUser.Click
        glbUserVerwaltungAktiv = True
        ' Setting the default instance to Nothing makes ShowDialog open a fresh form; the flag is
        ' True only while the dialog is open.
        UserNeu = Nothing
        UserNeu.ShowDialog()
        glbUserVerwaltungAktiv = False
    End Sub
    Private Sub cmdBildändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBildandern.Click
        If lstUser.SelectedItems.Count = 0 Then
            MsgBox(gwC("txtKlickName"), MsgBoxStyle.Information, gwC("txtBildAndern"))
        Else
            ' Both default instances are reset; the selected user is not passed to the dialog.
            UserNeu = Nothing
            UserNeuBild = Nothing
            glbUserVerwaltungAktiv = True
            UserNeuBild.ShowDialog()
            glbUserVerwaltungAktiv = False
        End If
    End Sub
    Private Sub cmdDelUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelUser.Click
        Dim strUser As String

        If lstUser.SelectedItems.Count = 0 Then
            MsgBox(gwC("txtKlickName"), MsgBoxStyle.Information, gwC("txtUserLoschen"))
            Exit Sub
        End If
        If MsgBox(gwC("txtDenUserLoschen"), MsgBoxStyle.YesNo, gwC("txtUserLoschen")) = MsgBoxResult.No Then Exit Sub

        ' The name is read before Remove, and only the first selected item is used.
        strUser = lstUser.SelectedItems(0).Text
        lstUser.SelectedItems(0).Remove()
        ' Results are deleted before the shortened list is saved.
        LöscheStat(strUser)
        SaveUserFile()
    End Sub
    Public Sub LöscheStat(ByVal strUser As String)
        Dim strHighFiles As String

        ' The result file is the highscore path plus the user name plus ".st", for example
        ' "player1" gives "<highscore path>player1.st". The attribute is set to Normal first so a
        ' read-only file can still be deleted.
        strHighFiles = gblHighscorePfad & strUser
        Try
            If IO.File.Exists(strHighFiles & ".st") Then
                IO.File.SetAttributes(strHighFiles & ".st", IO.FileAttributes.Normal)
                IO.File.Delete(strHighFiles & ".st")
            End If
        Catch ex As Exception
            MsgBox(gwC("txtFehlerDelErgebnisse"), MsgBoxStyle.Critical, gwC("txtFehler"))
        End Try
    End Sub

    Public Sub löscheAlleStats(ByVal strExt As String)
        Dim fi As IO.FileInfo
        Dim fiArr As IO.FileInfo()

        Try
            Dim DI As New IO.DirectoryInfo(gblHighscorePfad)
            fiArr = DI.GetFiles(strExt)
            For Each fi In fiArr
                ' Compares the end of the file name with the pattern minus its first character.
                ' For "*.st" the tail ".st" must match, so only names ending in ".st" are deleted.
                ' For "*" the tail is empty and every file matches.
                If Mid(fi.FullName, Len(fi.FullName) - Len(strExt.Substring(1)) + 1) = strExt.Substring(1) Then
                    IO.File.SetAttributes(fi.FullName, IO.FileAttributes.Normal)
                    IO.File.Delete(fi.FullName)
                End If
            Next
            ' The success message appears even when no file matched.
            MsgBox(gwC("txtErgebnisseGeloscht"), MsgBoxStyle.Information, gwC("txtLoschen"))
        Catch ex As Exception
            MsgBox(gwC("txtFehlerDelErgebnisse"), MsgBoxStyle.Critical, gwC("txtFehler"))
        End Try
    End Sub
    Private Sub cmdDelUserHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelUserHigh.Click
        Dim strUser As String

        If lstUser.SelectedItems.Count = 0 Then
            MsgBox(gwC("txtKlickName"), MsgBoxStyle.Information, gwC("txtHighscoresLoschen"))
            Exit Sub
        End If
        strUser = lstUser.SelectedItems(0).Text
        ' The user's name is put in front of the question.
        If MsgBox(strUser & gwC("txtS") & " " & gwC("txtErgebnisseWirlichLoschen"), MsgBoxStyle.YesNo, gwC("txtHighscoresLoschen")) _
                = MsgBoxResult.No Then Exit Sub

        LöscheStat(strUser)
    End Sub
    Private Sub cmdDelAllUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelAllUser.Click
        If MsgBox(gwC("txtAlleUserWirklichLoschen"), MsgBoxStyle.YesNo, gwC("txtUserLoschen")) = MsgBoxResult.No Then Exit Sub

        ' Clears every user, writes an empty user file, then deletes every file in the highscore
        ' folder, highscores included.
        lstUser.Clear()
        SaveUserFile()

        löscheAlleStats("*")
    End Sub
    Private Sub cmdDelAllHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelAllHigh.Click
        If MsgBox(gwC("txtHighscoresWirklichLoschen"), MsgBoxStyle.YesNo, gwC("txtHighscoresLoschen")) = MsgBoxResult.No Then Exit Sub
        löscheAlleStats("*.Highscore")
    End Sub
    Private Sub cmdDelAllStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelAllStat.Click
        If MsgBox(gwC("txtErgebnisseWirlichLoschen"), MsgBoxStyle.YesNo, gwC("txtErgebnisseLoschen")) = MsgBoxResult.No Then Exit Sub
        löscheAlleStats("*.st")
    End Sub

    ''' <summary>
    ''' No return type is given, so the text from GetWord comes back as Object; gwC does the same
    ''' with the code texts.
    ''' </summary>
    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function
    ''' <summary>
    ''' Reloads the whole list from the user file; the filter text is not used.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ladeUser()
    End Sub
End Class
