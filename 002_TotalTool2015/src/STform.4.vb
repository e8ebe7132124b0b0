' Handles the print menu command and form activation: printing shows the GraphPrint form,
' invalidates its PB and starts PrintTimer, while each activation enables DiagramTimer once
' UpAndRunning is set and rewrites four menu captions through L.UText.
Imports System.Net
Imports System.Runtime.InteropServices.Marshal
Imports System.Math

Partial Public Class STform
    Inherits System.Windows.Forms.Form

    Friend WithEvents ERTEX_Panel As System.Windows.Forms.Panel
    Friend WithEvents ERTEX_Label As System.Windows.Forms.Label

    Private WithEvents httpclient As Net.WebClient

    Private Sub PD_PrintPage(ByVal sender As System.Object, ByVal e As Printing.PrintPageEventArgs) Handles PD.PrintPage

    End Sub

    Friend Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintReportToolStripMenuItem.Click
        GraphPrint.Show()
        GraphPrint.PB.Invalidate()
        PrintTimer.Enabled = True
    End Sub

    Private Sub STform_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activations before UpAndRunning is True leave DiagramTimer as it is.
        If UpAndRunning = True Then
            DiagramTimer.Enabled = True
        End If

        ' Each caption is passed its current text, so this runs again on every activation.
        AToolStripMenuItem.Text = L.UText(Me, AToolStripMenuItem.Text)
        NetCapitalizationMethodToolStripMenuItem.Text = L.UText(Me, NetCapitalizationMethodToolStripMenuItem.Text)
        CashFlowMethodToolStripMenuItem.Text = L.UText(Me, CashFlowMethodToolStripMenuItem.Text)
        AllThreeToolStripMenuItem.Text = L.UText(Me, AllThreeToolStripMenuItem.Text)
    End Sub


End Class
