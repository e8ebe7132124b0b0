''' <summary>
''' Shown on a first start without a settings file: the user picks the language, and STform, which
''' waits while its Pause is set, goes on.
''' </summary>
Public Class SelectLanguageForm
    Inherits Form
    Friend WithEvents Language_ComboBox As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(20, 20), .Width = 200}
    Friend WithEvents Ok_Button As New Button With {.Text = "OK", .Location = New Point(20, 60)}

    Public Sub New()
        Text = "Language"
        ClientSize = New Size(240, 100)
        StartPosition = FormStartPosition.CenterScreen
        Language_ComboBox.Items.AddRange(New Object() {"English", "Svenska"})
        Controls.Add(Language_ComboBox)
        Controls.Add(Ok_Button)
        AcceptButton = Ok_Button
    End Sub

    Private Sub SelectLanguageForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Language_ComboBox.SelectedItem = If(Language = "Svenska", "Svenska", "English")
    End Sub

    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        Close()
    End Sub

    Private Sub SelectLanguageForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Language = CStr(Language_ComboBox.SelectedItem)
        Currency = If(Language = "Svenska", "kr", "euro")
        GP.Currency = Currency
        STform.Pause = False
    End Sub
End Class
