''' <summary>
''' Tests of TexteBearbeiten open, save and print a text, save new texts under groups, rename texts
''' and groups, and, as admin, move, delete and create groups. Vorbereiten writes the text
''' Eltern/Lektion and its highscore file, named by group and text, so each test can check that
''' highscores move or vanish with their text. Knoten finds a tree node by path, Klicke selects it
''' and runs the tree's click handlers, and Umbenennen runs the label edit handlers for a new name.
''' </summary>
Public Class TexteBearbeitenTests
    ''' <summary>
    ''' Path of the Eltern/Lektion text, set by Vorbereiten.
    ''' </summary>
    Private strLektion As String

    ''' <summary>
    ''' Main for Anna, with the text Eltern/Lektion and its highscore file.
    ''' </summary>
    Private Sub Vorbereiten(Optional ByVal bolAdmin As Boolean = False)
        StarteMain()
        ' Admin mode is off unless asked for, so only the admin test sees the move button.
        gblAdminMode = bolAdmin
        strLektion = gblTextePfad & "Eltern/Lektion.txt"
        File.WriteAllText(strLektion, "asdf jklö")
        ' The highscore holds score 12, which later checks look for under new names.
        File.WriteAllText(gblHighscorePfad & "Eltern.Lektion.Highscore", "[TTRFI]" & vbCrLf & "User=Anna" & vbCrLf & "Score=12" & vbCrLf)
    End Sub

    Private Sub Bearbeite(ByVal aktion As Action(Of TexteBearbeiten))
        InDialog(Of TexteBearbeiten)(Sub() Forms.Main.TexteBearbeitenToolStripMenuItem.PerformClick(), aktion)
    End Sub

    Private Function Knoten(ByVal dlg As TexteBearbeiten, ByVal strPfad As String) As TreeNode
        Dim nodes As TreeNodeCollection = dlg.lstTexte.Nodes
        Dim node As TreeNode = Nothing
        ' The path is split on "/", e.g. "Eltern/Lektion" gives "Eltern", then "Lektion".
        For Each strTeil As String In strPfad.Split("/"c)
            ' Every node on the path but the last is expanded before its children are searched.
            If node IsNot Nothing Then node.Expand()
            ' First throws if no node at this level has the text.
            node = nodes.Cast(Of TreeNode).First(Function(n) n.Text = strTeil)
            nodes = node.Nodes
        Next
        Return node
    End Function

    Private Sub Klicke(ByVal dlg As TexteBearbeiten, ByVal strPfad As String)
        Dim node As TreeNode = Knoten(dlg, strPfad)
        ' The node is selected before the click handlers run, at point 20, 5.
        dlg.lstTexte.SelectedNode = node
        Rufe(dlg, "lsttexte_NodeMouseClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 20, 5))
        Rufe(dlg, "lstTexte_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 20, 5, 0))
    End Sub

    Private Sub Umbenennen(ByVal dlg As TexteBearbeiten, ByVal strPfad As String, ByVal strNeu As String)
        Klicke(dlg, strPfad)
        ' The label edit is begun and ended on the selected node, with the new text given only to
        ' the end.
        Rufe(dlg, "lstTexte_BeforeLabelEdit", New NodeLabelEditEventArgs(dlg.lstTexte.SelectedNode))
        Rufe(dlg, "lstTexte_AfterLabelEdit", New NodeLabelEditEventArgs(dlg.lstTexte.SelectedNode, strNeu))
    End Sub

    <Fact>
    Public Sub TextOeffnenErneutSpeichernUndDrucken()
        Vorbereiten()
        Dim intSeiten As Integer
        Bearbeite(Sub(dlg)
                      ' The top level of the tree holds the three groups, compared in sorted
                      ' order.
                      Assert.Equal({"Eltern", "Lehrer", "Schüler"}, dlg.lstTexte.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(t) t))
                      Klicke(dlg, "Eltern/Lektion")
                      Assert.Equal("asdf jklö", dlg.txtÜbungstext.Text)
                      ' The path field shows the text's group.
                      Assert.Equal("Eltern", dlg.txtGewählterTextPfad.Text)

                      dlg.txtÜbungstext.Text = "jklö asdf"
                      ' Yes confirms overwriting the text.
                      AntworteMeldung("Yes")
                      dlg.cmdSave.PerformClick()
                      Assert.Equal("jklö asdf", File.ReadAllText(strLektion))

                      Dim ctlVorschau As New PreviewPrintController
                      dlg.PrintDocument.PrintController = ctlVorschau
                      Antworte("DialogForm", Sub(frm) frm.AcceptButton.PerformClick())
                      dlg.cmdPrint.PerformClick()
                      intSeiten = ctlVorschau.GetPreviewPageInfo().Length
                  End Sub)
        ' Saving a changed text resets its highscores.
        Assert.False(File.Exists(gblHighscorePfad & "Eltern.Lektion.Highscore"))
        ' The short text prints on one page.
        Assert.Equal(1, intSeiten)
    End Sub

    <Fact>
    Public Sub NeuerTextWirdInEineGruppeGespeichertUndUnterNeuemNamenNochmal()
        Vorbereiten()
        Bearbeite(Sub(dlg)
                      ' Saved without choosing a folder: the top level, as ".." in the dialog says.
                      dlg.cmdNeuerText.PerformClick()
                      dlg.txtÜbungstext.Text = "oben"
                      Dim strGruppe As String = ""
                      Antworte("SaveAsForm", Sub(frm)
                                                 Dim dlgSpeichern As SaveAsForm = frm
                                                 strGruppe = dlgSpeichern.txtÜbungstextgruppe.Text
                                                 dlgSpeichern.txtTextName.Text = "Oben"
                                                 dlgSpeichern.cmdSave.PerformClick()
                                             End Sub)
                      dlg.cmdSaveAs.PerformClick()
                      ' The save dialog offered ".." as the group.
                      Assert.Equal("..", strGruppe)
                      ' The text lands directly in the texts folder.
                      Assert.Equal("oben", File.ReadAllText(gblTextePfad & "Oben.txt"))

                      dlg.cmdNeuerText.PerformClick()
                      dlg.txtÜbungstext.Text = "das fass"
                      Antworte("SaveAsForm", Sub(frm)
                                                 Dim dlgSpeichern As SaveAsForm = frm
                                                 ' The Lehrer group is chosen in the save dialog's
                                                 ' own tree.
                                                 dlgSpeichern.lstTexte.SelectedNode = dlgSpeichern.lstTexte.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Lehrer")
                                                 dlgSpeichern.txtTextName.Text = "Neu"
                                                 dlgSpeichern.cmdSave.PerformClick()
                                             End Sub)
                      dlg.cmdSaveAs.PerformClick()
                      Assert.Equal("das fass", File.ReadAllText(gblTextePfad & "Lehrer/Neu.txt"))

                      ' Save As again offers the text's group and takes a new name.
                      Antworte("SaveAsForm", Sub(frm)
                                                 Dim dlgSpeichern As SaveAsForm = frm
                                                 strGruppe = dlgSpeichern.txtÜbungstextgruppe.Text
                                                 dlgSpeichern.txtTextName.Text = "Kopie"
                                                 dlgSpeichern.cmdSave.PerformClick()
                                             End Sub)
                      dlg.cmdSaveAs.PerformClick()
                      ' The second Save As offers Lehrer, the group the text was last saved in.
                      Assert.Equal("Lehrer", strGruppe)
                      Assert.Equal("das fass", File.ReadAllText(gblTextePfad & "Lehrer/Kopie.txt"))
                  End Sub)

        ' Main lists the new texts; one at the top level shows in every group.
        Forms.Main.cmbÜbungstextgruppe.Text = "Lehrer"
        ' Oben sits at the top level and is therefore also listed under Lehrer.
        Assert.Equal({"Kopie", "Neu", "Oben"}, Forms.Main.lstÜbungstexte.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub UmbenannterTextUndUmbenannteGruppeNehmenIhreHighscoresMit()
        Vorbereiten()
        Bearbeite(Sub(dlg)
                      ' A double click with no node selected renames nothing.
                      dlg.lstTexte.SelectedNode = Nothing
                      Rufe(dlg, "lstTexte_DoubleClick")
                      Umbenennen(dlg, "Eltern/Lektion", "Lektion 2")
                      Assert.True(File.Exists(gblTextePfad & "Eltern/Lektion 2.txt"))
                      Assert.False(File.Exists(strLektion))
                      ' The highscore file follows the text, from Eltern.Lektion to Eltern.Lektion
                      ' 2, keeping score 12.
                      Assert.Equal("12", ReadSettings(gblHighscorePfad & "Eltern.Lektion 2.Highscore", "TTRFI", "Score", ""))

                      Umbenennen(dlg, "Eltern", "Familie")
                      Assert.True(File.Exists(gblTextePfad & "Familie/Lektion 2.txt"))
                      ' Renaming the group renames the highscore's prefix as well, to
                      ' Familie.Lektion 2.
                      Assert.Equal("12", ReadSettings(gblHighscorePfad & "Familie.Lektion 2.Highscore", "TTRFI", "Score", ""))
                  End Sub)
    End Sub

    <Fact>
    Public Sub AdminVerschiebtLoeschtUndLegtGruppenAn()
        Vorbereiten(True)
        ' A second text in Lehrer with its own highscore, so deleting the whole group can be
        ' checked against it.
        File.WriteAllText(gblTextePfad & "Lehrer/Alt.txt", "alt")
        File.WriteAllText(gblHighscorePfad & "Lehrer.Alt.Highscore", "[TTRFI]" & vbCrLf & "Score=3" & vbCrLf)
        Bearbeite(Sub(dlg)
                      ' The move button is shown only in admin mode.
                      Assert.True(dlg.cmdMove.Visible)
                      ' Move Eltern/Lektion to Lehrer.
                      Klicke(dlg, "Eltern/Lektion")
                      Antworte("moveForm", Sub(frm)
                                               Dim dlgVerschieben As moveForm = frm
                                               ' Without a chosen group the dialog stays open.
                                               dlgVerschieben.lstTexte.SelectedNode = Nothing
                                               dlgVerschieben.cmdMove.PerformClick()
                                               Assert.True(dlgVerschieben.Visible)
                                               dlgVerschieben.lstTexte.SelectedNode = dlgVerschieben.lstTexte.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Lehrer")
                                               dlgVerschieben.cmdMove.PerformClick()
                                           End Sub)
                      dlg.cmdMove.PerformClick()
                      Assert.True(File.Exists(gblTextePfad & "Lehrer/Lektion.txt"))
                      Assert.False(File.Exists(strLektion))
                      ' The highscore moved with the text, from the Eltern prefix to the Lehrer
                      ' prefix.
                      Assert.Equal("12", ReadSettings(gblHighscorePfad & "Lehrer.Lektion.Highscore", "TTRFI", "Score", ""))
                      Assert.False(File.Exists(gblHighscorePfad & "Eltern.Lektion.Highscore"))

                      ' Delete a text, then a whole group, with their highscores.
                      Klicke(dlg, "Lehrer/Lektion")
                      AntworteMeldung("Yes")
                      dlg.cmdTextLoschen.PerformClick()
                      Assert.False(File.Exists(gblTextePfad & "Lehrer/Lektion.txt"))
                      Assert.False(File.Exists(gblHighscorePfad & "Lehrer.Lektion.Highscore"))
                      Klicke(dlg, "Lehrer")
                      AntworteMeldung("Yes")
                      dlg.cmdTextLoschen.PerformClick()
                      ' Deleting the group removes its folder and with it the Alt text.
                      Assert.False(Directory.Exists(gblTextePfad & "Lehrer"))
                      ' The highscore of the group's other text is deleted too.
                      Assert.False(File.Exists(gblHighscorePfad & "Lehrer.Alt.Highscore"))

                      ' Create a group (the InputBox is a plain Form).
                      Antworte("Form", Sub(frm)
                                                   ' The input box's first TextBox takes the group name
                                                   ' before its accept button is pressed.
                                                   frm.Controls.OfType(Of TextBox).First().Text = "Neue Gruppe"
                                                   frm.AcceptButton.PerformClick()
                                               End Sub)
                      dlg.cmdNeueUbungstextgruppe.PerformClick()
                      Assert.True(Directory.Exists(gblTextePfad & "Neue Gruppe"))
                      Assert.Contains("Neue Gruppe", dlg.lstTexte.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                  End Sub)
    End Sub
End Class
