''' <summary>
''' Tests of the options dialog check that its settings reach a per-user trainer.ini and that a
''' fresh StartLogo reads them back, and that mismatched passwords are refused. strGemeinsam points
''' at the trainer.ini in the common application data folder; the first test saves its content and
''' restores it in Finally, or deletes it if it did not exist. Each test opens Optionen from the
''' main menu and does all its work in the dialog's handler.
''' </summary>
Public Class OptionenTests
    Private ReadOnly strGemeinsam As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "/ZALNETOR/Trainer/trainer.ini"

    <Fact>
    Public Sub EinstellungenLandenInTrainerIniUndGeltenBeimNaechstenStart()
        StarteMain()
        gblAdminMode = True
        Dim strSchema As String = gblMyApplicationDirectoryPath & "/Bitmaps/Zweites"
        Directory.CreateDirectory(strSchema)
        ' The second scheme folder gets copies of two pictures of the Tiere scheme; overwrite is
        ' on, so a folder left by an earlier run does not make the copy fail.
        For Each strBild As String In {"listimage1.jpg", "listimage2.jpg"}
            File.Copy(gblMyApplicationDirectoryPath & "/Bitmaps/Tiere/" & strBild, strSchema & "/" & strBild, True)
        Next
        ' Nothing marks a file that was not there, so Finally deletes it instead of writing it
        ' back.
        Dim strVorher As String = If(File.Exists(strGemeinsam), File.ReadAllText(strGemeinsam), Nothing)
        Try
            InDialog(Of Optionen)(Sub() Forms.Main.OptionenToolStripMenuItem.PerformClick(),
                                  Sub(dlg)
                                      Dim strWorte As String = LoadLanguageFile("de", "Optionen-Code")
                                      dlg.cmbSchema.Text = "Zweites"
                                      dlg.cmbFeherpunkte.Text = "10"
                                      dlg.chkTrennlinie.Checked = False
                                      dlg.chkCaps.Checked = True
                                      dlg.txtPass.Text = "geheim"
                                      dlg.txtPass2.Text = "geheim"
                                      dlg.chkAnmeldeFenster.Checked = False
                                      dlg.chkKannTexteErstellen.Checked = False
                                      dlg.radProBenutzer.Checked = True
                                      ' The per-user choice is picked by its German word txtMe,
                                      ' matching the text of the combo box.
                                      dlg.cmbTrainerIniFür.Text = GetWord("txtMe", strWorte)
                                      dlg.cmdSave.PerformClick()
                                  End Sub)
            Dim strEigen As String = Daten & "/config/ZALNETOR/Trainer/"
            ' Choosing per user moves the settings file into the config folder under Daten.
            Assert.Equal(strEigen & "trainer.ini", gblTrainerIniPfad)

            ' The next start reads them back.
            Forms.StartLogo = Nothing
            Forms.StartLogo.Show()
            ' The start timer is switched off right after Show, so only what Show itself loads is
            ' checked.
            Forms.StartLogo.Timer.Enabled = False
            Assert.Equal(strEigen & "trainer.ini", gblTrainerIniPfad)
            ' The texts folder lies beside the per-user trainer.ini.
            Assert.Equal(strEigen & "Texte/", gblTextePfad)
            ' Seven values in order: scheme, error points, separator line, Caps Lock lock, the
            ' decrypted admin password, user creation on logon and text creation; booleans compare
            ' as CStr gives them, "True" or "False".
            Assert.Equal({"Zweites", "10", "False", "True", "geheim", "False", "False"}, {gblSchema, CStr(gblFehlerPunkte), CStr(gblLine), CStr(gblLockCapsLock), decryptStrg(gblAdminPass), CStr(gblUserCreateOnLogon), CStr(gblKannTexteErstellen)})
            ' The error points are stored as the exact line FehlerPunkte=10.
            Assert.Contains("FehlerPunkte=10", File.ReadAllLines(gblTrainerIniPfad))
        Finally
            ' The scheme folder made for this test is removed with its pictures.
            Directory.Delete(strSchema, True)
            If strVorher Is Nothing Then File.Delete(strGemeinsam) Else File.WriteAllText(strGemeinsam, strVorher)
        End Try
    End Sub

    <Fact>
    Public Sub VerschiedeneKennwoerterWerdenAbgewiesenUndSpeicherorteZeigtDiePfade()
        StarteMain()
        Dim strMeldung As String = ""
        Dim strTextePfad As String = "", strTrainerIni As String = ""
        InDialog(Of Optionen)(Sub() Forms.Main.OptionenToolStripMenuItem.PerformClick(),
                              Sub(dlg)
                                  dlg.txtPass.Text = "eins"
                                  dlg.txtPass2.Text = "zwei"
                                  AntworteMeldung("OK", Sub(s) strMeldung = s)
                                  ' With "eins" and "zwei" the save is refused with a message, and
                                  ' the dialog stays open.
                                  dlg.cmdSave.PerformClick()
                                  Assert.True(dlg.Visible)

                                  ' The storage locations dialog is opened from inside the still
                                  ' open Optionen dialog.
                                  InDialog(Of SpeicherOrte)(Sub() dlg.cmdSpeicherorte.PerformClick(),
                                                            Sub(orte)
                                                                strTextePfad = orte.txtTextepfad.Text
                                                                strTrainerIni = orte.txtTrainerIni.Text
                                                            End Sub)
                              End Sub)
        Assert.Contains(GetWord("txtWAdminPW", LoadLanguageFile("de", "Optionen-Code")), strMeldung)
        ' No AdminP entry is written for the refused password.
        Assert.Equal("", ReadSettings(gblTrainerIniPfad, "Config", "AdminP", ""))
        ' The dialog shows the same two paths the globals hold.
        Assert.Equal({gblTextePfad, gblTrainerIniPfad}, {strTextePfad, strTrainerIni})
    End Sub
End Class
