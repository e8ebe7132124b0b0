''' <summary>
''' On load, sizes STform to 200 by 200 and shows it.
''' </summary>
Public Class StartForm
    Public FormLanguage As String = ""
    Private Sub StartForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        STform.Width = 200
        STform.Height = 200

        STform.Show()
    End Sub
End Class
