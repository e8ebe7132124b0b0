''' <summary>
''' The page that File > Print shows and prints through PrintForm: the total-concept graph in PB.
''' </summary>
Public Class PrintingPage
    Inherits Form
    Friend WithEvents PB As New PictureBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        ClientSize = New Size(1100, 780)
        Controls.Add(PB)
    End Sub

    Private Sub PrintingPage_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        DrawDiagram_24N.DrawDiag_24N(PB, 1, Color.White)
    End Sub
End Class
