' Dialog that asks for a group folder and a name under which to save an exercise text. On load it
' reads two language strings, labels the controls through gwF, and lists the folders. The tree
' gets a ".." node plus one node per subfolder of gblTextePfad. Picking a node copies its name
' into the group box. Save needs a non-empty name and writes group and name into
' gblLstÜbungstextPfad and gblLstÜbungstext; Cancel clears the three gblMove globals instead.
Imports System.IO


Public Class SaveAsForm
    Dim bolstart As Boolean = True


    ''' <summary>
    ''' Caption texts for controls, read by gwF; the code string below feeds gwC for message texts.
    ''' </summary>
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    Private Sub SaveAsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Must run before any gwF or gwC call, since both look words up in these strings.
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        Me.Text = gwF(Me.Name)
        lblTitel.Text = gwF(lblTitel.Name)
        lblÜbungstextgruppe.Text = gwF(lblÜbungstextgruppe.Name)
        lblÜbungstextname.Text = gwF(lblÜbungstextname.Name)
        cmdCancel.Text = gwF(cmdCancel.Name)
        cmdSave.Text = gwF(cmdSave.Name)

        Call LadeGruppen()


        ' Runs after LadeGruppen, so a non-empty path chosen in TexteBearbeiten replaces the ".."
        ' that LadeGruppen left in the group box.
        If TexteBearbeiten.txtGewählterTextPfad.Text <> "" Then
            txtÜbungstextgruppe.Text = TexteBearbeiten.txtGewählterTextPfad.Text
        End If

        txtTextName.Focus()
    End Sub
    Sub LadeGruppen()

        Dim row As DirectoryInfo
        Dim Tnode As New TreeNode("..")
        Tnode.ImageKey = "folder"
        Tnode.SelectedImageKey = "folderselected"
        'Add new first node to TreeView 
        lstTexte.Nodes.Add(Tnode)
        ' Until a folder is chosen, the group box holds "..", the top level.
        txtÜbungstextgruppe.Text = Tnode.Text

        Dim Folder As DirectoryInfo = New DirectoryInfo(gblTextePfad)
        ' Only direct subfolders are listed; files and deeper folders get no nodes.
        Dim Dir As DirectoryInfo() = Folder.GetDirectories("*")
        For Each row In Dir
            Tnode = New TreeNode(row.Name)
            Tnode.ImageKey = "folder"
            Tnode.SelectedImageKey = "folderselected"
            lstTexte.Nodes.Add(Tnode)
        Next
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        gblMovePath = ""
        gblMoveGroup = ""
        gblmoveText = ""
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' With no name, a message shows and the form stays open, so the globals keep their earlier
        ' values.
        If txtTextName.Text = "" Then
            MsgBox(gwC("txtBitteTextname"), MsgBoxStyle.Information, gwC("txtÜbungstextSpeichern"))
            Exit Sub
        End If
        ' The group may still be "..", meaning the top level.
        gblLstÜbungstextPfad = txtÜbungstextgruppe.Text
        gblLstÜbungstext = txtTextName.Text
        Me.Close()
    End Sub

    Private Sub lstTexte_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles lstTexte.NodeMouseClick


    End Sub

    Private Sub lstTexte_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles lstTexte.AfterSelect

        txtÜbungstextgruppe.Text = lstTexte.SelectedNode.Text

    End Sub

    ''' <summary>
    ''' No return type is declared, so both lookups return Object.
    ''' </summary>
    Public Function gwF(ByVal strWord As String)
        Return (GetWord(strWord, strWordsStringForm))
    End Function
    Public Function gwC(ByVal strWord As String)
        Return (GetWord(strWord, strWordsStringCode))
    End Function
End Class
