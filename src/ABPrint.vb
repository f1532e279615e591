Public Class ABPrint
#Region "Deklaration"
    Private objAb(11) As clAB                   'Objekte
    ''' <summary>
    ''' Reference size for ABPrint_Resize, starting at 554 x 716 scaled by the DPI factors. It is
    ''' replaced by the current size after every resize.
    ''' </summary>
    Private meX As Integer = 554 * gblDpiCorX   'Runde aufDPI-Korrektur
    Private meY As Integer = 716 * gblDpiCorY

    Private PicToPrint As Integer
    Private strWordsStringForm As String
    Private strWordsStringCode As String
#End Region

#Region "Allgemein"
    Private Sub ABPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intF As Integer, Pf1 As Integer, Pf2 As Integer

        strWordsStringForm = LoadLanguageFile(gblLanguage, Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Name & "-Code")

        Text = gwF(Name)

        cmdSelAll.Text = gwF(cmdSelAll.Name)
        cmdPrint.Text = gwF(cmdPrint.Name)
        cmdEnd.Text = gwF(cmdEnd.Name)

        Pf1 = 0                               'Position y-achse
        Dim Pos2 As Integer = 15                           'Abstand zum Rand 
        Dim strF As String                         'Dateiname
        Dim Pos1 As Integer = 15                           'Position y-Achse
        'Beim Start wird das Formular mit den entsprechenden Druckobjekten gefüllt
        For intF = 0 To 11
            ' Sheets are laid out four per row, with rows 160 apart and columns 130 apart. Pf2
            ' restarts at 0 at the start of each row. For example, intF = 5 gives Pf1 = 160 and
            ' Pf2 = 1, so Top = 175 and Left = 145.
            If intF = 4 Then                       'bei Objekt nummer 4
                Pf2 = 0
                Pf1 = 160
            End If
            If intF = 8 Then                       'bei Objekt nummer 8
                Pf2 = 0
                Pf1 = 160 * 2
            End If
            objAb(intF) = New clAB          'Instanziieren
            Controls.Add(objAb(intF))         'Controls hinzufügen
            objAb(intF).Top = Pos1 + Pf1            'Y Wert übergeben
            objAb(intF).Left = Pos2 + Pf2 * 130     'X Wert übergeben
            ' Indices 0 to 9 get the prefix "ab0" and 10 and 11 get "ab", so the files are
            ' ab00.dat to ab11.dat. Index 0 is titled with txtDb, and 10 and 11 are shown as 10a
            ' and 10b.
            Select Case intF                      'Dateiname je nach Objekt aufbauen
                Case 0
                    objAb(intF).lblTitel.Text = gwC("txtDb")
                    strF = gblMyApplicationDirectoryPath & gblSla & "ABPrint" & gblSla & "ab0" & intF & ".dat"
                Case 10
                    strF = gblMyApplicationDirectoryPath & gblSla & "ABPrint" & gblSla & "ab" & intF & ".dat"
                    objAb(intF).lblTitel.Text = gwC("txtAb") & " 10a"
                Case 11
                    strF = gblMyApplicationDirectoryPath & gblSla & "ABPrint" & gblSla & "ab" & intF & ".dat"
                    objAb(intF).lblTitel.Text = gwC("txtAb") & " 10b"
                Case Else
                    strF = gblMyApplicationDirectoryPath & gblSla & "ABPrint" & gblSla & "ab0" & intF & ".dat"
                    objAb(intF).lblTitel.Text = gwC("txtAb") & " " & intF
            End Select

            ' A missing file leaves that preview without a background image.
            If System.IO.File.Exists(strF) Then     'wenn die dateien vorhanden sind,
                ' The bitmap keeps its stream; a copy in memory leaves the file closed.
                objAb(intF).picVorschau.BackgroundImage = New Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strF)))  'Bild ins jeweilige Arbeitsblatt funkt.
            End If
            Pf2 = Pf2 + 1                           'Hochzähler
        Next intF
        ' Runs after the loop so the twelve clAB controls are moved as well.
        corDpi()                        'Formularanpassen (dpi-Korrektur)
    End Sub

    Private Sub ABPrint_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Widths under 200 change nothing, not even meX and meY, so the next resize still scales
        ' from the last usable size.
        If Me.Width < 200 Then
        Else
            Dim x As Double, y As Double
            Dim intI As Integer
            ' x is the old width over the new width, so dividing by x scales proportionally. For
            ' example, growing from 554 to 609 gives x of about 0.91, and a control 100 wide
            ' becomes about 110 wide.
            x = meX / Me.Width                'Größenverhältnis berechnen
            y = meY / Me.Height
            For intI = 0 To Controls.Count - 1      'Controls anpassen
                Me.Controls(intI).Width = CInt(Me.Controls(intI).Width / x)                         'Skalieren
                Me.Controls(intI).Height = CInt(Me.Controls(intI).Height / y)
                Me.Controls(intI).Top = CInt(Me.Controls(intI).Top / y)
                Me.Controls(intI).Left = CInt(Me.Controls(intI).Left / x)
            Next intI
            meX = Me.Width
            meY = Me.Height
        End If
    End Sub

    Public Sub corDpi()
        Dim i As Integer
        For i = 0 To Controls.Count - 1         'Controls bei Bedarf skalieren
            ' Controls named clAB are only moved by the DPI factors. All other controls are
            ' resized and moved by dividing by those factors.
            If Controls(i).Name = "clAB" Then       'außer bei Objekt Druck-AB ausnahme
                Me.Controls(i).Top = Me.Controls(i).Top * gblDpiCorY
                Me.Controls(i).Left = Me.Controls(i).Left * gblDpiCorX
            Else
                Me.Controls(i).Width = Me.Controls(i).Width / gblDpiCorX
                Me.Controls(i).Height = Me.Controls(i).Height / gblDpiCorY
                Me.Controls(i).Top = Me.Controls(i).Top / gblDpiCorY
                Me.Controls(i).Left = Me.Controls(i).Left / gblDpiCorX
            End If
        Next i
    End Sub
