''' <summary>
''' Loads form and code word lists for the active language, captions each control by its own name
''' through gwF, then fills text boxes with current global path and setting values; the close button
''' closes the form.
''' </summary>
Public Class SpeicherOrte

    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    Private Sub SpeicherOrte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both lists must load before any gwF call, since gwF looks words up in this string; each
        ' file name is the form name plus a suffix.
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        ' Lookup keys are control names, so renaming a control needs a matching language entry.
        Me.Text = gwF(Me.Name)
        lblTrainerINIin.Text = gwF(lblTrainerINIin.Name)
        lblTrainerINI.Text = gwF(lblTrainerINI.Name)
        lblSLMode.Text = gwF(lblSLMode.Name)
        lblLizenzpfad.Text = gwF(lblLizenzpfad.Name)
        lblHighscorepath.Text = gwF(lblHighscorepath.Name)
        lblLocalIni.Text = gwF(lblLocalIni.Name)
        lblSessionIni.Text = gwF(lblSessionIni.Name)
        lblTexteIn.Text = gwF(lblTexteIn.Name)
        lblTextepfad.Text = gwF(lblTextepfad.Name)
        lblProgZiel.Text = gwF(lblProgZiel.Name)
        lblUser.Text = gwF(lblUser.Name)

        ' Values are copied once at load, so later changes to the globals are not shown.
        txtProgrammZielpfad.Text = gblMyApplicationDirectoryPath
        txtTextepfad.Text = gblTextePfad
        txtUserFile.Text = gblUserFilePfad
        txtSessionIni.Text = glbSessionIniPfad
        txtLocalIni.Text = glbLocalIniPfad
        txtHighscorePfad.Text = gblHighscorePfad
        txtLizenzdat.Text = gblLizenzdatPfad
        txtSLM.Text = gblSLModePfad
        txtTrainerIni.Text = gblTrainerIniPfad
        txtTrainerIN.Text = gblTrainerIniIn
        txtÜbungstexteIN.Text = gblÜbungstexteIn
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function
    ''' <summary>
    ''' No return type is declared, so the GetWord result comes back as Object.
    ''' </summary>
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

    Private Sub txtSessionIni_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSessionIni.TextChanged

    End Sub
End Class
