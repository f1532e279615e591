Public Class Authentifizierung
    ' deklarieren zwecks übersetzung der message texte
    ' Darstellung erfolgt in der Sprache, die in den Settings angegeben ist
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String


    ' language Mod
    '---------------
    Private Sub Authentifizierung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' language Mod
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        ' Form texte
        Me.Text = gwF(Me.Name)
        ' Each control's Name is its lookup key in the language file, so renaming a control
        ' changes which text it gets.
        Me.lblkw.Text = gwF(lblkw.Name)
        Me.cmdCancel.Text = gwF(cmdCancel.Name)
        Me.cmdOk.Text = gwF(cmdOk.Name)

        ' enten auf ESC, eenter auf OK
        '------------------------------------
        Me.CancelButton = cmdCancel
        Me.AcceptButton = cmdOk
    End Sub

    ' language Modul: getWord-function Form
    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function

    ' language Modul: getWord-function Code
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Input goes through cryptStrg before comparing, so gblAdminPass must hold the value in
        ' that same form.
        If cryptStrg(txtPass.Text) = gblAdminPass Then
            gblBolPass = True
        Else
            ' Reset on every failed try so an earlier success does not carry over.
            gblBolPass = False
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel leaves gblBolPass unchanged from its previous value.
        Me.Close()
    End Sub

End Class
