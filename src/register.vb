''' <summary>
''' The form handles license registration. On load it fills its captions from two language files and
''' pre-fills the name, count and three-part key from the global license values. For a named license
''' the start button is usable at once; otherwise a timer countdown must finish first. FreiSchalten
''' checks the key by comparing crypt of the name plus the numeric count with the three key boxes
''' joined by dashes. On a match it writes the values to the license settings file. Counts above 100
''' are handled as test licenses whose term is tracked in a separate date file.
''' </summary>
Public Class register
    'Count-Down Var
    Private intCountDown As Integer
    'Language-Strings
    Private strWordsStringForm As String
    ''' <summary>
    ''' These two strings hold the loaded language text that gwF and gwC search, so they must be
    ''' filled in Load before any caption or message lookup.
    ''' </summary>
    Private strWordsStringCode As String


    Private Sub register_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                            Handles MyBase.Load

        ' Sprachdatei laden

        strWordsStringForm = LoadLanguageFile(gblLanguage, Name & "-Form")
        ' The file names are the form name plus "-Form" or "-Code": the first supplies control
        ' captions, the second supplies message texts.
        strWordsStringCode = LoadLanguageFile(gblLanguage, Name & "-Code")

        'LocaliseForm

        Me.Text = gwF(Name)
        lblTitel.Text = gwF(lblTitel.Name)
        txtBeschreibung.Text = gwF("txtBeschreibung1") & vbCrLf & gwF("txtBeschreibung2") & vbCrLf & vbCrLf & gwF("txtBeschreibung3")
        lblName.Text = gwF(lblName.Name)
        lblKey.Text = gwF(lblKey.Name)
        cmdFreischlaten.Text = gwF(cmdFreischlaten.Name)
        cmdBeenden.Text = gwF(cmdBeenden.Name)
        cmdSchluesselAnfordern.Text = gwF(cmdSchluesselAnfordern.Name)
        cmdStart.Text = gwF(cmdStart.Name)

        'Lizenzdaten einsetzen
        Dim strArrKey() As String
        ' The placeholder values "NICHT LIZENZIERT" and "0" are skipped, so those boxes stay
        ' empty.
        If gblLizenzName <> "NICHT LIZENZIERT" Then txtLizenzName.Text = gblLizenzName
        If gblLizenzAnzahl <> "0" Then TextBox1.Text = gblLizenzAnzahl
        ' The stored key is split on dashes, and the boxes are filled only when there are exactly
        ' three parts (UBound 2); a two-part key such as "A-B" gives UBound 1 and fills nothing.
        strArrKey = Split(gblLizenzSchlüssel, "-")
        If UBound(strArrKey) = 2 Then
            TextBox2.Text = strArrKey(0)
            TextBox3.Text = strArrKey(1)
            TextBox4.Text = strArrKey(2)
        End If

        cmdStart.Enabled = False
        ' A non-empty global name turns the start button into an OK button and skips the
        ' countdown; otherwise the countdown starts at 5.
        If gblLizenzName <> "" Then
            cmdBeenden.Visible = False
            cmdStart.Text = gwC("cmdOK")
            cmdStart.Enabled = True
            lblContDown.Visible = False
            Timer.Enabled = False
        Else
            intCountDown = 5
            Timer.Enabled = True
            lblContDown.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub cmdBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBeenden.Click
        End
    End Sub


    Private Sub cmdSchlüsselAnfordern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchluesselAnfordern.Click
        Process.Start("http://www.trainer-vendor.example/redirect/register.htm")
    End Sub

    ''' <summary>
    ''' Passing False validates the entered key silently, so a wrong key shows no message here. The
    ''' abort flag is still cleared before closing.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        'Start wird in der Main-Funktion ausgelöst
        FreiSchalten(False)
        StartLogo.bolAbortRegister = False
        Close()
    End Sub

    ''' <summary>
    ''' Starting from 5, the label shows 5, 4, 3, 2, 1 on five ticks. On the sixth tick the count is
    ''' 0, so the timer stops, start is enabled and 0 is written to the hidden label.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If intCountDown = 0 Then
            Timer.Enabled = False
            cmdStart.Enabled = True
            lblContDown.Visible = False
        End If
        lblContDown.Text = intCountDown
        intCountDown = intCountDown - 1
    End Sub

    Private Sub cmdFreischlaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFreischlaten.Click
        FreiSchalten(True)
    End Sub

    ''' <summary>
    ''' When bolMsg is False, every message box and the admin restart are skipped.
    ''' </summary>
    Sub FreiSchalten(ByVal bolMsg As Boolean)
        'Code überprüfen
        Dim strInput As String = TextBox2.Text & "-" & TextBox3.Text & "-" & TextBox4.Text
        ' Val makes the count numeric, so "007" becomes 7 and "Name7" is what gets encrypted; only
        ' the joined key is trimmed.
        If crypt(txtLizenzName.Text & Val(TextBox1.Text)) = Trim(strInput) Then
            gblLizenzName = txtLizenzName.Text
            gblLizenzSchlüssel = strInput
            ' The previous count is read before it is overwritten, because the lock check below
            ' compares the old count with the new one.
            Dim sglOldLizenzanzahl As Integer = ReadSettings(gblLizenzdatPfad, "Lizenz", "Lizenz", "0")
            gblLizenzAnzahl = Val(TextBox1.Text)
            WriteSettings(gblLizenzdatPfad, "Lizenz", "Name", gblLizenzName)
            WriteSettings(gblLizenzdatPfad, "Lizenz", "Schlüssel", gblLizenzSchlüssel)
            WriteSettings(gblLizenzdatPfad, "Lizenz", "EnableOnlineUpdate", "True")
            'Online-Update enablen
            Dim bolNoTestLicense As Boolean = WriteSettings(gblLizenzdatPfad, "Lizenz", "Lizenz", gblLizenzAnzahl)
            If Not System.IO.File.Exists(gblTLDFile) Then ReadSettings(gblTLDFile, "TLD", "TLD", Now.Date)
            If gblLizenzAnzahl > 100 Then
                'TestLizenz
                Dim strTestBis As String = ReadSettings(gblTLDFile, "TLD", "TLD", "")
                ' The test license counts as locked when LCK is "TRUE" and the new count is not
                ' lower than the old one.
                Dim bolLokLocked As Boolean = (ReadSettings(gblTLDFile, "TLD", "LCK", "FALSE") = "TRUE") And (sglOldLizenzanzahl <= gblLizenzAnzahl)
                If bolLokLocked Then
                    MsgBox(gwC("txtNeuerSchluesselErforderlich"), vbCritical, gwC("txtTestLizenz"))
                    gblLizenzName = ""
                    gblLizenzAnzahl = 0
                    gblLizenzSchlüssel = ""
                    If gblLizenzAnzahl < sglOldLizenzanzahl Then WriteSettings(gblTLDFile, "TLD", "LCK", "FALSE")
                    Exit Sub
                End If

                If strTestBis <> "" Then
                    ' This is the number of days since the stored start date. For example, count
                    ' 102 allows (102-100)*31 = 62 days; after 70 days with no remaining days the
                    ' message reports (62-70)*-1 = 8 days expired.
                    Dim sglTagediff As Long = DateDiff("d", CDate(strTestBis), CDate(Format(Now.Date, "dd.MM.yyyy")))
                    If (gblTestLizenzRestTage < 1) And (sglTagediff >= ((gblLizenzAnzahl - 100) * 31)) Then
                        If bolMsg Then MsgBox(gwC("txtDieTestlizenzAbgelaufen") & " " & ((((gblLizenzAnzahl - 100) * 31) - sglTagediff) * -1) & " " & gwC("txtTagenAbgelaufen"), vbInformation, gwC("txtTestLizenz"))
                        gblLizenzName = ""
                        gblLizenzAnzahl = 0
                        gblLizenzSchlüssel = ""
                        Exit Sub
                    End If
                Else
                    If Not System.IO.File.Exists(gblTLDFile) Then WriteSettings(gblTLDFile, "TLD", "TLD", Now.Date)
                End If
            End If
            StartLogo.bolAbortRegister = False
            If bolNoTestLicense Then
                'Dauerlizenz -> Testlizenzfile löschen
                If gblLizenzAnzahl < 100 Then
                    If System.IO.File.Exists(gblTLDFile) = True Then
                        Try
                            ' The attributes are reset first so that a read-only flag does not
                            ' block the delete; any error is ignored.
                            System.IO.File.SetAttributes(gblTLDFile, IO.FileAttributes.Normal)
                            System.IO.File.Delete(gblTLDFile)
                        Catch ex As Exception
                            'do nothing
                        End Try
                    End If
                    If bolMsg Then
                        MsgBox(gwC("txtVielenDank") & vbCrLf & gwC("txtProgrammLizenziert"), MsgBoxStyle.Information, gwC("txtRegistrierung"))
                        Main.txtLizenz.Text = txtLizenzName.Text
                    End If
                Else
                    If bolMsg Then
                        MsgBox(gwC("txtVielenDank") & vbCrLf & gwC("txtTestlizenzInstalliert"), MsgBoxStyle.Information, gwC("txtRegistrierung"))
                        Main.txtLizenz.Text = txtLizenzName.Text
                    End If
                End If
            End If
            ' In admin mode with messages on, the program launches a new instance of itself and
            ' then ends this one.
            If gblAdminMode And bolMsg Then
                MsgBox(gwC("txtNeustart"), vbInformation, gwC("txtVielenDank"))
                Shell("Zehnfingertrainer.exe", AppWinStyle.NormalFocus)
                End
            End If
            Close()
        Else
            If bolMsg Then MsgBox((gwC("txtRegistrierungsFehler") & " " & vbCrLf & gwC("txtSchluesselFalsch") & vbCrLf & gwC("txtBitteAchten")), MsgBoxStyle.Information, gwC("txtRegistrierung"))
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Each key box moves focus on after three characters, so the focus chain is TextBox1 to 2
        ' to 3 to 4.
        If Len(TextBox2.Text) = 3 Then TextBox3.Focus()
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If Len(TextBox3.Text) = 3 Then TextBox4.Focus()
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Len(TextBox1.Text) = 3 Then TextBox2.Focus()
    End Sub

    ''' <summary>
    ''' With no As clause, gwF and gwC return Object; they look the word up in the form text or the
    ''' code text respectively.
    ''' </summary>
    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function

    Private Sub txtBeschreibung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBeschreibung.TextChanged

    End Sub
End Class
