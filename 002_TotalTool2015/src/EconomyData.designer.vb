Partial Class EconomyData
    Inherits System.Windows.Forms.Form

    'VIKTIGT: Följande procedur krävs av Windows Formulärdesigner
    'Du kan ändra den med hjälp av Windows Formulärdesigner.  
    'Använd inte kodredigeraren för att ändra den.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Price_Water_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.General_settings_Label = New System.Windows.Forms.Label()
        Me.Price_Label = New System.Windows.Forms.Label()
        Me.Price_Cool_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_Cool_Label = New System.Windows.Forms.Label()
        Me.Price_El_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_El_Label = New System.Windows.Forms.Label()
        Me.Price_Heat_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_Heat_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Renta_increase_Sort_Label = New System.Windows.Forms.Label()
        Me.Rental_increase_TextBox = New System.Windows.Forms.TextBox()
        Me.Renta_increase_Label = New System.Windows.Forms.Label()
        Me.Type_Of_Indata_Recalculate_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Type_Of_input_Label = New System.Windows.Forms.Label()
        Me.Type_Of_Indata_RadioButton_1 = New System.Windows.Forms.RadioButton()
        Me.Type_Of_Indata_RadioButton_2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.General_InfaltionRate_TextBox = New System.Windows.Forms.TextBox()
        Me.General_InfaltionRate_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_Sort_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_TextBox = New System.Windows.Forms.TextBox()
        Me.General_DemandRent_Label = New System.Windows.Forms.Label()
        Me.General_Rent_Sort_Label = New System.Windows.Forms.Label()
        Me.General_Rent_TextBox = New System.Windows.Forms.TextBox()
        Me.General_Rent_Label = New System.Windows.Forms.Label()
        Me.General_Period_Sort_Label = New System.Windows.Forms.Label()
        Me.General_Period_TextBox = New System.Windows.Forms.TextBox()
        Me.General_Period_Label = New System.Windows.Forms.Label()
        Me.General_Cancel = New System.Windows.Forms.Button()
        Me.General__Ok = New System.Windows.Forms.Button()
        Me.PropertyValue_SelectMethod_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_SelectMethod_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Net_Capitalization_Factor__TextBox = New System.Windows.Forms.TextBox()
        Me.Net_Capitalization_Factor_Label = New System.Windows.Forms.Label()
        Me.Required_rate_of_return_TextBox = New System.Windows.Forms.TextBox()
        Me.Required_rate_of_return_Label = New System.Windows.Forms.Label()
        Me.GrowingCoef_TextBox = New System.Windows.Forms.TextBox()
        Me.GrowingCoef_Label = New System.Windows.Forms.Label()
        Me.Multiplikator_E_Value_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Label = New System.Windows.Forms.Label()
        Me.Multiplikator_Value_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Label = New System.Windows.Forms.Label()
        Me.Multiplikator_SavingValue_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingValue_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_SavingLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PowerPrice_Water_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PowerPrice_Cool_1_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_El_1_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Heat_1_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_WaterLimit_12_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_CoolLimit_12_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_ElLimit_12_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_HeatLimit_12_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_1_Label = New System.Windows.Forms.Label()
        Me.PowerPrice_Limit_12_Label = New System.Windows.Forms.Label()
        Me.PowerPrice_Limit_23_Label = New System.Windows.Forms.Label()
        Me.PowerPrice_WaterLimit_23_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_2_Label = New System.Windows.Forms.Label()
        Me.PowerPrice_CoolLimit_23_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_ElLimit_23_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_HeatLimit_23_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Water_2_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Cool_2_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_El_2_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Heat_2_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_3_Label = New System.Windows.Forms.Label()
        Me.PowerPrice_Water_3_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Cool_3_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_El_3_TextBox = New System.Windows.Forms.TextBox()
        Me.PowerPrice_Heat_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PowerpriceSystem_5_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PowerpriceSystem_4_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PowerpriceSystem_3_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PowerpriceSystem_2_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PowerpriceSystem_1_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GrowingCoef_Label_2 = New System.Windows.Forms.Label()
        Me.Required_rate_of_return_Label_2 = New System.Windows.Forms.Label()
        Me.Net_Capitalization_Factor_Label_2 = New System.Windows.Forms.Label()
        Me.Rental_increase_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Rental_increase_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Rental_increase_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Rental_increase_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.Rental_increase = New System.Windows.Forms.Label()
        Me.Rental_increase_Cost_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Price_Water_Sort_Label
        '
        Me.Price_Water_Sort_Label.Location = New System.Drawing.Point(219, 299)
        Me.Price_Water_Sort_Label.Name = "Price_Water_Sort_Label"
        Me.Price_Water_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Water_Sort_Label.TabIndex = 95
        Me.Price_Water_Sort_Label.Text = "Price_Water_Sort_Label"
        '
        'Price_Water_TextBox
        '
        Me.Price_Water_TextBox.Location = New System.Drawing.Point(123, 299)
        Me.Price_Water_TextBox.Name = "Price_Water_TextBox"
        Me.Price_Water_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Price_Water_TextBox.TabIndex = 94
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(25, 299)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 20)
        Me.Label8.TabIndex = 93
        Me.Label8.Text = "Water"
        '
        'General_settings_Label
        '
        Me.General_settings_Label.AutoSize = True
        Me.General_settings_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.General_settings_Label.Location = New System.Drawing.Point(16, 9)
        Me.General_settings_Label.Name = "General_settings_Label"
        Me.General_settings_Label.Size = New System.Drawing.Size(119, 20)
        Me.General_settings_Label.TabIndex = 92
        Me.General_settings_Label.Text = "Economi data"
        '
        'Price_Label
        '
        Me.Price_Label.Location = New System.Drawing.Point(120, 164)
        Me.Price_Label.Name = "Price_Label"
        Me.Price_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Label.TabIndex = 90
        Me.Price_Label.Text = "Energy Price"
        '
        'Price_Cool_Sort_Label
        '
        Me.Price_Cool_Sort_Label.Location = New System.Drawing.Point(219, 273)
        Me.Price_Cool_Sort_Label.Name = "Price_Cool_Sort_Label"
        Me.Price_Cool_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Cool_Sort_Label.TabIndex = 89
        Me.Price_Cool_Sort_Label.Text = "Price_Cool_Sort_Label"
        '
        'Price_Cool_TextBox
        '
        Me.Price_Cool_TextBox.Location = New System.Drawing.Point(123, 273)
        Me.Price_Cool_TextBox.Name = "Price_Cool_TextBox"
        Me.Price_Cool_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Price_Cool_TextBox.TabIndex = 88
        '
        'Price_Cool_Label
        '
        Me.Price_Cool_Label.Location = New System.Drawing.Point(23, 273)
        Me.Price_Cool_Label.Name = "Price_Cool_Label"
        Me.Price_Cool_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Cool_Label.TabIndex = 87
        Me.Price_Cool_Label.Text = "Cool"
        '
        'Price_El_Sort_Label
        '
        Me.Price_El_Sort_Label.Location = New System.Drawing.Point(219, 248)
        Me.Price_El_Sort_Label.Name = "Price_El_Sort_Label"
        Me.Price_El_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_El_Sort_Label.TabIndex = 86
        Me.Price_El_Sort_Label.Text = "Price_El_Sort_Label"
        '
        'Price_El_TextBox
        '
        Me.Price_El_TextBox.Location = New System.Drawing.Point(123, 248)
        Me.Price_El_TextBox.Name = "Price_El_TextBox"
        Me.Price_El_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Price_El_TextBox.TabIndex = 85
        '
        'Price_El_Label
        '
        Me.Price_El_Label.Location = New System.Drawing.Point(23, 248)
        Me.Price_El_Label.Name = "Price_El_Label"
        Me.Price_El_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_El_Label.TabIndex = 84
        Me.Price_El_Label.Text = "Electic"
        '
        'Price_Heat_Sort_Label
        '
        Me.Price_Heat_Sort_Label.Location = New System.Drawing.Point(219, 223)
        Me.Price_Heat_Sort_Label.Name = "Price_Heat_Sort_Label"
        Me.Price_Heat_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Heat_Sort_Label.TabIndex = 83
        Me.Price_Heat_Sort_Label.Text = "Price_Heat_Sort_Label"
        '
        'Price_Heat_TextBox
        '
        Me.Price_Heat_TextBox.Location = New System.Drawing.Point(123, 223)
        Me.Price_Heat_TextBox.Name = "Price_Heat_TextBox"
        Me.Price_Heat_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Price_Heat_TextBox.TabIndex = 82
        '
        'Price_Heat_Label
        '
        Me.Price_Heat_Label.Location = New System.Drawing.Point(23, 223)
        Me.Price_Heat_Label.Name = "Price_Heat_Label"
        Me.Price_Heat_Label.Size = New System.Drawing.Size(125, 20)
        Me.Price_Heat_Label.TabIndex = 81
        Me.Price_Heat_Label.Text = "Heat"
        '
        'General_DemandRent_CheckBox
        '
        Me.General_DemandRent_CheckBox.AutoSize = True
        Me.General_DemandRent_CheckBox.Location = New System.Drawing.Point(212, 132)
        Me.General_DemandRent_CheckBox.Name = "General_DemandRent_CheckBox"
        Me.General_DemandRent_CheckBox.Size = New System.Drawing.Size(119, 17)
        Me.General_DemandRent_CheckBox.TabIndex = 80
        Me.General_DemandRent_CheckBox.Text = "Same as Calcyl rent"
        Me.General_DemandRent_CheckBox.UseVisualStyleBackColor = True
        Me.General_DemandRent_CheckBox.Visible = False
        '
        'Renta_increase_Sort_Label
        '
        Me.Renta_increase_Sort_Label.Location = New System.Drawing.Point(583, 119)
        Me.Renta_increase_Sort_Label.Name = "Renta_increase_Sort_Label"
        Me.Renta_increase_Sort_Label.Size = New System.Drawing.Size(20, 20)
        Me.Renta_increase_Sort_Label.TabIndex = 79
        Me.Renta_increase_Sort_Label.Text = "%"
        Me.Renta_increase_Sort_Label.Visible = False
        '
        'Rental_increase_TextBox
        '
        Me.Rental_increase_TextBox.Location = New System.Drawing.Point(502, 97)
        Me.Rental_increase_TextBox.Name = "Rental_increase_TextBox"
        Me.Rental_increase_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Rental_increase_TextBox.TabIndex = 78
        Me.Rental_increase_TextBox.Visible = False
        '
        'Renta_increase_Label
        '
        Me.Renta_increase_Label.Location = New System.Drawing.Point(337, 97)
        Me.Renta_increase_Label.Name = "Renta_increase_Label"
        Me.Renta_increase_Label.Size = New System.Drawing.Size(159, 36)
        Me.Renta_increase_Label.TabIndex = 77
        Me.Renta_increase_Label.Text = "Rental increase"
        Me.Renta_increase_Label.Visible = False
        '
        'Type_Of_Indata_Recalculate_CheckBox
        '
        Me.Type_Of_Indata_Recalculate_CheckBox.AutoSize = True
        Me.Type_Of_Indata_Recalculate_CheckBox.Checked = True
        Me.Type_Of_Indata_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Type_Of_Indata_Recalculate_CheckBox.Location = New System.Drawing.Point(755, 628)
        Me.Type_Of_Indata_Recalculate_CheckBox.Name = "Type_Of_Indata_Recalculate_CheckBox"
        Me.Type_Of_Indata_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Type_Of_Indata_Recalculate_CheckBox.TabIndex = 76
        Me.Type_Of_Indata_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Type_Of_Indata_Recalculate_CheckBox.UseVisualStyleBackColor = True
        Me.Type_Of_Indata_Recalculate_CheckBox.Visible = False
        '
        'Type_Of_input_Label
        '
        Me.Type_Of_input_Label.Location = New System.Drawing.Point(38, 639)
        Me.Type_Of_input_Label.Name = "Type_Of_input_Label"
        Me.Type_Of_input_Label.Size = New System.Drawing.Size(191, 17)
        Me.Type_Of_input_Label.TabIndex = 75
        Me.Type_Of_input_Label.Text = "Type of input for savings"
        '
        'Type_Of_Indata_RadioButton_1
        '
        Me.Type_Of_Indata_RadioButton_1.AutoSize = True
        Me.Type_Of_Indata_RadioButton_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Type_Of_Indata_RadioButton_1.Location = New System.Drawing.Point(212, 639)
        Me.Type_Of_Indata_RadioButton_1.Name = "Type_Of_Indata_RadioButton_1"
        Me.Type_Of_Indata_RadioButton_1.Size = New System.Drawing.Size(131, 17)
        Me.Type_Of_Indata_RadioButton_1.TabIndex = 74
        Me.Type_Of_Indata_RadioButton_1.TabStop = True
        Me.Type_Of_Indata_RadioButton_1.Text = "Energy per year [kWh]"
        Me.Type_Of_Indata_RadioButton_1.UseVisualStyleBackColor = True
        '
        'Type_Of_Indata_RadioButton_2
        '
        Me.Type_Of_Indata_RadioButton_2.AutoSize = True
        Me.Type_Of_Indata_RadioButton_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Type_Of_Indata_RadioButton_2.Location = New System.Drawing.Point(383, 637)
        Me.Type_Of_Indata_RadioButton_2.Name = "Type_Of_Indata_RadioButton_2"
        Me.Type_Of_Indata_RadioButton_2.Size = New System.Drawing.Size(105, 17)
        Me.Type_Of_Indata_RadioButton_2.TabIndex = 73
        Me.Type_Of_Indata_RadioButton_2.TabStop = True
        Me.Type_Of_Indata_RadioButton_2.Text = "Cost per year [kr]"
        Me.Type_Of_Indata_RadioButton_2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(583, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "%"
        '
        'General_InfaltionRate_TextBox
        '
        Me.General_InfaltionRate_TextBox.Location = New System.Drawing.Point(502, 57)
        Me.General_InfaltionRate_TextBox.Name = "General_InfaltionRate_TextBox"
        Me.General_InfaltionRate_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.General_InfaltionRate_TextBox.TabIndex = 71
        '
        'General_InfaltionRate_Label
        '
        Me.General_InfaltionRate_Label.Location = New System.Drawing.Point(337, 60)
        Me.General_InfaltionRate_Label.Name = "General_InfaltionRate_Label"
        Me.General_InfaltionRate_Label.Size = New System.Drawing.Size(159, 38)
        Me.General_InfaltionRate_Label.TabIndex = 70
        Me.General_InfaltionRate_Label.Text = "Inflation"
        '
        'General_DemandRent_Sort_Label
        '
        Me.General_DemandRent_Sort_Label.Location = New System.Drawing.Point(836, 119)
        Me.General_DemandRent_Sort_Label.Name = "General_DemandRent_Sort_Label"
        Me.General_DemandRent_Sort_Label.Size = New System.Drawing.Size(20, 20)
        Me.General_DemandRent_Sort_Label.TabIndex = 69
        Me.General_DemandRent_Sort_Label.Text = "%"
        Me.General_DemandRent_Sort_Label.Visible = False
        '
        'General_DemandRent_TextBox
        '
        Me.General_DemandRent_TextBox.Location = New System.Drawing.Point(755, 115)
        Me.General_DemandRent_TextBox.Name = "General_DemandRent_TextBox"
        Me.General_DemandRent_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.General_DemandRent_TextBox.TabIndex = 68
        Me.General_DemandRent_TextBox.Visible = False
        '
        'General_DemandRent_Label
        '
        Me.General_DemandRent_Label.Location = New System.Drawing.Point(17, 127)
        Me.General_DemandRent_Label.Name = "General_DemandRent_Label"
        Me.General_DemandRent_Label.Size = New System.Drawing.Size(125, 20)
        Me.General_DemandRent_Label.TabIndex = 67
        Me.General_DemandRent_Label.Text = "Demand rent"
        Me.General_DemandRent_Label.Visible = False
        '
        'General_Rent_Sort_Label
        '
        Me.General_Rent_Sort_Label.Location = New System.Drawing.Point(286, 57)
        Me.General_Rent_Sort_Label.Name = "General_Rent_Sort_Label"
        Me.General_Rent_Sort_Label.Size = New System.Drawing.Size(40, 20)
        Me.General_Rent_Sort_Label.TabIndex = 66
        Me.General_Rent_Sort_Label.Text = "%"
        '
        'General_Rent_TextBox
        '
        Me.General_Rent_TextBox.Location = New System.Drawing.Point(205, 57)
        Me.General_Rent_TextBox.Name = "General_Rent_TextBox"
        Me.General_Rent_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.General_Rent_TextBox.TabIndex = 65
        '
        'General_Rent_Label
        '
        Me.General_Rent_Label.Location = New System.Drawing.Point(22, 60)
        Me.General_Rent_Label.Name = "General_Rent_Label"
        Me.General_Rent_Label.Size = New System.Drawing.Size(186, 34)
        Me.General_Rent_Label.TabIndex = 64
        Me.General_Rent_Label.Text = "Calcyl rent"
        '
        'General_Period_Sort_Label
        '
        Me.General_Period_Sort_Label.Location = New System.Drawing.Point(286, 98)
        Me.General_Period_Sort_Label.Name = "General_Period_Sort_Label"
        Me.General_Period_Sort_Label.Size = New System.Drawing.Size(40, 20)
        Me.General_Period_Sort_Label.TabIndex = 63
        Me.General_Period_Sort_Label.Text = "year"
        '
        'General_Period_TextBox
        '
        Me.General_Period_TextBox.Location = New System.Drawing.Point(205, 96)
        Me.General_Period_TextBox.Name = "General_Period_TextBox"
        Me.General_Period_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.General_Period_TextBox.TabIndex = 62
        '
        'General_Period_Label
        '
        Me.General_Period_Label.Location = New System.Drawing.Point(23, 97)
        Me.General_Period_Label.Name = "General_Period_Label"
        Me.General_Period_Label.Size = New System.Drawing.Size(183, 40)
        Me.General_Period_Label.TabIndex = 61
        Me.General_Period_Label.Text = "Calcyl period"
        '
        'General_Cancel
        '
        Me.General_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.General_Cancel.Location = New System.Drawing.Point(802, 487)
        Me.General_Cancel.Name = "General_Cancel"
        Me.General_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.General_Cancel.TabIndex = 60
        Me.General_Cancel.Text = "Cancel"
        Me.General_Cancel.UseVisualStyleBackColor = True
        '
        'General__Ok
        '
        Me.General__Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.General__Ok.Location = New System.Drawing.Point(707, 487)
        Me.General__Ok.Name = "General__Ok"
        Me.General__Ok.Size = New System.Drawing.Size(77, 23)
        Me.General__Ok.TabIndex = 59
        Me.General__Ok.Text = "Ok"
        Me.General__Ok.UseVisualStyleBackColor = True
        '
        'PropertyValue_SelectMethod_Label
        '
        Me.PropertyValue_SelectMethod_Label.AutoSize = True
        Me.PropertyValue_SelectMethod_Label.Location = New System.Drawing.Point(26, 411)
        Me.PropertyValue_SelectMethod_Label.Name = "PropertyValue_SelectMethod_Label"
        Me.PropertyValue_SelectMethod_Label.Size = New System.Drawing.Size(163, 13)
        Me.PropertyValue_SelectMethod_Label.TabIndex = 111
        Me.PropertyValue_SelectMethod_Label.Text = "Property value estimation method"
        '
        'PropertyValue_SelectMethod_ComboBox
        '
        Me.PropertyValue_SelectMethod_ComboBox.FormattingEnabled = True
        Me.PropertyValue_SelectMethod_ComboBox.Location = New System.Drawing.Point(25, 424)
        Me.PropertyValue_SelectMethod_ComboBox.Name = "PropertyValue_SelectMethod_ComboBox"
        Me.PropertyValue_SelectMethod_ComboBox.Size = New System.Drawing.Size(255, 21)
        Me.PropertyValue_SelectMethod_ComboBox.TabIndex = 110
        '
        'Net_Capitalization_Factor__TextBox
        '
        Me.Net_Capitalization_Factor__TextBox.Location = New System.Drawing.Point(183, 513)
        Me.Net_Capitalization_Factor__TextBox.Name = "Net_Capitalization_Factor__TextBox"
        Me.Net_Capitalization_Factor__TextBox.Size = New System.Drawing.Size(97, 20)
        Me.Net_Capitalization_Factor__TextBox.TabIndex = 106
        '
        'Net_Capitalization_Factor_Label
        '
        Me.Net_Capitalization_Factor_Label.AutoSize = True
        Me.Net_Capitalization_Factor_Label.Location = New System.Drawing.Point(32, 516)
        Me.Net_Capitalization_Factor_Label.Name = "Net_Capitalization_Factor_Label"
        Me.Net_Capitalization_Factor_Label.Size = New System.Drawing.Size(118, 13)
        Me.Net_Capitalization_Factor_Label.TabIndex = 105
        Me.Net_Capitalization_Factor_Label.Text = "Net capitalization factor"
        '
        'Required_rate_of_return_TextBox
        '
        Me.Required_rate_of_return_TextBox.Location = New System.Drawing.Point(183, 484)
        Me.Required_rate_of_return_TextBox.Name = "Required_rate_of_return_TextBox"
        Me.Required_rate_of_return_TextBox.Size = New System.Drawing.Size(97, 20)
        Me.Required_rate_of_return_TextBox.TabIndex = 104
        Me.Required_rate_of_return_TextBox.Visible = False
        '
        'Required_rate_of_return_Label
        '
        Me.Required_rate_of_return_Label.AutoSize = True
        Me.Required_rate_of_return_Label.Location = New System.Drawing.Point(32, 487)
        Me.Required_rate_of_return_Label.Name = "Required_rate_of_return_Label"
        Me.Required_rate_of_return_Label.Size = New System.Drawing.Size(113, 13)
        Me.Required_rate_of_return_Label.TabIndex = 103
        Me.Required_rate_of_return_Label.Text = "Required rate of return"
        Me.Required_rate_of_return_Label.Visible = False
        '
        'GrowingCoef_TextBox
        '
        Me.GrowingCoef_TextBox.Location = New System.Drawing.Point(183, 456)
        Me.GrowingCoef_TextBox.Name = "GrowingCoef_TextBox"
        Me.GrowingCoef_TextBox.Size = New System.Drawing.Size(97, 20)
        Me.GrowingCoef_TextBox.TabIndex = 102
        '
        'GrowingCoef_Label
        '
        Me.GrowingCoef_Label.AutoSize = True
        Me.GrowingCoef_Label.Location = New System.Drawing.Point(32, 459)
        Me.GrowingCoef_Label.Name = "GrowingCoef_Label"
        Me.GrowingCoef_Label.Size = New System.Drawing.Size(123, 13)
        Me.GrowingCoef_Label.TabIndex = 101
        Me.GrowingCoef_Label.Text = "GrowingCoef (Cash flow)"
        '
        'Multiplikator_E_Value_0
        '
        Me.Multiplikator_E_Value_0.AutoSize = True
        Me.Multiplikator_E_Value_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_0.Location = New System.Drawing.Point(25, 118)
        Me.Multiplikator_E_Value_0.Name = "Multiplikator_E_Value_0"
        Me.Multiplikator_E_Value_0.Size = New System.Drawing.Size(42, 17)
        Me.Multiplikator_E_Value_0.TabIndex = 121
        Me.Multiplikator_E_Value_0.TabStop = True
        Me.Multiplikator_E_Value_0.Text = "Wh"
        Me.Multiplikator_E_Value_0.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_8
        '
        Me.Multiplikator_E_Value_8.AutoSize = True
        Me.Multiplikator_E_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_8.Location = New System.Drawing.Point(25, 256)
        Me.Multiplikator_E_Value_8.Name = "Multiplikator_E_Value_8"
        Me.Multiplikator_E_Value_8.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_8.TabIndex = 120
        Me.Multiplikator_E_Value_8.TabStop = True
        Me.Multiplikator_E_Value_8.Text = "MWh/m²"
        Me.Multiplikator_E_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_7
        '
        Me.Multiplikator_E_Value_7.AutoSize = True
        Me.Multiplikator_E_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_7.Location = New System.Drawing.Point(25, 210)
        Me.Multiplikator_E_Value_7.Name = "Multiplikator_E_Value_7"
        Me.Multiplikator_E_Value_7.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_7.TabIndex = 119
        Me.Multiplikator_E_Value_7.TabStop = True
        Me.Multiplikator_E_Value_7.Text = "MWh"
        Me.Multiplikator_E_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_6
        '
        Me.Multiplikator_E_Value_6.AutoSize = True
        Me.Multiplikator_E_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_6.Location = New System.Drawing.Point(25, 233)
        Me.Multiplikator_E_Value_6.Name = "Multiplikator_E_Value_6"
        Me.Multiplikator_E_Value_6.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_6.TabIndex = 118
        Me.Multiplikator_E_Value_6.TabStop = True
        Me.Multiplikator_E_Value_6.Text = "MWh/m²"
        Me.Multiplikator_E_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_5
        '
        Me.Multiplikator_E_Value_5.AutoSize = True
        Me.Multiplikator_E_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_5.Location = New System.Drawing.Point(25, 187)
        Me.Multiplikator_E_Value_5.Name = "Multiplikator_E_Value_5"
        Me.Multiplikator_E_Value_5.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_5.TabIndex = 117
        Me.Multiplikator_E_Value_5.TabStop = True
        Me.Multiplikator_E_Value_5.Text = "MWh"
        Me.Multiplikator_E_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_4
        '
        Me.Multiplikator_E_Value_4.AutoSize = True
        Me.Multiplikator_E_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_4.Location = New System.Drawing.Point(25, 164)
        Me.Multiplikator_E_Value_4.Name = "Multiplikator_E_Value_4"
        Me.Multiplikator_E_Value_4.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_4.TabIndex = 116
        Me.Multiplikator_E_Value_4.TabStop = True
        Me.Multiplikator_E_Value_4.Text = "MWh/m²"
        Me.Multiplikator_E_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_3
        '
        Me.Multiplikator_E_Value_3.AutoSize = True
        Me.Multiplikator_E_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_3.Location = New System.Drawing.Point(25, 141)
        Me.Multiplikator_E_Value_3.Name = "Multiplikator_E_Value_3"
        Me.Multiplikator_E_Value_3.Size = New System.Drawing.Size(64, 17)
        Me.Multiplikator_E_Value_3.TabIndex = 115
        Me.Multiplikator_E_Value_3.TabStop = True
        Me.Multiplikator_E_Value_3.Text = "kWh/m²"
        Me.Multiplikator_E_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_2
        '
        Me.Multiplikator_E_Value_2.AutoSize = True
        Me.Multiplikator_E_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_2.Location = New System.Drawing.Point(25, 95)
        Me.Multiplikator_E_Value_2.Name = "Multiplikator_E_Value_2"
        Me.Multiplikator_E_Value_2.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_2.TabIndex = 114
        Me.Multiplikator_E_Value_2.TabStop = True
        Me.Multiplikator_E_Value_2.Text = "MWh"
        Me.Multiplikator_E_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_1
        '
        Me.Multiplikator_E_Value_1.AutoSize = True
        Me.Multiplikator_E_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_1.Location = New System.Drawing.Point(25, 72)
        Me.Multiplikator_E_Value_1.Name = "Multiplikator_E_Value_1"
        Me.Multiplikator_E_Value_1.Size = New System.Drawing.Size(48, 17)
        Me.Multiplikator_E_Value_1.TabIndex = 113
        Me.Multiplikator_E_Value_1.TabStop = True
        Me.Multiplikator_E_Value_1.Text = "kWh"
        Me.Multiplikator_E_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Label
        '
        Me.Multiplikator_E_Label.Location = New System.Drawing.Point(20, 25)
        Me.Multiplikator_E_Label.Name = "Multiplikator_E_Label"
        Me.Multiplikator_E_Label.Size = New System.Drawing.Size(69, 37)
        Me.Multiplikator_E_Label.TabIndex = 112
        Me.Multiplikator_E_Label.Text = "Energy sort"
        '
        'Multiplikator_Value_5
        '
        Me.Multiplikator_Value_5.AutoSize = True
        Me.Multiplikator_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_5.Location = New System.Drawing.Point(21, 190)
        Me.Multiplikator_Value_5.Name = "Multiplikator_Value_5"
        Me.Multiplikator_Value_5.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_5.TabIndex = 131
        Me.Multiplikator_Value_5.TabStop = True
        Me.Multiplikator_Value_5.Text = "Mkr"
        Me.Multiplikator_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_8
        '
        Me.Multiplikator_Value_8.AutoSize = True
        Me.Multiplikator_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_8.Location = New System.Drawing.Point(23, 259)
        Me.Multiplikator_Value_8.Name = "Multiplikator_Value_8"
        Me.Multiplikator_Value_8.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_8.TabIndex = 130
        Me.Multiplikator_Value_8.TabStop = True
        Me.Multiplikator_Value_8.Text = "Mkr/m²"
        Me.Multiplikator_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_7
        '
        Me.Multiplikator_Value_7.AutoSize = True
        Me.Multiplikator_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_7.Location = New System.Drawing.Point(23, 213)
        Me.Multiplikator_Value_7.Name = "Multiplikator_Value_7"
        Me.Multiplikator_Value_7.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_7.TabIndex = 129
        Me.Multiplikator_Value_7.TabStop = True
        Me.Multiplikator_Value_7.Text = "Mkr"
        Me.Multiplikator_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_6
        '
        Me.Multiplikator_Value_6.AutoSize = True
        Me.Multiplikator_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_6.Location = New System.Drawing.Point(23, 236)
        Me.Multiplikator_Value_6.Name = "Multiplikator_Value_6"
        Me.Multiplikator_Value_6.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_6.TabIndex = 128
        Me.Multiplikator_Value_6.TabStop = True
        Me.Multiplikator_Value_6.Text = "Mkr/m²"
        Me.Multiplikator_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_4
        '
        Me.Multiplikator_Value_4.AutoSize = True
        Me.Multiplikator_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_4.Location = New System.Drawing.Point(23, 167)
        Me.Multiplikator_Value_4.Name = "Multiplikator_Value_4"
        Me.Multiplikator_Value_4.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_4.TabIndex = 127
        Me.Multiplikator_Value_4.TabStop = True
        Me.Multiplikator_Value_4.Text = "Mkr/m²"
        Me.Multiplikator_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_3
        '
        Me.Multiplikator_Value_3.AutoSize = True
        Me.Multiplikator_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_3.Location = New System.Drawing.Point(21, 144)
        Me.Multiplikator_Value_3.Name = "Multiplikator_Value_3"
        Me.Multiplikator_Value_3.Size = New System.Drawing.Size(56, 17)
        Me.Multiplikator_Value_3.TabIndex = 126
        Me.Multiplikator_Value_3.TabStop = True
        Me.Multiplikator_Value_3.Text = "kkr/m²"
        Me.Multiplikator_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_2
        '
        Me.Multiplikator_Value_2.AutoSize = True
        Me.Multiplikator_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_2.Location = New System.Drawing.Point(23, 121)
        Me.Multiplikator_Value_2.Name = "Multiplikator_Value_2"
        Me.Multiplikator_Value_2.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_2.TabIndex = 125
        Me.Multiplikator_Value_2.TabStop = True
        Me.Multiplikator_Value_2.Text = "Mkr"
        Me.Multiplikator_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_1
        '
        Me.Multiplikator_Value_1.AutoSize = True
        Me.Multiplikator_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_1.Location = New System.Drawing.Point(23, 98)
        Me.Multiplikator_Value_1.Name = "Multiplikator_Value_1"
        Me.Multiplikator_Value_1.Size = New System.Drawing.Size(40, 17)
        Me.Multiplikator_Value_1.TabIndex = 124
        Me.Multiplikator_Value_1.TabStop = True
        Me.Multiplikator_Value_1.Text = "kkr"
        Me.Multiplikator_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_0
        '
        Me.Multiplikator_Value_0.AutoSize = True
        Me.Multiplikator_Value_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_0.Location = New System.Drawing.Point(23, 75)
        Me.Multiplikator_Value_0.Name = "Multiplikator_Value_0"
        Me.Multiplikator_Value_0.Size = New System.Drawing.Size(34, 17)
        Me.Multiplikator_Value_0.TabIndex = 123
        Me.Multiplikator_Value_0.TabStop = True
        Me.Multiplikator_Value_0.Text = "kr"
        Me.Multiplikator_Value_0.UseVisualStyleBackColor = True
        '
        'Multiplikator_Label
        '
        Me.Multiplikator_Label.Location = New System.Drawing.Point(18, 23)
        Me.Multiplikator_Label.Name = "Multiplikator_Label"
        Me.Multiplikator_Label.Size = New System.Drawing.Size(86, 42)
        Me.Multiplikator_Label.TabIndex = 122
        Me.Multiplikator_Label.Text = "Investment currency sort"
        '
        'Multiplikator_SavingValue_5
        '
        Me.Multiplikator_SavingValue_5.AutoSize = True
        Me.Multiplikator_SavingValue_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_5.Location = New System.Drawing.Point(0, 190)
        Me.Multiplikator_SavingValue_5.Name = "Multiplikator_SavingValue_5"
        Me.Multiplikator_SavingValue_5.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_SavingValue_5.TabIndex = 141
        Me.Multiplikator_SavingValue_5.TabStop = True
        Me.Multiplikator_SavingValue_5.Text = "Mkr"
        Me.Multiplikator_SavingValue_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_8
        '
        Me.Multiplikator_SavingValue_8.AutoSize = True
        Me.Multiplikator_SavingValue_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_8.Location = New System.Drawing.Point(0, 259)
        Me.Multiplikator_SavingValue_8.Name = "Multiplikator_SavingValue_8"
        Me.Multiplikator_SavingValue_8.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_SavingValue_8.TabIndex = 140
        Me.Multiplikator_SavingValue_8.TabStop = True
        Me.Multiplikator_SavingValue_8.Text = "Mkr/m²"
        Me.Multiplikator_SavingValue_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_6
        '
        Me.Multiplikator_SavingValue_6.AutoSize = True
        Me.Multiplikator_SavingValue_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_6.Location = New System.Drawing.Point(0, 213)
        Me.Multiplikator_SavingValue_6.Name = "Multiplikator_SavingValue_6"
        Me.Multiplikator_SavingValue_6.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_SavingValue_6.TabIndex = 139
        Me.Multiplikator_SavingValue_6.TabStop = True
        Me.Multiplikator_SavingValue_6.Text = "Mkr"
        Me.Multiplikator_SavingValue_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_7
        '
        Me.Multiplikator_SavingValue_7.AutoSize = True
        Me.Multiplikator_SavingValue_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_7.Location = New System.Drawing.Point(0, 236)
        Me.Multiplikator_SavingValue_7.Name = "Multiplikator_SavingValue_7"
        Me.Multiplikator_SavingValue_7.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_SavingValue_7.TabIndex = 138
        Me.Multiplikator_SavingValue_7.TabStop = True
        Me.Multiplikator_SavingValue_7.Text = "Mkr/m²"
        Me.Multiplikator_SavingValue_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_4
        '
        Me.Multiplikator_SavingValue_4.AutoSize = True
        Me.Multiplikator_SavingValue_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_4.Location = New System.Drawing.Point(0, 167)
        Me.Multiplikator_SavingValue_4.Name = "Multiplikator_SavingValue_4"
        Me.Multiplikator_SavingValue_4.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_SavingValue_4.TabIndex = 137
        Me.Multiplikator_SavingValue_4.TabStop = True
        Me.Multiplikator_SavingValue_4.Text = "Mkr/m²"
        Me.Multiplikator_SavingValue_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_3
        '
        Me.Multiplikator_SavingValue_3.AutoSize = True
        Me.Multiplikator_SavingValue_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_3.Location = New System.Drawing.Point(0, 144)
        Me.Multiplikator_SavingValue_3.Name = "Multiplikator_SavingValue_3"
        Me.Multiplikator_SavingValue_3.Size = New System.Drawing.Size(56, 17)
        Me.Multiplikator_SavingValue_3.TabIndex = 136
        Me.Multiplikator_SavingValue_3.TabStop = True
        Me.Multiplikator_SavingValue_3.Text = "kkr/m²"
        Me.Multiplikator_SavingValue_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_2
        '
        Me.Multiplikator_SavingValue_2.AutoSize = True
        Me.Multiplikator_SavingValue_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_2.Location = New System.Drawing.Point(0, 121)
        Me.Multiplikator_SavingValue_2.Name = "Multiplikator_SavingValue_2"
        Me.Multiplikator_SavingValue_2.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_SavingValue_2.TabIndex = 135
        Me.Multiplikator_SavingValue_2.TabStop = True
        Me.Multiplikator_SavingValue_2.Text = "Mkr"
        Me.Multiplikator_SavingValue_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_1
        '
        Me.Multiplikator_SavingValue_1.AutoSize = True
        Me.Multiplikator_SavingValue_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_1.Location = New System.Drawing.Point(0, 98)
        Me.Multiplikator_SavingValue_1.Name = "Multiplikator_SavingValue_1"
        Me.Multiplikator_SavingValue_1.Size = New System.Drawing.Size(40, 17)
        Me.Multiplikator_SavingValue_1.TabIndex = 134
        Me.Multiplikator_SavingValue_1.TabStop = True
        Me.Multiplikator_SavingValue_1.Text = "kkr"
        Me.Multiplikator_SavingValue_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingValue_0
        '
        Me.Multiplikator_SavingValue_0.AutoSize = True
        Me.Multiplikator_SavingValue_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_SavingValue_0.Location = New System.Drawing.Point(0, 75)
        Me.Multiplikator_SavingValue_0.Name = "Multiplikator_SavingValue_0"
        Me.Multiplikator_SavingValue_0.Size = New System.Drawing.Size(34, 17)
        Me.Multiplikator_SavingValue_0.TabIndex = 133
        Me.Multiplikator_SavingValue_0.TabStop = True
        Me.Multiplikator_SavingValue_0.Text = "kr"
        Me.Multiplikator_SavingValue_0.UseVisualStyleBackColor = True
        '
        'Multiplikator_SavingLabel
        '
        Me.Multiplikator_SavingLabel.Location = New System.Drawing.Point(9, 20)
        Me.Multiplikator_SavingLabel.Name = "Multiplikator_SavingLabel"
        Me.Multiplikator_SavingLabel.Size = New System.Drawing.Size(75, 42)
        Me.Multiplikator_SavingLabel.TabIndex = 132
        Me.Multiplikator_SavingLabel.Text = "Saving currency sort"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Label)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_1)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_2)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_3)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_4)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_5)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_6)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_7)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_8)
        Me.Panel1.Controls.Add(Me.Multiplikator_E_Value_0)
        Me.Panel1.Location = New System.Drawing.Point(1136, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(126, 313)
        Me.Panel1.TabIndex = 142
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_5)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_8)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_7)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_6)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_4)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_3)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_2)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_1)
        Me.Panel2.Controls.Add(Me.Multiplikator_Value_0)
        Me.Panel2.Controls.Add(Me.Multiplikator_Label)
        Me.Panel2.Location = New System.Drawing.Point(1268, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(117, 314)
        Me.Panel2.TabIndex = 143
        Me.Panel2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_5)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_8)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_6)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_7)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingLabel)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_4)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_3)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_2)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_1)
        Me.Panel3.Controls.Add(Me.Multiplikator_SavingValue_0)
        Me.Panel3.Location = New System.Drawing.Point(1391, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(106, 317)
        Me.Panel3.TabIndex = 144
        Me.Panel3.Visible = False
        '
        'PowerPrice_Water_1_TextBox
        '
        Me.PowerPrice_Water_1_TextBox.Location = New System.Drawing.Point(485, 299)
        Me.PowerPrice_Water_1_TextBox.Name = "PowerPrice_Water_1_TextBox"
        Me.PowerPrice_Water_1_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Water_1_TextBox.TabIndex = 150
        Me.PowerPrice_Water_1_TextBox.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(482, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 148
        Me.Label5.Text = "Power Price"
        '
        'PowerPrice_Cool_1_TextBox
        '
        Me.PowerPrice_Cool_1_TextBox.Location = New System.Drawing.Point(485, 273)
        Me.PowerPrice_Cool_1_TextBox.Name = "PowerPrice_Cool_1_TextBox"
        Me.PowerPrice_Cool_1_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Cool_1_TextBox.TabIndex = 147
        '
        'PowerPrice_El_1_TextBox
        '
        Me.PowerPrice_El_1_TextBox.Location = New System.Drawing.Point(485, 248)
        Me.PowerPrice_El_1_TextBox.Name = "PowerPrice_El_1_TextBox"
        Me.PowerPrice_El_1_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_El_1_TextBox.TabIndex = 146
        '
        'PowerPrice_Heat_1_TextBox
        '
        Me.PowerPrice_Heat_1_TextBox.Location = New System.Drawing.Point(485, 223)
        Me.PowerPrice_Heat_1_TextBox.Name = "PowerPrice_Heat_1_TextBox"
        Me.PowerPrice_Heat_1_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Heat_1_TextBox.TabIndex = 145
        '
        'PowerPrice_WaterLimit_12_TextBox
        '
        Me.PowerPrice_WaterLimit_12_TextBox.Location = New System.Drawing.Point(600, 299)
        Me.PowerPrice_WaterLimit_12_TextBox.Name = "PowerPrice_WaterLimit_12_TextBox"
        Me.PowerPrice_WaterLimit_12_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_WaterLimit_12_TextBox.TabIndex = 155
        Me.PowerPrice_WaterLimit_12_TextBox.Visible = False
        '
        'PowerPrice_CoolLimit_12_TextBox
        '
        Me.PowerPrice_CoolLimit_12_TextBox.Location = New System.Drawing.Point(600, 273)
        Me.PowerPrice_CoolLimit_12_TextBox.Name = "PowerPrice_CoolLimit_12_TextBox"
        Me.PowerPrice_CoolLimit_12_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_CoolLimit_12_TextBox.TabIndex = 153
        '
        'PowerPrice_ElLimit_12_TextBox
        '
        Me.PowerPrice_ElLimit_12_TextBox.Location = New System.Drawing.Point(600, 247)
        Me.PowerPrice_ElLimit_12_TextBox.Name = "PowerPrice_ElLimit_12_TextBox"
        Me.PowerPrice_ElLimit_12_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_ElLimit_12_TextBox.TabIndex = 152
        '
        'PowerPrice_HeatLimit_12_TextBox
        '
        Me.PowerPrice_HeatLimit_12_TextBox.Location = New System.Drawing.Point(600, 223)
        Me.PowerPrice_HeatLimit_12_TextBox.Name = "PowerPrice_HeatLimit_12_TextBox"
        Me.PowerPrice_HeatLimit_12_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_HeatLimit_12_TextBox.TabIndex = 151
        '
        'PowerPrice_1_Label
        '
        Me.PowerPrice_1_Label.Location = New System.Drawing.Point(482, 184)
        Me.PowerPrice_1_Label.Name = "PowerPrice_1_Label"
        Me.PowerPrice_1_Label.Size = New System.Drawing.Size(115, 36)
        Me.PowerPrice_1_Label.TabIndex = 154
        Me.PowerPrice_1_Label.Text = "Price per unit below"
        '
        'PowerPrice_Limit_12_Label
        '
        Me.PowerPrice_Limit_12_Label.Location = New System.Drawing.Point(597, 184)
        Me.PowerPrice_Limit_12_Label.Name = "PowerPrice_Limit_12_Label"
        Me.PowerPrice_Limit_12_Label.Size = New System.Drawing.Size(115, 36)
        Me.PowerPrice_Limit_12_Label.TabIndex = 181
        Me.PowerPrice_Limit_12_Label.Text = " Limit level"
        '
        'PowerPrice_Limit_23_Label
        '
        Me.PowerPrice_Limit_23_Label.Location = New System.Drawing.Point(827, 186)
        Me.PowerPrice_Limit_23_Label.Name = "PowerPrice_Limit_23_Label"
        Me.PowerPrice_Limit_23_Label.Size = New System.Drawing.Size(115, 36)
        Me.PowerPrice_Limit_23_Label.TabIndex = 192
        Me.PowerPrice_Limit_23_Label.Text = " Limit level"
        '
        'PowerPrice_WaterLimit_23_TextBox
        '
        Me.PowerPrice_WaterLimit_23_TextBox.Location = New System.Drawing.Point(830, 299)
        Me.PowerPrice_WaterLimit_23_TextBox.Name = "PowerPrice_WaterLimit_23_TextBox"
        Me.PowerPrice_WaterLimit_23_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_WaterLimit_23_TextBox.TabIndex = 191
        Me.PowerPrice_WaterLimit_23_TextBox.Visible = False
        '
        'PowerPrice_2_Label
        '
        Me.PowerPrice_2_Label.Location = New System.Drawing.Point(712, 186)
        Me.PowerPrice_2_Label.Name = "PowerPrice_2_Label"
        Me.PowerPrice_2_Label.Size = New System.Drawing.Size(115, 36)
        Me.PowerPrice_2_Label.TabIndex = 190
        Me.PowerPrice_2_Label.Text = "Price per unit below"
        '
        'PowerPrice_CoolLimit_23_TextBox
        '
        Me.PowerPrice_CoolLimit_23_TextBox.Location = New System.Drawing.Point(830, 273)
        Me.PowerPrice_CoolLimit_23_TextBox.Name = "PowerPrice_CoolLimit_23_TextBox"
        Me.PowerPrice_CoolLimit_23_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_CoolLimit_23_TextBox.TabIndex = 189
        '
        'PowerPrice_ElLimit_23_TextBox
        '
        Me.PowerPrice_ElLimit_23_TextBox.Location = New System.Drawing.Point(830, 248)
        Me.PowerPrice_ElLimit_23_TextBox.Name = "PowerPrice_ElLimit_23_TextBox"
        Me.PowerPrice_ElLimit_23_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_ElLimit_23_TextBox.TabIndex = 188
        '
        'PowerPrice_HeatLimit_23_TextBox
        '
        Me.PowerPrice_HeatLimit_23_TextBox.Location = New System.Drawing.Point(830, 223)
        Me.PowerPrice_HeatLimit_23_TextBox.Name = "PowerPrice_HeatLimit_23_TextBox"
        Me.PowerPrice_HeatLimit_23_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_HeatLimit_23_TextBox.TabIndex = 187
        '
        'PowerPrice_Water_2_TextBox
        '
        Me.PowerPrice_Water_2_TextBox.Location = New System.Drawing.Point(715, 299)
        Me.PowerPrice_Water_2_TextBox.Name = "PowerPrice_Water_2_TextBox"
        Me.PowerPrice_Water_2_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Water_2_TextBox.TabIndex = 186
        Me.PowerPrice_Water_2_TextBox.Visible = False
        '
        'PowerPrice_Cool_2_TextBox
        '
        Me.PowerPrice_Cool_2_TextBox.Location = New System.Drawing.Point(715, 273)
        Me.PowerPrice_Cool_2_TextBox.Name = "PowerPrice_Cool_2_TextBox"
        Me.PowerPrice_Cool_2_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Cool_2_TextBox.TabIndex = 184
        '
        'PowerPrice_El_2_TextBox
        '
        Me.PowerPrice_El_2_TextBox.Location = New System.Drawing.Point(715, 248)
        Me.PowerPrice_El_2_TextBox.Name = "PowerPrice_El_2_TextBox"
        Me.PowerPrice_El_2_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_El_2_TextBox.TabIndex = 183
        '
        'PowerPrice_Heat_2_TextBox
        '
        Me.PowerPrice_Heat_2_TextBox.Location = New System.Drawing.Point(715, 223)
        Me.PowerPrice_Heat_2_TextBox.Name = "PowerPrice_Heat_2_TextBox"
        Me.PowerPrice_Heat_2_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Heat_2_TextBox.TabIndex = 182
        '
        'PowerPrice_3_Label
        '
        Me.PowerPrice_3_Label.Location = New System.Drawing.Point(934, 186)
        Me.PowerPrice_3_Label.Name = "PowerPrice_3_Label"
        Me.PowerPrice_3_Label.Size = New System.Drawing.Size(115, 36)
        Me.PowerPrice_3_Label.TabIndex = 197
        Me.PowerPrice_3_Label.Text = "Price per unit above"
        '
        'PowerPrice_Water_3_TextBox
        '
        Me.PowerPrice_Water_3_TextBox.Location = New System.Drawing.Point(937, 299)
        Me.PowerPrice_Water_3_TextBox.Name = "PowerPrice_Water_3_TextBox"
        Me.PowerPrice_Water_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Water_3_TextBox.TabIndex = 196
        Me.PowerPrice_Water_3_TextBox.Visible = False
        '
        'PowerPrice_Cool_3_TextBox
        '
        Me.PowerPrice_Cool_3_TextBox.Location = New System.Drawing.Point(937, 273)
        Me.PowerPrice_Cool_3_TextBox.Name = "PowerPrice_Cool_3_TextBox"
        Me.PowerPrice_Cool_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Cool_3_TextBox.TabIndex = 195
        '
        'PowerPrice_El_3_TextBox
        '
        Me.PowerPrice_El_3_TextBox.Location = New System.Drawing.Point(937, 247)
        Me.PowerPrice_El_3_TextBox.Name = "PowerPrice_El_3_TextBox"
        Me.PowerPrice_El_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_El_3_TextBox.TabIndex = 194
        '
        'PowerPrice_Heat_3_TextBox
        '
        Me.PowerPrice_Heat_3_TextBox.Location = New System.Drawing.Point(937, 223)
        Me.PowerPrice_Heat_3_TextBox.Name = "PowerPrice_Heat_3_TextBox"
        Me.PowerPrice_Heat_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PowerPrice_Heat_3_TextBox.TabIndex = 193
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PowerpriceSystem_5_RadioButton)
        Me.Panel4.Controls.Add(Me.PowerpriceSystem_4_RadioButton)
        Me.Panel4.Controls.Add(Me.PowerpriceSystem_3_RadioButton)
        Me.Panel4.Controls.Add(Me.PowerpriceSystem_2_RadioButton)
        Me.Panel4.Controls.Add(Me.PowerpriceSystem_1_RadioButton)
        Me.Panel4.Location = New System.Drawing.Point(485, 335)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(568, 110)
        Me.Panel4.TabIndex = 198
        '
        'PowerpriceSystem_5_RadioButton
        '
        Me.PowerpriceSystem_5_RadioButton.Location = New System.Drawing.Point(153, 53)
        Me.PowerpriceSystem_5_RadioButton.Name = "PowerpriceSystem_5_RadioButton"
        Me.PowerpriceSystem_5_RadioButton.Size = New System.Drawing.Size(193, 44)
        Me.PowerpriceSystem_5_RadioButton.TabIndex = 4
        Me.PowerpriceSystem_5_RadioButton.TabStop = True
        Me.PowerpriceSystem_5_RadioButton.Text = "3 fix price"
        Me.PowerpriceSystem_5_RadioButton.UseVisualStyleBackColor = True
        '
        'PowerpriceSystem_4_RadioButton
        '
        Me.PowerpriceSystem_4_RadioButton.Location = New System.Drawing.Point(26, 55)
        Me.PowerpriceSystem_4_RadioButton.Name = "PowerpriceSystem_4_RadioButton"
        Me.PowerpriceSystem_4_RadioButton.Size = New System.Drawing.Size(121, 44)
        Me.PowerpriceSystem_4_RadioButton.TabIndex = 3
        Me.PowerpriceSystem_4_RadioButton.TabStop = True
        Me.PowerpriceSystem_4_RadioButton.Text = "2 fix price"
        Me.PowerpriceSystem_4_RadioButton.UseVisualStyleBackColor = True
        '
        'PowerpriceSystem_3_RadioButton
        '
        Me.PowerpriceSystem_3_RadioButton.Location = New System.Drawing.Point(349, 3)
        Me.PowerpriceSystem_3_RadioButton.Name = "PowerpriceSystem_3_RadioButton"
        Me.PowerpriceSystem_3_RadioButton.Size = New System.Drawing.Size(202, 44)
        Me.PowerpriceSystem_3_RadioButton.TabIndex = 2
        Me.PowerpriceSystem_3_RadioButton.TabStop = True
        Me.PowerpriceSystem_3_RadioButton.Text = "Linary price with 2 limit levels"
        Me.PowerpriceSystem_3_RadioButton.UseVisualStyleBackColor = True
        '
        'PowerpriceSystem_2_RadioButton
        '
        Me.PowerpriceSystem_2_RadioButton.Location = New System.Drawing.Point(153, 3)
        Me.PowerpriceSystem_2_RadioButton.Name = "PowerpriceSystem_2_RadioButton"
        Me.PowerpriceSystem_2_RadioButton.Size = New System.Drawing.Size(190, 44)
        Me.PowerpriceSystem_2_RadioButton.TabIndex = 1
        Me.PowerpriceSystem_2_RadioButton.TabStop = True
        Me.PowerpriceSystem_2_RadioButton.Text = "Linary price with one limit level"
        Me.PowerpriceSystem_2_RadioButton.UseVisualStyleBackColor = True
        '
        'PowerpriceSystem_1_RadioButton
        '
        Me.PowerpriceSystem_1_RadioButton.Location = New System.Drawing.Point(26, 3)
        Me.PowerpriceSystem_1_RadioButton.Name = "PowerpriceSystem_1_RadioButton"
        Me.PowerpriceSystem_1_RadioButton.Size = New System.Drawing.Size(121, 44)
        Me.PowerpriceSystem_1_RadioButton.TabIndex = 0
        Me.PowerpriceSystem_1_RadioButton.TabStop = True
        Me.PowerpriceSystem_1_RadioButton.Text = "Linary price"
        Me.PowerpriceSystem_1_RadioButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 16)
        Me.Label1.TabIndex = 199
        Me.Label1.Text = "Package of measures"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 389)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(178, 16)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "Value estimation method"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 16)
        Me.Label4.TabIndex = 201
        Me.Label4.Text = "Energy and power price"
        '
        'GrowingCoef_Label_2
        '
        Me.GrowingCoef_Label_2.AutoSize = True
        Me.GrowingCoef_Label_2.Location = New System.Drawing.Point(306, 459)
        Me.GrowingCoef_Label_2.Name = "GrowingCoef_Label_2"
        Me.GrowingCoef_Label_2.Size = New System.Drawing.Size(123, 13)
        Me.GrowingCoef_Label_2.TabIndex = 202
        Me.GrowingCoef_Label_2.Text = "GrowingCoef (Cash flow)"
        '
        'Required_rate_of_return_Label_2
        '
        Me.Required_rate_of_return_Label_2.AutoSize = True
        Me.Required_rate_of_return_Label_2.Location = New System.Drawing.Point(306, 487)
        Me.Required_rate_of_return_Label_2.Name = "Required_rate_of_return_Label_2"
        Me.Required_rate_of_return_Label_2.Size = New System.Drawing.Size(113, 13)
        Me.Required_rate_of_return_Label_2.TabIndex = 203
        Me.Required_rate_of_return_Label_2.Text = "Required rate of return"
        Me.Required_rate_of_return_Label_2.Visible = False
        '
        'Net_Capitalization_Factor_Label_2
        '
        Me.Net_Capitalization_Factor_Label_2.AutoSize = True
        Me.Net_Capitalization_Factor_Label_2.Location = New System.Drawing.Point(306, 516)
        Me.Net_Capitalization_Factor_Label_2.Name = "Net_Capitalization_Factor_Label_2"
        Me.Net_Capitalization_Factor_Label_2.Size = New System.Drawing.Size(118, 13)
        Me.Net_Capitalization_Factor_Label_2.TabIndex = 204
        Me.Net_Capitalization_Factor_Label_2.Text = "Net capitalization factor"
        '
        'Rental_increase_Heat_TextBox
        '
        Me.Rental_increase_Heat_TextBox.Location = New System.Drawing.Point(363, 223)
        Me.Rental_increase_Heat_TextBox.Name = "Rental_increase_Heat_TextBox"
        Me.Rental_increase_Heat_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.Rental_increase_Heat_TextBox.TabIndex = 205
        Me.Rental_increase_Heat_TextBox.Visible = False
        '
        'Rental_increase_El_TextBox
        '
        Me.Rental_increase_El_TextBox.Location = New System.Drawing.Point(363, 248)
        Me.Rental_increase_El_TextBox.Name = "Rental_increase_El_TextBox"
        Me.Rental_increase_El_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.Rental_increase_El_TextBox.TabIndex = 206
        Me.Rental_increase_El_TextBox.Visible = False
        '
        'Rental_increase_Cool_TextBox
        '
        Me.Rental_increase_Cool_TextBox.Location = New System.Drawing.Point(363, 273)
        Me.Rental_increase_Cool_TextBox.Name = "Rental_increase_Cool_TextBox"
        Me.Rental_increase_Cool_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.Rental_increase_Cool_TextBox.TabIndex = 207
        Me.Rental_increase_Cool_TextBox.Visible = False
        '
        'Rental_increase_Water_TextBox
        '
        Me.Rental_increase_Water_TextBox.Location = New System.Drawing.Point(363, 299)
        Me.Rental_increase_Water_TextBox.Name = "Rental_increase_Water_TextBox"
        Me.Rental_increase_Water_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.Rental_increase_Water_TextBox.TabIndex = 208
        Me.Rental_increase_Water_TextBox.Visible = False
        '
        'Rental_increase
        '
        Me.Rental_increase.Location = New System.Drawing.Point(340, 164)
        Me.Rental_increase.Name = "Rental_increase"
        Me.Rental_increase.Size = New System.Drawing.Size(119, 43)
        Me.Rental_increase.TabIndex = 209
        Me.Rental_increase.Text = "Inflation_Energy"
        '
        'Rental_increase_Cost_TextBox
        '
        Me.Rental_increase_Cost_TextBox.Location = New System.Drawing.Point(363, 325)
        Me.Rental_increase_Cost_TextBox.Name = "Rental_increase_Cost_TextBox"
        Me.Rental_increase_Cost_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.Rental_increase_Cost_TextBox.TabIndex = 210
        Me.Rental_increase_Cost_TextBox.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(219, 325)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 20)
        Me.Label7.TabIndex = 211
        Me.Label7.Text = "Inflation_Cost"
        '
        'EconomyData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1053, 551)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Rental_increase_Cost_TextBox)
        Me.Controls.Add(Me.Rental_increase)
        Me.Controls.Add(Me.Rental_increase_Water_TextBox)
        Me.Controls.Add(Me.Rental_increase_Cool_TextBox)
        Me.Controls.Add(Me.Rental_increase_El_TextBox)
        Me.Controls.Add(Me.Rental_increase_Heat_TextBox)
        Me.Controls.Add(Me.Net_Capitalization_Factor_Label_2)
        Me.Controls.Add(Me.Required_rate_of_return_Label_2)
        Me.Controls.Add(Me.GrowingCoef_Label_2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PowerPrice_3_Label)
        Me.Controls.Add(Me.PowerPrice_Water_3_TextBox)
        Me.Controls.Add(Me.PowerPrice_Cool_3_TextBox)
        Me.Controls.Add(Me.PowerPrice_El_3_TextBox)
        Me.Controls.Add(Me.PowerPrice_Heat_3_TextBox)
        Me.Controls.Add(Me.PowerPrice_Limit_23_Label)
        Me.Controls.Add(Me.PowerPrice_WaterLimit_23_TextBox)
        Me.Controls.Add(Me.PowerPrice_2_Label)
        Me.Controls.Add(Me.PowerPrice_CoolLimit_23_TextBox)
        Me.Controls.Add(Me.PowerPrice_ElLimit_23_TextBox)
        Me.Controls.Add(Me.PowerPrice_HeatLimit_23_TextBox)
        Me.Controls.Add(Me.PowerPrice_Water_2_TextBox)
        Me.Controls.Add(Me.PowerPrice_Cool_2_TextBox)
        Me.Controls.Add(Me.PowerPrice_El_2_TextBox)
        Me.Controls.Add(Me.PowerPrice_Heat_2_TextBox)
        Me.Controls.Add(Me.PowerPrice_Limit_12_Label)
        Me.Controls.Add(Me.PowerPrice_WaterLimit_12_TextBox)
        Me.Controls.Add(Me.PowerPrice_1_Label)
        Me.Controls.Add(Me.PowerPrice_CoolLimit_12_TextBox)
        Me.Controls.Add(Me.PowerPrice_ElLimit_12_TextBox)
        Me.Controls.Add(Me.PowerPrice_HeatLimit_12_TextBox)
        Me.Controls.Add(Me.PowerPrice_Water_1_TextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PowerPrice_Cool_1_TextBox)
        Me.Controls.Add(Me.PowerPrice_El_1_TextBox)
        Me.Controls.Add(Me.PowerPrice_Heat_1_TextBox)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.General__Ok)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PropertyValue_SelectMethod_Label)
        Me.Controls.Add(Me.PropertyValue_SelectMethod_ComboBox)
        Me.Controls.Add(Me.Net_Capitalization_Factor__TextBox)
        Me.Controls.Add(Me.Net_Capitalization_Factor_Label)
        Me.Controls.Add(Me.Required_rate_of_return_TextBox)
        Me.Controls.Add(Me.Required_rate_of_return_Label)
        Me.Controls.Add(Me.GrowingCoef_TextBox)
        Me.Controls.Add(Me.GrowingCoef_Label)
        Me.Controls.Add(Me.Price_Water_Sort_Label)
        Me.Controls.Add(Me.Price_Water_TextBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.General_settings_Label)
        Me.Controls.Add(Me.Price_Label)
        Me.Controls.Add(Me.Price_Cool_Sort_Label)
        Me.Controls.Add(Me.Price_Cool_TextBox)
        Me.Controls.Add(Me.Price_Cool_Label)
        Me.Controls.Add(Me.Price_El_Sort_Label)
        Me.Controls.Add(Me.Price_El_TextBox)
        Me.Controls.Add(Me.Price_El_Label)
        Me.Controls.Add(Me.Price_Heat_Sort_Label)
        Me.Controls.Add(Me.Price_Heat_TextBox)
        Me.Controls.Add(Me.Price_Heat_Label)
        Me.Controls.Add(Me.General_DemandRent_CheckBox)
        Me.Controls.Add(Me.Renta_increase_Sort_Label)
        Me.Controls.Add(Me.Rental_increase_TextBox)
        Me.Controls.Add(Me.Renta_increase_Label)
        Me.Controls.Add(Me.Type_Of_Indata_Recalculate_CheckBox)
        Me.Controls.Add(Me.Type_Of_input_Label)
        Me.Controls.Add(Me.Type_Of_Indata_RadioButton_1)
        Me.Controls.Add(Me.Type_Of_Indata_RadioButton_2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.General_InfaltionRate_TextBox)
        Me.Controls.Add(Me.General_InfaltionRate_Label)
        Me.Controls.Add(Me.General_DemandRent_Sort_Label)
        Me.Controls.Add(Me.General_DemandRent_TextBox)
        Me.Controls.Add(Me.General_DemandRent_Label)
        Me.Controls.Add(Me.General_Rent_Sort_Label)
        Me.Controls.Add(Me.General_Rent_TextBox)
        Me.Controls.Add(Me.General_Rent_Label)
        Me.Controls.Add(Me.General_Period_Sort_Label)
        Me.Controls.Add(Me.General_Period_TextBox)
        Me.Controls.Add(Me.General_Period_Label)
        Me.Controls.Add(Me.General_Cancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EconomyData"
        Me.Text = "EconomyData"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
