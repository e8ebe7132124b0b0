<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LibraryForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Number_of_Categories_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Number_of_Categories_Label = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Ok_Button = New System.Windows.Forms.Button()
        Me.Categori_Panel_1 = New System.Windows.Forms.Panel()
        Me.Categori_Panel_1_TreeView = New System.Windows.Forms.TreeView()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Categori_Panel_1_SelectionsLabel = New System.Windows.Forms.Label()
        Me.Categori_Panel_1_SelectionsListBox = New System.Windows.Forms.ListBox()
        Me.Categori_Panel_1_SameAs_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Categori_Panel_1_SameAs_CheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Categori_Panel_1_CategoriTypeLabel = New System.Windows.Forms.Label()
        Me.Categori_Panel_1_CategoriTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Categori_Panel_1_Label = New System.Windows.Forms.Label()
        Me.Cancel_Categori_Panel_Button = New System.Windows.Forms.Button()
        Me.Ok_Categori_Panel_Button = New System.Windows.Forms.Button()
        Me.Categori_Panel_1_DirectoryButton = New System.Windows.Forms.Button()
        Me.Categori_Panel_1_DirectoryTextBox = New System.Windows.Forms.TextBox()
        Me.Categori_Panel_1_DirectoryLabel = New System.Windows.Forms.Label()
        Me.Categori_Panel_1_NameTextBox = New System.Windows.Forms.TextBox()
        Me.Categori_Panel_1_NameLabel = New System.Windows.Forms.Label()
        Me.Categori_Label_1 = New System.Windows.Forms.Label()
        Me.Categori_ComboBox_1 = New System.Windows.Forms.ComboBox()
        Me.Categori_EditButton_1 = New System.Windows.Forms.Button()
        Me.Categori_EditButton_2 = New System.Windows.Forms.Button()
        Me.Categori_ComboBox_2 = New System.Windows.Forms.ComboBox()
        Me.Categori_Label_2 = New System.Windows.Forms.Label()
        Me.Categori_EditButton_3 = New System.Windows.Forms.Button()
        Me.Categori_ComboBox_3 = New System.Windows.Forms.ComboBox()
        Me.Categori_Label_3 = New System.Windows.Forms.Label()
        Me.Categori_EditButton_4 = New System.Windows.Forms.Button()
        Me.Categori_ComboBox_4 = New System.Windows.Forms.ComboBox()
        Me.Categori_Label_4 = New System.Windows.Forms.Label()
        Me.Categori_EditButton_5 = New System.Windows.Forms.Button()
        Me.Categori_ComboBox_5 = New System.Windows.Forms.ComboBox()
        Me.Categori_Label_5 = New System.Windows.Forms.Label()
        Me.FileList_ListBox = New System.Windows.Forms.ListBox()
        Me.FilelistLabel = New System.Windows.Forms.Label()
        Me.ShowAllfiles_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Reload_Button = New System.Windows.Forms.Button()
        Me.Type_Of_View_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Wizard_Panel = New System.Windows.Forms.Panel()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.UniqAdress_RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.UniqAdress_RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.UniqAdress_RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.UniqAdress_RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.BaseAdress_TextBox = New System.Windows.Forms.TextBox()
        Me.BaseAdress_Label = New System.Windows.Forms.Label()
        Me.Wizard_Use_3_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Wizard_Use_2_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Wizard_Label4 = New System.Windows.Forms.Label()
        Me.Wizard_CancelButton = New System.Windows.Forms.Button()
        Me.Wizard_OKButton = New System.Windows.Forms.Button()
        Me.Wizard_Edit_3_Button = New System.Windows.Forms.Button()
        Me.Wizard_Delete_3_Button = New System.Windows.Forms.Button()
        Me.Wizard_Down_3_Button = New System.Windows.Forms.Button()
        Me.Wizard_Add_3_Button = New System.Windows.Forms.Button()
        Me.Wizard_Up_3_Button = New System.Windows.Forms.Button()
        Me.Wizard_Label3 = New System.Windows.Forms.Label()
        Me.Wizard_ListBox3 = New System.Windows.Forms.ListBox()
        Me.Wizard_Edit_2_Button = New System.Windows.Forms.Button()
        Me.Wizard_Delete_2_Button = New System.Windows.Forms.Button()
        Me.Wizard_Down_2_Button = New System.Windows.Forms.Button()
        Me.Wizard_Add_2_Button = New System.Windows.Forms.Button()
        Me.Wizard_Up_2_Button = New System.Windows.Forms.Button()
        Me.Wizard_Label2 = New System.Windows.Forms.Label()
        Me.Wizard_ListBox2 = New System.Windows.Forms.ListBox()
        Me.Wizard_Edit_1_Button = New System.Windows.Forms.Button()
        Me.Wizard_Delete_1_Button = New System.Windows.Forms.Button()
        Me.Wizard_Down_1_Button = New System.Windows.Forms.Button()
        Me.Wizard_Add_1_Button = New System.Windows.Forms.Button()
        Me.Wizard_Up_1_Button = New System.Windows.Forms.Button()
        Me.Wizard_Label1 = New System.Windows.Forms.Label()
        Me.Wizard_ListBox1 = New System.Windows.Forms.ListBox()
        Me.Wizard_Button = New System.Windows.Forms.Button()
        Me.WizardEdit_Panel = New System.Windows.Forms.Panel()
        Me.WizardEdit_Panel_AreaTextBox = New System.Windows.Forms.TextBox()
        Me.WizardEdit_Panel_AreaLabel = New System.Windows.Forms.Label()
        Me.WizardEdit_Panel_NameTextBox = New System.Windows.Forms.TextBox()
        Me.WizardEdit_Panel_NameLabel = New System.Windows.Forms.Label()
        Me.WizardEdit_Panel_CancelButton = New System.Windows.Forms.Button()
        Me.WizardEdit_Panel_OKButton = New System.Windows.Forms.Button()
        Me.HideRest = New System.Windows.Forms.Panel()
        Me.Wizard_ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Wizard_ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Wizard_ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Name_TextBox1 = New System.Windows.Forms.TextBox()
        Me.Name_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Name_TextBox3 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Categori_Panel_1.SuspendLayout()
        Me.Wizard_Panel.SuspendLayout()
        Me.WizardEdit_Panel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Number_of_Categories_ComboBox
        '
        Me.Number_of_Categories_ComboBox.FormattingEnabled = True
        Me.Number_of_Categories_ComboBox.Location = New System.Drawing.Point(180, 259)
        Me.Number_of_Categories_ComboBox.Name = "Number_of_Categories_ComboBox"
        Me.Number_of_Categories_ComboBox.Size = New System.Drawing.Size(89, 21)
        Me.Number_of_Categories_ComboBox.TabIndex = 4
        '
        'Number_of_Categories_Label
        '
        Me.Number_of_Categories_Label.AutoSize = True
        Me.Number_of_Categories_Label.Location = New System.Drawing.Point(28, 266)
        Me.Number_of_Categories_Label.Name = "Number_of_Categories_Label"
        Me.Number_of_Categories_Label.Size = New System.Drawing.Size(146, 13)
        Me.Number_of_Categories_Label.TabIndex = 0
        Me.Number_of_Categories_Label.Text = "Number of Levels in selection"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(720, 527)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(99, 26)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(613, 527)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(99, 26)
        Me.Ok_Button.TabIndex = 4
        Me.Ok_Button.Text = "Load"
        Me.Ok_Button.UseVisualStyleBackColor = True
        Me.Ok_Button.Visible = False
        '
        'Categori_Panel_1
        '
        Me.Categori_Panel_1.BackColor = System.Drawing.Color.BurlyWood
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_TreeView)
        Me.Categori_Panel_1.Controls.Add(Me.Button5)
        Me.Categori_Panel_1.Controls.Add(Me.Button4)
        Me.Categori_Panel_1.Controls.Add(Me.Button3)
        Me.Categori_Panel_1.Controls.Add(Me.Button2)
        Me.Categori_Panel_1.Controls.Add(Me.Button1)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_SelectionsLabel)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_SelectionsListBox)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_SameAs_ComboBox)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_SameAs_CheckBox)
        Me.Categori_Panel_1.Controls.Add(Me.CheckBox1)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_CategoriTypeLabel)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_CategoriTypeComboBox)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_Label)
        Me.Categori_Panel_1.Controls.Add(Me.Number_of_Categories_ComboBox)
        Me.Categori_Panel_1.Controls.Add(Me.Cancel_Categori_Panel_Button)
        Me.Categori_Panel_1.Controls.Add(Me.Number_of_Categories_Label)
        Me.Categori_Panel_1.Controls.Add(Me.Ok_Categori_Panel_Button)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_DirectoryButton)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_DirectoryTextBox)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_DirectoryLabel)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_NameTextBox)
        Me.Categori_Panel_1.Controls.Add(Me.Categori_Panel_1_NameLabel)
        Me.Categori_Panel_1.Location = New System.Drawing.Point(135, 67)
        Me.Categori_Panel_1.Name = "Categori_Panel_1"
        Me.Categori_Panel_1.Size = New System.Drawing.Size(625, 359)
        Me.Categori_Panel_1.TabIndex = 7
        Me.Categori_Panel_1.Visible = False
        '
        'Categori_Panel_1_TreeView
        '
        Me.Categori_Panel_1_TreeView.Location = New System.Drawing.Point(478, 28)
        Me.Categori_Panel_1_TreeView.Name = "Categori_Panel_1_TreeView"
        Me.Categori_Panel_1_TreeView.Size = New System.Drawing.Size(119, 88)
        Me.Categori_Panel_1_TreeView.TabIndex = 32
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(479, 135)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(126, 20)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "edit"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(545, 185)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 20)
        Me.Button4.TabIndex = 30
        Me.Button4.Text = "delete"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(479, 185)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 20)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = " down"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(545, 161)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 20)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(479, 161)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 20)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "up"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Categori_Panel_1_SelectionsLabel
        '
        Me.Categori_Panel_1_SelectionsLabel.AutoSize = True
        Me.Categori_Panel_1_SelectionsLabel.Location = New System.Drawing.Point(30, 134)
        Me.Categori_Panel_1_SelectionsLabel.Name = "Categori_Panel_1_SelectionsLabel"
        Me.Categori_Panel_1_SelectionsLabel.Size = New System.Drawing.Size(56, 13)
        Me.Categori_Panel_1_SelectionsLabel.TabIndex = 26
        Me.Categori_Panel_1_SelectionsLabel.Text = "Selections"
        '
        'Categori_Panel_1_SelectionsListBox
        '
        Me.Categori_Panel_1_SelectionsListBox.FormattingEnabled = True
        Me.Categori_Panel_1_SelectionsListBox.Location = New System.Drawing.Point(115, 131)
        Me.Categori_Panel_1_SelectionsListBox.Name = "Categori_Panel_1_SelectionsListBox"
        Me.Categori_Panel_1_SelectionsListBox.Size = New System.Drawing.Size(343, 69)
        Me.Categori_Panel_1_SelectionsListBox.TabIndex = 25
        '
        'Categori_Panel_1_SameAs_ComboBox
        '
        Me.Categori_Panel_1_SameAs_ComboBox.FormattingEnabled = True
        Me.Categori_Panel_1_SameAs_ComboBox.Location = New System.Drawing.Point(208, 58)
        Me.Categori_Panel_1_SameAs_ComboBox.Name = "Categori_Panel_1_SameAs_ComboBox"
        Me.Categori_Panel_1_SameAs_ComboBox.Size = New System.Drawing.Size(250, 21)
        Me.Categori_Panel_1_SameAs_ComboBox.TabIndex = 24
        '
        'Categori_Panel_1_SameAs_CheckBox
        '
        Me.Categori_Panel_1_SameAs_CheckBox.AutoSize = True
        Me.Categori_Panel_1_SameAs_CheckBox.Location = New System.Drawing.Point(118, 61)
        Me.Categori_Panel_1_SameAs_CheckBox.Name = "Categori_Panel_1_SameAs_CheckBox"
        Me.Categori_Panel_1_SameAs_CheckBox.Size = New System.Drawing.Size(67, 17)
        Me.Categori_Panel_1_SameAs_CheckBox.TabIndex = 23
        Me.Categori_Panel_1_SameAs_CheckBox.Text = "Same as"
        Me.Categori_Panel_1_SameAs_CheckBox.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(115, 108)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "Add library automatic"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Categori_Panel_1_CategoriTypeLabel
        '
        Me.Categori_Panel_1_CategoriTypeLabel.AutoSize = True
        Me.Categori_Panel_1_CategoriTypeLabel.Location = New System.Drawing.Point(28, 87)
        Me.Categori_Panel_1_CategoriTypeLabel.Name = "Categori_Panel_1_CategoriTypeLabel"
        Me.Categori_Panel_1_CategoriTypeLabel.Size = New System.Drawing.Size(60, 13)
        Me.Categori_Panel_1_CategoriTypeLabel.TabIndex = 21
        Me.Categori_Panel_1_CategoriTypeLabel.Text = "Categorityp"
        '
        'Categori_Panel_1_CategoriTypeComboBox
        '
        Me.Categori_Panel_1_CategoriTypeComboBox.FormattingEnabled = True
        Me.Categori_Panel_1_CategoriTypeComboBox.Location = New System.Drawing.Point(115, 84)
        Me.Categori_Panel_1_CategoriTypeComboBox.Name = "Categori_Panel_1_CategoriTypeComboBox"
        Me.Categori_Panel_1_CategoriTypeComboBox.Size = New System.Drawing.Size(343, 21)
        Me.Categori_Panel_1_CategoriTypeComboBox.TabIndex = 20
        '
        'Categori_Panel_1_Label
        '
        Me.Categori_Panel_1_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right,System.Windows.Forms.AnchorStyles)
        Me.Categori_Panel_1_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Categori_Panel_1_Label.Location = New System.Drawing.Point(3, 1)
        Me.Categori_Panel_1_Label.Name = "Categori_Panel_1_Label"
        Me.Categori_Panel_1_Label.Size = New System.Drawing.Size(619, 28)
        Me.Categori_Panel_1_Label.TabIndex = 19
        Me.Categori_Panel_1_Label.Text = "EDIT LEVEL 1"
        Me.Categori_Panel_1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cancel_Categori_Panel_Button
        '
        Me.Cancel_Categori_Panel_Button.Location = New System.Drawing.Point(455, 258)
        Me.Cancel_Categori_Panel_Button.Name = "Cancel_Categori_Panel_Button"
        Me.Cancel_Categori_Panel_Button.Size = New System.Drawing.Size(99, 37)
        Me.Cancel_Categori_Panel_Button.TabIndex = 16
        Me.Cancel_Categori_Panel_Button.Text = "Cancel"
        Me.Cancel_Categori_Panel_Button.UseVisualStyleBackColor = True
        '
        'Ok_Categori_Panel_Button
        '
        Me.Ok_Categori_Panel_Button.Location = New System.Drawing.Point(340, 258)
        Me.Ok_Categori_Panel_Button.Name = "Ok_Categori_Panel_Button"
        Me.Ok_Categori_Panel_Button.Size = New System.Drawing.Size(99, 37)
        Me.Ok_Categori_Panel_Button.TabIndex = 15
        Me.Ok_Categori_Panel_Button.Text = "Ok"
        Me.Ok_Categori_Panel_Button.UseVisualStyleBackColor = True
        '
        'Categori_Panel_1_DirectoryButton
        '
        Me.Categori_Panel_1_DirectoryButton.Location = New System.Drawing.Point(479, 211)
        Me.Categori_Panel_1_DirectoryButton.Name = "Categori_Panel_1_DirectoryButton"
        Me.Categori_Panel_1_DirectoryButton.Size = New System.Drawing.Size(60, 20)
        Me.Categori_Panel_1_DirectoryButton.TabIndex = 13
        Me.Categori_Panel_1_DirectoryButton.Text = "..."
        Me.Categori_Panel_1_DirectoryButton.UseVisualStyleBackColor = True
        '
        'Categori_Panel_1_DirectoryTextBox
        '
        Me.Categori_Panel_1_DirectoryTextBox.Location = New System.Drawing.Point(115, 212)
        Me.Categori_Panel_1_DirectoryTextBox.Name = "Categori_Panel_1_DirectoryTextBox"
        Me.Categori_Panel_1_DirectoryTextBox.Size = New System.Drawing.Size(343, 20)
        Me.Categori_Panel_1_DirectoryTextBox.TabIndex = 12
        '
        'Categori_Panel_1_DirectoryLabel
        '
        Me.Categori_Panel_1_DirectoryLabel.AutoSize = True
        Me.Categori_Panel_1_DirectoryLabel.Location = New System.Drawing.Point(28, 218)
        Me.Categori_Panel_1_DirectoryLabel.Name = "Categori_Panel_1_DirectoryLabel"
        Me.Categori_Panel_1_DirectoryLabel.Size = New System.Drawing.Size(66, 13)
        Me.Categori_Panel_1_DirectoryLabel.TabIndex = 11
        Me.Categori_Panel_1_DirectoryLabel.Text = "File directory"
        '
        'Categori_Panel_1_NameTextBox
        '
        Me.Categori_Panel_1_NameTextBox.Location = New System.Drawing.Point(115, 32)
        Me.Categori_Panel_1_NameTextBox.Name = "Categori_Panel_1_NameTextBox"
        Me.Categori_Panel_1_NameTextBox.Size = New System.Drawing.Size(343, 20)
        Me.Categori_Panel_1_NameTextBox.TabIndex = 10
        '
        'Categori_Panel_1_NameLabel
        '
        Me.Categori_Panel_1_NameLabel.AutoSize = True
        Me.Categori_Panel_1_NameLabel.Location = New System.Drawing.Point(28, 32)
        Me.Categori_Panel_1_NameLabel.Name = "Categori_Panel_1_NameLabel"
        Me.Categori_Panel_1_NameLabel.Size = New System.Drawing.Size(81, 13)
        Me.Categori_Panel_1_NameLabel.TabIndex = 9
        Me.Categori_Panel_1_NameLabel.Text = "Categorie name"
        '
        'Categori_Label_1
        '
        Me.Categori_Label_1.AutoSize = True
        Me.Categori_Label_1.Location = New System.Drawing.Point(27, 39)
        Me.Categori_Label_1.Name = "Categori_Label_1"
        Me.Categori_Label_1.Size = New System.Drawing.Size(90, 13)
        Me.Categori_Label_1.TabIndex = 8
        Me.Categori_Label_1.Text = "Categori_Label_1"
        '
        'Categori_ComboBox_1
        '
        Me.Categori_ComboBox_1.FormattingEnabled = True
        Me.Categori_ComboBox_1.Location = New System.Drawing.Point(30, 55)
        Me.Categori_ComboBox_1.Name = "Categori_ComboBox_1"
        Me.Categori_ComboBox_1.Size = New System.Drawing.Size(800, 21)
        Me.Categori_ComboBox_1.TabIndex = 9
        '
        'Categori_EditButton_1
        '
        Me.Categori_EditButton_1.Location = New System.Drawing.Point(837, 56)
        Me.Categori_EditButton_1.Name = "Categori_EditButton_1"
        Me.Categori_EditButton_1.Size = New System.Drawing.Size(66, 19)
        Me.Categori_EditButton_1.TabIndex = 10
        Me.Categori_EditButton_1.Text = "Edit"
        Me.Categori_EditButton_1.UseVisualStyleBackColor = True
        '
        'Categori_EditButton_2
        '
        Me.Categori_EditButton_2.Location = New System.Drawing.Point(837, 96)
        Me.Categori_EditButton_2.Name = "Categori_EditButton_2"
        Me.Categori_EditButton_2.Size = New System.Drawing.Size(66, 19)
        Me.Categori_EditButton_2.TabIndex = 13
        Me.Categori_EditButton_2.Text = "Edit"
        Me.Categori_EditButton_2.UseVisualStyleBackColor = True
        '
        'Categori_ComboBox_2
        '
        Me.Categori_ComboBox_2.FormattingEnabled = True
        Me.Categori_ComboBox_2.Location = New System.Drawing.Point(30, 95)
        Me.Categori_ComboBox_2.Name = "Categori_ComboBox_2"
        Me.Categori_ComboBox_2.Size = New System.Drawing.Size(800, 21)
        Me.Categori_ComboBox_2.TabIndex = 12
        '
        'Categori_Label_2
        '
        Me.Categori_Label_2.AutoSize = True
        Me.Categori_Label_2.Location = New System.Drawing.Point(27, 79)
        Me.Categori_Label_2.Name = "Categori_Label_2"
        Me.Categori_Label_2.Size = New System.Drawing.Size(90, 13)
        Me.Categori_Label_2.TabIndex = 11
        Me.Categori_Label_2.Text = "Categori_Label_2"
        '
        'Categori_EditButton_3
        '
        Me.Categori_EditButton_3.Location = New System.Drawing.Point(837, 136)
        Me.Categori_EditButton_3.Name = "Categori_EditButton_3"
        Me.Categori_EditButton_3.Size = New System.Drawing.Size(66, 19)
        Me.Categori_EditButton_3.TabIndex = 16
        Me.Categori_EditButton_3.Text = "Edit"
        Me.Categori_EditButton_3.UseVisualStyleBackColor = True
        '
        'Categori_ComboBox_3
        '
        Me.Categori_ComboBox_3.FormattingEnabled = True
        Me.Categori_ComboBox_3.Location = New System.Drawing.Point(30, 135)
        Me.Categori_ComboBox_3.Name = "Categori_ComboBox_3"
        Me.Categori_ComboBox_3.Size = New System.Drawing.Size(800, 21)
        Me.Categori_ComboBox_3.TabIndex = 15
        '
        'Categori_Label_3
        '
        Me.Categori_Label_3.AutoSize = True
        Me.Categori_Label_3.Location = New System.Drawing.Point(27, 119)
        Me.Categori_Label_3.Name = "Categori_Label_3"
        Me.Categori_Label_3.Size = New System.Drawing.Size(90, 13)
        Me.Categori_Label_3.TabIndex = 14
        Me.Categori_Label_3.Text = "Categori_Label_3"
        '
        'Categori_EditButton_4
        '
        Me.Categori_EditButton_4.Location = New System.Drawing.Point(837, 176)
        Me.Categori_EditButton_4.Name = "Categori_EditButton_4"
        Me.Categori_EditButton_4.Size = New System.Drawing.Size(66, 19)
        Me.Categori_EditButton_4.TabIndex = 19
        Me.Categori_EditButton_4.Text = "Edit"
        Me.Categori_EditButton_4.UseVisualStyleBackColor = True
        '
        'Categori_ComboBox_4
        '
        Me.Categori_ComboBox_4.FormattingEnabled = True
        Me.Categori_ComboBox_4.Location = New System.Drawing.Point(30, 175)
        Me.Categori_ComboBox_4.Name = "Categori_ComboBox_4"
        Me.Categori_ComboBox_4.Size = New System.Drawing.Size(800, 21)
        Me.Categori_ComboBox_4.TabIndex = 18
        '
        'Categori_Label_4
        '
        Me.Categori_Label_4.AutoSize = True
        Me.Categori_Label_4.Location = New System.Drawing.Point(27, 159)
        Me.Categori_Label_4.Name = "Categori_Label_4"
        Me.Categori_Label_4.Size = New System.Drawing.Size(90, 13)
        Me.Categori_Label_4.TabIndex = 17
        Me.Categori_Label_4.Text = "Categori_Label_4"
        '
        'Categori_EditButton_5
        '
        Me.Categori_EditButton_5.Location = New System.Drawing.Point(837, 216)
        Me.Categori_EditButton_5.Name = "Categori_EditButton_5"
        Me.Categori_EditButton_5.Size = New System.Drawing.Size(66, 19)
        Me.Categori_EditButton_5.TabIndex = 22
        Me.Categori_EditButton_5.Text = "Edit"
        Me.Categori_EditButton_5.UseVisualStyleBackColor = True
        '
        'Categori_ComboBox_5
        '
        Me.Categori_ComboBox_5.FormattingEnabled = True
        Me.Categori_ComboBox_5.Location = New System.Drawing.Point(30, 215)
        Me.Categori_ComboBox_5.Name = "Categori_ComboBox_5"
        Me.Categori_ComboBox_5.Size = New System.Drawing.Size(800, 21)
        Me.Categori_ComboBox_5.TabIndex = 21
        '
        'Categori_Label_5
        '
        Me.Categori_Label_5.AutoSize = True
        Me.Categori_Label_5.Location = New System.Drawing.Point(27, 199)
        Me.Categori_Label_5.Name = "Categori_Label_5"
        Me.Categori_Label_5.Size = New System.Drawing.Size(90, 13)
        Me.Categori_Label_5.TabIndex = 20
        Me.Categori_Label_5.Text = "Categori_Label_5"
        '
        'FileList_ListBox
        '
        Me.FileList_ListBox.FormattingEnabled = True
        Me.FileList_ListBox.Location = New System.Drawing.Point(30, 279)
        Me.FileList_ListBox.Name = "FileList_ListBox"
        Me.FileList_ListBox.Size = New System.Drawing.Size(790, 212)
        Me.FileList_ListBox.TabIndex = 23
        '
        'FilelistLabel
        '
        Me.FilelistLabel.AutoSize = True
        Me.FilelistLabel.Location = New System.Drawing.Point(27, 252)
        Me.FilelistLabel.Name = "FilelistLabel"
        Me.FilelistLabel.Size = New System.Drawing.Size(35, 13)
        Me.FilelistLabel.TabIndex = 24
        Me.FilelistLabel.Text = "Filelist"
        '
        'ShowAllfiles_CheckBox
        '
        Me.ShowAllfiles_CheckBox.AutoSize = True
        Me.ShowAllfiles_CheckBox.Location = New System.Drawing.Point(32, 492)
        Me.ShowAllfiles_CheckBox.Name = "ShowAllfiles_CheckBox"
        Me.ShowAllfiles_CheckBox.Size = New System.Drawing.Size(87, 17)
        Me.ShowAllfiles_CheckBox.TabIndex = 25
        Me.ShowAllfiles_CheckBox.Text = "Show all files"
        Me.ShowAllfiles_CheckBox.UseVisualStyleBackColor = True
        '
        'Reload_Button
        '
        Me.Reload_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reload_Button.Location = New System.Drawing.Point(112, 614)
        Me.Reload_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Reload_Button.Name = "Reload_Button"
        Me.Reload_Button.Size = New System.Drawing.Size(107, 37)
        Me.Reload_Button.TabIndex = 26
        Me.Reload_Button.Text = "Reload"
        Me.Reload_Button.UseVisualStyleBackColor = True
        '
        'Type_Of_View_ComboBox
        '
        Me.Type_Of_View_ComboBox.FormattingEnabled = True
        Me.Type_Of_View_ComboBox.Location = New System.Drawing.Point(198, 494)
        Me.Type_Of_View_ComboBox.Name = "Type_Of_View_ComboBox"
        Me.Type_Of_View_ComboBox.Size = New System.Drawing.Size(346, 21)
        Me.Type_Of_View_ComboBox.TabIndex = 27
        '
        'Wizard_Panel
        '
        Me.Wizard_Panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Wizard_Panel.Controls.Add(Me.PictureBox3)
        Me.Wizard_Panel.Controls.Add(Me.PictureBox2)
        Me.Wizard_Panel.Controls.Add(Me.PictureBox1)
        Me.Wizard_Panel.Controls.Add(Me.Name_TextBox3)
        Me.Wizard_Panel.Controls.Add(Me.Name_TextBox2)
        Me.Wizard_Panel.Controls.Add(Me.Name_TextBox1)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ComboBox3)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ComboBox2)
        Me.Wizard_Panel.Controls.Add(Me.Reload_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ComboBox1)
        Me.Wizard_Panel.Controls.Add(Me.Update_Button)
        Me.Wizard_Panel.Controls.Add(Me.UniqAdress_RadioButton3)
        Me.Wizard_Panel.Controls.Add(Me.UniqAdress_RadioButton2)
        Me.Wizard_Panel.Controls.Add(Me.UniqAdress_RadioButton0)
        Me.Wizard_Panel.Controls.Add(Me.UniqAdress_RadioButton1)
        Me.Wizard_Panel.Controls.Add(Me.BaseAdress_TextBox)
        Me.Wizard_Panel.Controls.Add(Me.BaseAdress_Label)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Use_3_CheckBox)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Use_2_CheckBox)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Label4)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_CancelButton)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_OKButton)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Edit_3_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Delete_3_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Down_3_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Add_3_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Up_3_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Label3)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ListBox3)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Edit_2_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Delete_2_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Down_2_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Add_2_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Up_2_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Label2)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ListBox2)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Edit_1_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Delete_1_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Down_1_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Add_1_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Up_1_Button)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_Label1)
        Me.Wizard_Panel.Controls.Add(Me.Wizard_ListBox1)
        Me.Wizard_Panel.Location = New System.Drawing.Point(590, 18)
        Me.Wizard_Panel.Name = "Wizard_Panel"
        Me.Wizard_Panel.Size = New System.Drawing.Size(648, 693)
        Me.Wizard_Panel.TabIndex = 28
        Me.Wizard_Panel.Visible = False
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(474, 58)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(122, 20)
        Me.Update_Button.TabIndex = 67
        Me.Update_Button.Text = "Update adresses"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'UniqAdress_RadioButton3
        '
        Me.UniqAdress_RadioButton3.AutoSize = True
        Me.UniqAdress_RadioButton3.Location = New System.Drawing.Point(112, 473)
        Me.UniqAdress_RadioButton3.Name = "UniqAdress_RadioButton3"
        Me.UniqAdress_RadioButton3.Size = New System.Drawing.Size(219, 17)
        Me.UniqAdress_RadioButton3.TabIndex = 66
        Me.UniqAdress_RadioButton3.Text = "Set uniq adress for each selection level 3"
        Me.UniqAdress_RadioButton3.UseVisualStyleBackColor = True
        '
        'UniqAdress_RadioButton2
        '
        Me.UniqAdress_RadioButton2.AutoSize = True
        Me.UniqAdress_RadioButton2.Location = New System.Drawing.Point(112, 307)
        Me.UniqAdress_RadioButton2.Name = "UniqAdress_RadioButton2"
        Me.UniqAdress_RadioButton2.Size = New System.Drawing.Size(219, 17)
        Me.UniqAdress_RadioButton2.TabIndex = 65
        Me.UniqAdress_RadioButton2.Text = "Set uniq adress for each selection level 2"
        Me.UniqAdress_RadioButton2.UseVisualStyleBackColor = True
        '
        'UniqAdress_RadioButton0
        '
        Me.UniqAdress_RadioButton0.AutoSize = True
        Me.UniqAdress_RadioButton0.Checked = True
        Me.UniqAdress_RadioButton0.Location = New System.Drawing.Point(110, 35)
        Me.UniqAdress_RadioButton0.Name = "UniqAdress_RadioButton0"
        Me.UniqAdress_RadioButton0.Size = New System.Drawing.Size(78, 17)
        Me.UniqAdress_RadioButton0.TabIndex = 64
        Me.UniqAdress_RadioButton0.TabStop = True
        Me.UniqAdress_RadioButton0.Text = "Autoadress"
        Me.UniqAdress_RadioButton0.UseVisualStyleBackColor = True
        '
        'UniqAdress_RadioButton1
        '
        Me.UniqAdress_RadioButton1.AutoSize = True
        Me.UniqAdress_RadioButton1.Location = New System.Drawing.Point(110, 118)
        Me.UniqAdress_RadioButton1.Name = "UniqAdress_RadioButton1"
        Me.UniqAdress_RadioButton1.Size = New System.Drawing.Size(219, 17)
        Me.UniqAdress_RadioButton1.TabIndex = 63
        Me.UniqAdress_RadioButton1.Text = "Set uniq adress for each selection level 1"
        Me.UniqAdress_RadioButton1.UseVisualStyleBackColor = True
        '
        'BaseAdress_TextBox
        '
        Me.BaseAdress_TextBox.Location = New System.Drawing.Point(110, 58)
        Me.BaseAdress_TextBox.Name = "BaseAdress_TextBox"
        Me.BaseAdress_TextBox.Size = New System.Drawing.Size(343, 20)
        Me.BaseAdress_TextBox.TabIndex = 61
        '
        'BaseAdress_Label
        '
        Me.BaseAdress_Label.AutoSize = True
        Me.BaseAdress_Label.Location = New System.Drawing.Point(10, 63)
        Me.BaseAdress_Label.Name = "BaseAdress_Label"
        Me.BaseAdress_Label.Size = New System.Drawing.Size(81, 13)
        Me.BaseAdress_Label.TabIndex = 60
        Me.BaseAdress_Label.Text = "Adress of library"
        '
        'Wizard_Use_3_CheckBox
        '
        Me.Wizard_Use_3_CheckBox.AutoSize = True
        Me.Wizard_Use_3_CheckBox.Location = New System.Drawing.Point(18, 475)
        Me.Wizard_Use_3_CheckBox.Name = "Wizard_Use_3_CheckBox"
        Me.Wizard_Use_3_CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.Wizard_Use_3_CheckBox.TabIndex = 57
        Me.Wizard_Use_3_CheckBox.Text = "Use"
        Me.Wizard_Use_3_CheckBox.UseVisualStyleBackColor = True
        '
        'Wizard_Use_2_CheckBox
        '
        Me.Wizard_Use_2_CheckBox.AutoSize = True
        Me.Wizard_Use_2_CheckBox.Location = New System.Drawing.Point(18, 308)
        Me.Wizard_Use_2_CheckBox.Name = "Wizard_Use_2_CheckBox"
        Me.Wizard_Use_2_CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.Wizard_Use_2_CheckBox.TabIndex = 56
        Me.Wizard_Use_2_CheckBox.Text = "Use"
        Me.Wizard_Use_2_CheckBox.UseVisualStyleBackColor = True
        '
        'Wizard_Label4
        '
        Me.Wizard_Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right,System.Windows.Forms.AnchorStyles)
        Me.Wizard_Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard_Label4.Location = New System.Drawing.Point(3, 4)
        Me.Wizard_Label4.Name = "Wizard_Label4"
        Me.Wizard_Label4.Size = New System.Drawing.Size(642, 31)
        Me.Wizard_Label4.TabIndex = 55
        Me.Wizard_Label4.Text = "CREATE PROJECT TREE"
        Me.Wizard_Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Wizard_CancelButton
        '
        Me.Wizard_CancelButton.Location = New System.Drawing.Point(503, 614)
        Me.Wizard_CancelButton.Name = "Wizard_CancelButton"
        Me.Wizard_CancelButton.Size = New System.Drawing.Size(99, 37)
        Me.Wizard_CancelButton.TabIndex = 54
        Me.Wizard_CancelButton.Text = "Cancel"
        Me.Wizard_CancelButton.UseVisualStyleBackColor = True
        '
        'Wizard_OKButton
        '
        Me.Wizard_OKButton.Location = New System.Drawing.Point(398, 614)
        Me.Wizard_OKButton.Name = "Wizard_OKButton"
        Me.Wizard_OKButton.Size = New System.Drawing.Size(99, 37)
        Me.Wizard_OKButton.TabIndex = 53
        Me.Wizard_OKButton.Text = "Ok"
        Me.Wizard_OKButton.UseVisualStyleBackColor = True
        '
        'Wizard_Edit_3_Button
        '
        Me.Wizard_Edit_3_Button.Location = New System.Drawing.Point(476, 502)
        Me.Wizard_Edit_3_Button.Name = "Wizard_Edit_3_Button"
        Me.Wizard_Edit_3_Button.Size = New System.Drawing.Size(126, 20)
        Me.Wizard_Edit_3_Button.TabIndex = 52
        Me.Wizard_Edit_3_Button.Text = "edit"
        Me.Wizard_Edit_3_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Delete_3_Button
        '
        Me.Wizard_Delete_3_Button.Location = New System.Drawing.Point(542, 552)
        Me.Wizard_Delete_3_Button.Name = "Wizard_Delete_3_Button"
        Me.Wizard_Delete_3_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Delete_3_Button.TabIndex = 51
        Me.Wizard_Delete_3_Button.Text = "delete"
        Me.Wizard_Delete_3_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Down_3_Button
        '
        Me.Wizard_Down_3_Button.Location = New System.Drawing.Point(476, 552)
        Me.Wizard_Down_3_Button.Name = "Wizard_Down_3_Button"
        Me.Wizard_Down_3_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Down_3_Button.TabIndex = 50
        Me.Wizard_Down_3_Button.Text = " down"
        Me.Wizard_Down_3_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Add_3_Button
        '
        Me.Wizard_Add_3_Button.Location = New System.Drawing.Point(542, 528)
        Me.Wizard_Add_3_Button.Name = "Wizard_Add_3_Button"
        Me.Wizard_Add_3_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Add_3_Button.TabIndex = 49
        Me.Wizard_Add_3_Button.Text = "add"
        Me.Wizard_Add_3_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Up_3_Button
        '
        Me.Wizard_Up_3_Button.Location = New System.Drawing.Point(476, 528)
        Me.Wizard_Up_3_Button.Name = "Wizard_Up_3_Button"
        Me.Wizard_Up_3_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Up_3_Button.TabIndex = 48
        Me.Wizard_Up_3_Button.Text = "up"
        Me.Wizard_Up_3_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Label3
        '
        Me.Wizard_Label3.AutoSize = True
        Me.Wizard_Label3.Location = New System.Drawing.Point(12, 454)
        Me.Wizard_Label3.Name = "Wizard_Label3"
        Me.Wizard_Label3.Size = New System.Drawing.Size(94, 13)
        Me.Wizard_Label3.TabIndex = 47
        Me.Wizard_Label3.Text = "Selections-Level 3"
        '
        'Wizard_ListBox3
        '
        Me.Wizard_ListBox3.FormattingEnabled = True
        Me.Wizard_ListBox3.Location = New System.Drawing.Point(112, 498)
        Me.Wizard_ListBox3.Name = "Wizard_ListBox3"
        Me.Wizard_ListBox3.Size = New System.Drawing.Size(343, 69)
        Me.Wizard_ListBox3.TabIndex = 46
        '
        'Wizard_Edit_2_Button
        '
        Me.Wizard_Edit_2_Button.Location = New System.Drawing.Point(476, 335)
        Me.Wizard_Edit_2_Button.Name = "Wizard_Edit_2_Button"
        Me.Wizard_Edit_2_Button.Size = New System.Drawing.Size(126, 20)
        Me.Wizard_Edit_2_Button.TabIndex = 45
        Me.Wizard_Edit_2_Button.Text = "edit"
        Me.Wizard_Edit_2_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Delete_2_Button
        '
        Me.Wizard_Delete_2_Button.Location = New System.Drawing.Point(542, 385)
        Me.Wizard_Delete_2_Button.Name = "Wizard_Delete_2_Button"
        Me.Wizard_Delete_2_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Delete_2_Button.TabIndex = 44
        Me.Wizard_Delete_2_Button.Text = "delete"
        Me.Wizard_Delete_2_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Down_2_Button
        '
        Me.Wizard_Down_2_Button.Location = New System.Drawing.Point(476, 385)
        Me.Wizard_Down_2_Button.Name = "Wizard_Down_2_Button"
        Me.Wizard_Down_2_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Down_2_Button.TabIndex = 43
        Me.Wizard_Down_2_Button.Text = " down"
        Me.Wizard_Down_2_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Add_2_Button
        '
        Me.Wizard_Add_2_Button.Location = New System.Drawing.Point(542, 361)
        Me.Wizard_Add_2_Button.Name = "Wizard_Add_2_Button"
        Me.Wizard_Add_2_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Add_2_Button.TabIndex = 42
        Me.Wizard_Add_2_Button.Text = "add"
        Me.Wizard_Add_2_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Up_2_Button
        '
        Me.Wizard_Up_2_Button.Location = New System.Drawing.Point(476, 361)
        Me.Wizard_Up_2_Button.Name = "Wizard_Up_2_Button"
        Me.Wizard_Up_2_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Up_2_Button.TabIndex = 41
        Me.Wizard_Up_2_Button.Text = "up"
        Me.Wizard_Up_2_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Label2
        '
        Me.Wizard_Label2.AutoSize = True
        Me.Wizard_Label2.Location = New System.Drawing.Point(12, 288)
        Me.Wizard_Label2.Name = "Wizard_Label2"
        Me.Wizard_Label2.Size = New System.Drawing.Size(94, 13)
        Me.Wizard_Label2.TabIndex = 40
        Me.Wizard_Label2.Text = "Selections-Level 2"
        '
        'Wizard_ListBox2
        '
        Me.Wizard_ListBox2.FormattingEnabled = True
        Me.Wizard_ListBox2.Location = New System.Drawing.Point(112, 331)
        Me.Wizard_ListBox2.Name = "Wizard_ListBox2"
        Me.Wizard_ListBox2.Size = New System.Drawing.Size(343, 69)
        Me.Wizard_ListBox2.TabIndex = 39
        '
        'Wizard_Edit_1_Button
        '
        Me.Wizard_Edit_1_Button.Location = New System.Drawing.Point(474, 140)
        Me.Wizard_Edit_1_Button.Name = "Wizard_Edit_1_Button"
        Me.Wizard_Edit_1_Button.Size = New System.Drawing.Size(126, 20)
        Me.Wizard_Edit_1_Button.TabIndex = 38
        Me.Wizard_Edit_1_Button.Text = "edit"
        Me.Wizard_Edit_1_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Delete_1_Button
        '
        Me.Wizard_Delete_1_Button.Location = New System.Drawing.Point(540, 190)
        Me.Wizard_Delete_1_Button.Name = "Wizard_Delete_1_Button"
        Me.Wizard_Delete_1_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Delete_1_Button.TabIndex = 37
        Me.Wizard_Delete_1_Button.Text = "delete"
        Me.Wizard_Delete_1_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Down_1_Button
        '
        Me.Wizard_Down_1_Button.Location = New System.Drawing.Point(474, 190)
        Me.Wizard_Down_1_Button.Name = "Wizard_Down_1_Button"
        Me.Wizard_Down_1_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Down_1_Button.TabIndex = 36
        Me.Wizard_Down_1_Button.Text = " down"
        Me.Wizard_Down_1_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Add_1_Button
        '
        Me.Wizard_Add_1_Button.Location = New System.Drawing.Point(540, 166)
        Me.Wizard_Add_1_Button.Name = "Wizard_Add_1_Button"
        Me.Wizard_Add_1_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Add_1_Button.TabIndex = 35
        Me.Wizard_Add_1_Button.Text = "add"
        Me.Wizard_Add_1_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Up_1_Button
        '
        Me.Wizard_Up_1_Button.Location = New System.Drawing.Point(474, 166)
        Me.Wizard_Up_1_Button.Name = "Wizard_Up_1_Button"
        Me.Wizard_Up_1_Button.Size = New System.Drawing.Size(60, 20)
        Me.Wizard_Up_1_Button.TabIndex = 34
        Me.Wizard_Up_1_Button.Text = "up"
        Me.Wizard_Up_1_Button.UseVisualStyleBackColor = True
        '
        'Wizard_Label1
        '
        Me.Wizard_Label1.AutoSize = True
        Me.Wizard_Label1.Location = New System.Drawing.Point(10, 99)
        Me.Wizard_Label1.Name = "Wizard_Label1"
        Me.Wizard_Label1.Size = New System.Drawing.Size(94, 13)
        Me.Wizard_Label1.TabIndex = 33
        Me.Wizard_Label1.Text = "Selections-Level 1"
        '
        'Wizard_ListBox1
        '
        Me.Wizard_ListBox1.FormattingEnabled = True
        Me.Wizard_ListBox1.Location = New System.Drawing.Point(110, 136)
        Me.Wizard_ListBox1.Name = "Wizard_ListBox1"
        Me.Wizard_ListBox1.Size = New System.Drawing.Size(343, 95)
        Me.Wizard_ListBox1.TabIndex = 32
        '
        'Wizard_Button
        '
        Me.Wizard_Button.Location = New System.Drawing.Point(30, 527)
        Me.Wizard_Button.Name = "Wizard_Button"
        Me.Wizard_Button.Size = New System.Drawing.Size(79, 22)
        Me.Wizard_Button.TabIndex = 29
        Me.Wizard_Button.Text = "Wizard"
        Me.Wizard_Button.UseVisualStyleBackColor = True
        '
        'WizardEdit_Panel
        '
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_AreaTextBox)
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_AreaLabel)
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_NameTextBox)
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_NameLabel)
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_CancelButton)
        Me.WizardEdit_Panel.Controls.Add(Me.WizardEdit_Panel_OKButton)
        Me.WizardEdit_Panel.Location = New System.Drawing.Point(68, 18)
        Me.WizardEdit_Panel.Name = "WizardEdit_Panel"
        Me.WizardEdit_Panel.Size = New System.Drawing.Size(511, 270)
        Me.WizardEdit_Panel.TabIndex = 30
        Me.WizardEdit_Panel.Visible = False
        '
        'WizardEdit_Panel_AreaTextBox
        '
        Me.WizardEdit_Panel_AreaTextBox.Location = New System.Drawing.Point(30, 108)
        Me.WizardEdit_Panel_AreaTextBox.Name = "WizardEdit_Panel_AreaTextBox"
        Me.WizardEdit_Panel_AreaTextBox.Size = New System.Drawing.Size(438, 20)
        Me.WizardEdit_Panel_AreaTextBox.TabIndex = 60
        '
        'WizardEdit_Panel_AreaLabel
        '
        Me.WizardEdit_Panel_AreaLabel.AutoSize = True
        Me.WizardEdit_Panel_AreaLabel.Location = New System.Drawing.Point(27, 77)
        Me.WizardEdit_Panel_AreaLabel.Name = "WizardEdit_Panel_AreaLabel"
        Me.WizardEdit_Panel_AreaLabel.Size = New System.Drawing.Size(105, 13)
        Me.WizardEdit_Panel_AreaLabel.TabIndex = 59
        Me.WizardEdit_Panel_AreaLabel.Text = "Where to find the file"
        '
        'WizardEdit_Panel_NameTextBox
        '
        Me.WizardEdit_Panel_NameTextBox.Location = New System.Drawing.Point(30, 41)
        Me.WizardEdit_Panel_NameTextBox.Name = "WizardEdit_Panel_NameTextBox"
        Me.WizardEdit_Panel_NameTextBox.Size = New System.Drawing.Size(438, 20)
        Me.WizardEdit_Panel_NameTextBox.TabIndex = 58
        '
        'WizardEdit_Panel_NameLabel
        '
        Me.WizardEdit_Panel_NameLabel.AutoSize = True
        Me.WizardEdit_Panel_NameLabel.Location = New System.Drawing.Point(27, 20)
        Me.WizardEdit_Panel_NameLabel.Name = "WizardEdit_Panel_NameLabel"
        Me.WizardEdit_Panel_NameLabel.Size = New System.Drawing.Size(35, 13)
        Me.WizardEdit_Panel_NameLabel.TabIndex = 57
        Me.WizardEdit_Panel_NameLabel.Text = "Name"
        '
        'WizardEdit_Panel_CancelButton
        '
        Me.WizardEdit_Panel_CancelButton.Location = New System.Drawing.Point(371, 210)
        Me.WizardEdit_Panel_CancelButton.Name = "WizardEdit_Panel_CancelButton"
        Me.WizardEdit_Panel_CancelButton.Size = New System.Drawing.Size(99, 37)
        Me.WizardEdit_Panel_CancelButton.TabIndex = 56
        Me.WizardEdit_Panel_CancelButton.Text = "Cancel"
        Me.WizardEdit_Panel_CancelButton.UseVisualStyleBackColor = True
        '
        'WizardEdit_Panel_OKButton
        '
        Me.WizardEdit_Panel_OKButton.Location = New System.Drawing.Point(251, 210)
        Me.WizardEdit_Panel_OKButton.Name = "WizardEdit_Panel_OKButton"
        Me.WizardEdit_Panel_OKButton.Size = New System.Drawing.Size(99, 37)
        Me.WizardEdit_Panel_OKButton.TabIndex = 55
        Me.WizardEdit_Panel_OKButton.Text = "Ok"
        Me.WizardEdit_Panel_OKButton.UseVisualStyleBackColor = True
        '
        'HideRest
        '
        Me.HideRest.AutoSize = True
        Me.HideRest.Location = New System.Drawing.Point(232, 622)
        Me.HideRest.Name = "HideRest"
        Me.HideRest.Size = New System.Drawing.Size(304, 76)
        Me.HideRest.TabIndex = 31
        Me.HideRest.Visible = False
        '
        'Wizard_ComboBox1
        '
        Me.Wizard_ComboBox1.FormattingEnabled = True
        Me.Wizard_ComboBox1.Location = New System.Drawing.Point(112, 235)
        Me.Wizard_ComboBox1.Name = "Wizard_ComboBox1"
        Me.Wizard_ComboBox1.Size = New System.Drawing.Size(340, 21)
        Me.Wizard_ComboBox1.TabIndex = 68
        '
        'Wizard_ComboBox2
        '
        Me.Wizard_ComboBox2.FormattingEnabled = True
        Me.Wizard_ComboBox2.Location = New System.Drawing.Point(112, 406)
        Me.Wizard_ComboBox2.Name = "Wizard_ComboBox2"
        Me.Wizard_ComboBox2.Size = New System.Drawing.Size(340, 21)
        Me.Wizard_ComboBox2.TabIndex = 69
        '
        'Wizard_ComboBox3
        '
        Me.Wizard_ComboBox3.FormattingEnabled = True
        Me.Wizard_ComboBox3.Location = New System.Drawing.Point(115, 575)
        Me.Wizard_ComboBox3.Name = "Wizard_ComboBox3"
        Me.Wizard_ComboBox3.Size = New System.Drawing.Size(340, 21)
        Me.Wizard_ComboBox3.TabIndex = 70
        '
        'Name_TextBox1
        '
        Me.Name_TextBox1.Location = New System.Drawing.Point(110, 92)
        Me.Name_TextBox1.Name = "Name_TextBox1"
        Me.Name_TextBox1.Size = New System.Drawing.Size(340, 20)
        Me.Name_TextBox1.TabIndex = 71
        '
        'Name_TextBox2
        '
        Me.Name_TextBox2.Location = New System.Drawing.Point(110, 281)
        Me.Name_TextBox2.Name = "Name_TextBox2"
        Me.Name_TextBox2.Size = New System.Drawing.Size(340, 20)
        Me.Name_TextBox2.TabIndex = 72
        '
        'Name_TextBox3
        '
        Me.Name_TextBox3.Location = New System.Drawing.Point(115, 447)
        Me.Name_TextBox3.Name = "Name_TextBox3"
        Me.Name_TextBox3.Size = New System.Drawing.Size(340, 20)
        Me.Name_TextBox3.TabIndex = 73
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Level1
        Me.PictureBox1.Location = New System.Drawing.Point(474, 92)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Level2
        Me.PictureBox2.Location = New System.Drawing.Point(474, 283)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 42)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 75
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Level3
        Me.PictureBox3.Location = New System.Drawing.Point(476, 447)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(128, 42)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 76
        Me.PictureBox3.TabStop = False
        '
        'LibraryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 723)
        Me.ControlBox = False
        Me.Controls.Add(Me.WizardEdit_Panel)
        Me.Controls.Add(Me.HideRest)
        Me.Controls.Add(Me.Wizard_Button)
        Me.Controls.Add(Me.Wizard_Panel)
        Me.Controls.Add(Me.Type_Of_View_ComboBox)
        Me.Controls.Add(Me.Categori_Panel_1)
        Me.Controls.Add(Me.ShowAllfiles_CheckBox)
        Me.Controls.Add(Me.FilelistLabel)
        Me.Controls.Add(Me.FileList_ListBox)
        Me.Controls.Add(Me.Categori_EditButton_5)
        Me.Controls.Add(Me.Categori_ComboBox_5)
        Me.Controls.Add(Me.Categori_Label_5)
        Me.Controls.Add(Me.Categori_EditButton_4)
        Me.Controls.Add(Me.Categori_ComboBox_4)
        Me.Controls.Add(Me.Categori_Label_4)
        Me.Controls.Add(Me.Categori_EditButton_3)
        Me.Controls.Add(Me.Categori_ComboBox_3)
        Me.Controls.Add(Me.Categori_Label_3)
        Me.Controls.Add(Me.Categori_EditButton_2)
        Me.Controls.Add(Me.Categori_ComboBox_2)
        Me.Controls.Add(Me.Categori_Label_2)
        Me.Controls.Add(Me.Categori_EditButton_1)
        Me.Controls.Add(Me.Categori_ComboBox_1)
        Me.Controls.Add(Me.Categori_Label_1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LibraryForm"
        Me.ShowIcon = False
        Me.Categori_Panel_1.ResumeLayout(False)
        Me.Categori_Panel_1.PerformLayout()
        Me.Wizard_Panel.ResumeLayout(False)
        Me.Wizard_Panel.PerformLayout()
        Me.WizardEdit_Panel.ResumeLayout(False)
        Me.WizardEdit_Panel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Number_of_Categories_Label As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Ok_Button As System.Windows.Forms.Button
    Friend WithEvents Number_of_Categories_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Panel_1 As System.Windows.Forms.Panel
    Friend WithEvents Cancel_Categori_Panel_Button As System.Windows.Forms.Button
    Friend WithEvents Ok_Categori_Panel_Button As System.Windows.Forms.Button
    Friend WithEvents Categori_Panel_1_DirectoryButton As System.Windows.Forms.Button
    Friend WithEvents Categori_Panel_1_DirectoryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Categori_Panel_1_DirectoryLabel As System.Windows.Forms.Label
    Friend WithEvents Categori_Panel_1_NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Categori_Panel_1_NameLabel As System.Windows.Forms.Label
    Friend WithEvents Categori_Label_1 As System.Windows.Forms.Label
    Friend WithEvents Categori_ComboBox_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_EditButton_1 As System.Windows.Forms.Button
    Friend WithEvents Categori_EditButton_2 As System.Windows.Forms.Button
    Friend WithEvents Categori_ComboBox_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Categori_EditButton_3 As System.Windows.Forms.Button
    Friend WithEvents Categori_ComboBox_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Label_3 As System.Windows.Forms.Label
    Friend WithEvents Categori_EditButton_4 As System.Windows.Forms.Button
    Friend WithEvents Categori_ComboBox_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Label_4 As System.Windows.Forms.Label
    Friend WithEvents Categori_EditButton_5 As System.Windows.Forms.Button
    Friend WithEvents Categori_ComboBox_5 As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Label_5 As System.Windows.Forms.Label
    Friend WithEvents FileList_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents FilelistLabel As System.Windows.Forms.Label
    Friend WithEvents ShowAllfiles_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Categori_Panel_1_Label As System.Windows.Forms.Label
    Friend WithEvents Reload_Button As System.Windows.Forms.Button
    Friend WithEvents Type_Of_View_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Panel_1_CategoriTypeLabel As System.Windows.Forms.Label
    Friend WithEvents Categori_Panel_1_CategoriTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Panel_1_SameAs_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Categori_Panel_1_SameAs_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Categori_Panel_1_SelectionsLabel As System.Windows.Forms.Label
    Friend WithEvents Categori_Panel_1_SelectionsListBox As System.Windows.Forms.ListBox
    Friend WithEvents Categori_Panel_1_TreeView As System.Windows.Forms.TreeView
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Wizard_Panel As System.Windows.Forms.Panel
    Friend WithEvents Wizard_Use_3_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Wizard_Use_2_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Wizard_Label4 As System.Windows.Forms.Label
    Friend WithEvents Wizard_CancelButton As System.Windows.Forms.Button
    Friend WithEvents Wizard_OKButton As System.Windows.Forms.Button
    Friend WithEvents Wizard_Edit_3_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Delete_3_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Down_3_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Add_3_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Up_3_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Label3 As System.Windows.Forms.Label
    Friend WithEvents Wizard_ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Wizard_Edit_2_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Delete_2_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Down_2_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Add_2_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Up_2_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Label2 As System.Windows.Forms.Label
    Friend WithEvents Wizard_ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Wizard_Edit_1_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Delete_1_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Down_1_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Add_1_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Up_1_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_Label1 As System.Windows.Forms.Label
    Friend WithEvents Wizard_ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Wizard_Button As System.Windows.Forms.Button
    Friend WithEvents WizardEdit_Panel As System.Windows.Forms.Panel
    Friend WithEvents WizardEdit_Panel_AreaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WizardEdit_Panel_AreaLabel As System.Windows.Forms.Label
    Friend WithEvents WizardEdit_Panel_NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WizardEdit_Panel_NameLabel As System.Windows.Forms.Label
    Friend WithEvents WizardEdit_Panel_CancelButton As System.Windows.Forms.Button
    Friend WithEvents WizardEdit_Panel_OKButton As System.Windows.Forms.Button
    Friend WithEvents HideRest As System.Windows.Forms.Panel
    Friend WithEvents BaseAdress_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BaseAdress_Label As System.Windows.Forms.Label
    Friend WithEvents UniqAdress_RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents UniqAdress_RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents UniqAdress_RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents UniqAdress_RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Wizard_ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Wizard_ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Wizard_ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Name_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Name_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Name_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
