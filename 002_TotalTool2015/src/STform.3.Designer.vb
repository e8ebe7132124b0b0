Partial Class STform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Required_rate_of_return_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.GrowingCoef_TextBox)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.GrowingCoef_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.PropertyValue_AdvancedSettings_Cancel_Button)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.PropertyValue_AdvancedSettings_Ok_Button)
        Me.PropertyValue_AdvancedSettings_Panel.Location = New System.Drawing.Point(672, 685)
        Me.PropertyValue_AdvancedSettings_Panel.Name = "PropertyValue_AdvancedSettings_Panel"
        Me.PropertyValue_AdvancedSettings_Panel.Size = New System.Drawing.Size(346, 247)
        Me.PropertyValue_AdvancedSettings_Panel.TabIndex = 12
        Me.PropertyValue_AdvancedSettings_Panel.Visible = False
        '
        'PropertyValue_Header_Label
        '
        Me.PropertyValue_Header_Label.AutoSize = True
        Me.PropertyValue_Header_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PropertyValue_Header_Label.Location = New System.Drawing.Point(44, 4)
        Me.PropertyValue_Header_Label.Name = "PropertyValue_Header_Label"
        Me.PropertyValue_Header_Label.Size = New System.Drawing.Size(123, 20)
        Me.PropertyValue_Header_Label.TabIndex = 55
        Me.PropertyValue_Header_Label.Text = "Property value"
        '
        'PropertyValue_SelectMethod_Label
        '
        Me.PropertyValue_SelectMethod_Label.AutoSize = True
        Me.PropertyValue_SelectMethod_Label.Location = New System.Drawing.Point(43, 34)
        Me.PropertyValue_SelectMethod_Label.Name = "PropertyValue_SelectMethod_Label"
        Me.PropertyValue_SelectMethod_Label.Size = New System.Drawing.Size(75, 13)
        Me.PropertyValue_SelectMethod_Label.TabIndex = 30
        Me.PropertyValue_SelectMethod_Label.Text = "Select method"
        '
        'PropertyValue_SelectMethod_ComboBox
        '
        Me.PropertyValue_SelectMethod_ComboBox.FormattingEnabled = True
        Me.PropertyValue_SelectMethod_ComboBox.Location = New System.Drawing.Point(42, 47)
        Me.PropertyValue_SelectMethod_ComboBox.Name = "PropertyValue_SelectMethod_ComboBox"
        Me.PropertyValue_SelectMethod_ComboBox.Size = New System.Drawing.Size(255, 21)
        Me.PropertyValue_SelectMethod_ComboBox.TabIndex = 29
        '
        'Building_value_Sort_Label
        '
        Me.Building_value_Sort_Label.AutoSize = True
        Me.Building_value_Sort_Label.Location = New System.Drawing.Point(303, 169)
        Me.Building_value_Sort_Label.Name = "Building_value_Sort_Label"
        Me.Building_value_Sort_Label.Size = New System.Drawing.Size(25, 13)
        Me.Building_value_Sort_Label.TabIndex = 28
        Me.Building_value_Sort_Label.Text = "Mkr"
        '
        'Building_value_TextBox
        '
        Me.Building_value_TextBox.Location = New System.Drawing.Point(200, 166)
        Me.Building_value_TextBox.Name = "Building_value_TextBox"
        Me.Building_value_TextBox.Size = New System.Drawing.Size(97, 20)
        Me.Building_value_TextBox.TabIndex = 27
        '
        'Building_value_Label
        '
        Me.Building_value_Label.AutoSize = True
        Me.Building_value_Label.Location = New System.Drawing.Point(48, 169)
        Me.Building_value_Label.Name = "Building_value_Label"
        Me.Building_value_Label.Size = New System.Drawing.Size(73, 13)
        Me.Building_value_Label.TabIndex = 26
        Me.Building_value_Label.Text = "Building value"
        '
        'Net_Capitalization_Factor__TextBox
        '
        Me.Net_Capitalization_Factor__TextBox.Location = New System.Drawing.Point(200, 136)
        Me.Net_Capitalization_Factor__TextBox.Name = "Net_Capitalization_Factor__TextBox"
        Me.Net_Capitalization_Factor__TextBox.Size = New System.Drawing.Size(97, 20)
        Me.Net_Capitalization_Factor__TextBox.TabIndex = 25
        '
        'Net_Capitalization_Factor_Label
        '
        Me.Net_Capitalization_Factor_Label.AutoSize = True
        Me.Net_Capitalization_Factor_Label.Location = New System.Drawing.Point(48, 139)
        Me.Net_Capitalization_Factor_Label.Name = "Net_Capitalization_Factor_Label"
        Me.Net_Capitalization_Factor_Label.Size = New System.Drawing.Size(118, 13)
        Me.Net_Capitalization_Factor_Label.TabIndex = 24
        Me.Net_Capitalization_Factor_Label.Text = "Net capitalization factor"
        '
        'Required_rate_of_return_TextBox
        '
        Me.Required_rate_of_return_TextBox.Location = New System.Drawing.Point(200, 107)
        Me.Required_rate_of_return_TextBox.Name = "Required_rate_of_return_TextBox"
        Me.Required_rate_of_return_TextBox.Size = New System.Drawing.Size(97, 20)
        Me.Required_rate_of_return_TextBox.TabIndex = 23
        '
        'Required_rate_of_return_Label
        '
        Me.Required_rate_of_return_Label.AutoSize = True
        Me.Required_rate_of_return_Label.Location = New System.Drawing.Point(48, 110)
        Me.Required_rate_of_return_Label.Name = "Required_rate_of_return_Label"
        Me.Required_rate_of_return_Label.Size = New System.Drawing.Size(113, 13)
        Me.Required_rate_of_return_Label.TabIndex = 22
        Me.Required_rate_of_return_Label.Text = "Required rate of return"
        '
        'GrowingCoef_TextBox
        '
        Me.GrowingCoef_TextBox.Location = New System.Drawing.Point(200, 79)
        Me.GrowingCoef_TextBox.Name = "GrowingCoef_TextBox"
        Me.GrowingCoef_TextBox.Size = New System.Drawing.Size(97, 20)
        Me.GrowingCoef_TextBox.TabIndex = 21
        '
        'GrowingCoef_Label
        '
        Me.GrowingCoef_Label.AutoSize = True
        Me.GrowingCoef_Label.Location = New System.Drawing.Point(48, 82)
        Me.GrowingCoef_Label.Name = "GrowingCoef_Label"
        Me.GrowingCoef_Label.Size = New System.Drawing.Size(126, 13)
        Me.GrowingCoef_Label.TabIndex = 20
        Me.GrowingCoef_Label.Text = " GrowingCoef (Cash flow)"
        '
        'PropertyValue_AdvancedSettings_Cancel_Button
        '
        Me.PropertyValue_AdvancedSettings_Cancel_Button.Location = New System.Drawing.Point(232, 205)
        Me.PropertyValue_AdvancedSettings_Cancel_Button.Name = "PropertyValue_AdvancedSettings_Cancel_Button"
        Me.PropertyValue_AdvancedSettings_Cancel_Button.Size = New System.Drawing.Size(65, 19)
        Me.PropertyValue_AdvancedSettings_Cancel_Button.TabIndex = 19
        Me.PropertyValue_AdvancedSettings_Cancel_Button.Text = "Cancel"
        Me.PropertyValue_AdvancedSettings_Cancel_Button.UseVisualStyleBackColor = True
        '
        'PropertyValue_AdvancedSettings_Ok_Button
        '
        Me.PropertyValue_AdvancedSettings_Ok_Button.Location = New System.Drawing.Point(157, 205)
        Me.PropertyValue_AdvancedSettings_Ok_Button.Name = "PropertyValue_AdvancedSettings_Ok_Button"
        Me.PropertyValue_AdvancedSettings_Ok_Button.Size = New System.Drawing.Size(65, 19)
        Me.PropertyValue_AdvancedSettings_Ok_Button.TabIndex = 18
        Me.PropertyValue_AdvancedSettings_Ok_Button.Text = "Ok"
        Me.PropertyValue_AdvancedSettings_Ok_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Panel
        '
        Me.RentLines_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.RentLines_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RentLines_Panel.Controls.Add(Me.Showdemandrentline_CheckBox)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Reset_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_CheckBox)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_LineType_Label)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_LineType_ComboBox)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_LineType_PictureBox)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Font_Label_Label)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_ChangeFontColor_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Font_Label)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_ChangeFont_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Draw_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Cancel_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Ok_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Add_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Delete_Button)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_Label)
        Me.RentLines_Panel.Controls.Add(Me.RentLines_DataGridView)
        Me.RentLines_Panel.Location = New System.Drawing.Point(388, 162)
        Me.RentLines_Panel.Name = "RentLines_Panel"
        Me.RentLines_Panel.Size = New System.Drawing.Size(613, 288)
        Me.RentLines_Panel.TabIndex = 10
        Me.RentLines_Panel.Visible = False
        '
        'Showdemandrentline_CheckBox
        '
        Me.Showdemandrentline_CheckBox.AutoSize = True
        Me.Showdemandrentline_CheckBox.Location = New System.Drawing.Point(389, 232)
        Me.Showdemandrentline_CheckBox.Name = "Showdemandrentline_CheckBox"
        Me.Showdemandrentline_CheckBox.Size = New System.Drawing.Size(134, 17)
        Me.Showdemandrentline_CheckBox.TabIndex = 19
        Me.Showdemandrentline_CheckBox.Text = "Show demand rent line"
        Me.Showdemandrentline_CheckBox.UseVisualStyleBackColor = True
        '
        'RentLines_Reset_Button
        '
        Me.RentLines_Reset_Button.Location = New System.Drawing.Point(458, 54)
        Me.RentLines_Reset_Button.Name = "RentLines_Reset_Button"
        Me.RentLines_Reset_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_Reset_Button.TabIndex = 18
        Me.RentLines_Reset_Button.Text = "Reset"
        Me.RentLines_Reset_Button.UseVisualStyleBackColor = True
        '
        'RentLines_CheckBox
        '
        Me.RentLines_CheckBox.AutoSize = True
        Me.RentLines_CheckBox.Location = New System.Drawing.Point(389, 209)
        Me.RentLines_CheckBox.Name = "RentLines_CheckBox"
        Me.RentLines_CheckBox.Size = New System.Drawing.Size(133, 17)
        Me.RentLines_CheckBox.TabIndex = 17
        Me.RentLines_CheckBox.Text = "Show label corrections"
        Me.RentLines_CheckBox.UseVisualStyleBackColor = True
        '
        'RentLines_LineType_Label
        '
        Me.RentLines_LineType_Label.AutoSize = True
        Me.RentLines_LineType_Label.Location = New System.Drawing.Point(30, 242)
        Me.RentLines_LineType_Label.Name = "RentLines_LineType_Label"
        Me.RentLines_LineType_Label.Size = New System.Drawing.Size(47, 13)
        Me.RentLines_LineType_Label.TabIndex = 16
        Me.RentLines_LineType_Label.Text = "Linetype"
        '
        'RentLines_LineType_ComboBox
        '
        Me.RentLines_LineType_ComboBox.FormattingEnabled = True
        Me.RentLines_LineType_ComboBox.Location = New System.Drawing.Point(239, 255)
        Me.RentLines_LineType_ComboBox.Name = "RentLines_LineType_ComboBox"
        Me.RentLines_LineType_ComboBox.Size = New System.Drawing.Size(128, 21)
        Me.RentLines_LineType_ComboBox.TabIndex = 15
        '
        'RentLines_LineType_PictureBox
        '
        Me.RentLines_LineType_PictureBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RentLines_LineType_PictureBox.Location = New System.Drawing.Point(27, 260)
        Me.RentLines_LineType_PictureBox.Name = "RentLines_LineType_PictureBox"
        Me.RentLines_LineType_PictureBox.Size = New System.Drawing.Size(186, 16)
        Me.RentLines_LineType_PictureBox.TabIndex = 14
        Me.RentLines_LineType_PictureBox.TabStop = False
        '
        'RentLines_Font_Label_Label
        '
        Me.RentLines_Font_Label_Label.AutoSize = True
        Me.RentLines_Font_Label_Label.Location = New System.Drawing.Point(28, 197)
        Me.RentLines_Font_Label_Label.Name = "RentLines_Font_Label_Label"
        Me.RentLines_Font_Label_Label.Size = New System.Drawing.Size(28, 13)
        Me.RentLines_Font_Label_Label.TabIndex = 12
        Me.RentLines_Font_Label_Label.Text = "Font"
        '
        'RentLines_ChangeFontColor_Button
        '
        Me.RentLines_ChangeFontColor_Button.Location = New System.Drawing.Point(305, 209)
        Me.RentLines_ChangeFontColor_Button.Name = "RentLines_ChangeFontColor_Button"
        Me.RentLines_ChangeFontColor_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_ChangeFontColor_Button.TabIndex = 11
        Me.RentLines_ChangeFontColor_Button.Text = "Color"
        Me.RentLines_ChangeFontColor_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Font_Label
        '
        Me.RentLines_Font_Label.BackColor = System.Drawing.Color.White
        Me.RentLines_Font_Label.Location = New System.Drawing.Point(24, 209)
        Me.RentLines_Font_Label.Name = "RentLines_Font_Label"
        Me.RentLines_Font_Label.Size = New System.Drawing.Size(188, 17)
        Me.RentLines_Font_Label.TabIndex = 10
        Me.RentLines_Font_Label.Text = "Font"
        Me.RentLines_Font_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RentLines_ChangeFont_Button
        '
        Me.RentLines_ChangeFont_Button.Location = New System.Drawing.Point(239, 208)
        Me.RentLines_ChangeFont_Button.Name = "RentLines_ChangeFont_Button"
        Me.RentLines_ChangeFont_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_ChangeFont_Button.TabIndex = 9
        Me.RentLines_ChangeFont_Button.Text = "..."
        Me.RentLines_ChangeFont_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Draw_Button
        '
        Me.RentLines_Draw_Button.Location = New System.Drawing.Point(459, 26)
        Me.RentLines_Draw_Button.Name = "RentLines_Draw_Button"
        Me.RentLines_Draw_Button.Size = New System.Drawing.Size(55, 22)
        Me.RentLines_Draw_Button.TabIndex = 8
        Me.RentLines_Draw_Button.Text = "Draw"
        Me.RentLines_Draw_Button.UseVisualStyleBackColor = True
        Me.RentLines_Draw_Button.Visible = False
        '
        'RentLines_Cancel_Button
        '
        Me.RentLines_Cancel_Button.Location = New System.Drawing.Point(459, 255)
        Me.RentLines_Cancel_Button.Name = "RentLines_Cancel_Button"
        Me.RentLines_Cancel_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_Cancel_Button.TabIndex = 7
        Me.RentLines_Cancel_Button.Text = "Cancel"
        Me.RentLines_Cancel_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Ok_Button
        '
        Me.RentLines_Ok_Button.Location = New System.Drawing.Point(389, 255)
        Me.RentLines_Ok_Button.Name = "RentLines_Ok_Button"
        Me.RentLines_Ok_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_Ok_Button.TabIndex = 6
        Me.RentLines_Ok_Button.Text = "Ok"
        Me.RentLines_Ok_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Add_Button
        '
        Me.RentLines_Add_Button.Location = New System.Drawing.Point(455, 129)
        Me.RentLines_Add_Button.Name = "RentLines_Add_Button"
        Me.RentLines_Add_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_Add_Button.TabIndex = 5
        Me.RentLines_Add_Button.Text = "Add"
        Me.RentLines_Add_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Delete_Button
        '
        Me.RentLines_Delete_Button.Location = New System.Drawing.Point(455, 156)
        Me.RentLines_Delete_Button.Name = "RentLines_Delete_Button"
        Me.RentLines_Delete_Button.Size = New System.Drawing.Size(60, 21)
        Me.RentLines_Delete_Button.TabIndex = 4
        Me.RentLines_Delete_Button.Text = "Delete"
        Me.RentLines_Delete_Button.UseVisualStyleBackColor = True
        '
        'RentLines_Label
        '
        Me.RentLines_Label.AutoSize = True
        Me.RentLines_Label.Location = New System.Drawing.Point(24, 10)
        Me.RentLines_Label.Name = "RentLines_Label"
        Me.RentLines_Label.Size = New System.Drawing.Size(105, 13)
        Me.RentLines_Label.TabIndex = 1
        Me.RentLines_Label.Text = "Settings for rent lines"
        '
        'RentLines_DataGridView
        '
        Me.RentLines_DataGridView.AllowUserToAddRows = False
        Me.RentLines_DataGridView.AllowUserToResizeColumns = False
        Me.RentLines_DataGridView.AllowUserToResizeRows = False
        Me.RentLines_DataGridView.BackgroundColor = System.Drawing.Color.White
        Me.RentLines_DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RentLines_DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Rent, Me.LineWidth, Me.Enable, Me.DrawText, Me.DemandRent, Me.Color, Me.LabelCorrection_X, Me.LabelCorrection_Y})
        Me.RentLines_DataGridView.Location = New System.Drawing.Point(17, 26)
        Me.RentLines_DataGridView.Name = "RentLines_DataGridView"
        Me.RentLines_DataGridView.RowHeadersWidth = 50
        Me.RentLines_DataGridView.Size = New System.Drawing.Size(422, 164)
        Me.RentLines_DataGridView.TabIndex = 0
        '
        'Rent
        '
        Me.Rent.HeaderText = "Rent [%]"
        Me.Rent.Name = "Rent"
        Me.Rent.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'LineWidth
        '
        Me.LineWidth.HeaderText = "Line width"
        Me.LineWidth.Name = "LineWidth"
        Me.LineWidth.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LineWidth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LineWidth.Width = 50
        '
        'Enable
        '
        Me.Enable.HeaderText = "Enable"
        Me.Enable.Name = "Enable"
        Me.Enable.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Enable.Width = 50
        '
        'DrawText
        '
        Me.DrawText.HeaderText = "Text"
        Me.DrawText.Name = "DrawText"
        Me.DrawText.Width = 50
        '
        'DemandRent
        '
        Me.DemandRent.HeaderText = "Demand Line"
        Me.DemandRent.Name = "DemandRent"
        Me.DemandRent.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DemandRent.Visible = False
        Me.DemandRent.Width = 50
        '
        'Color
        '
        Me.Color.HeaderText = "Color"
        Me.Color.Name = "Color"
        Me.Color.ReadOnly = True
        Me.Color.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Color.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Color.Width = 50
        '
        'LabelCorrection_X
        '
        Me.LabelCorrection_X.HeaderText = "Correction X"
        Me.LabelCorrection_X.Name = "LabelCorrection_X"
        Me.LabelCorrection_X.Width = 50
        '
        'LabelCorrection_Y
        '
        Me.LabelCorrection_Y.HeaderText = "Correction Y"
        Me.LabelCorrection_Y.Name = "LabelCorrection_Y"
        Me.LabelCorrection_Y.Width = 50
        '
        'RentLines_Panel_Panel
        '
        Me.RentLines_Panel_Panel.BackColor = System.Drawing.Color.PaleGreen
        Me.RentLines_Panel_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RentLines_Panel_Panel.Controls.Add(Me.RentLines_Panel_Label)
        Me.RentLines_Panel_Panel.Location = New System.Drawing.Point(6, 395)
        Me.RentLines_Panel_Panel.Name = "RentLines_Panel_Panel"
        Me.RentLines_Panel_Panel.Size = New System.Drawing.Size(183, 63)
        Me.RentLines_Panel_Panel.TabIndex = 13
        Me.RentLines_Panel_Panel.Visible = False
        '
        'RentLines_Panel_Label
        '
        Me.RentLines_Panel_Label.Location = New System.Drawing.Point(12, 6)
        Me.RentLines_Panel_Label.Name = "RentLines_Panel_Label"
        Me.RentLines_Panel_Label.Size = New System.Drawing.Size(164, 47)
        Me.RentLines_Panel_Label.TabIndex = 0
        Me.RentLines_Panel_Label.Text = "RentLines_Panel_Label"
        Me.RentLines_Panel_Label.UseCompatibleTextRendering = True
        '
        'RentLines_DataGridView_ContextMenuStrip
        '
        Me.RentLines_DataGridView_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.ToolStripSeparator1, Me.DeleteToolStripMenuItem})
        Me.RentLines_DataGridView_ContextMenuStrip.Name = "RentLines_DataGridView_ContextMenuStrip"
        Me.RentLines_DataGridView_ContextMenuStrip.Size = New System.Drawing.Size(108, 54)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(104, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Multiplikator_E_Panel
        '
        Me.Multiplikator_E_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Multiplikator_E_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_0)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_8)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_7)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_6)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_5)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Recalculate_CheckBox)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_4)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_3)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_2)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_1)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Cancel)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Ok)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Label)
        Me.Multiplikator_E_Panel.Location = New System.Drawing.Point(1269, 39)
        Me.Multiplikator_E_Panel.Name = "Multiplikator_E_Panel"
        Me.Multiplikator_E_Panel.Size = New System.Drawing.Size(290, 244)
        Me.Multiplikator_E_Panel.TabIndex = 26
        Me.Multiplikator_E_Panel.Visible = False
        '
        'Multiplikator_E_Value_0
        '
        Me.Multiplikator_E_Value_0.AutoSize = True
        Me.Multiplikator_E_Value_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_0.Location = New System.Drawing.Point(151, 21)
        Me.Multiplikator_E_Value_0.Name = "Multiplikator_E_Value_0"
        Me.Multiplikator_E_Value_0.Size = New System.Drawing.Size(42, 17)
        Me.Multiplikator_E_Value_0.TabIndex = 24
        Me.Multiplikator_E_Value_0.TabStop = True
        Me.Multiplikator_E_Value_0.Text = "Wh"
        Me.Multiplikator_E_Value_0.UseVisualStyleBackColor = True
        Me.Multiplikator_E_Value_0.Visible = False
        '
        'Multiplikator_E_Value_8
        '
        Me.Multiplikator_E_Value_8.AutoSize = True
        Me.Multiplikator_E_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_8.Location = New System.Drawing.Point(148, 125)
        Me.Multiplikator_E_Value_8.Name = "Multiplikator_E_Value_8"
        Me.Multiplikator_E_Value_8.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_8.TabIndex = 23
        Me.Multiplikator_E_Value_8.TabStop = True
        Me.Multiplikator_E_Value_8.Text = "MWh/m²"
        Me.Multiplikator_E_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_7
        '
        Me.Multiplikator_E_Value_7.AutoSize = True
        Me.Multiplikator_E_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_7.Location = New System.Drawing.Point(37, 125)
        Me.Multiplikator_E_Value_7.Name = "Multiplikator_E_Value_7"
        Me.Multiplikator_E_Value_7.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_7.TabIndex = 22
        Me.Multiplikator_E_Value_7.TabStop = True
        Me.Multiplikator_E_Value_7.Text = "MWh"
        Me.Multiplikator_E_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_6
        '
        Me.Multiplikator_E_Value_6.AutoSize = True
        Me.Multiplikator_E_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_6.Location = New System.Drawing.Point(148, 102)
        Me.Multiplikator_E_Value_6.Name = "Multiplikator_E_Value_6"
        Me.Multiplikator_E_Value_6.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_6.TabIndex = 21
        Me.Multiplikator_E_Value_6.TabStop = True
        Me.Multiplikator_E_Value_6.Text = "MWh/m²"
        Me.Multiplikator_E_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_5
        '
        Me.Multiplikator_E_Value_5.AutoSize = True
        Me.Multiplikator_E_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_5.Location = New System.Drawing.Point(37, 102)
        Me.Multiplikator_E_Value_5.Name = "Multiplikator_E_Value_5"
        Me.Multiplikator_E_Value_5.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_5.TabIndex = 20
        Me.Multiplikator_E_Value_5.TabStop = True
        Me.Multiplikator_E_Value_5.Text = "MWh"
        Me.Multiplikator_E_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Recalculate_CheckBox
        '
        Me.Multiplikator_E_Recalculate_CheckBox.AutoSize = True
        Me.Multiplikator_E_Recalculate_CheckBox.Checked = True
        Me.Multiplikator_E_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Multiplikator_E_Recalculate_CheckBox.Location = New System.Drawing.Point(161, 179)
        Me.Multiplikator_E_Recalculate_CheckBox.Name = "Multiplikator_E_Recalculate_CheckBox"
        Me.Multiplikator_E_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Multiplikator_E_Recalculate_CheckBox.TabIndex = 19
        Me.Multiplikator_E_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Multiplikator_E_Recalculate_CheckBox.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_4
        '
        Me.Multiplikator_E_Value_4.AutoSize = True
        Me.Multiplikator_E_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_4.Location = New System.Drawing.Point(148, 71)
        Me.Multiplikator_E_Value_4.Name = "Multiplikator_E_Value_4"
        Me.Multiplikator_E_Value_4.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_4.TabIndex = 13
        Me.Multiplikator_E_Value_4.TabStop = True
        Me.Multiplikator_E_Value_4.Text = "MWh/m²"
        Me.Multiplikator_E_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_3
        '
        Me.Multiplikator_E_Value_3.AutoSize = True
        Me.Multiplikator_E_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_3.Location = New System.Drawing.Point(148, 48)
        Me.Multiplikator_E_Value_3.Name = "Multiplikator_E_Value_3"
        Me.Multiplikator_E_Value_3.Size = New System.Drawing.Size(64, 17)
        Me.Multiplikator_E_Value_3.TabIndex = 12
        Me.Multiplikator_E_Value_3.TabStop = True
        Me.Multiplikator_E_Value_3.Text = "kWh/m²"
        Me.Multiplikator_E_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_2
        '
        Me.Multiplikator_E_Value_2.AutoSize = True
        Me.Multiplikator_E_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_2.Location = New System.Drawing.Point(37, 71)
        Me.Multiplikator_E_Value_2.Name = "Multiplikator_E_Value_2"
        Me.Multiplikator_E_Value_2.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_2.TabIndex = 11
        Me.Multiplikator_E_Value_2.TabStop = True
        Me.Multiplikator_E_Value_2.Text = "MWh"
        Me.Multiplikator_E_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_1
        '
        Me.Multiplikator_E_Value_1.AutoSize = True
        Me.Multiplikator_E_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_1.Location = New System.Drawing.Point(37, 48)
        Me.Multiplikator_E_Value_1.Name = "Multiplikator_E_Value_1"
        Me.Multiplikator_E_Value_1.Size = New System.Drawing.Size(48, 17)
        Me.Multiplikator_E_Value_1.TabIndex = 10
        Me.Multiplikator_E_Value_1.TabStop = True
        Me.Multiplikator_E_Value_1.Text = "kWh"
        Me.Multiplikator_E_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Cancel
        '
        Me.Multiplikator_E_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Cancel.Location = New System.Drawing.Point(198, 201)
        Me.Multiplikator_E_Cancel.Name = "Multiplikator_E_Cancel"
        Me.Multiplikator_E_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_E_Cancel.TabIndex = 9
        Me.Multiplikator_E_Cancel.Text = "Cancel"
        Me.Multiplikator_E_Cancel.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Ok
        '
        Me.Multiplikator_E_Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Ok.Location = New System.Drawing.Point(122, 201)
        Me.Multiplikator_E_Ok.Name = "Multiplikator_E_Ok"
        Me.Multiplikator_E_Ok.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_E_Ok.TabIndex = 8
        Me.Multiplikator_E_Ok.Text = "Ok"
        Me.Multiplikator_E_Ok.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Label
        '
        Me.Multiplikator_E_Label.AutoSize = True
        Me.Multiplikator_E_Label.Location = New System.Drawing.Point(32, 25)
        Me.Multiplikator_E_Label.Name = "Multiplikator_E_Label"
        Me.Multiplikator_E_Label.Size = New System.Drawing.Size(40, 13)
        Me.Multiplikator_E_Label.TabIndex = 6
        Me.Multiplikator_E_Label.Text = "Energy"
        '
        'Data_Grid
        '
        Me.Data_Grid.AllowUserToAddRows = False
        Me.Data_Grid.AllowUserToResizeRows = False
        Me.Data_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NoSort, Me.Number, Me.Names, Me.Lifelength, Me.Investment, Me.Saving_Energy_Heat, Me.Saving_Cost_Heat, Me.Saving_Energy_Electic, Me.Saving_Cost_Electic, Me.Saving_Energy_Cool, Me.Saving_Cost_Cool, Me.Saving_Cost_Aux, Me.Saving_Cost_Total, Me.Profit, Me.Internal_rent, Me.Internal_rent_acumulated, Me.LCC, Me.Delete})
        Me.Data_Grid.Location = New System.Drawing.Point(25, 57)
        Me.Data_Grid.Margin = New System.Windows.Forms.Padding(0)
        Me.Data_Grid.Name = "Data_Grid"
        Me.Data_Grid.Size = New System.Drawing.Size(1183, 186)
        Me.Data_Grid.TabIndex = 13
        '
        'NoSort
        '
        Me.NoSort.FalseValue = "false"
        Me.NoSort.HeaderText = "Enabled"
        Me.NoSort.Name = "NoSort"
        Me.NoSort.TrueValue = "true"
        Me.NoSort.Width = 63
        '
        'Number
        '
        Me.Number.HeaderText = "No"
        Me.Number.Name = "Number"
        Me.Number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Number.Width = 64
        '
        'Names
        '
        Me.Names.HeaderText = "Name"
        Me.Names.Name = "Names"
        Me.Names.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Names.Width = 63
        '
        'Lifelength
        '
        Me.Lifelength.HeaderText = "Lifelength"
        Me.Lifelength.Name = "Lifelength"
        Me.Lifelength.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Lifelength.Width = 63
        '
        'Investment
        '
        Me.Investment.HeaderText = "Investment"
        Me.Investment.Name = "Investment"
        Me.Investment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Investment.Width = 64
        '
        'Saving_Energy_Heat
        '
        Me.Saving_Energy_Heat.HeaderText = "Heat Saving"
        Me.Saving_Energy_Heat.Name = "Saving_Energy_Heat"
        Me.Saving_Energy_Heat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Energy_Heat.Width = 63
        '
        'Saving_Cost_Heat
        '
        Me.Saving_Cost_Heat.HeaderText = "Heat Cost Saving"
        Me.Saving_Cost_Heat.Name = "Saving_Cost_Heat"
        Me.Saving_Cost_Heat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Cost_Heat.Width = 63
        '
        'Saving_Energy_Electic
        '
        Me.Saving_Energy_Electic.HeaderText = "Electrical saving"
        Me.Saving_Energy_Electic.Name = "Saving_Energy_Electic"
        Me.Saving_Energy_Electic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Energy_Electic.Width = 64
        '
        'Saving_Cost_Electic
        '
        Me.Saving_Cost_Electic.HeaderText = "Electrical cost saving"
        Me.Saving_Cost_Electic.Name = "Saving_Cost_Electic"
        Me.Saving_Cost_Electic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Cost_Electic.Width = 63
        '
        'Saving_Energy_Cool
        '
        Me.Saving_Energy_Cool.HeaderText = "Cool saving"
        Me.Saving_Energy_Cool.Name = "Saving_Energy_Cool"
        Me.Saving_Energy_Cool.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Energy_Cool.Width = 63
        '
        'Saving_Cost_Cool
        '
        Me.Saving_Cost_Cool.HeaderText = "Cool cost saving"
        Me.Saving_Cost_Cool.Name = "Saving_Cost_Cool"
        Me.Saving_Cost_Cool.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Cost_Cool.Width = 64
        '
        'Saving_Cost_Aux
        '
        Me.Saving_Cost_Aux.HeaderText = "Aux cost saving"
        Me.Saving_Cost_Aux.Name = "Saving_Cost_Aux"
        Me.Saving_Cost_Aux.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Cost_Aux.Width = 63
        '
        'Saving_Cost_Total
        '
        Me.Saving_Cost_Total.HeaderText = "Total saving"
        Me.Saving_Cost_Total.Name = "Saving_Cost_Total"
        Me.Saving_Cost_Total.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Saving_Cost_Total.Width = 63
        '
        'Profit
        '
        Me.Profit.HeaderText = "Profit"
        Me.Profit.Name = "Profit"
        Me.Profit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Profit.Width = 64
        '
        'Internal_rent
        '
        Me.Internal_rent.HeaderText = "Internal rent"
        Me.Internal_rent.Name = "Internal_rent"
        Me.Internal_rent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Internal_rent.Width = 63
        '
        'Internal_rent_acumulated
        '
        Me.Internal_rent_acumulated.HeaderText = "Acumulated rent"
        Me.Internal_rent_acumulated.Name = "Internal_rent_acumulated"
        Me.Internal_rent_acumulated.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Internal_rent_acumulated.Width = 63
        '
        'LCC
        '
        Me.LCC.HeaderText = "LCC"
        Me.LCC.Name = "LCC"
        Me.LCC.ReadOnly = True
        Me.LCC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LCC.Width = 64
        '
        'Delete
        '
        Me.Delete.HeaderText = ""
        Me.Delete.Name = "Delete"
        Me.Delete.Text = "Delete"
        Me.Delete.Width = 63
        '
        'Currency_Panel
        '
        Me.Currency_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Currency_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox12)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label12)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox11)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label11)
        Me.Currency_Panel.Controls.Add(Me.Spicial_CheckBox2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_CheckBox1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label)
        Me.Currency_Panel.Controls.Add(Me.Currency_cancel)
        Me.Currency_Panel.Controls.Add(Me.Currency_ok)
        Me.Currency_Panel.Controls.Add(Me.Currency_TextBox)
        Me.Currency_Panel.Controls.Add(Me.Currency_Label)
        Me.Currency_Panel.Location = New System.Drawing.Point(6, 558)
        Me.Currency_Panel.Name = "Currency_Panel"
        Me.Currency_Panel.Size = New System.Drawing.Size(329, 140)
        Me.Currency_Panel.TabIndex = 14
        Me.Currency_Panel.Visible = False
        '
        'Spicial_TextBox12
        '
        Me.Spicial_TextBox12.Location = New System.Drawing.Point(160, 248)
        Me.Spicial_TextBox12.Name = "Spicial_TextBox12"
        Me.Spicial_TextBox12.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox12.TabIndex = 20
        Me.Spicial_TextBox12.Text = "1000"
        '
        'Spicial_Label12
        '
        Me.Spicial_Label12.AutoSize = True
        Me.Spicial_Label12.Location = New System.Drawing.Point(159, 232)
        Me.Spicial_Label12.Name = "Spicial_Label12"
        Me.Spicial_Label12.Size = New System.Drawing.Size(63, 13)
        Me.Spicial_Label12.TabIndex = 19
        Me.Spicial_Label12.Text = "Multiplikator"
        '
        'Spicial_TextBox11
        '
        Me.Spicial_TextBox11.Location = New System.Drawing.Point(160, 205)
        Me.Spicial_TextBox11.Name = "Spicial_TextBox11"
        Me.Spicial_TextBox11.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox11.TabIndex = 18
        Me.Spicial_TextBox11.Text = "k"
        '
        'Spicial_Label11
        '
        Me.Spicial_Label11.AutoSize = True
        Me.Spicial_Label11.Location = New System.Drawing.Point(157, 189)
        Me.Spicial_Label11.Name = "Spicial_Label11"
        Me.Spicial_Label11.Size = New System.Drawing.Size(35, 13)
        Me.Spicial_Label11.TabIndex = 17
        Me.Spicial_Label11.Text = "Name"
        '
        'Spicial_CheckBox2
        '
        Me.Spicial_CheckBox2.AutoSize = True
        Me.Spicial_CheckBox2.Location = New System.Drawing.Point(160, 166)
        Me.Spicial_CheckBox2.Name = "Spicial_CheckBox2"
        Me.Spicial_CheckBox2.Size = New System.Drawing.Size(91, 17)
        Me.Spicial_CheckBox2.TabIndex = 16
        Me.Spicial_CheckBox2.Text = "Multiplikator 2"
        Me.Spicial_CheckBox2.UseVisualStyleBackColor = True
        '
        'Spicial_TextBox2
        '
        Me.Spicial_TextBox2.Location = New System.Drawing.Point(25, 249)
        Me.Spicial_TextBox2.Name = "Spicial_TextBox2"
        Me.Spicial_TextBox2.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox2.TabIndex = 15
        Me.Spicial_TextBox2.Text = "1000"
        '
        'Spicial_Label2
        '
        Me.Spicial_Label2.AutoSize = True
        Me.Spicial_Label2.Location = New System.Drawing.Point(24, 233)
        Me.Spicial_Label2.Name = "Spicial_Label2"
        Me.Spicial_Label2.Size = New System.Drawing.Size(63, 13)
        Me.Spicial_Label2.TabIndex = 14
        Me.Spicial_Label2.Text = "Multiplikator"
        '
        'Spicial_TextBox1
        '
        Me.Spicial_TextBox1.Location = New System.Drawing.Point(25, 206)
        Me.Spicial_TextBox1.Name = "Spicial_TextBox1"
        Me.Spicial_TextBox1.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox1.TabIndex = 13
        Me.Spicial_TextBox1.Text = "k"
        '
        'Spicial_Label1
        '
        Me.Spicial_Label1.AutoSize = True
        Me.Spicial_Label1.Location = New System.Drawing.Point(22, 190)
        Me.Spicial_Label1.Name = "Spicial_Label1"
        Me.Spicial_Label1.Size = New System.Drawing.Size(35, 13)
        Me.Spicial_Label1.TabIndex = 12
        Me.Spicial_Label1.Text = "Name"
        '
        'Spicial_CheckBox1
        '
        Me.Spicial_CheckBox1.AutoSize = True
        Me.Spicial_CheckBox1.Location = New System.Drawing.Point(25, 167)
        Me.Spicial_CheckBox1.Name = "Spicial_CheckBox1"
        Me.Spicial_CheckBox1.Size = New System.Drawing.Size(91, 17)
        Me.Spicial_CheckBox1.TabIndex = 11
        Me.Spicial_CheckBox1.Text = "Multiplikator 1"
        Me.Spicial_CheckBox1.UseVisualStyleBackColor = True
        '
        'Spicial_Label
        '
        Me.Spicial_Label.AutoSize = True
        Me.Spicial_Label.Location = New System.Drawing.Point(14, 146)
        Me.Spicial_Label.Name = "Spicial_Label"
        Me.Spicial_Label.Size = New System.Drawing.Size(101, 13)
        Me.Spicial_Label.TabIndex = 10
        Me.Spicial_Label.Text = "Spicial multiplikators"
        '
        'Currency_cancel
        '
        Me.Currency_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Currency_cancel.Location = New System.Drawing.Point(197, 101)
        Me.Currency_cancel.Name = "Currency_cancel"
        Me.Currency_cancel.Size = New System.Drawing.Size(70, 23)
        Me.Currency_cancel.TabIndex = 9
        Me.Currency_cancel.Text = "Cancel"
        Me.Currency_cancel.UseVisualStyleBackColor = True
        '
        'Currency_ok
        '
        Me.Currency_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Currency_ok.Location = New System.Drawing.Point(107, 101)
        Me.Currency_ok.Name = "Currency_ok"
        Me.Currency_ok.Size = New System.Drawing.Size(70, 23)
        Me.Currency_ok.TabIndex = 8
        Me.Currency_ok.Text = "Ok"
        Me.Currency_ok.UseVisualStyleBackColor = True
        '
        'Currency_TextBox
        '
        Me.Currency_TextBox.Location = New System.Drawing.Point(35, 41)
        Me.Currency_TextBox.Name = "Currency_TextBox"
        Me.Currency_TextBox.Size = New System.Drawing.Size(201, 20)
        Me.Currency_TextBox.TabIndex = 7
        Me.Currency_TextBox.Text = "euro"
        '
        'Currency_Label
        '
        Me.Currency_Label.AutoSize = True
        Me.Currency_Label.Location = New System.Drawing.Point(32, 25)
        Me.Currency_Label.Name = "Currency_Label"
        Me.Currency_Label.Size = New System.Drawing.Size(49, 13)
        Me.Currency_Label.TabIndex = 6
        Me.Currency_Label.Text = "Currency"
        '
        'Data_Grid_Break
        '
        Me.Data_Grid_Break.AllowUserToAddRows = False
        Me.Data_Grid_Break.AllowUserToDeleteRows = False
        Me.Data_Grid_Break.AllowUserToResizeColumns = False
        Me.Data_Grid_Break.AllowUserToResizeRows = False
        Me.Data_Grid_Break.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid_Break.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn30})
        Me.Data_Grid_Break.Location = New System.Drawing.Point(1116, 223)
        Me.Data_Grid_Break.Name = "Data_Grid_Break"
        Me.Data_Grid_Break.Size = New System.Drawing.Size(1183, 75)
        Me.Data_Grid_Break.TabIndex = 16
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 81
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Lifelength"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 82
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Investment"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 81
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Heat Saving"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 82
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Heat Cost Saving"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 81
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Electrical saving"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 82
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Electrical cost saving"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 81
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cool saving"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 81
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Cool cost saving"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 82
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Aux cost saving"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 81
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Total saving"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 82
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Profit"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Internal rent"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 81
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Acumulated rent"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 82
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "LCC"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = ""
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 81
        '
        'FirstPanel
        '
        Me.FirstPanel.BackColor = System.Drawing.Color.NavajoWhite
        Me.FirstPanel.Controls.Add(Me.PrePB_2)
        Me.FirstPanel.Controls.Add(Me.PrePB_1)
        Me.FirstPanel.Controls.Add(Me.UpdateGraph_CheckBox)
        Me.FirstPanel.Location = New System.Drawing.Point(687, 788)
        Me.FirstPanel.Name = "FirstPanel"
        Me.FirstPanel.Size = New System.Drawing.Size(1179, 390)
        Me.FirstPanel.TabIndex = 17
        '
        'PrePB_2
        '
        Me.PrePB_2.Location = New System.Drawing.Point(795, 27)
        Me.PrePB_2.Name = "PrePB_2"
        Me.PrePB_2.Size = New System.Drawing.Size(273, 114)
        Me.PrePB_2.TabIndex = 10
        Me.PrePB_2.TabStop = False
        '
        'PrePB_1
        '
        Me.PrePB_1.Location = New System.Drawing.Point(496, 28)
        Me.PrePB_1.Name = "PrePB_1"
        Me.PrePB_1.Size = New System.Drawing.Size(273, 114)
        Me.PrePB_1.TabIndex = 9
        Me.PrePB_1.TabStop = False
        '
        'UpdateGraph_CheckBox
        '
        Me.UpdateGraph_CheckBox.AutoSize = True
        Me.UpdateGraph_CheckBox.Checked = True
        Me.UpdateGraph_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UpdateGraph_CheckBox.Location = New System.Drawing.Point(29, 9)
        Me.UpdateGraph_CheckBox.Name = "UpdateGraph_CheckBox"
        Me.UpdateGraph_CheckBox.Size = New System.Drawing.Size(164, 17)
        Me.UpdateGraph_CheckBox.TabIndex = 5
        Me.UpdateGraph_CheckBox.Text = "Update Graph in background"
        Me.UpdateGraph_CheckBox.UseVisualStyleBackColor = True
        Me.UpdateGraph_CheckBox.Visible = False
        '
        'Down_Button
        '
        Me.Down_Button.Location = New System.Drawing.Point(351, 4)
        Me.Down_Button.Name = "Down_Button"
        Me.Down_Button.Size = New System.Drawing.Size(110, 22)
        Me.Down_Button.TabIndex = 1
        Me.Down_Button.Text = "Move down"
        Me.Down_Button.UseVisualStyleBackColor = True
        Me.Down_Button.Visible = False
        '
        'Up_Button
        '
        Me.Up_Button.Location = New System.Drawing.Point(235, 4)
        Me.Up_Button.Name = "Up_Button"
        Me.Up_Button.Size = New System.Drawing.Size(110, 22)
        Me.Up_Button.TabIndex = 0
        Me.Up_Button.Text = "Move up"
        Me.Up_Button.UseVisualStyleBackColor = True
        Me.Up_Button.Visible = False
        '
        'Export_DataSheet_Excel
        '
        Me.Export_DataSheet_Excel.Location = New System.Drawing.Point(927, 4)
        Me.Export_DataSheet_Excel.Name = "Export_DataSheet_Excel"
        Me.Export_DataSheet_Excel.Size = New System.Drawing.Size(110, 22)
        Me.Export_DataSheet_Excel.TabIndex = 4
        Me.Export_DataSheet_Excel.Text = "Copy hole table"
        Me.Export_DataSheet_Excel.UseVisualStyleBackColor = True
        Me.Export_DataSheet_Excel.Visible = False
        '
        'Regret_Button
        '
        Me.Regret_Button.Location = New System.Drawing.Point(119, 4)
        Me.Regret_Button.Name = "Regret_Button"
        Me.Regret_Button.Size = New System.Drawing.Size(110, 22)
        Me.Regret_Button.TabIndex = 3
        Me.Regret_Button.Text = "Regret"
        Me.Regret_Button.UseVisualStyleBackColor = True
        Me.Regret_Button.Visible = False
        '
        'AddRow_Button
        '
        Me.AddRow_Button.Location = New System.Drawing.Point(3, 4)
        Me.AddRow_Button.Name = "AddRow_Button"
        Me.AddRow_Button.Size = New System.Drawing.Size(110, 22)
        Me.AddRow_Button.TabIndex = 2
        Me.AddRow_Button.Text = "Add row"
        Me.AddRow_Button.UseVisualStyleBackColor = True
        '
        'Multiplikator_Panel
        '
        Me.Multiplikator_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Multiplikator_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_5)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_8)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_7)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_6)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Recalculate_CheckBox)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_4)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_3)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_2)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_1)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_0)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Cancel)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Ok)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Label)
        Me.Multiplikator_Panel.Location = New System.Drawing.Point(724, 609)
        Me.Multiplikator_Panel.Name = "Multiplikator_Panel"
        Me.Multiplikator_Panel.Size = New System.Drawing.Size(290, 259)
        Me.Multiplikator_Panel.TabIndex = 18
        Me.Multiplikator_Panel.Visible = False
        '
        'Multiplikator_Value_5
        '
        Me.Multiplikator_Value_5.AutoSize = True
    End Sub

End Class
