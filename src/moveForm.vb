' Dialog for choosing a target group folder and name when moving a text, with the result handed
' back through shared fields of Deklarationen. On load it reads the form and code word lists,
' labels the controls and pre-fills the name from gblmoveText. It then fills the tree with ".."
' plus one node per subdirectory of gblTextePfad. Move writes path, group and name into the shared
' fields, while Cancel sets all three to empty strings.
Imports System.IO
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class moveForm

    ''' <summary>
    ''' Word lists read once in moveForm_Load and searched by gwF and gwC.
    ''' </summary>
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    '-------------------------------------------------------------
    Private Sub moveForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strWordsStringForm = Deklarationen.LoadLanguageFile(Deklarationen.gblLanguage, Me.Name & "-Form")
        strWordsStringCode = Deklarationen.LoadLanguageFile(Deklarationen.gblLanguage, Me.Name & "-Code")

        ' Control names serve as lookup keys, so renaming a control changes which word it gets.
        Me.Text = gwF(Me.Name)
        lblVerschieben.Text = gwF(lblVerschieben.Name)
        lblNamen.Text = gwF(lblNamen.Name)
        cmdCancel.Text = gwF(cmdCancel.Name)
        cmdMove.Text = gwF(cmdMove.Name)

        txtTextName.Text = Deklarationen.gblmoveText

        LadeGruppen()
    End Sub
    '-------------------------------------------------------------
    Public Sub LadeGruppen()
        Dim objNode As TreeNode

        ' ".." stands for gblTextePfad itself; cmdMove_Click turns it into an empty group.
        objNode = New TreeNode("..")
        objNode.ImageKey = "folder"
        objNode.SelectedImageKey = "folderselected"
        lstTexte.Nodes.Add(objNode)

        ' Get the directory info object for the data directory 
        Dim d As DirectoryInfo = New DirectoryInfo(Deklarationen.gblTextePfad)
        ' Only direct subdirectories are listed, not nested ones.
        Dim Dirinfo As DirectoryInfo() = d.GetDirectories("*")
        For Each dir As DirectoryInfo In Dirinfo
            objNode = New TreeNode(dir.Name)
            objNode.ImageKey = "folder"
            objNode.SelectedImageKey = "folderselected"
            lstTexte.Nodes.Add(objNode)
        Next
    End Sub
    '-------------------------------------------------------------
    Private Sub cmdMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMove.Click
        ' Without a chosen group the dialog stays open.
        If lstTexte.SelectedNode Is Nothing Then Exit Sub
        ' Example: node "Briefe" with name "Brief1" gives gblTextePfad & "Briefe" & gblSla &
        ' "Brief1.txt", while ".." gives gblTextePfad & "Brief1.txt".
        Dim strMoveGroup As String = lstTexte.SelectedNode.Text & Deklarationen.gblSla
        If lstTexte.SelectedNode.Text = ".." Then
            strMoveGroup = ""
        End If

        Deklarationen.gblMovePath = Deklarationen.gblTextePfad & strMoveGroup & txtTextName.Text & ".txt"
        Deklarationen.gblMoveGroup = strMoveGroup
        Deklarationen.gblmoveText = txtTextName.Text

        Me.Close()
    End Sub
    '-------------------------------------------------------------
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Deklarationen.gblMovePath = ""
        Deklarationen.gblMoveGroup = ""
        Deklarationen.gblmoveText = ""

        Me.Close()
    End Sub
    '-------------------------------------------------------------
    Function gwF(ByVal strWord As String) As Object
        gwF = Deklarationen.GetWord(strWord, strWordsStringForm)
    End Function
    '-------------------------------------------------------------
    Function gwC(ByVal strWord As String) As Object
        gwC = Deklarationen.GetWord(strWord, strWordsStringCode)
    End Function
    '-------------------------------------------------------------
End Class
