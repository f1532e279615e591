Imports System.Windows.Forms

Partial Public Class UserNeuBild

#Region "Deklarationen"
    ''' <summary>
    ''' Stays empty until a picture is clicked; OK refuses to save while it is empty.
    ''' </summary>
    Dim strFileName As String
    Dim strUserName As String

    Dim strWordsStringForm As String
    Dim strWordsStringCode As String
#End Region

#Region "UserNeuBild_Load"
    Private Sub UserNeuBild_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Begriffe aus der Ini-Datei laden
        'Laden des Strings mit den Begriffen für das Formular
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        'Laden der Buttons neu: Anschrift
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")
        Me.Text = gwF("txtFormText")
        cmdOK.Text = gwF("txtOK")
        cmdCancel.Text = gwF("txtZuruck")

        Me.CancelButton = cmdCancel
        Me.AcceptButton = cmdOK

        Dim intCounter As Integer
        Dim intMaxImage As Integer


        If glbUserVerwaltungAktiv = True Then
            'Nur wenn die Userverwaltung aktiv ist
            'Kontrolle ob eigabe im txtbox des UserNeu FOrms leer ist
            If UserNeu.txtUserName.Text = "" Then

                ' An empty name box means an existing user gets a new symbol; this needs a
                ' selected entry in the user list.
                strUserName = UserVerwaltung.lstUser.SelectedItems(0).Text
                'Dann ist der Name vorhanden und der "Zurück"-Button wird asugeblendet
                cmdCancel.Visible = False
            Else

                strUserName = UserNeu.txtUserName.Text

            End If

            lblTitel.Text = (gwC("txtDasSymbolFur") & " " & strUserName & ":")

            ' Sharing the image list keeps these keys the same as the ones the user list resolves
            ' when the entry is added.
            lstUser.LargeImageList = UserVerwaltung.ImageList

            'Die Schrift verschwindet komischerweise, wenn ein großes Bild auftaucht

            intMaxImage = UserVerwaltung.ImageList.Images.Count - 1

            ' One item per image, e.g. 5 images give items 0 to 4; with no images intMaxImage is
            ' -1 and the loop is skipped.
            For intCounter = 0 To intMaxImage
                lstUser.Items.Add("", intCounter)
                ' This key is later stored as the user's symbol and joined to the application
                ' directory to load the file.
                lstUser.Items.Item(intCounter).ImageKey = UserVerwaltung.ImageList.Images.Keys(intCounter)
            Next
        Else
            'Nur wenn die Userverwaltung inaktiv ist

            If UserNeu.txtUserName.Text = "" Then

                strUserName = Anmeldung.lstUser.SelectedItems(0).Text
                'Dann ist der Name vorhanden und der "Zurück"-Button wird asugeblendet
                cmdCancel.Visible = False
            Else
                strUserName = UserNeu.txtUserName.Text
            End If

            lblTitel.Text = (gwC("txtDasSymbolFur") & " " & strUserName & ":")
            lstUser.LargeImageList = Anmeldung.ImageList

            'Die Schrift verschwindet komischerweise, wenn ein großes Bild auftaucht

            intMaxImage = Anmeldung.ImageList.Images.Count - 1
            For intCounter = 0 To intMaxImage
                lstUser.Items.Add("", intCounter)
                lstUser.Items.Item(intCounter).ImageKey = Anmeldung.ImageList.Images.Keys(intCounter)
            Next
        End If
    End Sub
#End Region

#Region "Button-ClickEvent"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'Kontolle ob ein Name ausgewählt wurde
        If strUserName = "" Then
            MsgBox(gwC("txtNamenEingeben"), MsgBoxStyle.Information, gwC("txtSpeichern"))
        Else
            'Kontrolle ob ein Bild ausgewählt wurde.
            If strFileName = "" Then
                MsgBox(gwC("txtBildAuswahlen"), MsgBoxStyle.Information, gwC("txtSpeichern"))
            Else
                'Wenn alles gefüllt ist, speichern
                If glbUserVerwaltungAktiv = True Then
                    'Dann ist der Name vorhanden und wird aus der Listbox gelöscht
                    If UserNeu.txtUserName.Text = "" Then
                        ' An existing user is removed and added again with the new key, not edited
                        ' in place.
                        UserVerwaltung.lstUser.SelectedItems(0).Remove()
                    End If
                    UserVerwaltung.lstUser.Items.Add(strUserName, strFileName)
                    UserVerwaltung.SaveUserFile()

                    ' UserNeu was only hidden, so it is closed here in both branches.
                    UserNeu.Close()
                Else
                    If UserNeu.txtUserName.Text = "" Then
                        Anmeldung.lstUser.SelectedItems(0).Remove()
                    End If
                    Anmeldung.lstUser.Items.Add(strUserName, strFileName)
                    Anmeldung.SaveUserFile()
                    UserNeu.Close()
                End If
                LadeUserDaten(strUserName)

                'Ein Sicherheitstest, da es manchmal zu Fehlern kommt
                Try
                    ' The path is the application directory, gblSla and the chosen image key; any
                    ' failure keeps the old picture and does not stop the dialog from closing.
                    Anmeldung.picMyImage.BackgroundImage = Image.FromFile(gblMyApplicationDirectoryPath & gblSla & strFileName)
                Catch ex As Exception

                End Try

                Me.Close()

            End If
        End If
    End Sub

    Public Sub LadeUserDaten(ByVal UserName As String)

        Try
            Anmeldung.txtMeinName.Text = UserName
            Anmeldung.lblDaten.Visible = True
            Anmeldung.txtMeinName.Visible = True
            Anmeldung.picMyImage.Visible = True

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' UserNeu was hidden before this dialog opened; in edit mode this button is hidden.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Das Formular UserNeu wird wieder sichtbar gemacht
        UserNeu.Visible = True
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

    Private Sub lstUser_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstUser.MouseUp
        Try
            ' A click on empty space leaves nothing selected; the error is ignored and the
            ' previous choice stays.
            strFileName = lstUser.SelectedItems(0).ImageKey

        Catch ex As Exception

        End Try
    End Sub
End Class
