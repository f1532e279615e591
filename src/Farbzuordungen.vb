''' <summary>
''' Lists, for each of the five finger colours, every key map character that has that colour, drawn
''' in the colour itself. Captions come from the form and code language files read on load.
''' </summary>
Public Class Farbzuordungen

    Dim strWordsStringForm As String
    Dim strWordsStringCode As String

    Private Sub Farbzuordungen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
        strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")

        Me.Text = gwF(Me.Name)
        cmdClose.Text = gwF(cmdClose.Name)

        ' One line for each finger colour: its name, then every character of the key map that
        ' GetColor gives that colour, shown in the colour Main uses for it.
        Dim lblFarben() As Label = {lblBlue, lblGray, lblGreen, lblYellow, lblPink}
        Dim txtFarben() As RichTextBox = {txtBlue, txtGray, txtGreen, txtYellow, txtPink}
        For i As Integer = 0 To 4
            ' The label name after "lbl", for example "Blue", is used three ways: as the key map
            ' colour name, as the FingerColor input, and with "txt" in front as the caption's
            ' word. Both arrays must list the colours in the same order.
            Dim strFarbe As String = lblFarben(i).Name.Substring(3)
            lblFarben(i).Text = gwC("txt" & strFarbe)
            txtFarben(i).ForeColor = FingerColor(strFarbe)
            ' Cleared so that each opening lists each character once. The scan starts at 33, so
            ' the space never appears, and it tries every code unit up to &HFFFF for each colour.
            txtFarben(i).Clear()
            For intZeichen As Integer = 33 To &HFFFF
                If GetColor(ChrW(intZeichen)) = strFarbe Then txtFarben(i).AppendText(ChrW(intZeichen) & " ")
            Next
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Public Function gwF(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringForm)
    End Function
    Public Function gwC(ByVal strWord As String)
        Return GetWord(strWord, strWordsStringCode)
    End Function
End Class
