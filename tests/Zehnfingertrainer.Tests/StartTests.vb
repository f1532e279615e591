Public Class StartTests
    <Fact>
    Public Sub NeuerBenutzerMeldetSichAnUndMainZeigtDenStandardtext()
        Umgebung.Starte()
        Antworte("UserNeu", Sub(frm)
                                Dim dlg As UserNeu = frm
                                Antworte("UserNeuBild", Sub(bild)
                                                            Dim dlgBild As UserNeuBild = bild
                                                            dlgBild.lstUser.Items(0).Selected = True
                                                            Rufe(dlgBild, "lstUser_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                            dlgBild.cmdOK.PerformClick()
                                                        End Sub)
                                dlg.txtUserName.Text = "Anna"
                                dlg.cmdOK.PerformClick()
                            End Sub)
        Forms.Anmeldung = Nothing
        Forms.Anmeldung.Show()

        Assert.Contains("Anna" & vbTab & "Bitmaps", File.ReadAllText(Daten & "/users.mem"))
        Assert.Equal("Anna", Forms.Anmeldung.lstUser.Items(0).Text)
        Forms.Anmeldung.StartMain()
        Assert.Equal(File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "/Texte-Fix/01 Reihen (ab Mittellinie)/01. Im Stall kl. (Grundstellung).txt"), Forms.Main.txtÜbungstext.Text)
        Assert.Equal(2, Forms.Main.lstÜbungstexte.Items.Count)
    End Sub
End Class
