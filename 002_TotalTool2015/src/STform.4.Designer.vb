Partial Class STform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Multiplikator_Value_5
        '
        Me.Multiplikator_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_5.Location = New System.Drawing.Point(38, 117)
        Me.Multiplikator_Value_5.Name = "Multiplikator_Value_5"
        Me.Multiplikator_Value_5.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_5.TabIndex = 25
        Me.Multiplikator_Value_5.TabStop = True
        Me.Multiplikator_Value_5.Text = "Mkr"
        Me.Multiplikator_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_8
        '
        Me.Multiplikator_Value_8.AutoSize = True
        Me.Multiplikator_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_8.Location = New System.Drawing.Point(165, 142)
        Me.Multiplikator_Value_8.Name = "Multiplikator_Value_8"
        Me.Multiplikator_Value_8.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_8.TabIndex = 24
        Me.Multiplikator_Value_8.TabStop = True
        Me.Multiplikator_Value_8.Text = "Mkr/m²"
        Me.Multiplikator_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_7
        '
        Me.Multiplikator_Value_7.AutoSize = True
        Me.Multiplikator_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_7.Location = New System.Drawing.Point(38, 142)
        Me.Multiplikator_Value_7.Name = "Multiplikator_Value_7"
        Me.Multiplikator_Value_7.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_7.TabIndex = 23
        Me.Multiplikator_Value_7.TabStop = True
        Me.Multiplikator_Value_7.Text = "Mkr"
        Me.Multiplikator_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_6
        '
        Me.Multiplikator_Value_6.AutoSize = True
        Me.Multiplikator_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_6.Location = New System.Drawing.Point(165, 117)
        Me.Multiplikator_Value_6.Name = "Multiplikator_Value_6"
        Me.Multiplikator_Value_6.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_6.TabIndex = 22
        Me.Multiplikator_Value_6.TabStop = True
        Me.Multiplikator_Value_6.Text = "Mkr/m²"
        Me.Multiplikator_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_Recalculate_CheckBox
        '
        Me.Multiplikator_Recalculate_CheckBox.AutoSize = True
        Me.Multiplikator_Recalculate_CheckBox.Checked = True
        Me.Multiplikator_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Multiplikator_Recalculate_CheckBox.Location = New System.Drawing.Point(164, 166)
        Me.Multiplikator_Recalculate_CheckBox.Name = "Multiplikator_Recalculate_CheckBox"
        Me.Multiplikator_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Multiplikator_Recalculate_CheckBox.TabIndex = 20
        Me.Multiplikator_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Multiplikator_Recalculate_CheckBox.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_4
        '
        Me.Multiplikator_Value_4.AutoSize = True
        Me.Multiplikator_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_4.Location = New System.Drawing.Point(164, 94)
        Me.Multiplikator_Value_4.Name = "Multiplikator_Value_4"
        Me.Multiplikator_Value_4.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_4.TabIndex = 14
        Me.Multiplikator_Value_4.TabStop = True
        Me.Multiplikator_Value_4.Text = "Mkr/m²"
        Me.Multiplikator_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_3
        '
        Me.Multiplikator_Value_3.AutoSize = True
        Me.Multiplikator_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_3.Location = New System.Drawing.Point(164, 71)
        Me.Multiplikator_Value_3.Name = "Multiplikator_Value_3"
        Me.Multiplikator_Value_3.Size = New System.Drawing.Size(56, 17)
        Me.Multiplikator_Value_3.TabIndex = 13
        Me.Multiplikator_Value_3.TabStop = True
        Me.Multiplikator_Value_3.Text = "kkr/m²"
        Me.Multiplikator_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_2
        '
        Me.Multiplikator_Value_2.AutoSize = True
        Me.Multiplikator_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_2.Location = New System.Drawing.Point(37, 94)
        Me.Multiplikator_Value_2.Name = "Multiplikator_Value_2"
        Me.Multiplikator_Value_2.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_2.TabIndex = 12
        Me.Multiplikator_Value_2.TabStop = True
        Me.Multiplikator_Value_2.Text = "Mkr"
        Me.Multiplikator_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_1
        '
        Me.Multiplikator_Value_1.AutoSize = True
        Me.Multiplikator_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_1.Location = New System.Drawing.Point(37, 71)
        Me.Multiplikator_Value_1.Name = "Multiplikator_Value_1"
        Me.Multiplikator_Value_1.Size = New System.Drawing.Size(40, 17)
        Me.Multiplikator_Value_1.TabIndex = 11
        Me.Multiplikator_Value_1.TabStop = True
        Me.Multiplikator_Value_1.Text = "kkr"
        Me.Multiplikator_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_0
        '
        Me.Multiplikator_Value_0.AutoSize = True
        Me.Multiplikator_Value_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_0.Location = New System.Drawing.Point(37, 48)
        Me.Multiplikator_Value_0.Name = "Multiplikator_Value_0"
        Me.Multiplikator_Value_0.Size = New System.Drawing.Size(34, 17)
        Me.Multiplikator_Value_0.TabIndex = 10
        Me.Multiplikator_Value_0.TabStop = True
        Me.Multiplikator_Value_0.Text = "kr"
        Me.Multiplikator_Value_0.UseVisualStyleBackColor = True
        '
        'Multiplikator_Cancel
        '
        Me.Multiplikator_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Cancel.Location = New System.Drawing.Point(201, 189)
        Me.Multiplikator_Cancel.Name = "Multiplikator_Cancel"
        Me.Multiplikator_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_Cancel.TabIndex = 9
        Me.Multiplikator_Cancel.Text = "Cancel"
        Me.Multiplikator_Cancel.UseVisualStyleBackColor = True
        '
        'Multiplikator_Ok
        '
        Me.Multiplikator_Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Ok.Location = New System.Drawing.Point(125, 189)
        Me.Multiplikator_Ok.Name = "Multiplikator_Ok"
        Me.Multiplikator_Ok.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_Ok.TabIndex = 8
        Me.Multiplikator_Ok.Text = "Ok"
        Me.Multiplikator_Ok.UseVisualStyleBackColor = True
        '
        'Multiplikator_Label
        '
        Me.Multiplikator_Label.AutoSize = True
        Me.Multiplikator_Label.Location = New System.Drawing.Point(32, 25)
        Me.Multiplikator_Label.Name = "Multiplikator_Label"
        Me.Multiplikator_Label.Size = New System.Drawing.Size(49, 13)
        Me.Multiplikator_Label.TabIndex = 6
        Me.Multiplikator_Label.Text = "Currency"
        '
        'Data_Grid_Summa
        '
        Me.Data_Grid_Summa.AllowUserToAddRows = False
        Me.Data_Grid_Summa.AllowUserToDeleteRows = False
        Me.Data_Grid_Summa.AllowUserToResizeColumns = False
        Me.Data_Grid_Summa.AllowUserToResizeRows = False
        Me.Data_Grid_Summa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid_Summa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn31, Me.DataGridViewButtonColumn1})
        Me.Data_Grid_Summa.Location = New System.Drawing.Point(1121, 307)
        Me.Data_Grid_Summa.Name = "Data_Grid_Summa"
        Me.Data_Grid_Summa.Size = New System.Drawing.Size(1183, 75)
        Me.Data_Grid_Summa.TabIndex = 19
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 81
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Lifelength"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 82
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Investment"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 81
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Heat Saving"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 82
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Heat Cost Saving"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 81
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Electrical saving"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 82
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Electrical cost saving"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 81
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cool saving"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 81
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cool cost saving"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 82
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Aux cost saving"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 81
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Total saving"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 82
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Profit"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Internal rent"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 81
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Acumulated rent"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 82
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "LCC"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewButtonColumn1.Width = 81
        '
        'SortCompleteTimer
        '
        Me.SortCompleteTimer.Interval = 10
        '
        'Building_Panel
        '
        Me.Building_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Building_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Building_Panel.Controls.Add(Me.PPB_C)
        Me.Building_Panel.Controls.Add(Me.PPB_EI)
        Me.Building_Panel.Controls.Add(Me.PPB_E)
        Me.Building_Panel.Controls.Add(Me.PPB_H)
        Me.Building_Panel.Controls.Add(Me.CPB_W)
        Me.Building_Panel.Controls.Add(Me.CPB_C)
        Me.Building_Panel.Controls.Add(Me.CPB_EI)
        Me.Building_Panel.Controls.Add(Me.CPB_E)
        Me.Building_Panel.Controls.Add(Me.CPB_H)
        Me.Building_Panel.Controls.Add(Me.CPB_A)
        Me.Building_Panel.Controls.Add(Me.Consumption_Aux_TextBox)
        Me.Building_Panel.Controls.Add(Me.Building_Aux_Label)
        Me.Building_Panel.Controls.Add(Me.Building_Cancel_Button)
        Me.Building_Panel.Controls.Add(Me.Building_Ok_Button)
        Me.Building_Panel.Controls.Add(Me.Label23)
        Me.Building_Panel.Controls.Add(Me.Power_Cool_TextBox)
        Me.Building_Panel.Controls.Add(Me.Power_El_Int_TextBox)
        Me.Building_Panel.Controls.Add(Me.Power_El_TextBox)
        Me.Building_Panel.Controls.Add(Me.Power_Heat_TextBox)
        Me.Building_Panel.Controls.Add(Me.Building_Analyze_Power_CheckBox)
        Me.Building_Panel.Controls.Add(Me.Building_Water_Enabled_CheckBox)
        Me.Building_Panel.Controls.Add(Me.Building_El_Int_Enabled_CheckBox)
        Me.Building_Panel.Controls.Add(Me.Consumption_Water_TextBox)
        Me.Building_Panel.Controls.Add(Me.Building_Water_Label)
        Me.Building_Panel.Controls.Add(Me.Consumption_Cool_TextBox)
        Me.Building_Panel.Controls.Add(Me.Building_Cool_Label)
        Me.Building_Panel.Controls.Add(Me.Consumption_El_Int_TextBox)
        Me.Building_Panel.Controls.Add(Me.Consumption_El_TextBox)
        Me.Building_Panel.Controls.Add(Me.Consumption_Heat_TextBox)
        Me.Building_Panel.Controls.Add(Me.Consumption_before_measures_Label)
        Me.Building_Panel.Controls.Add(Me.Building_El_Int_Label)
        Me.Building_Panel.Controls.Add(Me.Building_El_Label)
        Me.Building_Panel.Controls.Add(Me.Building_Heat_Label)
        Me.Building_Panel.Controls.Add(Me.Label1)
        Me.Building_Panel.Controls.Add(Me.Building_area_TextBox)
        Me.Building_Panel.Controls.Add(Me.Building_area_Label)
        Me.Building_Panel.Controls.Add(Me.PropertyValue_Sort_Label)
        Me.Building_Panel.Controls.Add(Me.PropertyValue_TextBox)
        Me.Building_Panel.Controls.Add(Me.PropertyValue_Label)
        Me.Building_Panel.Controls.Add(Me.Building_Cool_Enabled_CheckBox)
        Me.Building_Panel.Controls.Add(Me.Label6)
        Me.Building_Panel.Location = New System.Drawing.Point(1184, 513)
        Me.Building_Panel.Name = "Building_Panel"
        Me.Building_Panel.Size = New System.Drawing.Size(937, 407)
        Me.Building_Panel.TabIndex = 28
        Me.Building_Panel.Visible = False
        '
        'PPB_C
        '
        Me.PPB_C.FormattingEnabled = True
        Me.PPB_C.Location = New System.Drawing.Point(605, 260)
        Me.PPB_C.Name = "PPB_C"
        Me.PPB_C.Size = New System.Drawing.Size(100, 21)
        Me.PPB_C.TabIndex = 113
        '
        'PPB_EI
        '
        Me.PPB_EI.FormattingEnabled = True
        Me.PPB_EI.Location = New System.Drawing.Point(605, 230)
        Me.PPB_EI.Name = "PPB_EI"
        Me.PPB_EI.Size = New System.Drawing.Size(100, 21)
        Me.PPB_EI.TabIndex = 112
        '
        'PPB_E
        '
        Me.PPB_E.FormattingEnabled = True
        Me.PPB_E.Location = New System.Drawing.Point(605, 200)
        Me.PPB_E.Name = "PPB_E"
        Me.PPB_E.Size = New System.Drawing.Size(100, 21)
        Me.PPB_E.TabIndex = 111
        '
        'PPB_H
        '
        Me.PPB_H.FormattingEnabled = True
        Me.PPB_H.Location = New System.Drawing.Point(605, 170)
        Me.PPB_H.Name = "PPB_H"
        Me.PPB_H.Size = New System.Drawing.Size(100, 21)
        Me.PPB_H.TabIndex = 110
        '
        'CPB_W
        '
        Me.CPB_W.FormattingEnabled = True
        Me.CPB_W.Location = New System.Drawing.Point(385, 290)
        Me.CPB_W.Name = "CPB_W"
        Me.CPB_W.Size = New System.Drawing.Size(100, 21)
        Me.CPB_W.TabIndex = 109
        '
        'CPB_C
        '
        Me.CPB_C.FormattingEnabled = True
        Me.CPB_C.Location = New System.Drawing.Point(385, 260)
        Me.CPB_C.Name = "CPB_C"
        Me.CPB_C.Size = New System.Drawing.Size(100, 21)
        Me.CPB_C.TabIndex = 108
        '
        'CPB_EI
        '
        Me.CPB_EI.FormattingEnabled = True
        Me.CPB_EI.Location = New System.Drawing.Point(385, 230)
        Me.CPB_EI.Name = "CPB_EI"
        Me.CPB_EI.Size = New System.Drawing.Size(100, 21)
        Me.CPB_EI.TabIndex = 107
        '
        'CPB_E
        '
        Me.CPB_E.FormattingEnabled = True
        Me.CPB_E.Location = New System.Drawing.Point(385, 200)
        Me.CPB_E.Name = "CPB_E"
        Me.CPB_E.Size = New System.Drawing.Size(100, 21)
        Me.CPB_E.TabIndex = 106
        '
        'CPB_H
        '
        Me.CPB_H.FormattingEnabled = True
        Me.CPB_H.Location = New System.Drawing.Point(385, 168)
        Me.CPB_H.Name = "CPB_H"
        Me.CPB_H.Size = New System.Drawing.Size(100, 21)
        Me.CPB_H.TabIndex = 105
        '
        'CPB_A
        '
        Me.CPB_A.Location = New System.Drawing.Point(386, 320)
        Me.CPB_A.Name = "CPB_A"
        Me.CPB_A.Size = New System.Drawing.Size(76, 20)
        Me.CPB_A.TabIndex = 104
        Me.CPB_A.Text = "[kWh]"
        '
        'Consumption_Aux_TextBox
        '
        Me.Consumption_Aux_TextBox.Location = New System.Drawing.Point(296, 320)
        Me.Consumption_Aux_TextBox.Name = "Consumption_Aux_TextBox"
        Me.Consumption_Aux_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Aux_TextBox.TabIndex = 103
        '
        'Building_Aux_Label
        '
        Me.Building_Aux_Label.Location = New System.Drawing.Point(170, 320)
        Me.Building_Aux_Label.Name = "Building_Aux_Label"
        Me.Building_Aux_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Aux_Label.TabIndex = 102
        Me.Building_Aux_Label.Text = "Aux"
        '
        'Building_Cancel_Button
        '
        Me.Building_Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Cancel_Button.Location = New System.Drawing.Point(535, 356)
        Me.Building_Cancel_Button.Name = "Building_Cancel_Button"
        Me.Building_Cancel_Button.Size = New System.Drawing.Size(70, 23)
        Me.Building_Cancel_Button.TabIndex = 101
        Me.Building_Cancel_Button.Text = "Cancel"
        Me.Building_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Building_Ok_Button
        '
        Me.Building_Ok_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Ok_Button.Location = New System.Drawing.Point(438, 356)
        Me.Building_Ok_Button.Name = "Building_Ok_Button"
        Me.Building_Ok_Button.Size = New System.Drawing.Size(77, 23)
        Me.Building_Ok_Button.TabIndex = 100
        Me.Building_Ok_Button.Text = "Ok"
        Me.Building_Ok_Button.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(515, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(191, 20)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Needed power before measures"
        '
        'Power_Cool_TextBox
        '
        Me.Power_Cool_TextBox.Location = New System.Drawing.Point(515, 260)
        Me.Power_Cool_TextBox.Name = "Power_Cool_TextBox"
        Me.Power_Cool_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_Cool_TextBox.TabIndex = 95
        '
        'Power_El_Int_TextBox
        '
        Me.Power_El_Int_TextBox.Location = New System.Drawing.Point(515, 230)
        Me.Power_El_Int_TextBox.Name = "Power_El_Int_TextBox"
        Me.Power_El_Int_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_El_Int_TextBox.TabIndex = 91
        '
        'Power_El_TextBox
        '
        Me.Power_El_TextBox.Location = New System.Drawing.Point(515, 200)
        Me.Power_El_TextBox.Name = "Power_El_TextBox"
        Me.Power_El_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_El_TextBox.TabIndex = 90
        '
        'Power_Heat_TextBox
        '
        Me.Power_Heat_TextBox.Location = New System.Drawing.Point(515, 169)
        Me.Power_Heat_TextBox.Name = "Power_Heat_TextBox"
        Me.Power_Heat_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_Heat_TextBox.TabIndex = 89
        '
        'Building_Analyze_Power_CheckBox
        '
        Me.Building_Analyze_Power_CheckBox.AutoSize = True
        Me.Building_Analyze_Power_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Analyze_Power_CheckBox.Location = New System.Drawing.Point(515, 115)
        Me.Building_Analyze_Power_CheckBox.Name = "Building_Analyze_Power_CheckBox"
        Me.Building_Analyze_Power_CheckBox.Size = New System.Drawing.Size(132, 17)
        Me.Building_Analyze_Power_CheckBox.TabIndex = 88
        Me.Building_Analyze_Power_CheckBox.Text = "Analyse of powercosts"
        Me.Building_Analyze_Power_CheckBox.UseVisualStyleBackColor = True
        '
        'Building_Water_Enabled_CheckBox
        '
        Me.Building_Water_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Water_Enabled_CheckBox.Location = New System.Drawing.Point(30, 275)
        Me.Building_Water_Enabled_CheckBox.Name = "Building_Water_Enabled_CheckBox"
        Me.Building_Water_Enabled_CheckBox.Size = New System.Drawing.Size(116, 42)
        Me.Building_Water_Enabled_CheckBox.TabIndex = 87
        Me.Building_Water_Enabled_CheckBox.Text = "Analyse water consumption"
        Me.Building_Water_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Building_El_Int_Enabled_CheckBox
        '
        Me.Building_El_Int_Enabled_CheckBox.AutoSize = True
        Me.Building_El_Int_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_El_Int_Enabled_CheckBox.Location = New System.Drawing.Point(30, 200)
        Me.Building_El_Int_Enabled_CheckBox.Name = "Building_El_Int_Enabled_CheckBox"
        Me.Building_El_Int_Enabled_CheckBox.Size = New System.Drawing.Size(116, 17)
        Me.Building_El_Int_Enabled_CheckBox.TabIndex = 86
        Me.Building_El_Int_Enabled_CheckBox.Text = "Separate electricity"
        Me.Building_El_Int_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Consumption_Water_TextBox
        '
        Me.Consumption_Water_TextBox.Location = New System.Drawing.Point(295, 290)
        Me.Consumption_Water_TextBox.Name = "Consumption_Water_TextBox"
        Me.Consumption_Water_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Water_TextBox.TabIndex = 84
        '
        'Building_Water_Label
        '
        Me.Building_Water_Label.Location = New System.Drawing.Point(170, 290)
        Me.Building_Water_Label.Name = "Building_Water_Label"
        Me.Building_Water_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Water_Label.TabIndex = 83
        Me.Building_Water_Label.Text = "Water"
        '
        'Consumption_Cool_TextBox
        '
        Me.Consumption_Cool_TextBox.Location = New System.Drawing.Point(295, 260)
        Me.Consumption_Cool_TextBox.Name = "Consumption_Cool_TextBox"
        Me.Consumption_Cool_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Cool_TextBox.TabIndex = 81
        '
        'Building_Cool_Label
        '
        Me.Building_Cool_Label.Location = New System.Drawing.Point(170, 260)
        Me.Building_Cool_Label.Name = "Building_Cool_Label"
        Me.Building_Cool_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Cool_Label.TabIndex = 80
        Me.Building_Cool_Label.Text = "Cool"
        '
        'Consumption_El_Int_TextBox
        '
        Me.Consumption_El_Int_TextBox.Location = New System.Drawing.Point(295, 230)
        Me.Consumption_El_Int_TextBox.Name = "Consumption_El_Int_TextBox"
        Me.Consumption_El_Int_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_El_Int_TextBox.TabIndex = 76
        '
        'Consumption_El_TextBox
        '
        Me.Consumption_El_TextBox.Location = New System.Drawing.Point(295, 200)
        Me.Consumption_El_TextBox.Name = "Consumption_El_TextBox"
        Me.Consumption_El_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_El_TextBox.TabIndex = 75
        '
        'Consumption_Heat_TextBox
        '
        Me.Consumption_Heat_TextBox.Location = New System.Drawing.Point(295, 170)
        Me.Consumption_Heat_TextBox.Name = "Consumption_Heat_TextBox"
        Me.Consumption_Heat_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Heat_TextBox.TabIndex = 74
        '
        'Consumption_before_measures_Label
        '
        Me.Consumption_before_measures_Label.Location = New System.Drawing.Point(170, 140)
        Me.Consumption_before_measures_Label.Name = "Consumption_before_measures_Label"
        Me.Consumption_before_measures_Label.Size = New System.Drawing.Size(191, 20)
        Me.Consumption_before_measures_Label.TabIndex = 70
        Me.Consumption_before_measures_Label.Text = "Consumption before measures"
        '
        'Building_El_Int_Label
        '
        Me.Building_El_Int_Label.Location = New System.Drawing.Point(170, 230)
        Me.Building_El_Int_Label.Name = "Building_El_Int_Label"
        Me.Building_El_Int_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_El_Int_Label.TabIndex = 66
        Me.Building_El_Int_Label.Text = "Tenat Electricity"
        '
        'Building_El_Label
        '
        Me.Building_El_Label.Location = New System.Drawing.Point(170, 200)
        Me.Building_El_Label.Name = "Building_El_Label"
        Me.Building_El_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_El_Label.TabIndex = 65
        Me.Building_El_Label.Text = "Building Electricity"
        '
        'Building_Heat_Label
        '
        Me.Building_Heat_Label.Location = New System.Drawing.Point(170, 170)
        Me.Building_Heat_Label.Name = "Building_Heat_Label"
        Me.Building_Heat_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Heat_Label.TabIndex = 64
        Me.Building_Heat_Label.Text = "Heat"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(250, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 20)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "[ m² ]"
        '
        'Building_area_TextBox
        '
        Me.Building_area_TextBox.Location = New System.Drawing.Point(170, 100)
        Me.Building_area_TextBox.Name = "Building_area_TextBox"
        Me.Building_area_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Building_area_TextBox.TabIndex = 62
        '
        'Building_area_Label
        '
        Me.Building_area_Label.Location = New System.Drawing.Point(30, 100)
        Me.Building_area_Label.Name = "Building_area_Label"
        Me.Building_area_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_area_Label.TabIndex = 61
        Me.Building_area_Label.Text = "Building area"
        '
        'PropertyValue_Sort_Label
        '
        Me.PropertyValue_Sort_Label.Location = New System.Drawing.Point(250, 70)
        Me.PropertyValue_Sort_Label.Name = "PropertyValue_Sort_Label"
        Me.PropertyValue_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.PropertyValue_Sort_Label.TabIndex = 60
        Me.PropertyValue_Sort_Label.Text = "[ Mkr ]"
        '
        'PropertyValue_TextBox
        '
        Me.PropertyValue_TextBox.Location = New System.Drawing.Point(170, 70)
        Me.PropertyValue_TextBox.Name = "PropertyValue_TextBox"
        Me.PropertyValue_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PropertyValue_TextBox.TabIndex = 59
        '
        'PropertyValue_Label
        '
        Me.PropertyValue_Label.Location = New System.Drawing.Point(30, 70)
        Me.PropertyValue_Label.Name = "PropertyValue_Label"
        Me.PropertyValue_Label.Size = New System.Drawing.Size(125, 20)
        Me.PropertyValue_Label.TabIndex = 58
        Me.PropertyValue_Label.Text = "Present property value"
        '
        'Building_Cool_Enabled_CheckBox
        '
        Me.Building_Cool_Enabled_CheckBox.AutoSize = True
        Me.Building_Cool_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Cool_Enabled_CheckBox.Location = New System.Drawing.Point(30, 260)
        Me.Building_Cool_Enabled_CheckBox.Name = "Building_Cool_Enabled_CheckBox"
        Me.Building_Cool_Enabled_CheckBox.Size = New System.Drawing.Size(116, 17)
        Me.Building_Cool_Enabled_CheckBox.TabIndex = 57
        Me.Building_Cool_Enabled_CheckBox.Text = "District cool enable"
        Me.Building_Cool_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(34, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Building data"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'QButton_Panel
        '
        Me.QButton_Panel.Controls.Add(Me.Delete_measure_button)
        Me.QButton_Panel.Controls.Add(Me.Select_columns_Button)
        Me.QButton_Panel.Controls.Add(Me.ChangeSortOfMeasures_Button)
        Me.QButton_Panel.Controls.Add(Me.InputMode_Button)
        Me.QButton_Panel.Controls.Add(Me.AddRow_Button)
        Me.QButton_Panel.Controls.Add(Me.Down_Button)
        Me.QButton_Panel.Controls.Add(Me.Regret_Button)
        Me.QButton_Panel.Controls.Add(Me.Up_Button)
        Me.QButton_Panel.Controls.Add(Me.Export_DataSheet_Excel)
        Me.QButton_Panel.Location = New System.Drawing.Point(25, 249)
        Me.QButton_Panel.Name = "QButton_Panel"
        Me.QButton_Panel.Size = New System.Drawing.Size(1070, 30)
        Me.QButton_Panel.TabIndex = 30
        '
        'Delete_measure_button
        '
        Me.Delete_measure_button.Location = New System.Drawing.Point(467, 4)
        Me.Delete_measure_button.Name = "Delete_measure_button"
        Me.Delete_measure_button.Size = New System.Drawing.Size(110, 22)
        Me.Delete_measure_button.TabIndex = 8
        Me.Delete_measure_button.Text = "Delete measure"
        Me.Delete_measure_button.UseVisualStyleBackColor = True
        Me.Delete_measure_button.Visible = False
        '
        'Select_columns_Button
        '
        Me.Select_columns_Button.Location = New System.Drawing.Point(815, 4)
        Me.Select_columns_Button.Name = "Select_columns_Button"
        Me.Select_columns_Button.Size = New System.Drawing.Size(110, 22)
        Me.Select_columns_Button.TabIndex = 7
        Me.Select_columns_Button.Text = "Select columns"
        Me.Select_columns_Button.UseVisualStyleBackColor = True
        '
        'ChangeSortOfMeasures_Button
        '
        Me.ChangeSortOfMeasures_Button.Location = New System.Drawing.Point(699, 4)
        Me.ChangeSortOfMeasures_Button.Name = "ChangeSortOfMeasures_Button"
        Me.ChangeSortOfMeasures_Button.Size = New System.Drawing.Size(110, 22)
        Me.ChangeSortOfMeasures_Button.TabIndex = 6
        Me.ChangeSortOfMeasures_Button.Text = "Sort of measures"
        Me.ChangeSortOfMeasures_Button.UseVisualStyleBackColor = True
        Me.ChangeSortOfMeasures_Button.Visible = False
        '
        'InputMode_Button
        '
        Me.InputMode_Button.Location = New System.Drawing.Point(583, 4)
        Me.InputMode_Button.Name = "InputMode_Button"
        Me.InputMode_Button.Size = New System.Drawing.Size(110, 22)
        Me.InputMode_Button.TabIndex = 5
        Me.InputMode_Button.Text = "Change input mode"
        Me.InputMode_Button.UseVisualStyleBackColor = True
        Me.InputMode_Button.Visible = False
        '
        'TooltextPanel
        '
        Me.TooltextPanel.Controls.Add(Me.TooltextLabel)
        Me.TooltextPanel.Location = New System.Drawing.Point(309, 292)
        Me.TooltextPanel.Name = "TooltextPanel"
        Me.TooltextPanel.Size = New System.Drawing.Size(251, 117)
        Me.TooltextPanel.TabIndex = 31
        Me.TooltextPanel.Visible = False
        '
        'TooltextLabel
        '
        Me.TooltextLabel.Location = New System.Drawing.Point(22, 13)
        Me.TooltextLabel.Name = "TooltextLabel"
        Me.TooltextLabel.Size = New System.Drawing.Size(226, 90)
        Me.TooltextLabel.TabIndex = 0
        Me.TooltextLabel.Text = "TooltextLabel TooltextLabel TooltextLabel TooltextLabel"
        '
        'PrintGraph_Panel
        '
        Me.PrintGraph_Panel.BackColor = System.Drawing.Color.RosyBrown
        Me.PrintGraph_Panel.Controls.Add(Me.CopyGraph_Button)
        Me.PrintGraph_Panel.Controls.Add(Me.PrintGraph_Button)
        Me.PrintGraph_Panel.Location = New System.Drawing.Point(55, 385)
        Me.PrintGraph_Panel.Name = "PrintGraph_Panel"
        Me.PrintGraph_Panel.Size = New System.Drawing.Size(149, 35)
        Me.PrintGraph_Panel.TabIndex = 32
        Me.PrintGraph_Panel.Tag = "Nothing"
        '
        'CopyGraph_Button
        '
        Me.CopyGraph_Button.Location = New System.Drawing.Point(76, 3)
        Me.CopyGraph_Button.Name = "CopyGraph_Button"
        Me.CopyGraph_Button.Size = New System.Drawing.Size(70, 29)
        Me.CopyGraph_Button.TabIndex = 1
        Me.CopyGraph_Button.Text = "Copy"
        Me.CopyGraph_Button.UseVisualStyleBackColor = True
        '
        'PrintGraph_Button
        '
        Me.PrintGraph_Button.Location = New System.Drawing.Point(4, 3)
        Me.PrintGraph_Button.Name = "PrintGraph_Button"
        Me.PrintGraph_Button.Size = New System.Drawing.Size(70, 29)
        Me.PrintGraph_Button.TabIndex = 0
        Me.PrintGraph_Button.Text = "Print"
        Me.PrintGraph_Button.UseVisualStyleBackColor = True
        '
        'EU_Picture
        '
        Me.EU_Picture.Image = My.Resources.Resources.logo_small_64
        Me.EU_Picture.Location = New System.Drawing.Point(217, 402)
        Me.EU_Picture.Name = "EU_Picture"
        Me.EU_Picture.Size = New System.Drawing.Size(86, 61)
        Me.EU_Picture.TabIndex = 33
        Me.EU_Picture.TabStop = False
        Me.EU_Picture.Visible = False
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(1216, 395)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(184, 138)
        Me.PB.TabIndex = 29
        Me.PB.TabStop = False
        '
        'Norvevio_PictureBox
        '
        Me.Norvevio_PictureBox.Image = My.Resources.Resources.Norvevio
        Me.Norvevio_PictureBox.InitialImage = My.Resources.Resources.Norvevio
        Me.Norvevio_PictureBox.Location = New System.Drawing.Point(730, 106)
        Me.Norvevio_PictureBox.Name = "Norvevio_PictureBox"
        Me.Norvevio_PictureBox.Size = New System.Drawing.Size(243, 74)
        Me.Norvevio_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Norvevio_PictureBox.TabIndex = 11
        Me.Norvevio_PictureBox.TabStop = False
        Me.Norvevio_PictureBox.Visible = False
        '
        'NewMeasure_Panel
        '
        Me.NewMeasure_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.NewMeasure_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NewMeasure_Panel.Controls.Add(Me.NewMeasure_CancelButton)
        Me.NewMeasure_Panel.Controls.Add(Me.NewMeasure_OkButton)
        Me.NewMeasure_Panel.Controls.Add(Me.Nr_OfNewMeasure)
        Me.NewMeasure_Panel.Controls.Add(Me.Label3)
        Me.NewMeasure_Panel.Location = New System.Drawing.Point(21, 39)
        Me.NewMeasure_Panel.Name = "NewMeasure_Panel"
        Me.NewMeasure_Panel.Size = New System.Drawing.Size(266, 141)
        Me.NewMeasure_Panel.TabIndex = 34
        Me.NewMeasure_Panel.Visible = False
        '
        'NewMeasure_CancelButton
        '
        Me.NewMeasure_CancelButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewMeasure_CancelButton.Location = New System.Drawing.Point(157, 95)
        Me.NewMeasure_CancelButton.Name = "NewMeasure_CancelButton"
        Me.NewMeasure_CancelButton.Size = New System.Drawing.Size(70, 23)
        Me.NewMeasure_CancelButton.TabIndex = 11
        Me.NewMeasure_CancelButton.Text = "Cancel"
        Me.NewMeasure_CancelButton.UseVisualStyleBackColor = True
        '
        'NewMeasure_OkButton
        '
        Me.NewMeasure_OkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewMeasure_OkButton.Location = New System.Drawing.Point(67, 95)
        Me.NewMeasure_OkButton.Name = "NewMeasure_OkButton"
        Me.NewMeasure_OkButton.Size = New System.Drawing.Size(70, 23)
        Me.NewMeasure_OkButton.TabIndex = 10
        Me.NewMeasure_OkButton.Text = "Ok"
        Me.NewMeasure_OkButton.UseVisualStyleBackColor = True
        '
        'Nr_OfNewMeasure
        '
        Me.Nr_OfNewMeasure.Location = New System.Drawing.Point(38, 48)
        Me.Nr_OfNewMeasure.Name = "Nr_OfNewMeasure"
        Me.Nr_OfNewMeasure.Size = New System.Drawing.Size(86, 20)
        Me.Nr_OfNewMeasure.TabIndex = 1
        Me.Nr_OfNewMeasure.Text = "5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Number of measures"
        '
        'ExtraLinePanel
        '
        Me.ExtraLinePanel.Controls.Add(Me.ExtraLineHead_Label)
        Me.ExtraLinePanel.Controls.Add(Me.ExtraLine_Cancel_Button)
        Me.ExtraLinePanel.Controls.Add(Me.ExtraLine_Ok_Button)
        Me.ExtraLinePanel.Controls.Add(Me.Panel1)
        Me.ExtraLinePanel.Controls.Add(Me.Panel2)
        Me.ExtraLinePanel.Location = New System.Drawing.Point(857, 112)
        Me.ExtraLinePanel.Name = "ExtraLinePanel"
        Me.ExtraLinePanel.Size = New System.Drawing.Size(687, 279)
        Me.ExtraLinePanel.TabIndex = 35
        Me.ExtraLinePanel.Visible = False
        '
        'ExtraLineHead_Label
        '
        Me.ExtraLineHead_Label.AutoSize = True
        Me.ExtraLineHead_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraLineHead_Label.Location = New System.Drawing.Point(6, 5)
        Me.ExtraLineHead_Label.Name = "ExtraLineHead_Label"
        Me.ExtraLineHead_Label.Size = New System.Drawing.Size(363, 18)
        Me.ExtraLineHead_Label.TabIndex = 5
        Me.ExtraLineHead_Label.Text = "Add some extra lines to marka sertain measure"
        '
        'ExtraLine_Cancel_Button
        '
        Me.ExtraLine_Cancel_Button.Location = New System.Drawing.Point(457, 249)
        Me.ExtraLine_Cancel_Button.Name = "ExtraLine_Cancel_Button"
        Me.ExtraLine_Cancel_Button.Size = New System.Drawing.Size(76, 22)
        Me.ExtraLine_Cancel_Button.TabIndex = 4
        Me.ExtraLine_Cancel_Button.Text = "Cancel"
        Me.ExtraLine_Cancel_Button.UseVisualStyleBackColor = True
        '
        'ExtraLine_Ok_Button
        '
        Me.ExtraLine_Ok_Button.Location = New System.Drawing.Point(375, 249)
        Me.ExtraLine_Ok_Button.Name = "ExtraLine_Ok_Button"
        Me.ExtraLine_Ok_Button.Size = New System.Drawing.Size(76, 22)
        Me.ExtraLine_Ok_Button.TabIndex = 3
        Me.ExtraLine_Ok_Button.Text = "Ok"
        Me.ExtraLine_Ok_Button.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Value_ComboBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_FullLine_CheckBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Color_Label)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Linetype_ComboBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Color_LabelL)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Linetype_ComboBoxL)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Linewith_TextBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Linewith_TextBoxL)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Value_TextBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Value_Label)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Investment_CheckBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Saving_CheckBox)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Snap_4_RadioButton)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Snap_3_RadioButton)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Snap_2_RadioButton)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Snap_1_RadioButton)
        Me.Panel1.Controls.Add(Me.ExtraLine_2_Enable_CheckBox)
        Me.Panel1.Location = New System.Drawing.Point(3, 135)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(670, 102)
        Me.Panel1.TabIndex = 2
        '
        'ExtraLine_2_Value_ComboBox
        '
        Me.ExtraLine_2_Value_ComboBox.FormattingEnabled = True
        Me.ExtraLine_2_Value_ComboBox.Location = New System.Drawing.Point(442, 26)
        Me.ExtraLine_2_Value_ComboBox.Name = "ExtraLine_2_Value_ComboBox"
        Me.ExtraLine_2_Value_ComboBox.Size = New System.Drawing.Size(212, 21)
        Me.ExtraLine_2_Value_ComboBox.TabIndex = 31
        Me.ExtraLine_2_Value_ComboBox.Visible = False
        '
        'ExtraLine_2_FullLine_CheckBox
        '
        Me.ExtraLine_2_FullLine_CheckBox.AutoSize = True
        Me.ExtraLine_2_FullLine_CheckBox.Location = New System.Drawing.Point(10, 30)
        Me.ExtraLine_2_FullLine_CheckBox.Name = "ExtraLine_2_FullLine_CheckBox"
        Me.ExtraLine_2_FullLine_CheckBox.Size = New System.Drawing.Size(66, 17)
        Me.ExtraLine_2_FullLine_CheckBox.TabIndex = 20
        Me.ExtraLine_2_FullLine_CheckBox.Text = "Full lines"
        Me.ExtraLine_2_FullLine_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Color_Label
        '
        Me.ExtraLine_2_Color_Label.BackColor = System.Drawing.Color.Red
        Me.ExtraLine_2_Color_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExtraLine_2_Color_Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExtraLine_2_Color_Label.Location = New System.Drawing.Point(610, 72)
        Me.ExtraLine_2_Color_Label.Name = "ExtraLine_2_Color_Label"
        Me.ExtraLine_2_Color_Label.Size = New System.Drawing.Size(50, 21)
        Me.ExtraLine_2_Color_Label.TabIndex = 18
        '
        'ExtraLine_2_Linetype_ComboBox
        '
        Me.ExtraLine_2_Linetype_ComboBox.FormattingEnabled = True
        Me.ExtraLine_2_Linetype_ComboBox.Location = New System.Drawing.Point(527, 72)
        Me.ExtraLine_2_Linetype_ComboBox.Name = "ExtraLine_2_Linetype_ComboBox"
        Me.ExtraLine_2_Linetype_ComboBox.Size = New System.Drawing.Size(50, 21)
        Me.ExtraLine_2_Linetype_ComboBox.TabIndex = 17
        '
        'ExtraLine_2_Color_LabelL
        '
        Me.ExtraLine_2_Color_LabelL.AutoSize = True
        Me.ExtraLine_2_Color_LabelL.Location = New System.Drawing.Point(610, 54)
        Me.ExtraLine_2_Color_LabelL.Name = "ExtraLine_2_Color_LabelL"
        Me.ExtraLine_2_Color_LabelL.Size = New System.Drawing.Size(31, 13)
        Me.ExtraLine_2_Color_LabelL.TabIndex = 15
        Me.ExtraLine_2_Color_LabelL.Text = "Color"
        '
        'ExtraLine_2_Linetype_ComboBoxL
        '
        Me.ExtraLine_2_Linetype_ComboBoxL.AutoSize = True
        Me.ExtraLine_2_Linetype_ComboBoxL.Location = New System.Drawing.Point(530, 54)
        Me.ExtraLine_2_Linetype_ComboBoxL.Name = "ExtraLine_2_Linetype_ComboBoxL"
        Me.ExtraLine_2_Linetype_ComboBoxL.Size = New System.Drawing.Size(47, 13)
        Me.ExtraLine_2_Linetype_ComboBoxL.TabIndex = 14
        Me.ExtraLine_2_Linetype_ComboBoxL.Text = "Linetype"
        '
        'ExtraLine_2_Linewith_TextBox
        '
        Me.ExtraLine_2_Linewith_TextBox.Location = New System.Drawing.Point(446, 73)
        Me.ExtraLine_2_Linewith_TextBox.Name = "ExtraLine_2_Linewith_TextBox"
        Me.ExtraLine_2_Linewith_TextBox.Size = New System.Drawing.Size(50, 20)
        Me.ExtraLine_2_Linewith_TextBox.TabIndex = 12
        '
        'ExtraLine_2_Linewith_TextBoxL
        '
        Me.ExtraLine_2_Linewith_TextBoxL.AutoSize = True
        Me.ExtraLine_2_Linewith_TextBoxL.Location = New System.Drawing.Point(440, 51)
        Me.ExtraLine_2_Linewith_TextBoxL.Name = "ExtraLine_2_Linewith_TextBoxL"
        Me.ExtraLine_2_Linewith_TextBoxL.Size = New System.Drawing.Size(46, 13)
        Me.ExtraLine_2_Linewith_TextBoxL.TabIndex = 11
        Me.ExtraLine_2_Linewith_TextBoxL.Text = "Linewith"
        '
        'ExtraLine_2_Value_TextBox
        '
        Me.ExtraLine_2_Value_TextBox.Location = New System.Drawing.Point(442, 27)
        Me.ExtraLine_2_Value_TextBox.Name = "ExtraLine_2_Value_TextBox"
        Me.ExtraLine_2_Value_TextBox.Size = New System.Drawing.Size(178, 20)
        Me.ExtraLine_2_Value_TextBox.TabIndex = 9
        '
        'ExtraLine_2_Value_Label
        '
        Me.ExtraLine_2_Value_Label.AutoSize = True
        Me.ExtraLine_2_Value_Label.Location = New System.Drawing.Point(440, 11)
        Me.ExtraLine_2_Value_Label.Name = "ExtraLine_2_Value_Label"
        Me.ExtraLine_2_Value_Label.Size = New System.Drawing.Size(97, 13)
        Me.ExtraLine_2_Value_Label.TabIndex = 8
        Me.ExtraLine_2_Value_Label.Text = "Value of crosspoint"
        '
        'ExtraLine_2_Investment_CheckBox
        '
        Me.ExtraLine_2_Investment_CheckBox.AutoSize = True
        Me.ExtraLine_2_Investment_CheckBox.Location = New System.Drawing.Point(10, 70)
        Me.ExtraLine_2_Investment_CheckBox.Name = "ExtraLine_2_Investment_CheckBox"
        Me.ExtraLine_2_Investment_CheckBox.Size = New System.Drawing.Size(118, 17)
        Me.ExtraLine_2_Investment_CheckBox.TabIndex = 7
        Me.ExtraLine_2_Investment_CheckBox.Text = "Draw invesmentline"
        Me.ExtraLine_2_Investment_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Saving_CheckBox
        '
        Me.ExtraLine_2_Saving_CheckBox.AutoSize = True
        Me.ExtraLine_2_Saving_CheckBox.Location = New System.Drawing.Point(10, 50)
        Me.ExtraLine_2_Saving_CheckBox.Name = "ExtraLine_2_Saving_CheckBox"
        Me.ExtraLine_2_Saving_CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.ExtraLine_2_Saving_CheckBox.TabIndex = 6
        Me.ExtraLine_2_Saving_CheckBox.Text = "Draw savingline"
        Me.ExtraLine_2_Saving_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Snap_4_RadioButton
        '
        Me.ExtraLine_2_Snap_4_RadioButton.AutoSize = True
        Me.ExtraLine_2_Snap_4_RadioButton.Location = New System.Drawing.Point(237, 70)
        Me.ExtraLine_2_Snap_4_RadioButton.Name = "ExtraLine_2_Snap_4_RadioButton"
        Me.ExtraLine_2_Snap_4_RadioButton.Size = New System.Drawing.Size(102, 17)
        Me.ExtraLine_2_Snap_4_RadioButton.TabIndex = 5
        Me.ExtraLine_2_Snap_4_RadioButton.TabStop = True
        Me.ExtraLine_2_Snap_4_RadioButton.Text = "Snap line to rent"
        Me.ExtraLine_2_Snap_4_RadioButton.UseVisualStyleBackColor = True
        Me.ExtraLine_2_Snap_4_RadioButton.Visible = False
        '
        'ExtraLine_2_Snap_3_RadioButton
        '
        Me.ExtraLine_2_Snap_3_RadioButton.AutoSize = True
        Me.ExtraLine_2_Snap_3_RadioButton.Location = New System.Drawing.Point(237, 50)
        Me.ExtraLine_2_Snap_3_RadioButton.Name = "ExtraLine_2_Snap_3_RadioButton"
        Me.ExtraLine_2_Snap_3_RadioButton.Size = New System.Drawing.Size(115, 17)
        Me.ExtraLine_2_Snap_3_RadioButton.TabIndex = 4
        Me.ExtraLine_2_Snap_3_RadioButton.TabStop = True
        Me.ExtraLine_2_Snap_3_RadioButton.Text = "Snap line to saving"
        Me.ExtraLine_2_Snap_3_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Snap_2_RadioButton
        '
        Me.ExtraLine_2_Snap_2_RadioButton.AutoSize = True
        Me.ExtraLine_2_Snap_2_RadioButton.Location = New System.Drawing.Point(237, 30)
        Me.ExtraLine_2_Snap_2_RadioButton.Name = "ExtraLine_2_Snap_2_RadioButton"
        Me.ExtraLine_2_Snap_2_RadioButton.Size = New System.Drawing.Size(135, 17)
        Me.ExtraLine_2_Snap_2_RadioButton.TabIndex = 3
        Me.ExtraLine_2_Snap_2_RadioButton.TabStop = True
        Me.ExtraLine_2_Snap_2_RadioButton.Text = "Snap line to investment"
        Me.ExtraLine_2_Snap_2_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Snap_1_RadioButton
        '
        Me.ExtraLine_2_Snap_1_RadioButton.AutoSize = True
        Me.ExtraLine_2_Snap_1_RadioButton.Location = New System.Drawing.Point(237, 10)
        Me.ExtraLine_2_Snap_1_RadioButton.Name = "ExtraLine_2_Snap_1_RadioButton"
        Me.ExtraLine_2_Snap_1_RadioButton.Size = New System.Drawing.Size(124, 17)
        Me.ExtraLine_2_Snap_1_RadioButton.TabIndex = 2
        Me.ExtraLine_2_Snap_1_RadioButton.TabStop = True
        Me.ExtraLine_2_Snap_1_RadioButton.Text = "Snap line to measure"
        Me.ExtraLine_2_Snap_1_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_2_Enable_CheckBox
        '
        Me.ExtraLine_2_Enable_CheckBox.AutoSize = True
        Me.ExtraLine_2_Enable_CheckBox.Checked = True
        Me.ExtraLine_2_Enable_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExtraLine_2_Enable_CheckBox.Location = New System.Drawing.Point(10, 10)
        Me.ExtraLine_2_Enable_CheckBox.Name = "ExtraLine_2_Enable_CheckBox"
        Me.ExtraLine_2_Enable_CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.ExtraLine_2_Enable_CheckBox.TabIndex = 1
        Me.ExtraLine_2_Enable_CheckBox.Text = "Draw extra line 2"
        Me.ExtraLine_2_Enable_CheckBox.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Value_ComboBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_FullLine_CheckBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Color_Label)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Linetype_ComboBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Color_LabelL)
    End Sub

End Class
