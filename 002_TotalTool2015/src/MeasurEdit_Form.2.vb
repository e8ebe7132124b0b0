' Sets up this window on load: disables STform, centers itself, fills "$$" placeholders in two
' headings, runs MeasurEdit_Form_Do and colors panels and labels. Closing re-enables STform, so
' STform takes no input while this form is open.
Partial Public Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs however the form closes, undoing the disable done in Load.
    ''' </summary>
    Private Sub MeasurEdit_Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        STform.Enabled = True
    End Sub

    Private Sub IndataMenu_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles IndataMenu_Panel.Paint

    End Sub

    Private Sub MeasurEdit_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        STform.Enabled = False

        General.L.RenameForm(Me)
        Me.CenterToScreen()

        ' Replace swaps every "$$" in the designer text; a text without "$$" stays unchanged.
        Label9.Text = Replace(Label9.Text, "$$", General.GP.SpecialMulti.Sort_Savingcost)
        Cost_Peak_Head.Text = Replace(Cost_Peak_Head.Text, "$$", General.GP.SpecialMulti.Sort_Powercost)

        MeasurEdit_Form_Do()

        Panel1.BackColor = Color.Red
        Panel2.BackColor = Color.Green
        Panel3.BackColor = Color.LightGreen
        Panel4.BackColor = Color.Blue
        Panel5.BackColor = Color.Cyan
        Panel6.BackColor = Color.LightGray

        IndataMenu_Cost_Aux_ConsLabel.BackColor = Color.LightGray
        IndataMenu_Cost_Aux_RateLabel.BackColor = Color.LightGray
        IndataMenu_PeakCost_Aux_ConsLabel.BackColor = Color.LightGray
        IndataMenu_PeakCost_Aux_RateLabel.BackColor = Color.LightGray

    End Sub

End Class
