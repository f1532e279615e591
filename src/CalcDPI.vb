''' <summary>
''' Sets the global DPI factors by comparing this form's loaded size with 200, then hides itself and
''' shows StartLogo.
''' </summary>
Public Class CalcDPI

    Private Sub CalcDPI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        gblDpiCorX = Me.Width / 200
        gblDpiCorY = Me.Height / 200
        Me.Visible = False
        StartLogo.Show()
    End Sub

End Class
