''' <summary>
''' Loads this form's language strings and shrinks every child control by the global DPI factors.
''' After that, each resize scales the children by the ratio of the new size to the last size it
''' recorded. Clicking the preview picture toggles the print checkbox.
''' </summary>
Public Class clAB
    ''' <summary>
    ''' Field initializers read gblDpiCorX and gblDpiCorY once, when the form is constructed, so
    ''' CalcDPI must have set them first. They start at the 125x200 designer size.
    ''' </summary>
    Dim meX As Integer = 125 * Deklarationen.gblDpiCorX
    Dim meY As Integer = 200 * Deklarationen.gblDpiCorY
    Dim strWordsStringForm As String

    Private Sub clAB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' gwF searches this cached string, so it only works after this line has run.
        strWordsStringForm = Deklarationen.LoadLanguageFile(Deklarationen.gblLanguage, Me.Name & "-Form")
        chkDruck.Text = gwF(chkDruck.Name)
        corDpi()
    End Sub

    Private Sub clAB_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim myX, myY As Double
        Dim myI, myToSize As Integer
        Dim myFont As Font

        ' Dividing the child sizes by the old/new ratio scales them up or down. Example: meX 125
        ' and a new Width of 250 give myX 0.5, so a 40-pixel-wide child becomes 80.
        myX = meX / Me.Width
        myY = meY / Me.Height

        For myI = 0 To Me.Controls.Count - 1
            'Funktioniert nicht mit Tabstrip, listbox,
            Me.Controls(myI).Width = Me.Controls(myI).Width / myX
            Me.Controls(myI).Height = Me.Controls(myI).Height / myY
            Me.Controls(myI).Top = Me.Controls(myI).Top / myY
            Me.Controls(myI).Left = Me.Controls(myI).Left / myX
            ' Every child ends up with a bold Microsoft Sans Serif font, whatever its original
            ' face. If the scaled size converts to 0, the old font is kept, because a Font must
            ' have a positive size.
            myToSize = Me.Controls(myI).Font.Size / myY
            If myToSize > 0 Then
                myFont = New Font("Microsoft Sans Serif", myToSize, FontStyle.Bold)
                Me.Controls(myI).Font = myFont
            End If
        Next

        ' The current size is stored so the next resize scales relative to this one rather than to
        ' the designer size.
        meX = Me.Width
        meY = Me.Height

    End Sub

    Private Sub picVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVorschau.Click
        If chkDruck.Checked Then
            chkDruck.Checked = False
        Else
            chkDruck.Checked = True
        End If
    End Sub
    Public Function gwF(ByVal strWord As String)
        gwF = Deklarationen.GetWord(strWord, strWordsStringForm)
    End Function

    Public Sub corDpi()
        Dim intI As Integer

        For intI = 0 To Me.Controls.Count - 1
            'Funktioniert nicht mit Tabstrip, listbox,
            Me.Controls(intI).Width = Me.Controls(intI).Width / Deklarationen.gblDpiCorX
            Me.Controls(intI).Height = Me.Controls(intI).Height / Deklarationen.gblDpiCorY
            Me.Controls(intI).Top = Me.Controls(intI).Top / Deklarationen.gblDpiCorY
            Me.Controls(intI).Left = Me.Controls(intI).Left / Deklarationen.gblDpiCorX
        Next

    End Sub
End Class
