Partial Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.IndataMenu_Panel = New System.Windows.Forms.Panel()
        Me.YeasrLabel = New System.Windows.Forms.Label()
        Me.Fixplace_TextBox = New System.Windows.Forms.TextBox()
        Me.Fixplace_Label = New System.Windows.Forms.Label()
        Me.Fixplace_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Changedata_CheckBox = New System.Windows.Forms.CheckBox()
        Me.IndataMenu_PeakCost_Aux_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Aux_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Aux_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Cost_Aux_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Aux_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Aux_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_WaterLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Electricity_Int_Label = New System.Windows.Forms.Label()
        Me.IndataMenu_DuplicateButton = New System.Windows.Forms.Button()
        Me.IndataMenu_AboveButton = New System.Windows.Forms.Button()
        Me.IndataMenu_AddButton = New System.Windows.Forms.Button()
        Me.IndataMenu_BelowButton = New System.Windows.Forms.Button()
        Me.cost_as_menu = New System.Windows.Forms.Label()
        Me.IndataMenu_DeleteButton = New System.Windows.Forms.Button()
        Me.IndataMenu_Lifetime_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IndataMenu_Investment_TextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IndataMenu_EnergyPrice_Button = New System.Windows.Forms.Button()
        Me.IndataMenu_UseEnergyAsInput_RadioButton = New System.Windows.Forms.RadioButton()
        Me.IndataMenu_UseCostAsInput_RadioButton = New System.Windows.Forms.RadioButton()
        Me.EnergyPanel = New System.Windows.Forms.Panel()
        Me.IndataMenu_PeakPower_Water_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Water_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Energy_Water_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Water_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_PeakPower_Cool_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Cool_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Energy_Cool_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Cool_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Energy_Peak_Head = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_El_Int_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_El_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Heat_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_El_Int_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_El_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Heat_ConsLabel = New System.Windows.Forms.Label()
        Me.PowerLabel_123 = New System.Windows.Forms.Label()
        Me.PowerLabel_122 = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_PeakPower_El_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerLabel_121 = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakPower_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Energy_El_int_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_El_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Heat_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_El_Int_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_El_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Heat_ConsLabel = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Heat_ConLabel = New System.Windows.Forms.Label()
        Me.Energy_Annual_Head = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Energy_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.IndataMenu_Energy_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.CostPanel = New System.Windows.Forms.Panel()
        Me.IndataMenu_PeakCost_Water_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Water_ConsLabel = New System.Windows.Forms.Label()
        Me.Cost_Peak_Head = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Cost_Water_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Cool_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Water_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_El_Int_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_PeakCost_El_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Heat_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Cool_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_El_Int_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_El_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Heat_ConsLabel = New System.Windows.Forms.Label()
        Me.PowerLabel_223 = New System.Windows.Forms.Label()
        Me.PowerLabel_222 = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_PeakCost_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_PeakCost_El_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerLabel_221 = New System.Windows.Forms.Label()
        Me.IndataMenu_PeakCost_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Cost_Cool_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_El_Int_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_El_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Heat_RateLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Cool_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_El_Int_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_El_ConsLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Heat_ConsLabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Cost_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_Cost_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IndataMenu_Cost_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_AuxLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_CoolLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_ElectricityLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_HeatLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_NameTextBox = New System.Windows.Forms.TextBox()
        Me.IndataMenu_NameLabel = New System.Windows.Forms.Label()
        Me.IndataMenu_Label = New System.Windows.Forms.Label()
        Me.IndataMenu_CancelButton = New System.Windows.Forms.Button()
        Me.IndataMenu_OkButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.IndataMenu_Panel.SuspendLayout()
        Me.EnergyPanel.SuspendLayout()
        Me.CostPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'IndataMenu_Panel
        '
        Me.IndataMenu_Panel.BackColor = System.Drawing.Color.Gainsboro
        Me.IndataMenu_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IndataMenu_Panel.Controls.Add(Me.YeasrLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.Fixplace_TextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.Fixplace_Label)
        Me.IndataMenu_Panel.Controls.Add(Me.Fixplace_CheckBox)
        Me.IndataMenu_Panel.Controls.Add(Me.Enabled_CheckBox)
        Me.IndataMenu_Panel.Controls.Add(Me.Changedata_CheckBox)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_PeakCost_Aux_RateLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_PeakCost_Aux_ConsLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_PeakCost_Aux_TextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Cost_Aux_RateLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Cost_Aux_ConsLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Cost_Aux_TextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_WaterLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Electricity_Int_Label)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_DuplicateButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_AboveButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_AddButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_BelowButton)
        Me.IndataMenu_Panel.Controls.Add(Me.cost_as_menu)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_DeleteButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Lifetime_TextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.Label5)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Investment_TextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.Label4)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_EnergyPrice_Button)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_UseEnergyAsInput_RadioButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_UseCostAsInput_RadioButton)
        Me.IndataMenu_Panel.Controls.Add(Me.EnergyPanel)
        Me.IndataMenu_Panel.Controls.Add(Me.CostPanel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_AuxLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_CoolLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_ElectricityLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_HeatLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_NameTextBox)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_NameLabel)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_Label)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_CancelButton)
        Me.IndataMenu_Panel.Controls.Add(Me.IndataMenu_OkButton)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel1)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel2)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel3)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel4)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel5)
        Me.IndataMenu_Panel.Controls.Add(Me.Panel6)
        Me.IndataMenu_Panel.Controls.Add(Me.Label31)
        Me.IndataMenu_Panel.Controls.Add(Me.Label30)
        Me.IndataMenu_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Panel.Location = New System.Drawing.Point(0, 0)
        Me.IndataMenu_Panel.Name = "IndataMenu_Panel"
        Me.IndataMenu_Panel.Size = New System.Drawing.Size(1213, 689)
        Me.IndataMenu_Panel.TabIndex = 28
        Me.IndataMenu_Panel.Visible = False
        '
        'YeasrLabel
        '
        Me.YeasrLabel.AutoSize = True
        Me.YeasrLabel.Location = New System.Drawing.Point(215, 78)
        Me.YeasrLabel.Name = "YeasrLabel"
        Me.YeasrLabel.Size = New System.Drawing.Size(27, 13)
        Me.YeasrLabel.TabIndex = 129
        Me.YeasrLabel.Text = "year"
        '
        'Fixplace_TextBox
        '
        Me.Fixplace_TextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Fixplace_TextBox.Location = New System.Drawing.Point(795, 71)
        Me.Fixplace_TextBox.Name = "Fixplace_TextBox"
        Me.Fixplace_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Fixplace_TextBox.TabIndex = 124
        Me.Fixplace_TextBox.Visible = False
        '
        'Fixplace_Label
        '
        Me.Fixplace_Label.AutoSize = True
        Me.Fixplace_Label.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Fixplace_Label.Location = New System.Drawing.Point(751, 75)
        Me.Fixplace_Label.Name = "Fixplace_Label"
        Me.Fixplace_Label.Size = New System.Drawing.Size(38, 13)
        Me.Fixplace_Label.TabIndex = 123
        Me.Fixplace_Label.Text = "PLace"
        Me.Fixplace_Label.Visible = False
        '
        'Fixplace_CheckBox
        '
        Me.Fixplace_CheckBox.AutoSize = True
        Me.Fixplace_CheckBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Fixplace_CheckBox.Location = New System.Drawing.Point(638, 73)
        Me.Fixplace_CheckBox.Name = "Fixplace_CheckBox"
        Me.Fixplace_CheckBox.Size = New System.Drawing.Size(68, 17)
        Me.Fixplace_CheckBox.TabIndex = 122
        Me.Fixplace_CheckBox.Text = "Fix place"
        Me.Fixplace_CheckBox.UseVisualStyleBackColor = True
        '
        'Enabled_CheckBox
        '
        Me.Enabled_CheckBox.AutoSize = True
        Me.Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled_CheckBox.Location = New System.Drawing.Point(504, 74)
        Me.Enabled_CheckBox.Name = "Enabled_CheckBox"
        Me.Enabled_CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.Enabled_CheckBox.TabIndex = 121
        Me.Enabled_CheckBox.Text = "Enabled"
        Me.Enabled_CheckBox.UseVisualStyleBackColor = True
        Me.Enabled_CheckBox.Visible = False
        '
        'Changedata_CheckBox
        '
        Me.Changedata_CheckBox.AutoSize = True
        Me.Changedata_CheckBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Changedata_CheckBox.Location = New System.Drawing.Point(795, 11)
        Me.Changedata_CheckBox.Name = "Changedata_CheckBox"
        Me.Changedata_CheckBox.Size = New System.Drawing.Size(112, 17)
        Me.Changedata_CheckBox.TabIndex = 120
        Me.Changedata_CheckBox.Text = "Data are changed"
        Me.Changedata_CheckBox.UseVisualStyleBackColor = True
        Me.Changedata_CheckBox.Visible = False
        '
        'IndataMenu_PeakCost_Aux_RateLabel
        '
        Me.IndataMenu_PeakCost_Aux_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Aux_RateLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_PeakCost_Aux_RateLabel.Location = New System.Drawing.Point(894, 343)
        Me.IndataMenu_PeakCost_Aux_RateLabel.Name = "IndataMenu_PeakCost_Aux_RateLabel"
        Me.IndataMenu_PeakCost_Aux_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Aux_RateLabel.TabIndex = 119
        Me.IndataMenu_PeakCost_Aux_RateLabel.Text = "--------"
        Me.IndataMenu_PeakCost_Aux_RateLabel.Visible = False
        '
        'IndataMenu_PeakCost_Aux_ConsLabel
        '
        Me.IndataMenu_PeakCost_Aux_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Location = New System.Drawing.Point(819, 343)
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Name = "IndataMenu_PeakCost_Aux_ConsLabel"
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Aux_ConsLabel.TabIndex = 118
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Text = "--------"
        Me.IndataMenu_PeakCost_Aux_ConsLabel.Visible = False
        '
        'IndataMenu_PeakCost_Aux_TextBox
        '
        Me.IndataMenu_PeakCost_Aux_TextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_PeakCost_Aux_TextBox.Location = New System.Drawing.Point(752, 343)
        Me.IndataMenu_PeakCost_Aux_TextBox.Name = "IndataMenu_PeakCost_Aux_TextBox"
        Me.IndataMenu_PeakCost_Aux_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_Aux_TextBox.TabIndex = 117
        Me.IndataMenu_PeakCost_Aux_TextBox.Visible = False
        '
        'IndataMenu_Cost_Aux_RateLabel
        '
        Me.IndataMenu_Cost_Aux_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_Aux_RateLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Cost_Aux_RateLabel.Location = New System.Drawing.Point(694, 343)
        Me.IndataMenu_Cost_Aux_RateLabel.Name = "IndataMenu_Cost_Aux_RateLabel"
        Me.IndataMenu_Cost_Aux_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Aux_RateLabel.TabIndex = 116
        Me.IndataMenu_Cost_Aux_RateLabel.Text = "----------"
        '
        'IndataMenu_Cost_Aux_ConsLabel
        '
        Me.IndataMenu_Cost_Aux_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_Aux_ConsLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Cost_Aux_ConsLabel.Location = New System.Drawing.Point(619, 343)
        Me.IndataMenu_Cost_Aux_ConsLabel.Name = "IndataMenu_Cost_Aux_ConsLabel"
        Me.IndataMenu_Cost_Aux_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Aux_ConsLabel.TabIndex = 115
        Me.IndataMenu_Cost_Aux_ConsLabel.Text = "----------"
        '
        'IndataMenu_Cost_Aux_TextBox
        '
        Me.IndataMenu_Cost_Aux_TextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Cost_Aux_TextBox.Location = New System.Drawing.Point(552, 343)
        Me.IndataMenu_Cost_Aux_TextBox.Name = "IndataMenu_Cost_Aux_TextBox"
        Me.IndataMenu_Cost_Aux_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_Aux_TextBox.TabIndex = 114
        '
        'IndataMenu_WaterLabel
        '
        Me.IndataMenu_WaterLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_WaterLabel.Location = New System.Drawing.Point(0, 316)
        Me.IndataMenu_WaterLabel.Name = "IndataMenu_WaterLabel"
        Me.IndataMenu_WaterLabel.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_WaterLabel.TabIndex = 92
        Me.IndataMenu_WaterLabel.Text = "Water"
        Me.IndataMenu_WaterLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_Electricity_Int_Label
        '
        Me.IndataMenu_Electricity_Int_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Electricity_Int_Label.Location = New System.Drawing.Point(0, 256)
        Me.IndataMenu_Electricity_Int_Label.Name = "IndataMenu_Electricity_Int_Label"
        Me.IndataMenu_Electricity_Int_Label.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_Electricity_Int_Label.TabIndex = 91
        Me.IndataMenu_Electricity_Int_Label.Text = "Tenant Electricity"
        Me.IndataMenu_Electricity_Int_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_DuplicateButton
        '
        Me.IndataMenu_DuplicateButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_DuplicateButton.Location = New System.Drawing.Point(353, 432)
        Me.IndataMenu_DuplicateButton.Name = "IndataMenu_DuplicateButton"
        Me.IndataMenu_DuplicateButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_DuplicateButton.TabIndex = 90
        Me.IndataMenu_DuplicateButton.Text = "Duplicate this"
        Me.IndataMenu_DuplicateButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_AboveButton
        '
        Me.IndataMenu_AboveButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_AboveButton.Location = New System.Drawing.Point(35, 432)
        Me.IndataMenu_AboveButton.Name = "IndataMenu_AboveButton"
        Me.IndataMenu_AboveButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_AboveButton.TabIndex = 89
        Me.IndataMenu_AboveButton.Text = "Above"
        Me.IndataMenu_AboveButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_AddButton
        '
        Me.IndataMenu_AddButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_AddButton.Location = New System.Drawing.Point(248, 432)
        Me.IndataMenu_AddButton.Name = "IndataMenu_AddButton"
        Me.IndataMenu_AddButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_AddButton.TabIndex = 88
        Me.IndataMenu_AddButton.Text = "Add new"
        Me.IndataMenu_AddButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_BelowButton
        '
        Me.IndataMenu_BelowButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_BelowButton.Location = New System.Drawing.Point(142, 432)
        Me.IndataMenu_BelowButton.Name = "IndataMenu_BelowButton"
        Me.IndataMenu_BelowButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_BelowButton.TabIndex = 87
        Me.IndataMenu_BelowButton.Text = "Below"
        Me.IndataMenu_BelowButton.UseVisualStyleBackColor = True
        '
        'cost_as_menu
        '
        Me.cost_as_menu.AutoSize = True
        Me.cost_as_menu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cost_as_menu.Location = New System.Drawing.Point(456, 77)
        Me.cost_as_menu.Name = "cost_as_menu"
        Me.cost_as_menu.Size = New System.Drawing.Size(22, 13)
        Me.cost_as_menu.TabIndex = 86
        Me.cost_as_menu.Text = "kkr"
        '
        'IndataMenu_DeleteButton
        '
        Me.IndataMenu_DeleteButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_DeleteButton.Location = New System.Drawing.Point(459, 432)
        Me.IndataMenu_DeleteButton.Name = "IndataMenu_DeleteButton"
        Me.IndataMenu_DeleteButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_DeleteButton.TabIndex = 85
        Me.IndataMenu_DeleteButton.Text = "Delete"
        Me.IndataMenu_DeleteButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_Lifetime_TextBox
        '
        Me.IndataMenu_Lifetime_TextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Lifetime_TextBox.Location = New System.Drawing.Point(126, 73)
        Me.IndataMenu_Lifetime_TextBox.Name = "IndataMenu_Lifetime_TextBox"
        Me.IndataMenu_Lifetime_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.IndataMenu_Lifetime_TextBox.TabIndex = 84
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Location = New System.Drawing.Point(3, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 41)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "Lifetime"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_Investment_TextBox
        '
        Me.IndataMenu_Investment_TextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Investment_TextBox.Location = New System.Drawing.Point(360, 72)
        Me.IndataMenu_Investment_TextBox.Name = "IndataMenu_Investment_TextBox"
        Me.IndataMenu_Investment_TextBox.Size = New System.Drawing.Size(93, 20)
        Me.IndataMenu_Investment_TextBox.TabIndex = 82
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Location = New System.Drawing.Point(280, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "Invesment"
        '
        'IndataMenu_EnergyPrice_Button
        '
        Me.IndataMenu_EnergyPrice_Button.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_EnergyPrice_Button.Location = New System.Drawing.Point(565, 432)
        Me.IndataMenu_EnergyPrice_Button.Name = "IndataMenu_EnergyPrice_Button"
        Me.IndataMenu_EnergyPrice_Button.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_EnergyPrice_Button.TabIndex = 80
        Me.IndataMenu_EnergyPrice_Button.Text = "Energy price"
        Me.IndataMenu_EnergyPrice_Button.UseVisualStyleBackColor = True
        Me.IndataMenu_EnergyPrice_Button.Visible = False
        '
        'IndataMenu_UseEnergyAsInput_RadioButton
        '
        Me.IndataMenu_UseEnergyAsInput_RadioButton.AutoSize = True
        Me.IndataMenu_UseEnergyAsInput_RadioButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_UseEnergyAsInput_RadioButton.Location = New System.Drawing.Point(424, 107)
        Me.IndataMenu_UseEnergyAsInput_RadioButton.Name = "IndataMenu_UseEnergyAsInput_RadioButton"
        Me.IndataMenu_UseEnergyAsInput_RadioButton.Size = New System.Drawing.Size(84, 17)
        Me.IndataMenu_UseEnergyAsInput_RadioButton.TabIndex = 79
        Me.IndataMenu_UseEnergyAsInput_RadioButton.TabStop = True
        Me.IndataMenu_UseEnergyAsInput_RadioButton.Text = "Use as input"
        Me.IndataMenu_UseEnergyAsInput_RadioButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_UseCostAsInput_RadioButton
        '
        Me.IndataMenu_UseCostAsInput_RadioButton.AutoSize = True
        Me.IndataMenu_UseCostAsInput_RadioButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_UseCostAsInput_RadioButton.Location = New System.Drawing.Point(841, 110)
        Me.IndataMenu_UseCostAsInput_RadioButton.Name = "IndataMenu_UseCostAsInput_RadioButton"
        Me.IndataMenu_UseCostAsInput_RadioButton.Size = New System.Drawing.Size(84, 17)
        Me.IndataMenu_UseCostAsInput_RadioButton.TabIndex = 78
        Me.IndataMenu_UseCostAsInput_RadioButton.TabStop = True
        Me.IndataMenu_UseCostAsInput_RadioButton.Text = "Use as input"
        Me.IndataMenu_UseCostAsInput_RadioButton.UseVisualStyleBackColor = True
        '
        'EnergyPanel
        '
        Me.EnergyPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Water_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Water_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Water_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Water_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Water_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Water_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Cool_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Cool_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Cool_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Cool_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Cool_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Cool_TextBox)
        Me.EnergyPanel.Controls.Add(Me.Energy_Peak_Head)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_Int_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Heat_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_Int_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Heat_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.PowerLabel_123)
        Me.EnergyPanel.Controls.Add(Me.PowerLabel_122)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_Int_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_El_TextBox)
        Me.EnergyPanel.Controls.Add(Me.PowerLabel_121)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_PeakPower_Heat_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_int_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Heat_RateLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_Int_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Heat_ConsLabel)
        Me.EnergyPanel.Controls.Add(Me.Label52)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Heat_ConLabel)
        Me.EnergyPanel.Controls.Add(Me.Energy_Annual_Head)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_Int_TextBox)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_El_TextBox)
        Me.EnergyPanel.Controls.Add(Me.Label55)
        Me.EnergyPanel.Controls.Add(Me.IndataMenu_Energy_Heat_TextBox)
        Me.EnergyPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.EnergyPanel.Location = New System.Drawing.Point(140, 130)
        Me.EnergyPanel.Name = "EnergyPanel"
        Me.EnergyPanel.Size = New System.Drawing.Size(407, 208)
        Me.EnergyPanel.TabIndex = 77
        '
        'IndataMenu_PeakPower_Water_RateLabel
        '
        Me.IndataMenu_PeakPower_Water_RateLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Water_RateLabel.Location = New System.Drawing.Point(345, 180)
        Me.IndataMenu_PeakPower_Water_RateLabel.Name = "IndataMenu_PeakPower_Water_RateLabel"
        Me.IndataMenu_PeakPower_Water_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Water_RateLabel.TabIndex = 115
        Me.IndataMenu_PeakPower_Water_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Water_ConsLabel
        '
        Me.IndataMenu_PeakPower_Water_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Water_ConsLabel.Location = New System.Drawing.Point(270, 180)
        Me.IndataMenu_PeakPower_Water_ConsLabel.Name = "IndataMenu_PeakPower_Water_ConsLabel"
        Me.IndataMenu_PeakPower_Water_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Water_ConsLabel.TabIndex = 114
        Me.IndataMenu_PeakPower_Water_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Water_TextBox
        '
        Me.IndataMenu_PeakPower_Water_TextBox.Location = New System.Drawing.Point(203, 180)
        Me.IndataMenu_PeakPower_Water_TextBox.Name = "IndataMenu_PeakPower_Water_TextBox"
        Me.IndataMenu_PeakPower_Water_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakPower_Water_TextBox.TabIndex = 113
        '
        'IndataMenu_Energy_Water_RateLabel
        '
        Me.IndataMenu_Energy_Water_RateLabel.AutoSize = True
        Me.IndataMenu_Energy_Water_RateLabel.Location = New System.Drawing.Point(145, 180)
        Me.IndataMenu_Energy_Water_RateLabel.Name = "IndataMenu_Energy_Water_RateLabel"
        Me.IndataMenu_Energy_Water_RateLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Water_RateLabel.TabIndex = 112
        Me.IndataMenu_Energy_Water_RateLabel.Text = "-------"
        '
        'IndataMenu_Energy_Water_ConsLabel
        '
        Me.IndataMenu_Energy_Water_ConsLabel.AutoSize = True
        Me.IndataMenu_Energy_Water_ConsLabel.Location = New System.Drawing.Point(70, 180)
        Me.IndataMenu_Energy_Water_ConsLabel.Name = "IndataMenu_Energy_Water_ConsLabel"
        Me.IndataMenu_Energy_Water_ConsLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Water_ConsLabel.TabIndex = 111
        Me.IndataMenu_Energy_Water_ConsLabel.Text = "-------"
        '
        'IndataMenu_Energy_Water_TextBox
        '
        Me.IndataMenu_Energy_Water_TextBox.Location = New System.Drawing.Point(4, 180)
        Me.IndataMenu_Energy_Water_TextBox.Name = "IndataMenu_Energy_Water_TextBox"
        Me.IndataMenu_Energy_Water_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Energy_Water_TextBox.TabIndex = 110
        '
        'IndataMenu_PeakPower_Cool_RateLabel
        '
        Me.IndataMenu_PeakPower_Cool_RateLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Cool_RateLabel.Location = New System.Drawing.Point(345, 150)
        Me.IndataMenu_PeakPower_Cool_RateLabel.Name = "IndataMenu_PeakPower_Cool_RateLabel"
        Me.IndataMenu_PeakPower_Cool_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Cool_RateLabel.TabIndex = 109
        Me.IndataMenu_PeakPower_Cool_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Cool_ConsLabel
        '
        Me.IndataMenu_PeakPower_Cool_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Cool_ConsLabel.Location = New System.Drawing.Point(270, 150)
        Me.IndataMenu_PeakPower_Cool_ConsLabel.Name = "IndataMenu_PeakPower_Cool_ConsLabel"
        Me.IndataMenu_PeakPower_Cool_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Cool_ConsLabel.TabIndex = 108
        Me.IndataMenu_PeakPower_Cool_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Cool_TextBox
        '
        Me.IndataMenu_PeakPower_Cool_TextBox.Location = New System.Drawing.Point(203, 150)
        Me.IndataMenu_PeakPower_Cool_TextBox.Name = "IndataMenu_PeakPower_Cool_TextBox"
        Me.IndataMenu_PeakPower_Cool_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakPower_Cool_TextBox.TabIndex = 107
        '
        'IndataMenu_Energy_Cool_RateLabel
        '
        Me.IndataMenu_Energy_Cool_RateLabel.AutoSize = True
        Me.IndataMenu_Energy_Cool_RateLabel.Location = New System.Drawing.Point(145, 150)
        Me.IndataMenu_Energy_Cool_RateLabel.Name = "IndataMenu_Energy_Cool_RateLabel"
        Me.IndataMenu_Energy_Cool_RateLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Cool_RateLabel.TabIndex = 106
        Me.IndataMenu_Energy_Cool_RateLabel.Text = "-------"
        '
        'IndataMenu_Energy_Cool_ConsLabel
        '
        Me.IndataMenu_Energy_Cool_ConsLabel.AutoSize = True
        Me.IndataMenu_Energy_Cool_ConsLabel.Location = New System.Drawing.Point(70, 150)
        Me.IndataMenu_Energy_Cool_ConsLabel.Name = "IndataMenu_Energy_Cool_ConsLabel"
        Me.IndataMenu_Energy_Cool_ConsLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Cool_ConsLabel.TabIndex = 105
        Me.IndataMenu_Energy_Cool_ConsLabel.Text = "-------"
        '
        'IndataMenu_Energy_Cool_TextBox
        '
        Me.IndataMenu_Energy_Cool_TextBox.Location = New System.Drawing.Point(3, 150)
        Me.IndataMenu_Energy_Cool_TextBox.Name = "IndataMenu_Energy_Cool_TextBox"
        Me.IndataMenu_Energy_Cool_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Energy_Cool_TextBox.TabIndex = 104
        '
        'Energy_Peak_Head
        '
        Me.Energy_Peak_Head.BackColor = System.Drawing.Color.Tomato
        Me.Energy_Peak_Head.ForeColor = System.Drawing.Color.White
        Me.Energy_Peak_Head.Location = New System.Drawing.Point(203, -1)
        Me.Energy_Peak_Head.Name = "Energy_Peak_Head"
        Me.Energy_Peak_Head.Size = New System.Drawing.Size(200, 19)
        Me.Energy_Peak_Head.TabIndex = 102
        Me.Energy_Peak_Head.Text = "Peak load [MW  (water=not valid) ]]"
        Me.Energy_Peak_Head.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndataMenu_PeakPower_El_Int_RateLabel
        '
        Me.IndataMenu_PeakPower_El_Int_RateLabel.AutoSize = True
        Me.IndataMenu_PeakPower_El_Int_RateLabel.Location = New System.Drawing.Point(345, 120)
        Me.IndataMenu_PeakPower_El_Int_RateLabel.Name = "IndataMenu_PeakPower_El_Int_RateLabel"
        Me.IndataMenu_PeakPower_El_Int_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_El_Int_RateLabel.TabIndex = 100
        Me.IndataMenu_PeakPower_El_Int_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_El_RateLabel
        '
        Me.IndataMenu_PeakPower_El_RateLabel.AutoSize = True
        Me.IndataMenu_PeakPower_El_RateLabel.Location = New System.Drawing.Point(345, 90)
        Me.IndataMenu_PeakPower_El_RateLabel.Name = "IndataMenu_PeakPower_El_RateLabel"
        Me.IndataMenu_PeakPower_El_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_El_RateLabel.TabIndex = 99
        Me.IndataMenu_PeakPower_El_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Heat_RateLabel
        '
        Me.IndataMenu_PeakPower_Heat_RateLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Heat_RateLabel.Location = New System.Drawing.Point(345, 60)
        Me.IndataMenu_PeakPower_Heat_RateLabel.Name = "IndataMenu_PeakPower_Heat_RateLabel"
        Me.IndataMenu_PeakPower_Heat_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Heat_RateLabel.TabIndex = 98
        Me.IndataMenu_PeakPower_Heat_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_El_Int_ConsLabel
        '
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.Location = New System.Drawing.Point(270, 120)
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.Name = "IndataMenu_PeakPower_El_Int_ConsLabel"
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.TabIndex = 96
        Me.IndataMenu_PeakPower_El_Int_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_El_ConsLabel
        '
        Me.IndataMenu_PeakPower_El_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakPower_El_ConsLabel.Location = New System.Drawing.Point(270, 90)
        Me.IndataMenu_PeakPower_El_ConsLabel.Name = "IndataMenu_PeakPower_El_ConsLabel"
        Me.IndataMenu_PeakPower_El_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_El_ConsLabel.TabIndex = 95
        Me.IndataMenu_PeakPower_El_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakPower_Heat_ConsLabel
        '
        Me.IndataMenu_PeakPower_Heat_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakPower_Heat_ConsLabel.Location = New System.Drawing.Point(270, 60)
        Me.IndataMenu_PeakPower_Heat_ConsLabel.Name = "IndataMenu_PeakPower_Heat_ConsLabel"
        Me.IndataMenu_PeakPower_Heat_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakPower_Heat_ConsLabel.TabIndex = 94
        Me.IndataMenu_PeakPower_Heat_ConsLabel.Text = "--------"
        '
        'PowerLabel_123
        '
        Me.PowerLabel_123.AutoSize = True
        Me.PowerLabel_123.Location = New System.Drawing.Point(345, 29)
        Me.PowerLabel_123.Name = "PowerLabel_123"
        Me.PowerLabel_123.Size = New System.Drawing.Size(47, 13)
        Me.PowerLabel_123.TabIndex = 93
        Me.PowerLabel_123.Text = "Rate [%]"
        '
        'PowerLabel_122
        '
        Me.PowerLabel_122.Location = New System.Drawing.Point(270, 29)
        Me.PowerLabel_122.Name = "PowerLabel_122"
        Me.PowerLabel_122.Size = New System.Drawing.Size(75, 28)
        Me.PowerLabel_122.TabIndex = 92
        Me.PowerLabel_122.Text = "Peak Load"
        '
        'IndataMenu_PeakPower_El_Int_TextBox
        '
        Me.IndataMenu_PeakPower_El_Int_TextBox.Location = New System.Drawing.Point(203, 120)
        Me.IndataMenu_PeakPower_El_Int_TextBox.Name = "IndataMenu_PeakPower_El_Int_TextBox"
        Me.IndataMenu_PeakPower_El_Int_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakPower_El_Int_TextBox.TabIndex = 90
        '
        'IndataMenu_PeakPower_El_TextBox
        '
        Me.IndataMenu_PeakPower_El_TextBox.Location = New System.Drawing.Point(203, 90)
        Me.IndataMenu_PeakPower_El_TextBox.Name = "IndataMenu_PeakPower_El_TextBox"
        Me.IndataMenu_PeakPower_El_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakPower_El_TextBox.TabIndex = 89
        '
        'PowerLabel_121
        '
        Me.PowerLabel_121.AutoSize = True
        Me.PowerLabel_121.Location = New System.Drawing.Point(203, 29)
        Me.PowerLabel_121.Name = "PowerLabel_121"
        Me.PowerLabel_121.Size = New System.Drawing.Size(40, 13)
        Me.PowerLabel_121.TabIndex = 88
        Me.PowerLabel_121.Text = "Saving"
        '
        'IndataMenu_PeakPower_Heat_TextBox
        '
        Me.IndataMenu_PeakPower_Heat_TextBox.Location = New System.Drawing.Point(203, 60)
        Me.IndataMenu_PeakPower_Heat_TextBox.Name = "IndataMenu_PeakPower_Heat_TextBox"
        Me.IndataMenu_PeakPower_Heat_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakPower_Heat_TextBox.TabIndex = 87
        '
        'IndataMenu_Energy_El_int_RateLabel
        '
        Me.IndataMenu_Energy_El_int_RateLabel.AutoSize = True
        Me.IndataMenu_Energy_El_int_RateLabel.Location = New System.Drawing.Point(145, 120)
        Me.IndataMenu_Energy_El_int_RateLabel.Name = "IndataMenu_Energy_El_int_RateLabel"
        Me.IndataMenu_Energy_El_int_RateLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_El_int_RateLabel.TabIndex = 85
        Me.IndataMenu_Energy_El_int_RateLabel.Text = "-------"
        '
        'IndataMenu_Energy_El_RateLabel
        '
        Me.IndataMenu_Energy_El_RateLabel.AutoSize = True
        Me.IndataMenu_Energy_El_RateLabel.Location = New System.Drawing.Point(145, 90)
        Me.IndataMenu_Energy_El_RateLabel.Name = "IndataMenu_Energy_El_RateLabel"
        Me.IndataMenu_Energy_El_RateLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_El_RateLabel.TabIndex = 84
        Me.IndataMenu_Energy_El_RateLabel.Text = "-------"
        '
        'IndataMenu_Energy_Heat_RateLabel
        '
        Me.IndataMenu_Energy_Heat_RateLabel.AutoSize = True
        Me.IndataMenu_Energy_Heat_RateLabel.Location = New System.Drawing.Point(145, 60)
        Me.IndataMenu_Energy_Heat_RateLabel.Name = "IndataMenu_Energy_Heat_RateLabel"
        Me.IndataMenu_Energy_Heat_RateLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Heat_RateLabel.TabIndex = 83
        Me.IndataMenu_Energy_Heat_RateLabel.Text = "-------"
        '
        'IndataMenu_Energy_El_Int_ConsLabel
        '
        Me.IndataMenu_Energy_El_Int_ConsLabel.AutoSize = True
        Me.IndataMenu_Energy_El_Int_ConsLabel.Location = New System.Drawing.Point(70, 120)
        Me.IndataMenu_Energy_El_Int_ConsLabel.Name = "IndataMenu_Energy_El_Int_ConsLabel"
        Me.IndataMenu_Energy_El_Int_ConsLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_El_Int_ConsLabel.TabIndex = 81
        Me.IndataMenu_Energy_El_Int_ConsLabel.Text = "-------"
        '
        'IndataMenu_Energy_El_ConsLabel
        '
        Me.IndataMenu_Energy_El_ConsLabel.AutoSize = True
        Me.IndataMenu_Energy_El_ConsLabel.Location = New System.Drawing.Point(70, 90)
        Me.IndataMenu_Energy_El_ConsLabel.Name = "IndataMenu_Energy_El_ConsLabel"
        Me.IndataMenu_Energy_El_ConsLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_El_ConsLabel.TabIndex = 80
        Me.IndataMenu_Energy_El_ConsLabel.Text = "-------"
        '
        'IndataMenu_Energy_Heat_ConsLabel
        '
        Me.IndataMenu_Energy_Heat_ConsLabel.AutoSize = True
        Me.IndataMenu_Energy_Heat_ConsLabel.Location = New System.Drawing.Point(70, 60)
        Me.IndataMenu_Energy_Heat_ConsLabel.Name = "IndataMenu_Energy_Heat_ConsLabel"
        Me.IndataMenu_Energy_Heat_ConsLabel.Size = New System.Drawing.Size(28, 13)
        Me.IndataMenu_Energy_Heat_ConsLabel.TabIndex = 79
        Me.IndataMenu_Energy_Heat_ConsLabel.Text = "-------"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(145, 29)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(47, 13)
        Me.Label52.TabIndex = 78
        Me.Label52.Text = "Rate [%]"
        '
        'IndataMenu_Energy_Heat_ConLabel
        '
        Me.IndataMenu_Energy_Heat_ConLabel.Location = New System.Drawing.Point(70, 29)
        Me.IndataMenu_Energy_Heat_ConLabel.Name = "IndataMenu_Energy_Heat_ConLabel"
        Me.IndataMenu_Energy_Heat_ConLabel.Size = New System.Drawing.Size(75, 28)
        Me.IndataMenu_Energy_Heat_ConLabel.TabIndex = 77
        Me.IndataMenu_Energy_Heat_ConLabel.Text = "ConsumptionE"
        '
        'Energy_Annual_Head
        '
        Me.Energy_Annual_Head.BackColor = System.Drawing.Color.Chartreuse
        Me.Energy_Annual_Head.Location = New System.Drawing.Point(0, 0)
        Me.Energy_Annual_Head.Name = "Energy_Annual_Head"
        Me.Energy_Annual_Head.Size = New System.Drawing.Size(200, 19)
        Me.Energy_Annual_Head.TabIndex = 76
        Me.Energy_Annual_Head.Text = "Energy [MWh/year (water=m³/year) ]"
        Me.Energy_Annual_Head.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndataMenu_Energy_El_Int_TextBox
        '
        Me.IndataMenu_Energy_El_Int_TextBox.Location = New System.Drawing.Point(3, 120)
        Me.IndataMenu_Energy_El_Int_TextBox.Name = "IndataMenu_Energy_El_Int_TextBox"
        Me.IndataMenu_Energy_El_Int_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Energy_El_Int_TextBox.TabIndex = 74
        '
        'IndataMenu_Energy_El_TextBox
        '
        Me.IndataMenu_Energy_El_TextBox.Location = New System.Drawing.Point(3, 90)
        Me.IndataMenu_Energy_El_TextBox.Name = "IndataMenu_Energy_El_TextBox"
        Me.IndataMenu_Energy_El_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Energy_El_TextBox.TabIndex = 73
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 29)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 72
        Me.Label55.Text = "Saving"
        '
        'IndataMenu_Energy_Heat_TextBox
        '
        Me.IndataMenu_Energy_Heat_TextBox.Location = New System.Drawing.Point(3, 60)
        Me.IndataMenu_Energy_Heat_TextBox.Name = "IndataMenu_Energy_Heat_TextBox"
        Me.IndataMenu_Energy_Heat_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Energy_Heat_TextBox.TabIndex = 71
        '
        'CostPanel
        '
        Me.CostPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Water_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Water_ConsLabel)
        Me.CostPanel.Controls.Add(Me.Cost_Peak_Head)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Water_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Water_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Cool_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Water_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_Int_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Water_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Heat_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Cool_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_Int_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Heat_ConsLabel)
        Me.CostPanel.Controls.Add(Me.PowerLabel_223)
        Me.CostPanel.Controls.Add(Me.PowerLabel_222)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Cool_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_Int_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_El_TextBox)
        Me.CostPanel.Controls.Add(Me.PowerLabel_221)
        Me.CostPanel.Controls.Add(Me.IndataMenu_PeakCost_Heat_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Cool_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_Int_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Heat_RateLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Cool_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_Int_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_ConsLabel)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Heat_ConsLabel)
        Me.CostPanel.Controls.Add(Me.Label11)
        Me.CostPanel.Controls.Add(Me.Label10)
        Me.CostPanel.Controls.Add(Me.Label9)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Cool_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_Int_TextBox)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_El_TextBox)
        Me.CostPanel.Controls.Add(Me.Label2)
        Me.CostPanel.Controls.Add(Me.IndataMenu_Cost_Heat_TextBox)
        Me.CostPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CostPanel.Location = New System.Drawing.Point(550, 130)
        Me.CostPanel.Name = "CostPanel"
        Me.CostPanel.Size = New System.Drawing.Size(402, 208)
        Me.CostPanel.TabIndex = 76
        '
        'IndataMenu_PeakCost_Water_RateLabel
        '
        Me.IndataMenu_PeakCost_Water_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Water_RateLabel.Location = New System.Drawing.Point(345, 180)
        Me.IndataMenu_PeakCost_Water_RateLabel.Name = "IndataMenu_PeakCost_Water_RateLabel"
        Me.IndataMenu_PeakCost_Water_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Water_RateLabel.TabIndex = 107
        Me.IndataMenu_PeakCost_Water_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_Water_ConsLabel
        '
        Me.IndataMenu_PeakCost_Water_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Water_ConsLabel.Location = New System.Drawing.Point(270, 180)
        Me.IndataMenu_PeakCost_Water_ConsLabel.Name = "IndataMenu_PeakCost_Water_ConsLabel"
        Me.IndataMenu_PeakCost_Water_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Water_ConsLabel.TabIndex = 106
        Me.IndataMenu_PeakCost_Water_ConsLabel.Text = "--------"
        '
        'Cost_Peak_Head
        '
        Me.Cost_Peak_Head.BackColor = System.Drawing.Color.Tomato
        Me.Cost_Peak_Head.ForeColor = System.Drawing.Color.White
        Me.Cost_Peak_Head.Location = New System.Drawing.Point(200, 0)
        Me.Cost_Peak_Head.Name = "Cost_Peak_Head"
        Me.Cost_Peak_Head.Size = New System.Drawing.Size(200, 19)
        Me.Cost_Peak_Head.TabIndex = 102
        Me.Cost_Peak_Head.Text = "Peak load cost[kr/år]"
        Me.Cost_Peak_Head.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndataMenu_PeakCost_Water_TextBox
        '
        Me.IndataMenu_PeakCost_Water_TextBox.Location = New System.Drawing.Point(203, 180)
        Me.IndataMenu_PeakCost_Water_TextBox.Name = "IndataMenu_PeakCost_Water_TextBox"
        Me.IndataMenu_PeakCost_Water_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_Water_TextBox.TabIndex = 105
        '
        'IndataMenu_Cost_Water_RateLabel
        '
        Me.IndataMenu_Cost_Water_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_Water_RateLabel.Location = New System.Drawing.Point(145, 180)
        Me.IndataMenu_Cost_Water_RateLabel.Name = "IndataMenu_Cost_Water_RateLabel"
        Me.IndataMenu_Cost_Water_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Water_RateLabel.TabIndex = 104
        Me.IndataMenu_Cost_Water_RateLabel.Text = "----------"
        '
        'IndataMenu_PeakCost_Cool_RateLabel
        '
        Me.IndataMenu_PeakCost_Cool_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Cool_RateLabel.Location = New System.Drawing.Point(345, 150)
        Me.IndataMenu_PeakCost_Cool_RateLabel.Name = "IndataMenu_PeakCost_Cool_RateLabel"
        Me.IndataMenu_PeakCost_Cool_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Cool_RateLabel.TabIndex = 101
        Me.IndataMenu_PeakCost_Cool_RateLabel.Text = "--------"
        '
        'IndataMenu_Cost_Water_ConsLabel
        '
        Me.IndataMenu_Cost_Water_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_Water_ConsLabel.Location = New System.Drawing.Point(70, 180)
        Me.IndataMenu_Cost_Water_ConsLabel.Name = "IndataMenu_Cost_Water_ConsLabel"
        Me.IndataMenu_Cost_Water_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Water_ConsLabel.TabIndex = 103
        Me.IndataMenu_Cost_Water_ConsLabel.Text = "----------"
        '
        'IndataMenu_PeakCost_El_Int_RateLabel
        '
        Me.IndataMenu_PeakCost_El_Int_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_El_Int_RateLabel.Location = New System.Drawing.Point(345, 120)
        Me.IndataMenu_PeakCost_El_Int_RateLabel.Name = "IndataMenu_PeakCost_El_Int_RateLabel"
        Me.IndataMenu_PeakCost_El_Int_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_El_Int_RateLabel.TabIndex = 100
        Me.IndataMenu_PeakCost_El_Int_RateLabel.Text = "--------"
        '
        'IndataMenu_Cost_Water_TextBox
        '
        Me.IndataMenu_Cost_Water_TextBox.Location = New System.Drawing.Point(2, 180)
        Me.IndataMenu_Cost_Water_TextBox.Name = "IndataMenu_Cost_Water_TextBox"
        Me.IndataMenu_Cost_Water_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_Water_TextBox.TabIndex = 102
        '
        'IndataMenu_PeakCost_El_RateLabel
        '
        Me.IndataMenu_PeakCost_El_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_El_RateLabel.Location = New System.Drawing.Point(345, 90)
        Me.IndataMenu_PeakCost_El_RateLabel.Name = "IndataMenu_PeakCost_El_RateLabel"
        Me.IndataMenu_PeakCost_El_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_El_RateLabel.TabIndex = 99
        Me.IndataMenu_PeakCost_El_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_Heat_RateLabel
        '
        Me.IndataMenu_PeakCost_Heat_RateLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Heat_RateLabel.Location = New System.Drawing.Point(345, 60)
        Me.IndataMenu_PeakCost_Heat_RateLabel.Name = "IndataMenu_PeakCost_Heat_RateLabel"
        Me.IndataMenu_PeakCost_Heat_RateLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Heat_RateLabel.TabIndex = 98
        Me.IndataMenu_PeakCost_Heat_RateLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_Cool_ConsLabel
        '
        Me.IndataMenu_PeakCost_Cool_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Cool_ConsLabel.Location = New System.Drawing.Point(270, 150)
        Me.IndataMenu_PeakCost_Cool_ConsLabel.Name = "IndataMenu_PeakCost_Cool_ConsLabel"
        Me.IndataMenu_PeakCost_Cool_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Cool_ConsLabel.TabIndex = 97
        Me.IndataMenu_PeakCost_Cool_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_El_Int_ConsLabel
        '
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.Location = New System.Drawing.Point(270, 120)
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.Name = "IndataMenu_PeakCost_El_Int_ConsLabel"
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.TabIndex = 96
        Me.IndataMenu_PeakCost_El_Int_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_El_ConsLabel
        '
        Me.IndataMenu_PeakCost_El_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_El_ConsLabel.Location = New System.Drawing.Point(270, 90)
        Me.IndataMenu_PeakCost_El_ConsLabel.Name = "IndataMenu_PeakCost_El_ConsLabel"
        Me.IndataMenu_PeakCost_El_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_El_ConsLabel.TabIndex = 95
        Me.IndataMenu_PeakCost_El_ConsLabel.Text = "--------"
        '
        'IndataMenu_PeakCost_Heat_ConsLabel
        '
        Me.IndataMenu_PeakCost_Heat_ConsLabel.AutoSize = True
        Me.IndataMenu_PeakCost_Heat_ConsLabel.Location = New System.Drawing.Point(270, 60)
        Me.IndataMenu_PeakCost_Heat_ConsLabel.Name = "IndataMenu_PeakCost_Heat_ConsLabel"
        Me.IndataMenu_PeakCost_Heat_ConsLabel.Size = New System.Drawing.Size(31, 13)
        Me.IndataMenu_PeakCost_Heat_ConsLabel.TabIndex = 94
        Me.IndataMenu_PeakCost_Heat_ConsLabel.Text = "--------"
        '
        'PowerLabel_223
        '
        Me.PowerLabel_223.AutoSize = True
        Me.PowerLabel_223.Location = New System.Drawing.Point(343, 29)
        Me.PowerLabel_223.Name = "PowerLabel_223"
        Me.PowerLabel_223.Size = New System.Drawing.Size(47, 13)
        Me.PowerLabel_223.TabIndex = 93
        Me.PowerLabel_223.Text = "Rate [%]"
        '
        'PowerLabel_222
        '
        Me.PowerLabel_222.Location = New System.Drawing.Point(268, 29)
        Me.PowerLabel_222.Name = "PowerLabel_222"
        Me.PowerLabel_222.Size = New System.Drawing.Size(75, 28)
        Me.PowerLabel_222.TabIndex = 92
        Me.PowerLabel_222.Text = "Peak Load"
        '
        'IndataMenu_PeakCost_Cool_TextBox
        '
        Me.IndataMenu_PeakCost_Cool_TextBox.Location = New System.Drawing.Point(203, 150)
        Me.IndataMenu_PeakCost_Cool_TextBox.Name = "IndataMenu_PeakCost_Cool_TextBox"
        Me.IndataMenu_PeakCost_Cool_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_Cool_TextBox.TabIndex = 91
        '
        'IndataMenu_PeakCost_El_Int_TextBox
        '
        Me.IndataMenu_PeakCost_El_Int_TextBox.Location = New System.Drawing.Point(203, 120)
        Me.IndataMenu_PeakCost_El_Int_TextBox.Name = "IndataMenu_PeakCost_El_Int_TextBox"
        Me.IndataMenu_PeakCost_El_Int_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_El_Int_TextBox.TabIndex = 90
        '
        'IndataMenu_PeakCost_El_TextBox
        '
        Me.IndataMenu_PeakCost_El_TextBox.Location = New System.Drawing.Point(203, 90)
        Me.IndataMenu_PeakCost_El_TextBox.Name = "IndataMenu_PeakCost_El_TextBox"
        Me.IndataMenu_PeakCost_El_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_El_TextBox.TabIndex = 89
        '
        'PowerLabel_221
        '
        Me.PowerLabel_221.AutoSize = True
        Me.PowerLabel_221.Location = New System.Drawing.Point(201, 29)
        Me.PowerLabel_221.Name = "PowerLabel_221"
        Me.PowerLabel_221.Size = New System.Drawing.Size(40, 13)
        Me.PowerLabel_221.TabIndex = 88
        Me.PowerLabel_221.Text = "Saving"
        '
        'IndataMenu_PeakCost_Heat_TextBox
        '
        Me.IndataMenu_PeakCost_Heat_TextBox.Location = New System.Drawing.Point(203, 60)
        Me.IndataMenu_PeakCost_Heat_TextBox.Name = "IndataMenu_PeakCost_Heat_TextBox"
        Me.IndataMenu_PeakCost_Heat_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_PeakCost_Heat_TextBox.TabIndex = 87
        '
        'IndataMenu_Cost_Cool_RateLabel
        '
        Me.IndataMenu_Cost_Cool_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_Cool_RateLabel.Location = New System.Drawing.Point(145, 150)
        Me.IndataMenu_Cost_Cool_RateLabel.Name = "IndataMenu_Cost_Cool_RateLabel"
        Me.IndataMenu_Cost_Cool_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Cool_RateLabel.TabIndex = 86
        Me.IndataMenu_Cost_Cool_RateLabel.Text = "----------"
        '
        'IndataMenu_Cost_El_Int_RateLabel
        '
        Me.IndataMenu_Cost_El_Int_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_El_Int_RateLabel.Location = New System.Drawing.Point(145, 120)
        Me.IndataMenu_Cost_El_Int_RateLabel.Name = "IndataMenu_Cost_El_Int_RateLabel"
        Me.IndataMenu_Cost_El_Int_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_El_Int_RateLabel.TabIndex = 85
        Me.IndataMenu_Cost_El_Int_RateLabel.Text = "----------"
        '
        'IndataMenu_Cost_El_RateLabel
        '
        Me.IndataMenu_Cost_El_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_El_RateLabel.Location = New System.Drawing.Point(145, 90)
        Me.IndataMenu_Cost_El_RateLabel.Name = "IndataMenu_Cost_El_RateLabel"
        Me.IndataMenu_Cost_El_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_El_RateLabel.TabIndex = 84
        Me.IndataMenu_Cost_El_RateLabel.Text = "----------"
        '
        'IndataMenu_Cost_Heat_RateLabel
        '
        Me.IndataMenu_Cost_Heat_RateLabel.AutoSize = True
        Me.IndataMenu_Cost_Heat_RateLabel.Location = New System.Drawing.Point(145, 60)
        Me.IndataMenu_Cost_Heat_RateLabel.Name = "IndataMenu_Cost_Heat_RateLabel"
        Me.IndataMenu_Cost_Heat_RateLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Heat_RateLabel.TabIndex = 83
        Me.IndataMenu_Cost_Heat_RateLabel.Text = "----------"
        '
        'IndataMenu_Cost_Cool_ConsLabel
        '
        Me.IndataMenu_Cost_Cool_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_Cool_ConsLabel.Location = New System.Drawing.Point(70, 150)
        Me.IndataMenu_Cost_Cool_ConsLabel.Name = "IndataMenu_Cost_Cool_ConsLabel"
        Me.IndataMenu_Cost_Cool_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Cool_ConsLabel.TabIndex = 82
        Me.IndataMenu_Cost_Cool_ConsLabel.Text = "----------"
        '
        'IndataMenu_Cost_El_Int_ConsLabel
        '
        Me.IndataMenu_Cost_El_Int_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_El_Int_ConsLabel.Location = New System.Drawing.Point(70, 120)
        Me.IndataMenu_Cost_El_Int_ConsLabel.Name = "IndataMenu_Cost_El_Int_ConsLabel"
        Me.IndataMenu_Cost_El_Int_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_El_Int_ConsLabel.TabIndex = 81
        Me.IndataMenu_Cost_El_Int_ConsLabel.Text = "----------"
        '
        'IndataMenu_Cost_El_ConsLabel
        '
        Me.IndataMenu_Cost_El_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_El_ConsLabel.Location = New System.Drawing.Point(70, 90)
        Me.IndataMenu_Cost_El_ConsLabel.Name = "IndataMenu_Cost_El_ConsLabel"
        Me.IndataMenu_Cost_El_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_El_ConsLabel.TabIndex = 80
        Me.IndataMenu_Cost_El_ConsLabel.Text = "----------"
        '
        'IndataMenu_Cost_Heat_ConsLabel
        '
        Me.IndataMenu_Cost_Heat_ConsLabel.AutoSize = True
        Me.IndataMenu_Cost_Heat_ConsLabel.Location = New System.Drawing.Point(70, 60)
        Me.IndataMenu_Cost_Heat_ConsLabel.Name = "IndataMenu_Cost_Heat_ConsLabel"
        Me.IndataMenu_Cost_Heat_ConsLabel.Size = New System.Drawing.Size(37, 13)
        Me.IndataMenu_Cost_Heat_ConsLabel.TabIndex = 79
        Me.IndataMenu_Cost_Heat_ConsLabel.Text = "----------"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(143, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 78
        Me.Label11.Text = "Rate [%]"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(66, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 28)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "ConsumptionC"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Chartreuse
        Me.Label9.Location = New System.Drawing.Point(-1, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 19)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "Running cost [kkr/year]"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndataMenu_Cost_Cool_TextBox
        '
        Me.IndataMenu_Cost_Cool_TextBox.Location = New System.Drawing.Point(3, 150)
        Me.IndataMenu_Cost_Cool_TextBox.Name = "IndataMenu_Cost_Cool_TextBox"
        Me.IndataMenu_Cost_Cool_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_Cool_TextBox.TabIndex = 75
        '
        'IndataMenu_Cost_El_Int_TextBox
        '
        Me.IndataMenu_Cost_El_Int_TextBox.Location = New System.Drawing.Point(3, 120)
        Me.IndataMenu_Cost_El_Int_TextBox.Name = "IndataMenu_Cost_El_Int_TextBox"
        Me.IndataMenu_Cost_El_Int_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_El_Int_TextBox.TabIndex = 74
        '
        'IndataMenu_Cost_El_TextBox
        '
        Me.IndataMenu_Cost_El_TextBox.Location = New System.Drawing.Point(3, 90)
        Me.IndataMenu_Cost_El_TextBox.Name = "IndataMenu_Cost_El_TextBox"
        Me.IndataMenu_Cost_El_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_El_TextBox.TabIndex = 73
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Saving"
        '
        'IndataMenu_Cost_Heat_TextBox
        '
        Me.IndataMenu_Cost_Heat_TextBox.Location = New System.Drawing.Point(3, 60)
        Me.IndataMenu_Cost_Heat_TextBox.Name = "IndataMenu_Cost_Heat_TextBox"
        Me.IndataMenu_Cost_Heat_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.IndataMenu_Cost_Heat_TextBox.TabIndex = 71
        '
        'IndataMenu_AuxLabel
        '
        Me.IndataMenu_AuxLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_AuxLabel.Location = New System.Drawing.Point(0, 346)
        Me.IndataMenu_AuxLabel.Name = "IndataMenu_AuxLabel"
        Me.IndataMenu_AuxLabel.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_AuxLabel.TabIndex = 69
        Me.IndataMenu_AuxLabel.Text = "Aux"
        Me.IndataMenu_AuxLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_CoolLabel
        '
        Me.IndataMenu_CoolLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_CoolLabel.Location = New System.Drawing.Point(0, 286)
        Me.IndataMenu_CoolLabel.Name = "IndataMenu_CoolLabel"
        Me.IndataMenu_CoolLabel.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_CoolLabel.TabIndex = 66
        Me.IndataMenu_CoolLabel.Text = "District Cool"
        Me.IndataMenu_CoolLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_ElectricityLabel
        '
        Me.IndataMenu_ElectricityLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_ElectricityLabel.Location = New System.Drawing.Point(0, 226)
        Me.IndataMenu_ElectricityLabel.Name = "IndataMenu_ElectricityLabel"
        Me.IndataMenu_ElectricityLabel.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_ElectricityLabel.TabIndex = 63
        Me.IndataMenu_ElectricityLabel.Text = "Building Electricity"
        Me.IndataMenu_ElectricityLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_HeatLabel
        '
        Me.IndataMenu_HeatLabel.BackColor = System.Drawing.Color.Transparent
        Me.IndataMenu_HeatLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_HeatLabel.Location = New System.Drawing.Point(0, 196)
        Me.IndataMenu_HeatLabel.Name = "IndataMenu_HeatLabel"
        Me.IndataMenu_HeatLabel.Size = New System.Drawing.Size(120, 30)
        Me.IndataMenu_HeatLabel.TabIndex = 58
        Me.IndataMenu_HeatLabel.Text = "Heat"
        Me.IndataMenu_HeatLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IndataMenu_NameTextBox
        '
        Me.IndataMenu_NameTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_NameTextBox.Location = New System.Drawing.Point(85, 36)
        Me.IndataMenu_NameTextBox.Name = "IndataMenu_NameTextBox"
        Me.IndataMenu_NameTextBox.Size = New System.Drawing.Size(820, 20)
        Me.IndataMenu_NameTextBox.TabIndex = 57
        '
        'IndataMenu_NameLabel
        '
        Me.IndataMenu_NameLabel.AutoSize = True
        Me.IndataMenu_NameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_NameLabel.Location = New System.Drawing.Point(39, 39)
        Me.IndataMenu_NameLabel.Name = "IndataMenu_NameLabel"
        Me.IndataMenu_NameLabel.Size = New System.Drawing.Size(35, 13)
        Me.IndataMenu_NameLabel.TabIndex = 56
        Me.IndataMenu_NameLabel.Text = "Name"
        '
        'IndataMenu_Label
        '
        Me.IndataMenu_Label.AutoSize = True
        Me.IndataMenu_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.IndataMenu_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndataMenu_Label.Location = New System.Drawing.Point(31, 14)
        Me.IndataMenu_Label.Name = "IndataMenu_Label"
        Me.IndataMenu_Label.Size = New System.Drawing.Size(105, 20)
        Me.IndataMenu_Label.TabIndex = 55
        Me.IndataMenu_Label.Text = "Data for ....."
        '
        'IndataMenu_CancelButton
        '
        Me.IndataMenu_CancelButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_CancelButton.Location = New System.Drawing.Point(881, 380)
        Me.IndataMenu_CancelButton.Name = "IndataMenu_CancelButton"
        Me.IndataMenu_CancelButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_CancelButton.TabIndex = 19
        Me.IndataMenu_CancelButton.Text = "Cancel"
        Me.IndataMenu_CancelButton.UseVisualStyleBackColor = True
        '
        'IndataMenu_OkButton
        '
        Me.IndataMenu_OkButton.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IndataMenu_OkButton.Location = New System.Drawing.Point(775, 380)
        Me.IndataMenu_OkButton.Name = "IndataMenu_OkButton"
        Me.IndataMenu_OkButton.Size = New System.Drawing.Size(100, 20)
        Me.IndataMenu_OkButton.TabIndex = 18
        Me.IndataMenu_OkButton.Text = "Ok"
        Me.IndataMenu_OkButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Location = New System.Drawing.Point(126, 191)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 23)
        Me.Panel1.TabIndex = 125
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Location = New System.Drawing.Point(126, 220)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(844, 23)
        Me.Panel2.TabIndex = 126
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3.Location = New System.Drawing.Point(126, 249)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(844, 23)
        Me.Panel3.TabIndex = 127
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel4.Location = New System.Drawing.Point(126, 278)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(844, 23)
        Me.Panel4.TabIndex = 128
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel5.Location = New System.Drawing.Point(126, 308)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(844, 23)
        Me.Panel5.TabIndex = 128
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel6.Location = New System.Drawing.Point(126, 340)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(844, 23)
        Me.Panel6.TabIndex = 128
        '
        'Label31
        '
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(137, 107)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(410, 22)
        Me.Label31.TabIndex = 103
        Me.Label31.Text = "ENERGY"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(550, 110)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(400, 22)
        Me.Label30.TabIndex = 103
        Me.Label30.Text = "COSTS"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasurEdit_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 415)
        Me.Controls.Add(Me.IndataMenu_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MeasurEdit_Form"
        Me.Text = "Edit Measures"
        Me.IndataMenu_Panel.ResumeLayout(False)
        Me.IndataMenu_Panel.PerformLayout()
        Me.EnergyPanel.ResumeLayout(False)
        Me.EnergyPanel.PerformLayout()
        Me.CostPanel.ResumeLayout(False)
        Me.CostPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
