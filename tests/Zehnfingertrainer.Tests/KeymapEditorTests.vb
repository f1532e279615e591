''' <summary>
''' Two tests drive the keymap editor through its buttons and check keymap.dat against what the
''' trainer later builds from it. Each test reads the original file text first and writes it back in
''' Finally, so the shared keymap in the application directory is unchanged for later tests. The
''' Tasten helper turns the global key array into one string per key, which lets the first test
''' compare the editor's keys with those of a trainer that reloads the saved file. Admin mode is
''' switched on before the editor is opened from the main menu.
''' </summary>
Public Class KeymapEditorTests
    ''' <summary>
    ''' Number, value, position, colour and hand of every key in objKeyArray.
    ''' </summary>
    Private Function Tasten() As List(Of String)
        Dim lst As New List(Of String)
        ' The key array is read from index 1 through gblKeyCount, so index 0 is never part of the
        ' list.
        For i As Integer = 1 To gblKeyCount
            Dim k As clKey = objKeyArray(i)
            ' The first checked colour radio button wins, in the order Blue, Gray, Green, Yellow,
            ' Pink; with none checked the colour field stays empty.
            Dim strFarbe As String = If(k.radBlue.Checked, "Blue", If(k.radGray.Checked, "Gray", If(k.radGreen.Checked, "Green", If(k.radYel.Checked, "Yellow", If(k.radPink.Checked, "Pink", "")))))
            ' Width is not part of the string, so resizing a key does not change Tasten's result;
            ' widths are checked on their own later.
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
                                     dlg.chkInfoEin.Checked = True
                                     dlg.cmdLaden.PerformClick()
                                     ' The snapshot is taken right after loading and before the
                                     ' last key is resized, so it holds the keys exactly as
                                     ' loaded.
                                     lstEditor = Tasten()
                                     ' The last key gets a size of its own.
                                     Dim objLetzte As clKey = objKeyArray(gblKeyCount)
                                     ' The last key's PicKey_Click handler is run before its width
                                     ' field is set and confirmed with OK.
                                     Rufe(objLetzte, "PicKey_Click")
                                     objLetzte.txtBreite.Text = "80"
                                     objLetzte.cmdOK.PerformClick()
                                     ' The OK answer is registered before Speichern because saving
                                     ' raises that message.
                                     AntworteMeldung("OK")
                                     dlg.cmdSpeichern.PerformClick()
                                     dlg.Close()
                                 End Sub)
        Try
            ' The KeymapEditor handler above was registered before this click, which opens the
            ' editor and runs it.
            Forms.Main.KeymapEditorToolStripMenuItem.PerformClick()
            ' A changed file shows that Speichern wrote the new width.
            Assert.NotEqual(strOriginal, File.ReadAllText(strKeymap))

            ' A trainer that is never shown: its class mode timer stays off.
            Using kb As New KeyBoard
                kb.timSLModus.Enabled = False
                ' LoadKeyboard is private and is reached through reflection; it refills
                ' objKeyArray, so Tasten now reads the trainer's keys rather than the editor's.
                GetType(KeyBoard).GetMethod("LoadKeyboard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(kb, Nothing)
                Assert.Equal(58, lstEditor.Count)
                Assert.Equal(lstEditor, Tasten())
                ' With 58 keys, indexes 57 and 58 are the last two: 57 keeps the width 56, and 58
                ' has the 80 set in the editor.
                Assert.Equal({56, 80}, {objKeyArray(57).Width, objKeyArray(58).Width})
            End Using
        Finally
            File.WriteAllText(strKeymap, strOriginal)
        End Try
    End Sub

    <Fact>
    Public Sub EntfernteTastenLassenKeineLueckeUndLadenErsetztDieTasten()
        StarteMain()
        gblAdminMode = True
        Dim strKeymap As String = gblMyApplicationDirectoryPath & "/keymap.dat"
        Dim strOriginal As String = File.ReadAllText(strKeymap)
        ' Three key counts are collected: after a cancelled generation, after a double load, and
        ' after removing two keys and reloading, expected as 0, 58 and 56.
        Dim intTasten(2) As Integer
        Dim lstKoepfe As List(Of String) = Nothing
        Try
            InDialog(Of KeymapEditor)(Sub() Forms.Main.KeymapEditorToolStripMenuItem.PerformClick(),
                                      Sub(dlg)
                                          ' Both prompts cancelled: no keys are made.
                                          Antworte("Form", Sub(frm)
                                                               frm.Close()
                                                               ' The handler for the second prompt is registered
                                                               ' inside the first one's handler, so it is in place
                                                               ' once the first prompt closes.
                                                               Antworte("Form", Sub(frm2) frm2.Close())
                                                           End Sub)
                                          dlg.cmdKeymapGenerieren.PerformClick()
                                          ' The count is of clKey controls on the dialog itself,
                                          ' not of entries in objKeyArray.
                                          intTasten(0) = dlg.Controls.OfType(Of clKey).Count

                                          ' A second load replaces the keys of the first.
                                          dlg.chkInfoEin.Checked = True
                                          dlg.cmdLaden.PerformClick()
                                          dlg.cmdLaden.PerformClick()
                                          ' 58 rather than 116 after two loads shows that the
                                          ' second load removed the first load's controls.
                                          intTasten(1) = dlg.Controls.OfType(Of clKey).Count

                                          ' Keys removed from right to left: the rest are saved 1 … 56.
                                          For Each intTaste As Integer In {30, 20}
                                              ' Index 30 goes first, so index 20 still points at
                                              ' the key it pointed at before any removal.
                                              Rufe(objKeyArray(intTaste), "PicKey_Click")
                                              objKeyArray(intTaste).cmdEntfernen.PerformClick()
                                          Next
                                          AntworteMeldung("OK")
                                          dlg.cmdSpeichern.PerformClick()
                                          ' Only section header lines are kept; after removing two
                                          ' of 58 keys they must read [1] to [56] with no gap.
                                          lstKoepfe = File.ReadAllLines(strKeymap).Where(Function(l) l.StartsWith("[")).ToList
                                          dlg.cmdLaden.PerformClick()
                                          ' Loading the saved file again gives 56 controls.
                                          intTasten(2) = dlg.Controls.OfType(Of clKey).Count
                                      End Sub)
            Assert.Equal({0, 58, 56}, intTasten)
            Assert.Equal(Enumerable.Range(1, 56).Select(Function(n) "[" & n & "]"), lstKoepfe)
        Finally
            ' The original keymap is restored even when an assertion fails.
            File.WriteAllText(strKeymap, strOriginal)
        End Try
    End Sub
End Class
