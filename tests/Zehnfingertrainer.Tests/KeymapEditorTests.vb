Public Class KeymapEditorTests
    ''' <summary>
    ''' Number, value, position, colour and hand of every key in objKeyArray.
    ''' </summary>
    Private Function Tasten() As List(Of String)
        Dim lst As New List(Of String)
        For i As Integer = 1 To gblKeyCount
            Dim k As clKey = objKeyArray(i)
            Dim strFarbe As String = If(k.radBlue.Checked, "Blue", If(k.radGray.Checked, "Gray", If(k.radGreen.Checked, "Green", If(k.radYel.Checked, "Yellow", If(k.radPink.Checked, "Pink", "")))))
            lst.Add(String.Join(" ", k.txtNummer.Text, k.txtText.Text, k.Left, k.Top, strFarbe, If(k.radLeft.Checked, "L", If(k.radRight.Checked, "R", ""))))
        Next
        Return lst
    End Function

    <Fact>
    Public Sub GeladeneUndGespeicherteTastaturLiestDerTrainerGleichEin()
        StarteMain()
        gblAdminMode = True
        Dim strKeymap As String = gblMyApplicationDirectoryPath & "/keymap.dat"
        Dim strOriginal As String = File.ReadAllText(strKeymap)
        Dim lstEditor As List(Of String) = Nothing
        Antworte("KeymapEditor", Sub(frm)
                                     Dim dlg As KeymapEditor = frm
                                     dlg.cmdLaden.PerformClick()
                                     lstEditor = Tasten()
                                     AntworteMeldung("OK")
                                     dlg.cmdSpeichern.PerformClick()
                                     dlg.Close()
                                 End Sub)
        Try
            Forms.Main.KeymapEditorToolStripMenuItem.PerformClick()
            Assert.NotEqual(strOriginal, File.ReadAllText(strKeymap))

            ' A trainer that is never shown: its class mode timer stays off.
            Using kb As New KeyBoard
                kb.timSLModus.Enabled = False
                GetType(KeyBoard).GetMethod("LoadKeyboard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(kb, Nothing)
                Assert.Equal(58, lstEditor.Count)
                Assert.Equal(lstEditor, Tasten())
            End Using
        Finally
            File.WriteAllText(strKeymap, strOriginal)
        End Try
    End Sub
End Class
