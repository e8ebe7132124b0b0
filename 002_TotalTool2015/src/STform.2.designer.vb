Partial Class STform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Curve_Panel
        '
        Me.Curve_Panel.Controls.Add(Me.DX_TextBox)
        Me.Curve_Panel.Controls.Add(Me.DX_Label)
        Me.Curve_Panel.Controls.Add(Me.Label2)
        Me.Curve_Panel.Controls.Add(Me.SameAsStd_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_AllNonUniqe_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Uniqe_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Uniqe_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Uniqe_ComboBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Reset_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Linetype_Width_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Width_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Size_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Width_TextBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Size_TextBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Linetype_TextBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Rent_CheckBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_No_CheckBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Area_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Line_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Point_ComboBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Linetype_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Label_CheckBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Linetype_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Linetype_ComboBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_Font_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_FontColor_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_ActFont_Label)
        Me.Curve_Panel.Controls.Add(Me.Curve_Font_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Cancel_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_Ok_Button)
        Me.Curve_Panel.Controls.Add(Me.Curve_PictureBox)
        Me.Curve_Panel.Controls.Add(Me.Curve_CheckBox)
        Me.Curve_Panel.Location = New System.Drawing.Point(595, 312)
        Me.Curve_Panel.Name = "Curve_Panel"
        Me.Curve_Panel.Size = New System.Drawing.Size(608, 358)
        Me.Curve_Panel.TabIndex = 8
        Me.Curve_Panel.Visible = False
        '
        'CurveToTexLine_CheckBox
        '
        Me.CurveToTexLine_CheckBox.AutoSize = True
        Me.CurveToTexLine_CheckBox.Location = New System.Drawing.Point(50, 331)
        Me.CurveToTexLine_CheckBox.Name = "CurveToTexLine_CheckBox"
        Me.CurveToTexLine_CheckBox.Size = New System.Drawing.Size(179, 17)
        Me.CurveToTexLine_CheckBox.TabIndex = 57
        Me.CurveToTexLine_CheckBox.Text = "Add line between text and curve"
        Me.CurveToTexLine_CheckBox.UseVisualStyleBackColor = True
        '
        'TextInAlineDist_Label
        '
        Me.TextInAlineDist_Label.AutoSize = True
        Me.TextInAlineDist_Label.Location = New System.Drawing.Point(490, 280)
        Me.TextInAlineDist_Label.Name = "TextInAlineDist_Label"
        Me.TextInAlineDist_Label.Size = New System.Drawing.Size(37, 13)
        Me.TextInAlineDist_Label.TabIndex = 56
        Me.TextInAlineDist_Label.Text = "Factor"
        Me.TextInAlineDist_Label.Visible = False
        '
        'TextInAlineDist_TextBox
        '
        Me.TextInAlineDist_TextBox.Location = New System.Drawing.Point(551, 277)
        Me.TextInAlineDist_TextBox.Name = "TextInAlineDist_TextBox"
        Me.TextInAlineDist_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.TextInAlineDist_TextBox.TabIndex = 55
        Me.TextInAlineDist_TextBox.Visible = False
        '
        'TextInAlineDist_CheckBox
        '
        Me.TextInAlineDist_CheckBox.Location = New System.Drawing.Point(486, 241)
        Me.TextInAlineDist_CheckBox.Name = "TextInAlineDist_CheckBox"
        Me.TextInAlineDist_CheckBox.Size = New System.Drawing.Size(115, 36)
        Me.TextInAlineDist_CheckBox.TabIndex = 54
        Me.TextInAlineDist_CheckBox.Text = "Text in aline distance"
        Me.TextInAlineDist_CheckBox.UseVisualStyleBackColor = True
        '
        'DX_desc
        '
        Me.DX_desc.AutoSize = True
        Me.DX_desc.Location = New System.Drawing.Point(262, 287)
        Me.DX_desc.Name = "DX_desc"
        Me.DX_desc.Size = New System.Drawing.Size(69, 13)
        Me.DX_desc.TabIndex = 53
        Me.DX_desc.Text = "Figur flyttning"
        '
        'DY_Label
        '
        Me.DY_Label.AutoSize = True
        Me.DY_Label.Location = New System.Drawing.Point(404, 301)
        Me.DY_Label.Name = "DY_Label"
        Me.DY_Label.Size = New System.Drawing.Size(31, 13)
        Me.DY_Label.TabIndex = 52
        Me.DY_Label.Text = "Y-led"
        Me.DY_Label.Visible = False
        '
        'DY_TextBox
        '
        Me.DY_TextBox.Location = New System.Drawing.Point(460, 302)
        Me.DY_TextBox.Name = "DY_TextBox"
        Me.DY_TextBox.Size = New System.Drawing.Size(58, 20)
        Me.DY_TextBox.TabIndex = 51
        Me.DY_TextBox.Visible = False
        '
        'DX_TextBox
        '
        Me.DX_TextBox.Location = New System.Drawing.Point(337, 300)
        Me.DX_TextBox.Name = "DX_TextBox"
        Me.DX_TextBox.Size = New System.Drawing.Size(51, 20)
        Me.DX_TextBox.TabIndex = 50
        Me.DX_TextBox.Visible = False
        '
        'DX_Label
        '
        Me.DX_Label.AutoSize = True
        Me.DX_Label.Location = New System.Drawing.Point(263, 303)
        Me.DX_Label.Name = "DX_Label"
        Me.DX_Label.Size = New System.Drawing.Size(31, 13)
        Me.DX_Label.TabIndex = 49
        Me.DX_Label.Text = "X-led"
        Me.DX_Label.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 20)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Settings of measures curve"
        '
        'SameAsStd_Button
        '
        Me.SameAsStd_Button.Location = New System.Drawing.Point(388, 218)
        Me.SameAsStd_Button.Name = "SameAsStd_Button"
        Me.SameAsStd_Button.Size = New System.Drawing.Size(163, 19)
        Me.SameAsStd_Button.TabIndex = 47
        Me.SameAsStd_Button.Text = "Set same as standard"
        Me.SameAsStd_Button.UseVisualStyleBackColor = True
        '
        'Curve_AllNonUniqe_Button
        '
        Me.Curve_AllNonUniqe_Button.Location = New System.Drawing.Point(387, 196)
        Me.Curve_AllNonUniqe_Button.Name = "Curve_AllNonUniqe_Button"
        Me.Curve_AllNonUniqe_Button.Size = New System.Drawing.Size(96, 19)
        Me.Curve_AllNonUniqe_Button.TabIndex = 46
        Me.Curve_AllNonUniqe_Button.Text = "Set all as default"
        Me.Curve_AllNonUniqe_Button.UseVisualStyleBackColor = True
        Me.Curve_AllNonUniqe_Button.Visible = False
        '
        'Curve_Uniqe_Label
        '
        Me.Curve_Uniqe_Label.AutoSize = True
        Me.Curve_Uniqe_Label.Location = New System.Drawing.Point(385, 156)
        Me.Curve_Uniqe_Label.Name = "Curve_Uniqe_Label"
        Me.Curve_Uniqe_Label.Size = New System.Drawing.Size(144, 13)
        Me.Curve_Uniqe_Label.TabIndex = 45
        Me.Curve_Uniqe_Label.Text = "Set unique value for mausers"
        '
        'Curve_Uniqe_Button
        '
        Me.Curve_Uniqe_Button.Location = New System.Drawing.Point(489, 196)
        Me.Curve_Uniqe_Button.Name = "Curve_Uniqe_Button"
        Me.Curve_Uniqe_Button.Size = New System.Drawing.Size(62, 19)
        Me.Curve_Uniqe_Button.TabIndex = 44
        Me.Curve_Uniqe_Button.Text = "Set"
        Me.Curve_Uniqe_Button.UseVisualStyleBackColor = True
        '
        'Curve_Uniqe_ComboBox
        '
        Me.Curve_Uniqe_ComboBox.FormattingEnabled = True
        Me.Curve_Uniqe_ComboBox.Location = New System.Drawing.Point(388, 172)
        Me.Curve_Uniqe_ComboBox.Name = "Curve_Uniqe_ComboBox"
        Me.Curve_Uniqe_ComboBox.Size = New System.Drawing.Size(162, 21)
        Me.Curve_Uniqe_ComboBox.TabIndex = 43
        '
        'Curve_Reset_Button
        '
        Me.Curve_Reset_Button.Location = New System.Drawing.Point(482, 92)
        Me.Curve_Reset_Button.Name = "Curve_Reset_Button"
        Me.Curve_Reset_Button.Size = New System.Drawing.Size(68, 21)
        Me.Curve_Reset_Button.TabIndex = 42
        Me.Curve_Reset_Button.Text = "Reset"
        Me.Curve_Reset_Button.UseVisualStyleBackColor = True
        '
        'Curve_Linetype_Width_Label
        '
        Me.Curve_Linetype_Width_Label.AutoSize = True
        Me.Curve_Linetype_Width_Label.Location = New System.Drawing.Point(196, 199)
        Me.Curve_Linetype_Width_Label.Name = "Curve_Linetype_Width_Label"
        Me.Curve_Linetype_Width_Label.Size = New System.Drawing.Size(66, 13)
        Me.Curve_Linetype_Width_Label.TabIndex = 41
        Me.Curve_Linetype_Width_Label.Text = "Width of line"
        '
        'Curve_Point_Width_Label
        '
        Me.Curve_Point_Width_Label.AutoSize = True
        Me.Curve_Point_Width_Label.Location = New System.Drawing.Point(344, 245)
        Me.Curve_Point_Width_Label.Name = "Curve_Point_Width_Label"
        Me.Curve_Point_Width_Label.Size = New System.Drawing.Size(101, 13)
        Me.Curve_Point_Width_Label.TabIndex = 40
        Me.Curve_Point_Width_Label.Text = "Width of lin for point"
        '
        'Curve_Point_Size_Label
        '
        Me.Curve_Point_Size_Label.AutoSize = True
        Me.Curve_Point_Size_Label.Location = New System.Drawing.Point(196, 247)
        Me.Curve_Point_Size_Label.Name = "Curve_Point_Size_Label"
        Me.Curve_Point_Size_Label.Size = New System.Drawing.Size(65, 13)
        Me.Curve_Point_Size_Label.TabIndex = 39
        Me.Curve_Point_Size_Label.Text = "Size of point"
        '
        'Curve_Point_Width_TextBox
        '
        Me.Curve_Point_Width_TextBox.Location = New System.Drawing.Point(344, 260)
        Me.Curve_Point_Width_TextBox.Name = "Curve_Point_Width_TextBox"
        Me.Curve_Point_Width_TextBox.Size = New System.Drawing.Size(55, 20)
        Me.Curve_Point_Width_TextBox.TabIndex = 38
        '
        'Curve_Point_Size_TextBox
        '
        Me.Curve_Point_Size_TextBox.Location = New System.Drawing.Point(199, 260)
        Me.Curve_Point_Size_TextBox.Name = "Curve_Point_Size_TextBox"
        Me.Curve_Point_Size_TextBox.Size = New System.Drawing.Size(55, 20)
        Me.Curve_Point_Size_TextBox.TabIndex = 37
        '
        'Curve_Linetype_TextBox
        '
        Me.Curve_Linetype_TextBox.Location = New System.Drawing.Point(199, 215)
        Me.Curve_Linetype_TextBox.Name = "Curve_Linetype_TextBox"
        Me.Curve_Linetype_TextBox.Size = New System.Drawing.Size(55, 20)
        Me.Curve_Linetype_TextBox.TabIndex = 36
        '
        'Curve_Label
        '
        Me.Curve_Label.AutoSize = True
        Me.Curve_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Curve_Label.Location = New System.Drawing.Point(154, 60)
        Me.Curve_Label.Name = "Curve_Label"
        Me.Curve_Label.Size = New System.Drawing.Size(193, 17)
        Me.Curve_Label.TabIndex = 35
        Me.Curve_Label.Text = "Result of measures curve"
        '
        'Curve_Rent_CheckBox
        '
        Me.Curve_Rent_CheckBox.AutoSize = True
        Me.Curve_Rent_CheckBox.Location = New System.Drawing.Point(50, 312)
        Me.Curve_Rent_CheckBox.Name = "Curve_Rent_CheckBox"
        Me.Curve_Rent_CheckBox.Size = New System.Drawing.Size(167, 17)
        Me.Curve_Rent_CheckBox.TabIndex = 34
        Me.Curve_Rent_CheckBox.Text = "Add Rent of mesures at curve"
        Me.Curve_Rent_CheckBox.UseVisualStyleBackColor = True
        '
        'Curve_No_CheckBox
        '
        Me.Curve_No_CheckBox.AutoSize = True
        Me.Curve_No_CheckBox.Location = New System.Drawing.Point(50, 292)
        Me.Curve_No_CheckBox.Name = "Curve_No_CheckBox"
        Me.Curve_No_CheckBox.Size = New System.Drawing.Size(158, 17)
        Me.Curve_No_CheckBox.TabIndex = 33
        Me.Curve_No_CheckBox.Text = "Add No of mesures at curve"
        Me.Curve_No_CheckBox.UseVisualStyleBackColor = True
        '
        'Curve_Point_Area_Button
        '
        Me.Curve_Point_Area_Button.Location = New System.Drawing.Point(260, 261)
        Me.Curve_Point_Area_Button.Name = "Curve_Point_Area_Button"
        Me.Curve_Point_Area_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Point_Area_Button.TabIndex = 32
        Me.Curve_Point_Area_Button.Text = "Color"
        Me.Curve_Point_Area_Button.UseVisualStyleBackColor = True
        '
        'Curve_Point_Line_Button
        '
        Me.Curve_Point_Line_Button.Location = New System.Drawing.Point(405, 261)
        Me.Curve_Point_Line_Button.Name = "Curve_Point_Line_Button"
        Me.Curve_Point_Line_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Point_Line_Button.TabIndex = 31
        Me.Curve_Point_Line_Button.Text = "Color"
        Me.Curve_Point_Line_Button.UseVisualStyleBackColor = True
        '
        'Curve_Point_Label
        '
        Me.Curve_Point_Label.AutoSize = True
        Me.Curve_Point_Label.Location = New System.Drawing.Point(47, 245)
        Me.Curve_Point_Label.Name = "Curve_Point_Label"
        Me.Curve_Point_Label.Size = New System.Drawing.Size(54, 13)
        Me.Curve_Point_Label.TabIndex = 30
        Me.Curve_Point_Label.Text = "Point type"
        '
        'Curve_Point_ComboBox
        '
        Me.Curve_Point_ComboBox.FormattingEnabled = True
        Me.Curve_Point_ComboBox.Location = New System.Drawing.Point(50, 261)
        Me.Curve_Point_ComboBox.Name = "Curve_Point_ComboBox"
        Me.Curve_Point_ComboBox.Size = New System.Drawing.Size(128, 21)
        Me.Curve_Point_ComboBox.TabIndex = 29
        '
        'Curve_Linetype_Button
        '
        Me.Curve_Linetype_Button.Location = New System.Drawing.Point(260, 214)
        Me.Curve_Linetype_Button.Name = "Curve_Linetype_Button"
        Me.Curve_Linetype_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Linetype_Button.TabIndex = 27
        Me.Curve_Linetype_Button.Text = "Color"
        Me.Curve_Linetype_Button.UseVisualStyleBackColor = True
        '
        'Curve_Label_CheckBox
        '
        Me.Curve_Label_CheckBox.AutoSize = True
        Me.Curve_Label_CheckBox.Location = New System.Drawing.Point(44, 132)
        Me.Curve_Label_CheckBox.Name = "Curve_Label_CheckBox"
        Me.Curve_Label_CheckBox.Size = New System.Drawing.Size(230, 17)
        Me.Curve_Label_CheckBox.TabIndex = 26
        Me.Curve_Label_CheckBox.Text = "Add names of measures at curveCheckBox"
        Me.Curve_Label_CheckBox.UseVisualStyleBackColor = True
        '
        'Curve_Linetype_Label
        '
        Me.Curve_Linetype_Label.AutoSize = True
        Me.Curve_Linetype_Label.Location = New System.Drawing.Point(47, 195)
        Me.Curve_Linetype_Label.Name = "Curve_Linetype_Label"
        Me.Curve_Linetype_Label.Size = New System.Drawing.Size(47, 13)
        Me.Curve_Linetype_Label.TabIndex = 25
        Me.Curve_Linetype_Label.Text = "Linetype"
        '
        'Curve_Linetype_ComboBox
        '
        Me.Curve_Linetype_ComboBox.FormattingEnabled = True
        Me.Curve_Linetype_ComboBox.Location = New System.Drawing.Point(50, 214)
        Me.Curve_Linetype_ComboBox.Name = "Curve_Linetype_ComboBox"
        Me.Curve_Linetype_ComboBox.Size = New System.Drawing.Size(128, 21)
        Me.Curve_Linetype_ComboBox.TabIndex = 24
        '
        'Curve_Font_Label
        '
        Me.Curve_Font_Label.AutoSize = True
        Me.Curve_Font_Label.Location = New System.Drawing.Point(47, 151)
        Me.Curve_Font_Label.Name = "Curve_Font_Label"
        Me.Curve_Font_Label.Size = New System.Drawing.Size(28, 13)
        Me.Curve_Font_Label.TabIndex = 22
        Me.Curve_Font_Label.Text = "Font"
        '
        'Curve_FontColor_Button
        '
        Me.Curve_FontColor_Button.Location = New System.Drawing.Point(307, 170)
        Me.Curve_FontColor_Button.Name = "Curve_FontColor_Button"
        Me.Curve_FontColor_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_FontColor_Button.TabIndex = 21
        Me.Curve_FontColor_Button.Text = "Color"
        Me.Curve_FontColor_Button.UseVisualStyleBackColor = True
        '
        'Curve_ActFont_Label
        '
        Me.Curve_ActFont_Label.BackColor = System.Drawing.Color.White
        Me.Curve_ActFont_Label.Location = New System.Drawing.Point(47, 170)
        Me.Curve_ActFont_Label.Name = "Curve_ActFont_Label"
        Me.Curve_ActFont_Label.Size = New System.Drawing.Size(188, 17)
        Me.Curve_ActFont_Label.TabIndex = 20
        Me.Curve_ActFont_Label.Text = "Font"
        Me.Curve_ActFont_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Curve_Font_Button
        '
        Me.Curve_Font_Button.Location = New System.Drawing.Point(241, 168)
        Me.Curve_Font_Button.Name = "Curve_Font_Button"
        Me.Curve_Font_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Font_Button.TabIndex = 19
        Me.Curve_Font_Button.Text = "..."
        Me.Curve_Font_Button.UseVisualStyleBackColor = True
        '
        'Curve_Cancel_Button
        '
        Me.Curve_Cancel_Button.Location = New System.Drawing.Point(490, 327)
        Me.Curve_Cancel_Button.Name = "Curve_Cancel_Button"
        Me.Curve_Cancel_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Cancel_Button.TabIndex = 18
        Me.Curve_Cancel_Button.Text = "Cancel"
        Me.Curve_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Curve_Ok_Button
        '
        Me.Curve_Ok_Button.Location = New System.Drawing.Point(424, 327)
        Me.Curve_Ok_Button.Name = "Curve_Ok_Button"
        Me.Curve_Ok_Button.Size = New System.Drawing.Size(60, 21)
        Me.Curve_Ok_Button.TabIndex = 17
        Me.Curve_Ok_Button.Text = "Ok"
        Me.Curve_Ok_Button.UseVisualStyleBackColor = True
        '
        'Curve_PictureBox
        '
        Me.Curve_PictureBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Curve_PictureBox.Location = New System.Drawing.Point(41, 92)
        Me.Curve_PictureBox.Name = "Curve_PictureBox"
        Me.Curve_PictureBox.Size = New System.Drawing.Size(395, 32)
        Me.Curve_PictureBox.TabIndex = 15
        Me.Curve_PictureBox.TabStop = False
        '
        'Curve_CheckBox
        '
        Me.Curve_CheckBox.AutoSize = True
        Me.Curve_CheckBox.Checked = True
        Me.Curve_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Curve_CheckBox.Location = New System.Drawing.Point(44, 64)
        Me.Curve_CheckBox.Name = "Curve_CheckBox"
        Me.Curve_CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.Curve_CheckBox.TabIndex = 0
        Me.Curve_CheckBox.Text = "Show curv"
        Me.Curve_CheckBox.UseVisualStyleBackColor = True
        '
        'Scale_Panel
        '
        Me.Scale_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Scale_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Scale_Panel.Controls.Add(Me.Header_Label)
        Me.Scale_Panel.Controls.Add(Me.GeneralHeight_TextBox)
        Me.Scale_Panel.Controls.Add(Me.GeneralWidth_TextBox)
        Me.Scale_Panel.Controls.Add(Me.H)
        Me.Scale_Panel.Controls.Add(Me.W)
        Me.Scale_Panel.Controls.Add(Me.ThreeState)
        Me.Scale_Panel.Controls.Add(Me.Sort_of_Savingscale_Label)
        Me.Scale_Panel.Controls.Add(Me.Sort_of_Savingscale_ComboBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Label)
        Me.Scale_Panel.Controls.Add(Me.ShowEnergy_CheckBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Standard_CheckBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Standard_CheckBox)
        Me.Scale_Panel.Controls.Add(Me.Header_Standard_CheckBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Adjustment_Y_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Adjustment_X_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Adjustment_Y_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Adjustment_X_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Adjustment_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Font_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_FontColor_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Font_Ex_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Font_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Adjustment_Y_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Adjustment_X_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Adjustment_Y_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Adjustment_X_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Adjustment_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Font_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_FontColor_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Font_Ex_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Font_Button)
        Me.Scale_Panel.Controls.Add(Me.Header_Adjustment_Y_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Header_Adjustment_X_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Header_Adjustment_Y_Label)
        Me.Scale_Panel.Controls.Add(Me.Header_Adjustment_X_Label)
        Me.Scale_Panel.Controls.Add(Me.Header_Adjustment_Label)
        Me.Scale_Panel.Controls.Add(Me.Header_Font_Label)
        Me.Scale_Panel.Controls.Add(Me.Header_FontColor_Button)
        Me.Scale_Panel.Controls.Add(Me.Header_Font_Ex_Label)
        Me.Scale_Panel.Controls.Add(Me.Header_Font_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Cancel_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Ok_Button)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Grid_2_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Grid_2_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Grid_1_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Grid_1_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Max_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Max_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Saving_CheckBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Grid_2_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Grid_2_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Grid_1_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Grid_1_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Max_TextBox)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Max_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_Label)
        Me.Scale_Panel.Controls.Add(Me.Scale_Investment_CheckBox)
        Me.Scale_Panel.Location = New System.Drawing.Point(11, 525)
        Me.Scale_Panel.Name = "Scale_Panel"
        Me.Scale_Panel.Size = New System.Drawing.Size(607, 475)
        Me.Scale_Panel.TabIndex = 9
        Me.Scale_Panel.Visible = False
        '
        'Header_Label
        '
        Me.Header_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Header_Label.Location = New System.Drawing.Point(226, 28)
        Me.Header_Label.Name = "Header_Label"
        Me.Header_Label.Size = New System.Drawing.Size(299, 22)
        Me.Header_Label.TabIndex = 62
        Me.Header_Label.Text = "Header"
        '
        'GeneralHeight_TextBox
        '
        Me.GeneralHeight_TextBox.Location = New System.Drawing.Point(306, 444)
        Me.GeneralHeight_TextBox.Name = "GeneralHeight_TextBox"
        Me.GeneralHeight_TextBox.Size = New System.Drawing.Size(62, 20)
        Me.GeneralHeight_TextBox.TabIndex = 61
        '
        'GeneralWidth_TextBox
        '
        Me.GeneralWidth_TextBox.Location = New System.Drawing.Point(306, 420)
        Me.GeneralWidth_TextBox.Name = "GeneralWidth_TextBox"
        Me.GeneralWidth_TextBox.Size = New System.Drawing.Size(62, 20)
        Me.GeneralWidth_TextBox.TabIndex = 59
        '
        'H
        '
        Me.H.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.H.Location = New System.Drawing.Point(17, 444)
        Me.H.Name = "H"
        Me.H.Size = New System.Drawing.Size(283, 16)
        Me.H.TabIndex = 60
        Me.H.Text = "Hight in pixel as copied"
        Me.H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'W
        '
        Me.W.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W.Location = New System.Drawing.Point(17, 425)
        Me.W.Name = "W"
        Me.W.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W.Size = New System.Drawing.Size(283, 13)
        Me.W.TabIndex = 58
        Me.W.Text = "Width in pixel as copied"
        Me.W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ThreeState
        '
        Me.ThreeState.AutoSize = True
        Me.ThreeState.Location = New System.Drawing.Point(35, 105)
        Me.ThreeState.Name = "ThreeState"
        Me.ThreeState.Size = New System.Drawing.Size(179, 17)
        Me.ThreeState.TabIndex = 57
        Me.ThreeState.Text = "Show also implemeted measures"
        Me.ThreeState.UseVisualStyleBackColor = True
        '
        'Sort_of_Savingscale_Label
        '
        Me.Sort_of_Savingscale_Label.AutoSize = True
        Me.Sort_of_Savingscale_Label.Location = New System.Drawing.Point(45, 375)
        Me.Sort_of_Savingscale_Label.Name = "Sort_of_Savingscale_Label"
        Me.Sort_of_Savingscale_Label.Size = New System.Drawing.Size(97, 13)
        Me.Sort_of_Savingscale_Label.TabIndex = 56
        Me.Sort_of_Savingscale_Label.Text = "Sort of savingscale"
        '
        'Sort_of_Savingscale_ComboBox
        '
        Me.Sort_of_Savingscale_ComboBox.FormattingEnabled = True
        Me.Sort_of_Savingscale_ComboBox.Location = New System.Drawing.Point(40, 391)
        Me.Sort_of_Savingscale_ComboBox.Name = "Sort_of_Savingscale_ComboBox"
        Me.Sort_of_Savingscale_ComboBox.Size = New System.Drawing.Size(168, 21)
        Me.Sort_of_Savingscale_ComboBox.TabIndex = 55
        '
        'Scale_Label
        '
        Me.Scale_Label.AutoSize = True
        Me.Scale_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scale_Label.Location = New System.Drawing.Point(33, 6)
        Me.Scale_Label.Name = "Scale_Label"
        Me.Scale_Label.Size = New System.Drawing.Size(105, 20)
        Me.Scale_Label.TabIndex = 54
        Me.Scale_Label.Text = "Data for ....."
        '
        'ShowEnergy_CheckBox
        '
        Me.ShowEnergy_CheckBox.AutoSize = True
        Me.ShowEnergy_CheckBox.Location = New System.Drawing.Point(237, 391)
        Me.ShowEnergy_CheckBox.Name = "ShowEnergy_CheckBox"
        Me.ShowEnergy_CheckBox.Size = New System.Drawing.Size(88, 17)
        Me.ShowEnergy_CheckBox.TabIndex = 53
        Me.ShowEnergy_CheckBox.Text = "Show energy"
        Me.ShowEnergy_CheckBox.UseVisualStyleBackColor = True
        '
        'Scale_Saving_Standard_CheckBox
        '
        Me.Scale_Saving_Standard_CheckBox.AutoSize = True
        Me.Scale_Saving_Standard_CheckBox.Location = New System.Drawing.Point(261, 293)
        Me.Scale_Saving_Standard_CheckBox.Name = "Scale_Saving_Standard_CheckBox"
        Me.Scale_Saving_Standard_CheckBox.Size = New System.Drawing.Size(60, 17)
        Me.Scale_Saving_Standard_CheckBox.TabIndex = 52
        Me.Scale_Saving_Standard_CheckBox.Text = "Default"
        Me.Scale_Saving_Standard_CheckBox.UseVisualStyleBackColor = True
        '
        'Scale_Investment_Standard_CheckBox
        '
        Me.Scale_Investment_Standard_CheckBox.AutoSize = True
        Me.Scale_Investment_Standard_CheckBox.Location = New System.Drawing.Point(261, 177)
        Me.Scale_Investment_Standard_CheckBox.Name = "Scale_Investment_Standard_CheckBox"
        Me.Scale_Investment_Standard_CheckBox.Size = New System.Drawing.Size(60, 17)
        Me.Scale_Investment_Standard_CheckBox.TabIndex = 51
        Me.Scale_Investment_Standard_CheckBox.Text = "Default"
        Me.Scale_Investment_Standard_CheckBox.UseVisualStyleBackColor = True
        '
        'Header_Standard_CheckBox
        '
        Me.Header_Standard_CheckBox.AutoSize = True
        Me.Header_Standard_CheckBox.Location = New System.Drawing.Point(261, 60)
        Me.Header_Standard_CheckBox.Name = "Header_Standard_CheckBox"
        Me.Header_Standard_CheckBox.Size = New System.Drawing.Size(60, 17)
        Me.Header_Standard_CheckBox.TabIndex = 50
        Me.Header_Standard_CheckBox.Text = "Default"
        Me.Header_Standard_CheckBox.UseVisualStyleBackColor = True
        '
        'Scale_Saving_Adjustment_Y_TextBox
        '
        Me.Scale_Saving_Adjustment_Y_TextBox.Location = New System.Drawing.Point(464, 340)
        Me.Scale_Saving_Adjustment_Y_TextBox.Name = "Scale_Saving_Adjustment_Y_TextBox"
        Me.Scale_Saving_Adjustment_Y_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Scale_Saving_Adjustment_Y_TextBox.TabIndex = 49
        '
        'Scale_Saving_Adjustment_X_TextBox
        '
        Me.Scale_Saving_Adjustment_X_TextBox.Location = New System.Drawing.Point(349, 340)
        Me.Scale_Saving_Adjustment_X_TextBox.Name = "Scale_Saving_Adjustment_X_TextBox"
        Me.Scale_Saving_Adjustment_X_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Scale_Saving_Adjustment_X_TextBox.TabIndex = 48
        '
        'Scale_Saving_Adjustment_Y_Label
        '
        Me.Scale_Saving_Adjustment_Y_Label.AutoSize = True
        Me.Scale_Saving_Adjustment_Y_Label.Location = New System.Drawing.Point(435, 343)
        Me.Scale_Saving_Adjustment_Y_Label.Name = "Scale_Saving_Adjustment_Y_Label"
        Me.Scale_Saving_Adjustment_Y_Label.Size = New System.Drawing.Size(23, 13)
        Me.Scale_Saving_Adjustment_Y_Label.TabIndex = 47
        Me.Scale_Saving_Adjustment_Y_Label.Text = "Y ="
        '
        'Scale_Saving_Adjustment_X_Label
        '
        Me.Scale_Saving_Adjustment_X_Label.AutoSize = True
        Me.Scale_Saving_Adjustment_X_Label.Location = New System.Drawing.Point(326, 343)
        Me.Scale_Saving_Adjustment_X_Label.Name = "Scale_Saving_Adjustment_X_Label"
        Me.Scale_Saving_Adjustment_X_Label.Size = New System.Drawing.Size(23, 13)
        Me.Scale_Saving_Adjustment_X_Label.TabIndex = 46
        Me.Scale_Saving_Adjustment_X_Label.Text = "X ="
        '
        'Scale_Saving_Adjustment_Label
        '
        Me.Scale_Saving_Adjustment_Label.AutoSize = True
        Me.Scale_Saving_Adjustment_Label.Location = New System.Drawing.Point(221, 343)
        Me.Scale_Saving_Adjustment_Label.Name = "Scale_Saving_Adjustment_Label"
        Me.Scale_Saving_Adjustment_Label.Size = New System.Drawing.Size(59, 13)
        Me.Scale_Saving_Adjustment_Label.TabIndex = 45
        Me.Scale_Saving_Adjustment_Label.Text = "Adjustment"
        '
        'Scale_Saving_Font_Label
        '
        Me.Scale_Saving_Font_Label.AutoSize = True
        Me.Scale_Saving_Font_Label.Location = New System.Drawing.Point(221, 298)
        Me.Scale_Saving_Font_Label.Name = "Scale_Saving_Font_Label"
        Me.Scale_Saving_Font_Label.Size = New System.Drawing.Size(28, 13)
        Me.Scale_Saving_Font_Label.TabIndex = 44
        Me.Scale_Saving_Font_Label.Text = "Font"
        '
        'Scale_Saving_FontColor_Button
        '
        Me.Scale_Saving_FontColor_Button.Location = New System.Drawing.Point(481, 315)
        Me.Scale_Saving_FontColor_Button.Name = "Scale_Saving_FontColor_Button"
        Me.Scale_Saving_FontColor_Button.Size = New System.Drawing.Size(60, 21)
        Me.Scale_Saving_FontColor_Button.TabIndex = 43
        Me.Scale_Saving_FontColor_Button.Text = "Color"
        Me.Scale_Saving_FontColor_Button.UseVisualStyleBackColor = True
        '
        'Scale_Saving_Font_Ex_Label
        '
        Me.Scale_Saving_Font_Ex_Label.BackColor = System.Drawing.Color.White
        Me.Scale_Saving_Font_Ex_Label.Location = New System.Drawing.Point(221, 317)
        Me.Scale_Saving_Font_Ex_Label.Name = "Scale_Saving_Font_Ex_Label"
        Me.Scale_Saving_Font_Ex_Label.Size = New System.Drawing.Size(188, 17)
        Me.Scale_Saving_Font_Ex_Label.TabIndex = 42
        Me.Scale_Saving_Font_Ex_Label.Text = "Font"
        Me.Scale_Saving_Font_Ex_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Scale_Saving_Font_Button
        '
        Me.Scale_Saving_Font_Button.Location = New System.Drawing.Point(415, 315)
        Me.Scale_Saving_Font_Button.Name = "Scale_Saving_Font_Button"
        Me.Scale_Saving_Font_Button.Size = New System.Drawing.Size(60, 21)
        Me.Scale_Saving_Font_Button.TabIndex = 41
        Me.Scale_Saving_Font_Button.Text = "..."
        Me.Scale_Saving_Font_Button.UseVisualStyleBackColor = True
        '
        'Scale_Investment_Adjustment_Y_TextBox
        '
        Me.Scale_Investment_Adjustment_Y_TextBox.Location = New System.Drawing.Point(464, 223)
        Me.Scale_Investment_Adjustment_Y_TextBox.Name = "Scale_Investment_Adjustment_Y_TextBox"
        Me.Scale_Investment_Adjustment_Y_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Scale_Investment_Adjustment_Y_TextBox.TabIndex = 40
        '
        'Scale_Investment_Adjustment_X_TextBox
        '
        Me.Scale_Investment_Adjustment_X_TextBox.Location = New System.Drawing.Point(349, 223)
        Me.Scale_Investment_Adjustment_X_TextBox.Name = "Scale_Investment_Adjustment_X_TextBox"
        Me.Scale_Investment_Adjustment_X_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Scale_Investment_Adjustment_X_TextBox.TabIndex = 39
        '
        'Scale_Investment_Adjustment_Y_Label
        '
        Me.Scale_Investment_Adjustment_Y_Label.AutoSize = True
        Me.Scale_Investment_Adjustment_Y_Label.Location = New System.Drawing.Point(435, 226)
        Me.Scale_Investment_Adjustment_Y_Label.Name = "Scale_Investment_Adjustment_Y_Label"
        Me.Scale_Investment_Adjustment_Y_Label.Size = New System.Drawing.Size(23, 13)
        Me.Scale_Investment_Adjustment_Y_Label.TabIndex = 38
        Me.Scale_Investment_Adjustment_Y_Label.Text = "Y ="
        '
        'Scale_Investment_Adjustment_X_Label
        '
        Me.Scale_Investment_Adjustment_X_Label.AutoSize = True
        Me.Scale_Investment_Adjustment_X_Label.Location = New System.Drawing.Point(326, 226)
        Me.Scale_Investment_Adjustment_X_Label.Name = "Scale_Investment_Adjustment_X_Label"
        Me.Scale_Investment_Adjustment_X_Label.Size = New System.Drawing.Size(23, 13)
        Me.Scale_Investment_Adjustment_X_Label.TabIndex = 37
        Me.Scale_Investment_Adjustment_X_Label.Text = "X ="
        '
        'Scale_Investment_Adjustment_Label
        '
        Me.Scale_Investment_Adjustment_Label.AutoSize = True
        Me.Scale_Investment_Adjustment_Label.Location = New System.Drawing.Point(221, 226)
        Me.Scale_Investment_Adjustment_Label.Name = "Scale_Investment_Adjustment_Label"
        Me.Scale_Investment_Adjustment_Label.Size = New System.Drawing.Size(59, 13)
        Me.Scale_Investment_Adjustment_Label.TabIndex = 36
        Me.Scale_Investment_Adjustment_Label.Text = "Adjustment"
        '
        'Scale_Investment_Font_Label
        '
        Me.Scale_Investment_Font_Label.AutoSize = True
        Me.Scale_Investment_Font_Label.Location = New System.Drawing.Point(221, 181)
        Me.Scale_Investment_Font_Label.Name = "Scale_Investment_Font_Label"
        Me.Scale_Investment_Font_Label.Size = New System.Drawing.Size(28, 13)
        Me.Scale_Investment_Font_Label.TabIndex = 35
        Me.Scale_Investment_Font_Label.Text = "Font"
        '
        'Scale_Investment_FontColor_Button
        '
        Me.Scale_Investment_FontColor_Button.Location = New System.Drawing.Point(481, 198)
        Me.Scale_Investment_FontColor_Button.Name = "Scale_Investment_FontColor_Button"
        Me.Scale_Investment_FontColor_Button.Size = New System.Drawing.Size(60, 21)
        Me.Scale_Investment_FontColor_Button.TabIndex = 34
        Me.Scale_Investment_FontColor_Button.Text = "Color"
        Me.Scale_Investment_FontColor_Button.UseVisualStyleBackColor = True
        '
        'Scale_Investment_Font_Ex_Label
        '
        Me.Scale_Investment_Font_Ex_Label.BackColor = System.Drawing.Color.White
        Me.Scale_Investment_Font_Ex_Label.Location = New System.Drawing.Point(221, 200)
        Me.Scale_Investment_Font_Ex_Label.Name = "Scale_Investment_Font_Ex_Label"
        Me.Scale_Investment_Font_Ex_Label.Size = New System.Drawing.Size(188, 17)
        Me.Scale_Investment_Font_Ex_Label.TabIndex = 33
        Me.Scale_Investment_Font_Ex_Label.Text = "Font"
        Me.Scale_Investment_Font_Ex_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Scale_Investment_Font_Button
        '
        Me.Scale_Investment_Font_Button.Location = New System.Drawing.Point(415, 198)
        Me.Scale_Investment_Font_Button.Name = "Scale_Investment_Font_Button"
        Me.Scale_Investment_Font_Button.Size = New System.Drawing.Size(60, 21)
        Me.Scale_Investment_Font_Button.TabIndex = 32
        Me.Scale_Investment_Font_Button.Text = "..."
        Me.Scale_Investment_Font_Button.UseVisualStyleBackColor = True
        '
        'Header_Adjustment_Y_TextBox
        '
        Me.Header_Adjustment_Y_TextBox.Location = New System.Drawing.Point(468, 103)
        Me.Header_Adjustment_Y_TextBox.Name = "Header_Adjustment_Y_TextBox"
        Me.Header_Adjustment_Y_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Header_Adjustment_Y_TextBox.TabIndex = 31
        '
        'Header_Adjustment_X_TextBox
        '
        Me.Header_Adjustment_X_TextBox.Location = New System.Drawing.Point(353, 103)
        Me.Header_Adjustment_X_TextBox.Name = "Header_Adjustment_X_TextBox"
        Me.Header_Adjustment_X_TextBox.Size = New System.Drawing.Size(64, 20)
        Me.Header_Adjustment_X_TextBox.TabIndex = 30
        '
        'Header_Adjustment_Y_Label
        '
        Me.Header_Adjustment_Y_Label.AutoSize = True
        Me.Header_Adjustment_Y_Label.Location = New System.Drawing.Point(439, 106)
        Me.Header_Adjustment_Y_Label.Name = "Header_Adjustment_Y_Label"
        Me.Header_Adjustment_Y_Label.Size = New System.Drawing.Size(23, 13)
        Me.Header_Adjustment_Y_Label.TabIndex = 29
        Me.Header_Adjustment_Y_Label.Text = "Y ="
        '
        'Header_Adjustment_X_Label
        '
        Me.Header_Adjustment_X_Label.AutoSize = True
        Me.Header_Adjustment_X_Label.Location = New System.Drawing.Point(330, 106)
        Me.Header_Adjustment_X_Label.Name = "Header_Adjustment_X_Label"
        Me.Header_Adjustment_X_Label.Size = New System.Drawing.Size(23, 13)
        Me.Header_Adjustment_X_Label.TabIndex = 28
        Me.Header_Adjustment_X_Label.Text = "X ="
        '
        'Header_Adjustment_Label
        '
        Me.Header_Adjustment_Label.AutoSize = True
        Me.Header_Adjustment_Label.Location = New System.Drawing.Point(225, 106)
        Me.Header_Adjustment_Label.Name = "Header_Adjustment_Label"
        Me.Header_Adjustment_Label.Size = New System.Drawing.Size(59, 13)
        Me.Header_Adjustment_Label.TabIndex = 27
        Me.Header_Adjustment_Label.Text = "Adjustment"
        '
        'Header_Font_Label
        '
        Me.Header_Font_Label.AutoSize = True
        Me.Header_Font_Label.Location = New System.Drawing.Point(225, 61)
        Me.Header_Font_Label.Name = "Header_Font_Label"
        Me.Header_Font_Label.Size = New System.Drawing.Size(28, 13)
        Me.Header_Font_Label.TabIndex = 26
        Me.Header_Font_Label.Text = "Font"
        '
        'Header_FontColor_Button
        '
        Me.Header_FontColor_Button.Location = New System.Drawing.Point(485, 78)
        Me.Header_FontColor_Button.Name = "Header_FontColor_Button"
        Me.Header_FontColor_Button.Size = New System.Drawing.Size(60, 21)
        Me.Header_FontColor_Button.TabIndex = 25
        Me.Header_FontColor_Button.Text = "Color"
        Me.Header_FontColor_Button.UseVisualStyleBackColor = True
        '
        'Header_Font_Ex_Label
        '
        Me.Header_Font_Ex_Label.BackColor = System.Drawing.Color.White
        Me.Header_Font_Ex_Label.Location = New System.Drawing.Point(225, 80)
        Me.Header_Font_Ex_Label.Name = "Header_Font_Ex_Label"
        Me.Header_Font_Ex_Label.Size = New System.Drawing.Size(188, 17)
        Me.Header_Font_Ex_Label.TabIndex = 24
        Me.Header_Font_Ex_Label.Text = "Font"
        Me.Header_Font_Ex_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Header_Font_Button
        '
        Me.Header_Font_Button.Location = New System.Drawing.Point(419, 78)
        Me.Header_Font_Button.Name = "Header_Font_Button"
        Me.Header_Font_Button.Size = New System.Drawing.Size(60, 21)
        Me.Header_Font_Button.TabIndex = 23
        Me.Header_Font_Button.Text = "..."
        Me.Header_Font_Button.UseVisualStyleBackColor = True
        '
        'Scale_Cancel_Button
        '
        Me.Scale_Cancel_Button.Location = New System.Drawing.Point(490, 425)
        Me.Scale_Cancel_Button.Name = "Scale_Cancel_Button"
        Me.Scale_Cancel_Button.Size = New System.Drawing.Size(65, 19)
        Me.Scale_Cancel_Button.TabIndex = 17
        Me.Scale_Cancel_Button.Text = "Cancel"
        Me.Scale_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Scale_Ok_Button
        '
        Me.Scale_Ok_Button.Location = New System.Drawing.Point(419, 425)
        Me.Scale_Ok_Button.Name = "Scale_Ok_Button"
        Me.Scale_Ok_Button.Size = New System.Drawing.Size(65, 19)
        Me.Scale_Ok_Button.TabIndex = 16
        Me.Scale_Ok_Button.Text = "Ok"
        Me.Scale_Ok_Button.UseVisualStyleBackColor = True
        '
        'Scale_Saving_Grid_2_TextBox
        '
        Me.Scale_Saving_Grid_2_TextBox.Location = New System.Drawing.Point(116, 340)
        Me.Scale_Saving_Grid_2_TextBox.Name = "Scale_Saving_Grid_2_TextBox"
        Me.Scale_Saving_Grid_2_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Saving_Grid_2_TextBox.TabIndex = 15
        '
        'Scale_Saving_Grid_2_Label
        '
        Me.Scale_Saving_Grid_2_Label.Location = New System.Drawing.Point(3, 343)
        Me.Scale_Saving_Grid_2_Label.Name = "Scale_Saving_Grid_2_Label"
        Me.Scale_Saving_Grid_2_Label.Size = New System.Drawing.Size(107, 32)
        Me.Scale_Saving_Grid_2_Label.TabIndex = 14
        Me.Scale_Saving_Grid_2_Label.Text = "Grid 2"
        Me.Scale_Saving_Grid_2_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Saving_Grid_1_TextBox
        '
        Me.Scale_Saving_Grid_1_TextBox.Location = New System.Drawing.Point(116, 314)
        Me.Scale_Saving_Grid_1_TextBox.Name = "Scale_Saving_Grid_1_TextBox"
        Me.Scale_Saving_Grid_1_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Saving_Grid_1_TextBox.TabIndex = 13
        '
        'Scale_Saving_Grid_1_Label
        '
        Me.Scale_Saving_Grid_1_Label.Location = New System.Drawing.Point(-2, 315)
        Me.Scale_Saving_Grid_1_Label.Name = "Scale_Saving_Grid_1_Label"
        Me.Scale_Saving_Grid_1_Label.Size = New System.Drawing.Size(110, 29)
        Me.Scale_Saving_Grid_1_Label.TabIndex = 12
        Me.Scale_Saving_Grid_1_Label.Text = "Grid 1"
        Me.Scale_Saving_Grid_1_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Saving_Max_TextBox
        '
        Me.Scale_Saving_Max_TextBox.Location = New System.Drawing.Point(116, 288)
        Me.Scale_Saving_Max_TextBox.Name = "Scale_Saving_Max_TextBox"
        Me.Scale_Saving_Max_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Saving_Max_TextBox.TabIndex = 11
        '
        'Scale_Saving_Max_Label
        '
        Me.Scale_Saving_Max_Label.Location = New System.Drawing.Point(-1, 290)
        Me.Scale_Saving_Max_Label.Name = "Scale_Saving_Max_Label"
        Me.Scale_Saving_Max_Label.Size = New System.Drawing.Size(109, 28)
        Me.Scale_Saving_Max_Label.TabIndex = 10
        Me.Scale_Saving_Max_Label.Text = "Max value"
        Me.Scale_Saving_Max_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Saving_Label
        '
        Me.Scale_Saving_Label.AutoSize = True
        Me.Scale_Saving_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scale_Saving_Label.Location = New System.Drawing.Point(31, 247)
        Me.Scale_Saving_Label.Name = "Scale_Saving_Label"
        Me.Scale_Saving_Label.Size = New System.Drawing.Size(98, 20)
        Me.Scale_Saving_Label.TabIndex = 9
        Me.Scale_Saving_Label.Text = "Saving scale"
        '
        'Scale_Saving_CheckBox
        '
        Me.Scale_Saving_CheckBox.AutoSize = True
        Me.Scale_Saving_CheckBox.Location = New System.Drawing.Point(35, 270)
        Me.Scale_Saving_CheckBox.Name = "Scale_Saving_CheckBox"
        Me.Scale_Saving_CheckBox.Size = New System.Drawing.Size(48, 17)
        Me.Scale_Saving_CheckBox.TabIndex = 8
        Me.Scale_Saving_CheckBox.Text = "Auto"
        Me.Scale_Saving_CheckBox.UseVisualStyleBackColor = True
        '
        'Scale_Investment_Grid_2_TextBox
        '
        Me.Scale_Investment_Grid_2_TextBox.Location = New System.Drawing.Point(116, 221)
        Me.Scale_Investment_Grid_2_TextBox.Name = "Scale_Investment_Grid_2_TextBox"
        Me.Scale_Investment_Grid_2_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Investment_Grid_2_TextBox.TabIndex = 7
        '
        'Scale_Investment_Grid_2_Label
        '
        Me.Scale_Investment_Grid_2_Label.Location = New System.Drawing.Point(3, 226)
        Me.Scale_Investment_Grid_2_Label.Name = "Scale_Investment_Grid_2_Label"
        Me.Scale_Investment_Grid_2_Label.Size = New System.Drawing.Size(106, 26)
        Me.Scale_Investment_Grid_2_Label.TabIndex = 6
        Me.Scale_Investment_Grid_2_Label.Text = "Grid 2"
        Me.Scale_Investment_Grid_2_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Investment_Grid_1_TextBox
        '
        Me.Scale_Investment_Grid_1_TextBox.Location = New System.Drawing.Point(116, 195)
        Me.Scale_Investment_Grid_1_TextBox.Name = "Scale_Investment_Grid_1_TextBox"
        Me.Scale_Investment_Grid_1_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Investment_Grid_1_TextBox.TabIndex = 5
        '
        'Scale_Investment_Grid_1_Label
        '
        Me.Scale_Investment_Grid_1_Label.Location = New System.Drawing.Point(0, 200)
        Me.Scale_Investment_Grid_1_Label.Name = "Scale_Investment_Grid_1_Label"
        Me.Scale_Investment_Grid_1_Label.Size = New System.Drawing.Size(108, 23)
        Me.Scale_Investment_Grid_1_Label.TabIndex = 4
        Me.Scale_Investment_Grid_1_Label.Text = "Grid 1"
        Me.Scale_Investment_Grid_1_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Investment_Max_TextBox
        '
        Me.Scale_Investment_Max_TextBox.Location = New System.Drawing.Point(116, 169)
        Me.Scale_Investment_Max_TextBox.Name = "Scale_Investment_Max_TextBox"
        Me.Scale_Investment_Max_TextBox.Size = New System.Drawing.Size(79, 20)
        Me.Scale_Investment_Max_TextBox.TabIndex = 3
        '
        'Scale_Investment_Max_Label
        '
        Me.Scale_Investment_Max_Label.Location = New System.Drawing.Point(0, 171)
        Me.Scale_Investment_Max_Label.Name = "Scale_Investment_Max_Label"
        Me.Scale_Investment_Max_Label.Size = New System.Drawing.Size(108, 29)
        Me.Scale_Investment_Max_Label.TabIndex = 2
        Me.Scale_Investment_Max_Label.Text = "Max value"
        Me.Scale_Investment_Max_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Scale_Investment_Label
        '
        Me.Scale_Investment_Label.AutoSize = True
        Me.Scale_Investment_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scale_Investment_Label.Location = New System.Drawing.Point(31, 128)
        Me.Scale_Investment_Label.Name = "Scale_Investment_Label"
        Me.Scale_Investment_Label.Size = New System.Drawing.Size(129, 20)
        Me.Scale_Investment_Label.TabIndex = 1
        Me.Scale_Investment_Label.Text = "Investment scale"
        '
        'Scale_Investment_CheckBox
        '
        Me.Scale_Investment_CheckBox.AutoSize = True
        Me.Scale_Investment_CheckBox.Location = New System.Drawing.Point(35, 151)
        Me.Scale_Investment_CheckBox.Name = "Scale_Investment_CheckBox"
        Me.Scale_Investment_CheckBox.Size = New System.Drawing.Size(48, 17)
        Me.Scale_Investment_CheckBox.TabIndex = 0
        Me.Scale_Investment_CheckBox.Text = "Auto"
        Me.Scale_Investment_CheckBox.UseVisualStyleBackColor = True
        '
        'PropertyValue_AdvancedSettings_Panel
        '
        Me.PropertyValue_AdvancedSettings_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.PropertyValue_Header_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.PropertyValue_SelectMethod_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.PropertyValue_SelectMethod_ComboBox)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Building_value_Sort_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Building_value_TextBox)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Building_value_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Net_Capitalization_Factor__TextBox)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Net_Capitalization_Factor_Label)
        Me.PropertyValue_AdvancedSettings_Panel.Controls.Add(Me.Required_rate_of_return_TextBox)
    End Sub
End Class