#End Region

#Region "Controls/Druck"
    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        Me.Close() 'Beenden
    End Sub

    Private Sub cmdSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelAll.Click
        ' The select or clear state is held only in the button text, which is compared with the
        ' language string.
        If cmdSelAll.Text = gwC("txtSelAll") Then 'Bei Klick checkboxen aktivieren
            Dim Pf1 As Integer
            For Pf1 = 0 To 11
                objAb(Pf1).chkDruck.Checked = True
            Next Pf1
            cmdSelAll.Text = gwC("txtDelAll") 'Buttontext ändern
        Else 'Bei Klick Checkbox deaktivieren
            Dim Pf1 As Integer
            For Pf1 = 0 To 11
                objAb(Pf1).chkDruck.Checked = False
            Next Pf1
            cmdSelAll.Text = gwC("txtSelAll") 'Buttontext ändern
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim intI As Integer
        Dim blnAusgewählt As Boolean = False

        For intI = 0 To 11                        'Prüfen, ob etwas zum Drucken ausgewählt wurde
            If objAb(intI).chkDruck.Checked Then
                blnAusgewählt = True
                Exit For
            End If
        Next intI
        If Not blnAusgewählt Then                        'Wenn nichts ausgewählt wurde, Hinweis ausgeben
            MsgBox(gwC("txtSelAB"), MsgBoxStyle.Information, gwC("txtABPrint"))
        Else                                    'Wenn ausgewählt wurde
            ' Each checked sheet is printed as its own one-page job with the printer chosen once
            ' in the dialog.
            If PrintDialog.ShowDialog = DialogResult.OK Then  'Dialog öffnen und ok wählen
                For intI = 0 To 11
                    If objAb(intI).chkDruck.Checked Then
                        ' PrintPage reads PicToPrint, so it must be set before Print is called.
                        PicToPrint = intI 'Suchschlüssel zum drucken übergeben
                        PrintDocument.PrinterSettings = PrintDialog.PrinterSettings
                        If intI = 0 Then
                            PrintDocument.DocumentName = gwC("txtDb")
                        Else
                            PrintDocument.DocumentName = gwC("txtAb") & " " & intI
                        End If
                        PrintDocument.Print()
                    End If
                Next intI
            End If
        End If
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim g As System.Drawing.Graphics = e.Graphics   'Vektorobjekt, Grafikbereich
        Dim outRect As Rectangle 'Druckobjekti (Image)
        Dim pic As Image 'Formular
        Dim pos As Point 'Druckposition
        Dim fntArial10 As Font
        pic = objAb(PicToPrint).picVorschau.BackgroundImage 'Druck-Image mit Imgage aus Objekt befüllen
        pos = New System.Drawing.Point(e.MarginBounds.Left, e.MarginBounds.Top) 'Druckposition setzen
        'Druck-Image zeichnen
        ' Mono reports no printable area; the whole page stands in for it there.
        Dim rctDruckbereich As RectangleF = e.PageSettings.PrintableArea
        If rctDruckbereich.IsEmpty Then rctDruckbereich = e.PageBounds
        outRect = New Rectangle(0, 0, CInt(rctDruckbereich.Width), CInt(rctDruckbereich.Height - 5.0F))
        ' A sheet whose file is missing has no picture; only its footer is printed.
        If pic IsNot Nothing Then g.DrawImage(pic, outRect)
        'Informationsschrift zeichnen
        fntArial10 = New Font("Arial", 10, FontStyle.Regular)
        ' If no name is entered, the footer uses the licence text instead.
        If Main.lxtMeinName.Text = "" Then
            g.DrawString(gwC("txtGedrucktVon") & " " & Main.txtLizenz.Text, fntArial10, Brushes.Red, 5.0F, rctDruckbereich.Height - 15)
        Else
            g.DrawString(gwC("txtGedrucktVon") & " " & Main.lxtMeinName.Text, fntArial10, Brushes.Red, 5.0F, rctDruckbereich.Height - 15)
        End If
        fntArial10.Dispose()
        ' e.Graphics belongs to the print controller, which ends the page with it (Mono crashes if it
        ' is disposed here).
    End Sub
#End Region

#Region "Textdateilesen"
    Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function
    Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function
#End Region

#Region "AnimationenTimer"

    Private Sub timEinblenden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timEinblenden.Tick
        Dim i As Integer = 0
        ' The timer is switched off first so the fade runs only once. The loop blocks the window
        ' for about 110 ms, stepping the opacity from 0 to 1 in tenths.
        timEinblenden.Enabled = False
        If i <> 100 Then
            For i = 0 To 100 Step 10
                Me.Opacity = i / 100
                System.Threading.Thread.Sleep(10)
            Next i
        End If
        i = 0
        Me.Opacity = 1
    End Sub
#End Region
End Class
