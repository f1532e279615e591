Imports System.Windows.Forms

Partial Public Class UserNeu

#Region "Deklarationen"

    'Deklaration der Variablen zum Speichern der Begriffe aus der ini-Datei
    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

#End Region

#Region "UserNeu_Load"
    Private Sub UserNeu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Begriffe aus der Ini-Datei laden
        'Laden des Strings mit den Begriffen für das Formular
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")

        'Laden der Buttons neu: Anschrift
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        ' Captions can only be read after strWordsStringForm has been loaded above.
        Me.Text = gwF("txtFormText")
        cmdOK.Text = gwF("txtWeiter")
        cmdCancel.Text = gwF("txtAbbrechen")
        lblMeinName.Text = gwF("txtTitel")

        Me.AcceptButton = cmdOK
        Me.CancelButton = cmdCancel
    End Sub
#End Region

#Region "Button-ClickEvents"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtUserName.Text = "" Then
            'Wenn kein Name eingegeben wurde
            MsgBox(gwC("txtNamenEingeben"), MsgBoxStyle.Information, gwC("txtAchtung"))
        Else
            ' The flag selects which form's list is checked; UserNeuBild uses the same flag to
            ' choose the list the new name is added to.
            If glbUserVerwaltungAktiv = True Then
                'Wenn die Verwaltung Aktiv ist, dann in der Nutzerliste in der Verwaltung suchen
                'Durchlaufe die Liste "lstUser" im Form UserVerwaltung bis die Anzahl der Items erreicht ist
                For i = 0 To UserVerwaltung.lstUser.Items.Count - 1
                    ' The comparison ignores case, so "anna" counts as taken when "Anna" exists.
                    If UCase(UserVerwaltung.lstUser.Items(i).Text) = UCase(txtUserName.Text) Then
                        'wenn in der Liste, dann Meldung ausgeben, dass der Name bereits vorhanden ist
                        MsgBox(gwC("txtDerNameExistiert"), MsgBoxStyle.Information, gwC("txtNamenErstellen"))
                        Exit Sub
                    End If
                Next
            Else
                'Wenn die Verwaltung nicht Aktiv ist, dann in der Nutzerliste der Anmeldung suchen
                'Durchlaufe die Liste "lstUser" im Form Anmeldung bis die Anzahl der Items erreicht ist
                For i = 0 To Anmeldung.lstUser.Items.Count - 1
                    If UCase(Anmeldung.lstUser.Items(i).Text) = UCase(txtUserName.Text) Then
                        'wenn in der Liste, dann Meldung ausgeben, dass der Name bereits vorhanden ist
                        MsgBox(gwC("txtDerNameExistiert"), MsgBoxStyle.Information, gwC("txtNamenErstellen"))
                        Exit Sub
                    End If
                Next
            End If
            'ist der Name ADMIN
            If UCase(txtUserName.Text) = "ADMIN" Then
                ' ADMIN in any letter case is reserved and reported like an existing name.
                MsgBox(gwC("txtDerNameExistiert"), MsgBoxStyle.Information, gwC("txtNamenErstellen"))
                Exit Sub
            Else

                ' This form is only hidden, because UserNeuBild reads txtUserName while loading
                ' and its back button shows this form again.
                Me.Visible = False
                ' Dropping the default instance makes ShowDialog create a fresh form, so Load runs
                ' again and no earlier picture choice is kept.
                My.Forms.UserNeuBild = Nothing
                UserNeuBild.ShowDialog()
                ' UserNeuBild closes this hidden dialog; where that close reached it while it was
                ' disabled behind UserNeuBild (Mono), it is closed here.
                If Not Me.Visible Then Me.Close()
            End If
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "FunktionsChecks"
    ''' <summary>
    ''' Funktion wird zur Abfrage der Form-Begriffe benötigt
    ''' </summary>
    ''' <param name="strWord"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gwF(ByVal strWord As String)

        gwF = GetWord(strWord, strWordsStringForm)

    End Function

    ''' <summary>
    ''' Funktion wird zur Abfrage der Code-Begriffe benötigt
    ''' </summary>
    ''' <param name="strWord"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gwC(ByVal strWord As String)

        gwC = GetWord(strWord, strWordsStringCode)

    End Function

#End Region

End Class
