''' <summary>
''' Lets the user browse, edit, save, rename, move, delete and print exercise texts stored as .txt
''' files under gblTextePfad, where each subfolder is a group, and keeps the matching highscore
''' files under gblHighscorePfad in step. The tree is rebuilt from disk by ladeVerzeichnisse after
''' each change and filled lazily: CreatePlus adds a "temp" child so a folder shows a plus sign, and
''' BeforeExpand replaces it with the real entries. strTextCache holds the text as last loaded or
''' saved, and each action that would replace the editor content first asks through SaveCallback
''' when the editor differs from it. txtGewählterTextPfad and txtGewählterText carry the current
''' group and text name, and the save, rename, move and delete paths build their file names from
''' them. Highscore files are named flat as group.text.Highscore, so each operation that changes a
''' text's path renames or deletes that file too.
''' </summary>
Public Class TexteBearbeiten
    ''' <summary>
    ''' Compared with the editor content to detect unsaved edits; set after loading and after a
    ''' successful save, and cleared when the user declines to save.
    ''' </summary>
    Dim strTextCache As String                                      'Merker Cache fuer Modifikation des Textes
    ''' <summary>
    ''' Set by NodeMouseClick and DoubleClick and read by the following MouseUp, which tells a click
    ''' on a node from a click on empty tree space that deselects the text, then reset there.
    ''' </summary>
    Dim nodeClick As Boolean = False                                'Merker fuer expand/collapse ueber Treeview
    ''' <summary>
    ''' Name of the node before a label edit; AfterLabelEdit needs it because its event only carries
    ''' the new label.
    ''' </summary>
    Dim strSourceFileMerker As String = ""                          'Quelldatei-Name Merker fuer Drag and Drop
    ''' <summary>
    ''' Group that ladeVerzeichnisse expands again after rebuilding the tree; set by save, delete
    ''' and move.
    ''' </summary>
    Dim strGroupMerker As String = ""                               'Merker um nach Löschvorgang auf dieser Gruppe auszuklappen
    ''' <summary>
    ''' Second group kept open after a rebuild; cmdMove_Click puts the source group here while
    ''' strGroupMerker holds the target group.
    ''' </summary>
    Dim strGroupMerkerII As String = ""                             'Merker um nach Verschiebung in Gruppe auf diese auszuklappen
    Dim intOldwidth As Integer = 430

    Dim meX As Integer = 770 * gblDpiCorX
    Dim meY As Integer = 590 * gblDpiCorY

    ''' <summary>
    ''' Language word lists for control captions and for message texts, loaded in Load and read
    ''' through gwF and gwC.
    ''' </summary>
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    Private Sub TexteBearbeiten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Both lists must be loaded before any gwF or gwC call below, so they come first.
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        ' Each caption is looked up with the control's Name as the key.
        lblVerfugbareTexte.Text = gwF(lblVerfugbareTexte.Name)
        lblAktuelleGruppe.Text = gwF(lblAktuelleGruppe.Name)
        lblAktuellerTextName.Text = gwF(lblAktuellerTextName.Name)
        lblAktuellerText.Text = gwF(lblAktuellerText.Name)

        grpTexte.Text = gwF(grpTexte.Name)
        grpAdminFunc.Text = gwF(grpAdminFunc.Name)

        cmdNeuerText.Text = gwF(cmdNeuerText.Name)
        cmdSave.Text = gwF(cmdSave.Name)
        cmdSaveAs.Text = gwF(cmdSaveAs.Name)
        cmdPrint.Text = gwF(cmdPrint.Name)
        cmdTextLoschen.Text = gwF(cmdTextLoschen.Name)
        cmdMove.Text = gwF(cmdMove.Name)
        cmdNeueUbungstextgruppe.Text = gwF(cmdNeueUbungstextgruppe.Name)
        cmdBeenden.Text = gwF(cmdBeenden.Name)

        ' Deleting, moving and creating groups are offered only in admin mode; the Delete key
        ' handler checks the same flag.
        If gblAdminMode = False Then
            cmdTextLoschen.Visible = False
            cmdMove.Visible = False
            cmdNeueUbungstextgruppe.Visible = False
        End If

        ' The image keys "folder", "folderselected", "file" and "fileselected" used for all nodes
        ' refer to this list.
        lstTexte.ImageList = ImageList
        ' Node paths are taken apart with gblSla below.
        lstTexte.PathSeparator = gblSla
        ladeVerzeichnisse(gblTextePfad)

        ' Save needs a text name to build the file name, so it stays disabled while no name is
        ' shown; EnDiCmdSave applies the same rule later.
        If txtGewählterText.Text = "" Then
            cmdSave.Enabled = False
        Else
            cmdSave.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the top level of the tree from strPath: folders first, each with a placeholder
    ''' child from CreatePlus, then .txt files without their extension. Deeper levels are filled
    ''' only when a folder is expanded.
    ''' </summary>
    Sub ladeVerzeichnisse(ByVal strPath As String)
        ' Clearing first lets every caller use this as a full refresh after a change on disk.
        lstTexte.Nodes.Clear()
        Dim ordner As New System.IO.DirectoryInfo(strPath)
        For Each sub_ordner As System.IO.DirectoryInfo In _
             ordner.GetDirectories("*")
            Dim Node1 As New TreeNode(sub_ordner.Name)
            Node1.ImageKey = "folder"
            Node1.SelectedImageKey = "folderselected"
            lstTexte.Nodes.Add(Node1)
            CreatePlus(Node1)

            ' Reopens a remembered group; Expand raises BeforeExpand, which swaps the placeholder
            ' for the real children.
            If strGroupMerker = Node1.Text Or strGroupMerkerII = Node1.Text Then Node1.Expand()
        Next

        For Each datei As System.IO.FileInfo In ordner.GetFiles("*.txt")
            Dim Node1 As TreeNode
            Dim strName As String = datei.Name
            ' Drops the four-character ".txt" extension, e.g. "Lektion.txt" becomes "Lektion".
            strName = strName.Substring(0, Len(strName) - 4)
            Node1 = New TreeNode(strName)
            Node1.ImageKey = "file"
            Node1.SelectedImageKey = "fileselected"
            lstTexte.Nodes.Add(Node1)
        Next
    End Sub

    'creates plus when node has folders or files
    Private Sub CreatePlus(ByVal Node As TreeNode)
        Dim FolderPath As String

        ' Any error reading the folder leaves the node without a plus sign; this also covers file
        ' nodes passed in by BeforeExpand, since no folder exists for them.
        Try
            'combine the rootpath of this node and this node
            FolderPath = gblTextePfad & Node.FullPath
            'if rootpath doesn't end with \, add one
            If FolderPath.EndsWith(gblSla) = False Then FolderPath &= gblSla
            'if rootpath contains folders or files, create +
            If IO.Directory.GetDirectories(FolderPath).Length > 0 Or
             IO.Directory.GetFiles(FolderPath).Length > 0 Then
                ' Only a placeholder so the node shows a plus sign; BeforeExpand clears it and
                ' lists the real entries.
                Node.Nodes.Add("temp")
            End If
        Catch ex As Exception

        End Try
    End Sub

    'return only the last token
    Private Function LastPart(ByVal strPath As String) As String
        ' For example, "Gruppe" & gblSla & "Lektion" yields "Lektion"; a string without gblSla
        ' comes back unchanged.
        Dim intLastSlash As Integer = strPath.LastIndexOf(gblSla)

        If intLastSlash > -1 Then
            Return strPath.Substring(intLastSlash + 1)
        Else
            Return strPath
        End If
    End Function

    ''' <summary>
    ''' Collapsing drops the loaded children and restores the placeholder, so the next expand reads
    ''' the folder fresh from disk.
    ''' </summary>
    Private Sub lsttexte_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles lstTexte.AfterCollapse
        e.Node.Nodes.Clear()
        CreatePlus(e.Node)
    End Sub

    ''' <summary>
    ''' Asks whether to save unsaved edits and returns True when the caller may go on replacing the
    ''' editor content. Cancel returns False and selects the first top-level node, No discards the
    ''' edits, and Yes returns SaveFile's result, so a refused or failed save also stops the caller.
    ''' </summary>
    Function SaveCallback()
        Dim intAnswer As Integer = MsgBox(gwC("txtAktuellenTextSpeichern"), MsgBoxStyle.YesNoCancel, gwC("txtSpeichern"))
        If intAnswer = vbCancel Then
            lstTexte.SelectedNode = lstTexte.Nodes(0)
            Return False
        ElseIf intAnswer = vbNo Then
            ' Clearing both means later checks see no unsaved change.
            strTextCache = ""
            txtÜbungstext.Text = ""
            Return True
        ElseIf intAnswer = vbYes Then
            Return SaveFile("")
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' fname selects the mode: "" saves under the shown name or asks for one when none is shown,
    ''' "&lt;INPUT&gt;" always asks, and any other value is used directly as the text name in the
    ''' current group. Returns True after writing, and False when no name is given, overwriting is
    ''' refused or writing fails.
    ''' </summary>
    Function SaveFile(ByVal fname As String)
        Dim sw As System.IO.StreamWriter
        Dim strFileName As String
        Dim strHighscoreFileName As String
        Dim strNewTextName As String

        If fname = "" Or fname = "<INPUT>" Then
            If txtGewählterText.Text = "" Or fname = "<INPUT>" Then
                ' Cleared before the dialog, so an empty value afterwards means no name was chosen
                ' and the save returns False.
                gblLstÜbungstext = ""
                SaveAsForm = Nothing
                SaveAsForm.ShowDialog()
                ' A group of ".." from the dialog is treated as the top level, with no group.
                If gblLstÜbungstextPfad = ".." Then
                    txtGewählterTextPfad.Text = ""
                    gblLstÜbungstextPfad = ""
                End If
                If gblLstÜbungstextPfad <> "" Then
                    txtGewählterTextPfad.Text = gblLstÜbungstextPfad
                End If
                If gblLstÜbungstext = "" Then
                    Return False
                Else
                    strNewTextName = gblLstÜbungstext
                    txtGewählterText.Text = strNewTextName
                End If
            Else
                strNewTextName = txtGewählterText.Text
            End If

            ' For example, group "Gruppe" and text "Lektion" give gblTextePfad & "Gruppe" & gblSla
            ' & "Lektion.txt".
            strFileName = gblTextePfad & txtGewählterTextPfad.Text & gblSla & strNewTextName & ".txt"
            ' Highscores live in one flat folder named group.text.Highscore. For example, group
            ' "Gruppe" and text "Lektion" give "Gruppe.Lektion.Highscore", and a text outside any
            ' group gives ".Lektion.Highscore".
            strHighscoreFileName = gblHighscorePfad & txtGewählterTextPfad.Text & "." & strNewTextName & ".Highscore"
        Else
            strFileName = gblTextePfad & txtGewählterTextPfad.Text & gblSla & fname & ".txt"
            ' This branch builds the highscore name without a group part, as ".name.Highscore".
            strHighscoreFileName = gblHighscorePfad & "." & fname & ".Highscore"
            strNewTextName = fname
        End If

        strFileName = RepBackSlash(strFileName)
        strHighscoreFileName = RepBackSlash(strHighscoreFileName)

        ' Overwriting needs confirmation, because the old highscores are removed next.
        If System.IO.File.Exists(strFileName) = True Then
            If MsgBox(gwC("txtDieDateiMitNamen") & " '" & strNewTextName & "' " _
                      & gwC("txtExistiertBereits") & vbCr & vbLf _
                      & gwC("txtUberschreiben") & vbCr & vbLf _
                      & gwC("txtAchtungHighReset"), vbYesNo, gwC("txtTextSpeichern")) = vbNo Then Return False
        End If

        ' Each save that gets this far removes the highscore file, since its scores belong to the
        ' previous text; delHighscores does nothing when no such file exists.
        delHighscores(strHighscoreFileName)

        Dim NewNode As TreeNode
        If System.IO.File.Exists(strFileName) = False Then
            NewNode = New TreeNode(strNewTextName)
            NewNode.ImageKey = "file"
            NewNode.SelectedImageKey = "fileselected"
        End If

        Try
            ' Written with the system default encoding, the same one LadeText reads with, so texts
            ' load back unchanged.
            sw = New System.IO.StreamWriter(strFileName, False, System.Text.Encoding.Default)
            sw.Write(txtÜbungstext.Text)
            sw.Close()
            ' The cache is updated only after a successful write, so a failed write still counts
            ' as unsaved.
            strTextCache = txtÜbungstext.Text
            strGroupMerker = txtGewählterTextPfad.Text                          'Tree soll nach update geoeffnet bleiben
            ' Rebuilding makes a newly created text appear in the tree.
            ladeVerzeichnisse(gblTextePfad)
        Catch ex As Exception
            MsgBox(gwC("txtDasSpeichernDerDatei") & " '" & strFileName & "' " _
                   & gwC("txtIstFehlgeschlagen"), MsgBoxStyle.Critical, gwC("txtFehler"))

            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Fills a folder node just before it opens: subfolders and .txt files, without extension,
    ''' become children, each passed through CreatePlus.
    ''' </summary>
    Private Sub lsttexte_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles lstTexte.BeforeExpand
        e.Node.Nodes.Clear()
        Dim FolderPath As String = gblTextePfad & gblSla & e.Node.FullPath

        If FolderPath.EndsWith(gblSla) = False Then FolderPath &= gblSla

        ' A read error stops the listing and leaves the node with whatever children were added so
        ' far.
        Try
            Dim item As String
            For Each item In IO.Directory.GetDirectories(FolderPath)
                Dim Node As New TreeNode(LastPart(item))
                Node.ImageKey = "folder"
                Node.SelectedImageKey = "folderselected"
                e.Node.Nodes.Add(Node)
                CreatePlus(Node)
            Next
            For Each item In IO.Directory.GetFiles(FolderPath)
                ' Mid from Len-3 gives the last four characters, e.g. "Lektion.TXT" gives ".TXT",
                ' and LCase makes the check case-insensitive.
                If LCase(Mid(item, Len(item) - 3)) = ".txt" Then
                    item = item.Substring(0, Len(item) - 4)
                    Dim Node As New TreeNode(LastPart(item))
                    Node.ImageKey = "file"
                    Node.SelectedImageKey = "fileselected"
                    e.Node.Nodes.Add(Node)
                    CreatePlus(Node)
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Folder nodes toggle, and a node whose FullPath plus ".txt" exists as a file is loaded into
    ''' the editor, after SaveCallback has had a chance to keep unsaved edits.
    ''' </summary>
    Private Sub lsttexte_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles lstTexte.NodeMouseClick
        nodeClick = True                                        'Merker Flag nodeClick gesetzt- > nicht DragOver

        If e.Node.IsExpanded = False Then
            ' Only clicks more than 15 pixels from the left edge toggle the node here, leaving the
            ' area of the plus/minus sign to the tree view.
            If e.Location.X > 15 Then e.Node.Expand()
        Else
            If e.Location.X > 15 Then e.Node.Collapse()
        End If

        ' Unsaved means the editor differs from strTextCache and is not empty, so an empty editor
        ' is never offered for saving.
        If txtÜbungstext.Text <> strTextCache And txtÜbungstext.Text <> "" Then
            If SaveCallback() = False Then Exit Sub
        End If

        Try
            ' Removes the separator and the node's own name from FullPath to leave the group, e.g.
            ' "Gruppe" & gblSla & "Lektion" gives "Gruppe". A top-level node has no separator, so
            ' nothing is removed; the check below handles that for texts.
            txtGewählterTextPfad.Text = Replace(e.Node.FullPath, gblSla & e.Node.Text, "")
            If System.IO.File.Exists(gblTextePfad & gblSla & e.Node.FullPath & ".txt") Then
                LadeText(gblTextePfad & gblSla & e.Node.FullPath & ".txt")
                txtGewählterText.Text = e.Node.Text

                ' A top-level text has no group, so the path box is cleared.
                If InStr(e.Node.FullPath, gblSla) = 0 Then txtGewählterTextPfad.Text = ""

            Else
                ' For a folder the path box keeps the folder's path, so a new text saved next
                ' lands in this group.
                txtGewählterText.Text = ""
                txtÜbungstext.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a file into the editor and records it in strTextCache, so freshly loaded content is
    ''' not taken for an unsaved change. A missing file leaves everything as it is.
    ''' </summary>
    Sub LadeText(ByVal strPath As String)
        If System.IO.File.Exists(strPath) Then
            Try                                                 'LadeText
                Dim sr As New System.IO.StreamReader(strPath, System.Text.Encoding.Default)
                txtÜbungstext.Text = sr.ReadToEnd()
                sr.Close()
                txtÜbungstext.Focus()
                strTextCache = txtÜbungstext.Text
            Catch ex As Exception
                MsgBox(gwC("txtDieDateiKannNichtLaden"), _
                       MsgBoxStyle.Critical, gwC("txtFehler"))
            End Try
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveFile("")
    End Sub

    Private Sub cmdSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAs.Click
        SaveFile("<INPUT>")
    End Sub

    ''' <summary>
    ''' Clears editor, group and name once unsaved edits are dealt with; with the name box empty,
    ''' the first save asks for a name.
    ''' </summary>
    Private Sub cmdNeuerText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNeuerText.Click
        If txtÜbungstext.Text <> strTextCache And txtÜbungstext.Text <> "" Then
            If SaveCallback() = False Then Exit Sub
        End If
        txtÜbungstext.Text = ""
        txtGewählterTextPfad.Text = ""
        txtGewählterText.Text = ""

        txtÜbungstext.Focus()
    End Sub

    Private Sub lstTexte_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTexte.MouseUp
        ' MouseUp follows the node click handlers; while nodeClick is still False the click hit
        ' empty tree space, and the current text is deselected after the usual unsaved-edit
        ' prompt.
        If txtÜbungstext.Text <> strTextCache And txtÜbungstext.Text <> "" And nodeClick = False Then
            If SaveCallback() = False Then Exit Sub
        End If

        If nodeClick = False Then
            txtGewählterTextPfad.Text = ""
            txtGewählterText.Text = ""
            txtÜbungstext.Text = ""
        Else
            nodeClick = False
        End If
        ' The name box may have changed during this click, so the Save button is rechecked.
        EnDiCmdSave()
    End Sub

    Private Sub lstTexte_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles lstTexte.BeforeLabelEdit
        strSourceFileMerker = lstTexte.SelectedNode.Text
    End Sub

    ''' <summary>
    ''' Renames on disk the node just edited. When the path built from the group and name boxes is
    ''' an existing folder, the node is treated as a group: the folder is moved and the group part
    ''' of its texts' highscore names is changed. Otherwise it is a text: the .txt is copied to the
    ''' new name and deleted, and its highscore file follows. CancelEdit restores the old label when
    ''' the target exists or the rename fails.
    ''' </summary>
    Private Sub lstTexte_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles lstTexte.AfterLabelEdit
        Dim strSourceFile, strDestinationFile As String
        ' For a clicked group the path box holds the group and the name box is empty, so this
        ' resolves to the texts folder itself, which exists; for a text it ends in the text name,
        ' which is not a folder.
        Dim strNewFolder As String = gblTextePfad & gblSla & Replace(txtGewählterTextPfad.Text, strSourceFileMerker, "") & gblSla & txtGewählterText.Text

        strNewFolder = RepBackSlash(strNewFolder)
        If System.IO.Directory.Exists(strNewFolder) Then
            strSourceFile = gblTextePfad & gblSla & txtGewählterTextPfad.Text
            strDestinationFile = gblTextePfad & gblSla & Replace(txtGewählterTextPfad.Text, strSourceFileMerker, "") & _
            gblSla & e.Label
            strSourceFile = RepBackSlash(strSourceFile)
            strDestinationFile = RepBackSlash(strDestinationFile)


            ' A string compared with Nothing also matches "", so a cancelled edit and an empty
            ' label both leave everything unchanged.
            If e.Label = Nothing Then Exit Sub
            If System.IO.Directory.Exists(strDestinationFile) Then
                MsgBox(gwC("txtGruppeExistiert"), _
                       MsgBoxStyle.Information, gwC("txtAchtung"))
                e.CancelEdit = True

            Else
                Try
                    System.IO.Directory.Move(strSourceFile, strDestinationFile)
                    ' The path box now names the renamed group, so the folder below is the new
                    ' one.
                    txtGewählterTextPfad.Text = e.Label

                    Dim ordner As New System.IO.DirectoryInfo(gblTextePfad & txtGewählterTextPfad.Text)
                    Dim strHighscorefile As String = ""
                    strSourceFile = Replace(strSourceFile, gblTextePfad, "")                            'Vorsicht Altbuch/Neubuch!
                    strSourceFile = Replace(strSourceFile, ".txt", ".Highscore")
                    For Each datei As System.IO.FileInfo In ordner.GetFiles("*.txt")

                        strHighscorefile = gblHighscorePfad & Replace(strSourceFile, gblSla, ".") & "." & Replace(datei.Name, ".txt", ".Highscore")
                        If System.IO.File.Exists(strHighscorefile) Then
                            ' The old group name is replaced only where it follows a separator and
                            ' precedes a dot, so a text name containing the same word is left
                            ' alone.
                            strDestinationFile = Replace(strHighscorefile, gblSla & strSourceFileMerker & ".", gblSla & e.Label & ".")
                            System.IO.Directory.Move(strHighscorefile, strDestinationFile)
                        End If

                    Next

                Catch ex As Exception
                    MsgBox(gwC("txtFehlerGruppeUmbenennen"), _
                       MsgBoxStyle.Critical, gwC("txtFehler"))
                    e.CancelEdit = True
                End Try
            End If
        Else
            ' Old and new .txt paths differ only in the name, inside the group shown in the path
            ' box.
            strSourceFile = gblTextePfad & gblSla & txtGewählterTextPfad.Text & gblSla & strSourceFileMerker & ".txt"
            strDestinationFile = gblTextePfad & gblSla & txtGewählterTextPfad.Text & gblSla & e.Label & ".txt"
            strSourceFile = RepBackSlash(strSourceFile)
            strDestinationFile = RepBackSlash(strDestinationFile)
            If e.Label = Nothing Then Exit Sub
            If System.IO.File.Exists(strDestinationFile) Then
                MsgBox(gwC("txtTextExistiert"), _
                       MsgBoxStyle.Information, gwC("txtAchtung"))
                e.CancelEdit = True

            Else
                Try
                    ' Copy with overwrite followed by delete acts as the rename.
                    System.IO.File.Copy(strSourceFile, strDestinationFile, True)
                    System.IO.File.Delete(strSourceFile)
                    txtGewählterText.Text = e.Label
                    strSourceFile = Replace(strSourceFile, gblTextePfad, "")                            'Vorsicht Altbuch/Neubuch!
                    strDestinationFile = Replace(strDestinationFile, gblTextePfad, "")                  '!
                    strSourceFile = Replace(strSourceFile, ".txt", ".Highscore")
                    strDestinationFile = Replace(strDestinationFile, ".txt", ".Highscore")
                    ' Separators in the path below the texts folder become dots, giving the flat
                    ' highscore file name. Without any separator a leading dot is added, matching
                    ' the ".Name.Highscore" form SaveFile uses for texts outside a group.
                    If InStr(strSourceFile, gblSla) > 0 Then
                        strSourceFile = gblHighscorePfad & Replace(strSourceFile, gblSla, ".")
                    Else
                        strSourceFile = gblHighscorePfad & "." & Replace(strSourceFile, gblSla, ".")
                    End If

                    If InStr(strDestinationFile, gblSla) > 0 Then
                        strDestinationFile = gblHighscorePfad & Replace(strDestinationFile, gblSla, ".")
                    Else
                        strDestinationFile = gblHighscorePfad & "." & Replace(strDestinationFile, gblSla, ".")
                    End If

                    ' A text without highscores has no file to move.
                    If System.IO.File.Exists(strSourceFile) Then
                        System.IO.File.Copy(strSourceFile, strDestinationFile, True)
                        System.IO.File.Delete(strSourceFile)
                    End If
                Catch ex As Exception
                    MsgBox(gwC("txtFehlerTextUmbenennen"), _
                           MsgBoxStyle.Critical, gwC("txtFehler"))
                    e.CancelEdit = True
                End Try
            End If
        End If
    End Sub

    Private Sub lstTexte_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTexte.DoubleClick
        nodeClick = True                                                                    'Ansonsten Loeschung von Text
        ' An empty or just reloaded tree has no node to rename.
        If lstTexte.SelectedNode IsNot Nothing Then lstTexte.SelectedNode.BeginEdit()
    End Sub

    ''' <summary>
    ''' A failed delete is reported but does not stop the caller, so SaveFile still writes the text.
    ''' </summary>
    Sub delHighscores(ByVal strHighscoreFile As String)
        If System.IO.File.Exists(strHighscoreFile) = True Then
            Try
                System.IO.File.Delete(strHighscoreFile)
            Catch ex As Exception
                MsgBox(gwC("txtDieDatei") & " '" & strHighscoreFile & "' " _
                       & gwC("txtKannNichtLoschen"), MsgBoxStyle.Critical, gwC("txtHighscoreFileLoschen"))
            End Try
        End If
    End Sub

    Private Sub cmdTextLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTextLoschen.Click
        Löschen()
    End Sub

    ''' <summary>
    ''' Deletes the selected group with all its texts, or the selected text, after confirmation,
    ''' then rebuilds the tree and removes the matching highscore files.
    ''' </summary>
    Sub Löschen()
        Dim strDeleteFile As String = ""
        ' Without a selected node the property access throws, and the message asks the user to
        ' click an element first.
        Try
            If lstTexte.SelectedNode.ImageKey = "folder" Then
                strDeleteFile = gblTextePfad & gblSla & lstTexte.SelectedNode.Text
            Else
                strDeleteFile = gblTextePfad & gblSla & txtGewählterTextPfad.Text & gblSla & lstTexte.SelectedNode.Text
            End If
        Catch ex As Exception
            MsgBox(gwC("txtBitteElementAnklicken"), MsgBoxStyle.Information, gwC("txtFehler"))
            Exit Sub
        End Try

        strDeleteFile = RepBackSlash(strDeleteFile)
        ' Remembered so the group stays open after the rebuild.
        strGroupMerker = txtGewählterTextPfad.Text
        If MsgBox(gwC("txtDenText") & " '" & strDeleteFile & "' " _
                      & gwC("txtWirklichLoschen"), vbYesNo, gwC("txtFrage")) = vbNo Then Exit Sub

        If System.IO.Directory.Exists(strDeleteFile) Then
            Try
                ' The recursive delete removes every text in the group as well.
                System.IO.Directory.Delete(strDeleteFile, True)
                lstTexte.Nodes.Clear()
                ladeVerzeichnisse(gblTextePfad)
                Dim ordner As New System.IO.DirectoryInfo(gblHighscorePfad)
                Dim strHighscoreFile As String = ""
                For Each datei As System.IO.FileInfo In ordner.GetFiles("*.Highscore")
                    ' Highscore files starting with "<group>." belong to the deleted group. For
                    ' example, "Gruppe.Lektion.Highscore" belongs to "Gruppe".
                    If InStr(datei.Name, txtGewählterTextPfad.Text & ".") = 1 Then
                        strHighscoreFile = gblHighscorePfad & datei.Name
                    End If
                    ' strHighscoreFile keeps its last match across iterations, so this existence
                    ' check keeps a name already deleted from being deleted again.
                    If System.IO.File.Exists(strHighscoreFile) Then System.IO.File.Delete(strHighscoreFile)
                Next
            Catch ex As Exception
                MsgBox("", MsgBoxStyle.Critical, gwC("txtFehler"))
            End Try
        Else
            Try
                ' Node text has no extension, so ".txt" is added here.
                System.IO.File.Delete(strDeleteFile & ".txt")
                lstTexte.Nodes.Clear()
                ladeVerzeichnisse(gblTextePfad)

                ' Turns the path below the texts folder into the flat highscore name, the same way
                ' AfterLabelEdit and cmdMove_Click do.
                strDeleteFile = Replace(strDeleteFile, gblTextePfad, "")
                strDeleteFile = strDeleteFile & ".Highscore"
                If InStr(strDeleteFile, gblSla) > 0 Then
                    strDeleteFile = gblHighscorePfad & Replace(strDeleteFile, gblSla, ".")
                Else
                    strDeleteFile = gblHighscorePfad & "." & Replace(strDeleteFile, gblSla, ".")
                End If

                If System.IO.File.Exists(strDeleteFile) Then System.IO.File.Delete(strDeleteFile)
            Catch ex As Exception
                MsgBox(gwC("txtFehlerGruppeLoschen"), _
                           MsgBoxStyle.Critical, gwC("txtFehler"))
            End Try
        End If
    End Sub

    Private Sub txtGewählterTextPfad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGewählterTextPfad.TextChanged
        EnDiCmdSave()
    End Sub

    ''' <summary>
    ''' Save is enabled only while a text name is shown, since SaveFile builds the file name from
    ''' it.
    ''' </summary>
    Public Sub EnDiCmdSave()
        If txtGewählterText.Text = "" Then
            cmdSave.Enabled = False
        Else
            cmdSave.Enabled = True
        End If
    End Sub

    Private Sub lstTexte_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTexte.KeyUp
        ' Delete works only in admin mode, matching the hidden buttons; F2 starts renaming like a
        ' double-click.
        If e.KeyCode = Keys.Delete And gblAdminMode = True Then Löschen()
        If e.KeyCode = Keys.F2 Then lstTexte.SelectedNode.BeginEdit()
    End Sub

    Private Sub lstTexte_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTexte.MouseDown

    End Sub

    Private Sub lstTexte_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTexte.DragOver

    End Sub

    Private Sub lstTexte_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTexte.DragDrop

    End Sub

    ''' <summary>
    ''' Moves the current text to another group chosen in moveForm, moves its highscore file the
    ''' same way and reopens both groups. After the dialog, gblMovePath is used as the full target
    ''' path and gblMoveGroup as the target group, and an empty gblmoveText stops the move.
    ''' </summary>
    Private Sub cmdMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMove.Click
        If txtGewählterText.Text = "" Then
            MsgBox(gwC("txtZuerstTextWahlen"), MsgBoxStyle.Information, gwC("txtTextVerschieben"))
            Exit Sub
        End If

        gblmoveText = txtGewählterText.Text
        moveForm = Nothing
        moveForm.ShowDialog()

        Dim strSourceFile As String = gblTextePfad & txtGewählterTextPfad.Text & gblSla & txtGewählterText.Text & ".txt"
        strSourceFile = RepBackSlash(strSourceFile)
        ' Choosing the current location does nothing.
        If strSourceFile = gblMovePath Then Exit Sub

        If System.IO.File.Exists(gblMovePath) Then
            If MsgBox(gwC("txtEineDateiMit") & " '" & txtGewählterText.Text & "' " _
                      & gwC("txtExitiertBereitsOrdner"), vbYesNo) = vbNo Then Exit Sub
        End If

        If gblmoveText = "" Then Exit Sub

        Try
            System.IO.File.Copy(strSourceFile, gblMovePath, True)
            System.IO.File.Delete(strSourceFile)

            strSourceFile = Replace(strSourceFile, gblTextePfad, "")                            'Vorsicht Altbuch/Neubuch!
            gblMovePath = Replace(gblMovePath, gblTextePfad, "")                            'Vorsicht Altbuch/Neubuch!
            strSourceFile = Replace(strSourceFile, ".txt", ".Highscore")
            gblMovePath = Replace(gblMovePath, ".txt", ".Highscore")
            ' Same flat highscore naming as in AfterLabelEdit: separators become dots, and a path
            ' without one gets a leading dot.
            If InStr(strSourceFile, gblSla) > 0 Then
                strSourceFile = gblHighscorePfad & Replace(strSourceFile, gblSla, ".")
            Else
                strSourceFile = gblHighscorePfad & "." & Replace(strSourceFile, gblSla, ".")
            End If

            If InStr(gblMovePath, gblSla) > 0 Then
                gblMovePath = gblHighscorePfad & Replace(gblMovePath, gblSla, ".")
            Else
                gblMovePath = gblHighscorePfad & "." & Replace(gblMovePath, gblSla, ".")
            End If

            If System.IO.File.Exists(strSourceFile) Then
                System.IO.File.Copy(strSourceFile, gblMovePath, True)
                System.IO.File.Delete(strSourceFile)
            End If

            ' Separators are stripped from the target group before it is remembered, because
            ' ladeVerzeichnisse compares it with plain folder names.
            strGroupMerker = Replace(gblMoveGroup, gblSla, "")
            strGroupMerkerII = txtGewählterTextPfad.Text
            lstTexte.Nodes.Clear()
            ladeVerzeichnisse(gblTextePfad)
            ' Shows the moved text at its new place, so a following Save writes there.
            txtGewählterTextPfad.Text = gblMoveGroup
            txtGewählterText.Text = gblmoveText
        Catch ex As Exception
            MsgBox(gwC("txtFehlerTextUmbenennen"), _
                   MsgBoxStyle.Critical, gwC("txtFehler"))
        End Try
    End Sub

    Private Sub cmdBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBeenden.Click
        ' Closing waits for SaveCallback, so Cancel or a failed save keeps the window open; the
        ' close icon closes without this check.
        If txtÜbungstext.Text <> strTextCache And txtÜbungstext.Text <> "" Then
            If SaveCallback() = False Then Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub TexteBearbeiten_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Exit Sub
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    Private Sub picMini_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMini.Click
        Opacity = 0
        Me.WindowState = FormWindowState.Minimized              'Icon im Tastenstreifen von Windows anzeigen lassen
    End Sub


    ''' <summary>
    ''' An empty editor is not printed; otherwise the chosen printer settings go to PrintDocument,
    ''' whose PrintPage handler draws the text page by page.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim PrintDialog As New PrintDialog()

        If txtÜbungstext.Text = "" Then Exit Sub

        If PrintDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            PrintDocument.PrinterSettings = PrintDialog.PrinterSettings
            ' Print raises PrintPage once per page until HasMorePages is False.
            PrintDocument.Print()
        End If

    End Sub

    Public Sub pd_Printpage()
    End Sub

    ''' <summary>
    ''' Draws as much of the remaining text as fits inside the margins and advances intCurrentChar
    ''' by what fit.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As System.Object, _
                              ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                              Handles PrintDocument.PrintPage

        Dim iChars, iLines As Integer
        Dim printFont As Font = txtÜbungstext.Font
        Dim ps As System.Drawing.Printing.PageSettings
        Dim intPrintAreaY As Integer
        Dim intPrintAreaX As Integer
        Dim x, y As Integer
        ps = PrintDocument.DefaultPageSettings
        ' PaperSize and Margins are in hundredths of an inch, so the area is too.
        intPrintAreaY = ps.PaperSize.Height - ps.Margins.Top - ps.Margins.Bottom

        intPrintAreaX = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
        x = ps.Margins.Left
        y = ps.Margins.Top
        ps = Nothing

        Dim tmpPtr As Integer
        ' PaperSize gives portrait measures, so in landscape the width and height of the area are
        ' swapped.
        If PrintDocument.DefaultPageSettings.Landscape Then
            tmpPtr = intPrintAreaY
            intPrintAreaY = intPrintAreaX
            intPrintAreaX = tmpPtr

        End If

        ' Lines per page from the font height, e.g. 1000 / 20 = 50; assigning the Double quotient
        ' to an Integer rounds it.
        Dim anzZeilenProSeite As Integer = intPrintAreaY / printFont.Height

        Dim rectPrintingArea As New RectangleF(x, y, _
                intPrintAreaX, intPrintAreaY)
        ' LineLimit makes MeasureString and DrawString stop at the last whole line that fits, so
        ' iChars counts only fully shown characters and the next page starts right after them.
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        ' intCurrentChar is the 0-based count of characters already printed and lives across
        ' PrintPage calls, so Mid(..., intCurrentChar + 1) starts each page where the last one
        ' stopped. For example, with 5000 characters and 3200 fitting on page one, page two starts
        ' at character 3201.
        e.Graphics.MeasureString(Mid(txtÜbungstext.Text, intCurrentChar + 1), printFont, _
                     New SizeF(intPrintAreaX, intPrintAreaY), _
                     format, iChars, iLines)

        ' Draw the text into the print area. 
        e.Graphics.DrawString(Mid(txtÜbungstext.Text, intCurrentChar + 1), printFont, _
                Brushes.Black, rectPrintingArea, format)

        ' Verify the number of characters drawn 
        ' onto the page is not zero. If it is zero 
        ' then this means that there isn't any more 
        ' text to draw. 
        intCurrentChar = intCurrentChar + iChars
        ' A page continues only if something fit and text remains. In the example, page two fits
        ' 1800 characters, so intCurrentChar = 5000 is no longer below 5000. Printing then stops and
        ' intCurrentChar returns to 0 for the next print job.
        If iChars > 0 And intCurrentChar < Len(txtÜbungstext.Text) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            intCurrentChar = 0
        End If

    End Sub

    Private Sub cmdNeueÜbungstextgruppe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNeueUbungstextgruppe.Click
        ' Cancelling the InputBox also returns "", so nothing is created.
        Dim strGroupname As String = InputBox(gwC("txtGruppeName"), gwC("txtGruppeAnlegen"))
        If strGroupname = "" Then Exit Sub
        ' A name already used in the fixed texts folder below the application directory is
        ' refused.
        If System.IO.Directory.Exists(gblMyApplicationDirectoryPath & gblSla & "Texte-Fix" & gblSla & strGroupname) Then
            MsgBox(gwC("txtDieGruppe") & " '" & strGroupname & "' " _
                      & gwC("txtExistiertFix"), MsgBoxStyle.Critical, gwC("txtFehler"))
        Else
            Try
                ' CreateDirectory does nothing for a folder that already exists, so an existing
                ' group name under gblTextePfad raises no error here.
                System.IO.Directory.CreateDirectory(gblTextePfad & gblSla & strGroupname)
                ladeVerzeichnisse(gblTextePfad)
            Catch ex As Exception
                MsgBox(gwC("txtDieGruppe") & " '" & strGroupname & "' " _
                      & gwC("txtKannNichtAngelegt"), MsgBoxStyle.Critical, gwC("txtFehler"))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Caption lookup in the form word list loaded in Load.
    ''' </summary>
    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function

    ''' <summary>
    ''' Message lookup in the code word list loaded in Load.
    ''' </summary>
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

    ''' <summary>
    ''' Declared at class level so it survives between the PrintPage calls of one print job.
    ''' </summary>
    Dim intCurrentChar As Integer

    ''' <summary>
    ''' Fades the window in once: the timer is switched off first, then opacity rises from 0 to 1 in
    ''' steps of 0.1 with a 10 ms pause each, eleven steps or about 110 ms, during which the UI
    ''' thread does nothing else.
    ''' </summary>
    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick
        timEinblenden.Enabled = False

        Dim i As Integer
        If i <> 100 Then
            For i = 0 To 100 Step 10
                Me.Opacity = i / 100.0
                Threading.Thread.Sleep(10)             'so läuft es keinesfalls
            Next
        End If
        i = 0                                 'vorsichtshalber zurücksetzen     
        Me.Opacity = 1
    End Sub
End Class
