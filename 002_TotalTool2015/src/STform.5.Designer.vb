Partial Class STform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(STform))
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Linetype_ComboBoxL)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Linewith_TextBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Linewith_TextBoxL)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Value_TextBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Value_Label)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Investment_CheckBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Saving_CheckBox)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Snap_4_RadioButton)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Snap_3_RadioButton)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Snap_2_RadioButton)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Snap_1_RadioButton)
        Me.Panel2.Controls.Add(Me.ExtraLine_1_Enable_CheckBox)
        Me.Panel2.Location = New System.Drawing.Point(3, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(670, 102)
        Me.Panel2.TabIndex = 1
        '
        'ExtraLine_1_Value_ComboBox
        '
        Me.ExtraLine_1_Value_ComboBox.FormattingEnabled = True
        Me.ExtraLine_1_Value_ComboBox.Location = New System.Drawing.Point(442, 31)
        Me.ExtraLine_1_Value_ComboBox.Name = "ExtraLine_1_Value_ComboBox"
        Me.ExtraLine_1_Value_ComboBox.Size = New System.Drawing.Size(212, 21)
        Me.ExtraLine_1_Value_ComboBox.TabIndex = 30
        Me.ExtraLine_1_Value_ComboBox.Visible = False
        '
        'ExtraLine_1_FullLine_CheckBox
        '
        Me.ExtraLine_1_FullLine_CheckBox.AutoSize = True
        Me.ExtraLine_1_FullLine_CheckBox.Location = New System.Drawing.Point(10, 30)
        Me.ExtraLine_1_FullLine_CheckBox.Name = "ExtraLine_1_FullLine_CheckBox"
        Me.ExtraLine_1_FullLine_CheckBox.Size = New System.Drawing.Size(66, 17)
        Me.ExtraLine_1_FullLine_CheckBox.TabIndex = 19
        Me.ExtraLine_1_FullLine_CheckBox.Text = "Full lines"
        Me.ExtraLine_1_FullLine_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Color_Label
        '
        Me.ExtraLine_1_Color_Label.BackColor = System.Drawing.Color.Red
        Me.ExtraLine_1_Color_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExtraLine_1_Color_Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExtraLine_1_Color_Label.Location = New System.Drawing.Point(609, 74)
        Me.ExtraLine_1_Color_Label.Name = "ExtraLine_1_Color_Label"
        Me.ExtraLine_1_Color_Label.Size = New System.Drawing.Size(50, 21)
        Me.ExtraLine_1_Color_Label.TabIndex = 18
        '
        'ExtraLine_1_Linetype_ComboBox
        '
        Me.ExtraLine_1_Linetype_ComboBox.FormattingEnabled = True
        Me.ExtraLine_1_Linetype_ComboBox.Location = New System.Drawing.Point(527, 76)
        Me.ExtraLine_1_Linetype_ComboBox.Name = "ExtraLine_1_Linetype_ComboBox"
        Me.ExtraLine_1_Linetype_ComboBox.Size = New System.Drawing.Size(50, 21)
        Me.ExtraLine_1_Linetype_ComboBox.TabIndex = 16
        '
        'ExtraLine_1_Color_LabelL
        '
        Me.ExtraLine_1_Color_LabelL.AutoSize = True
        Me.ExtraLine_1_Color_LabelL.Location = New System.Drawing.Point(610, 58)
        Me.ExtraLine_1_Color_LabelL.Name = "ExtraLine_1_Color_LabelL"
        Me.ExtraLine_1_Color_LabelL.Size = New System.Drawing.Size(31, 13)
        Me.ExtraLine_1_Color_LabelL.TabIndex = 15
        Me.ExtraLine_1_Color_LabelL.Text = "Color"
        '
        'ExtraLine_1_Linetype_ComboBoxL
        '
        Me.ExtraLine_1_Linetype_ComboBoxL.AutoSize = True
        Me.ExtraLine_1_Linetype_ComboBoxL.Location = New System.Drawing.Point(530, 58)
        Me.ExtraLine_1_Linetype_ComboBoxL.Name = "ExtraLine_1_Linetype_ComboBoxL"
        Me.ExtraLine_1_Linetype_ComboBoxL.Size = New System.Drawing.Size(47, 13)
        Me.ExtraLine_1_Linetype_ComboBoxL.TabIndex = 14
        Me.ExtraLine_1_Linetype_ComboBoxL.Text = "Linetype"
        '
        'ExtraLine_1_Linewith_TextBox
        '
        Me.ExtraLine_1_Linewith_TextBox.Location = New System.Drawing.Point(443, 77)
        Me.ExtraLine_1_Linewith_TextBox.Name = "ExtraLine_1_Linewith_TextBox"
        Me.ExtraLine_1_Linewith_TextBox.Size = New System.Drawing.Size(50, 20)
        Me.ExtraLine_1_Linewith_TextBox.TabIndex = 12
        '
        'ExtraLine_1_Linewith_TextBoxL
        '
        Me.ExtraLine_1_Linewith_TextBoxL.AutoSize = True
        Me.ExtraLine_1_Linewith_TextBoxL.Location = New System.Drawing.Point(439, 58)
        Me.ExtraLine_1_Linewith_TextBoxL.Name = "ExtraLine_1_Linewith_TextBoxL"
        Me.ExtraLine_1_Linewith_TextBoxL.Size = New System.Drawing.Size(46, 13)
        Me.ExtraLine_1_Linewith_TextBoxL.TabIndex = 11
        Me.ExtraLine_1_Linewith_TextBoxL.Text = "Linewith"
        '
        'ExtraLine_1_Value_TextBox
        '
        Me.ExtraLine_1_Value_TextBox.Location = New System.Drawing.Point(442, 32)
        Me.ExtraLine_1_Value_TextBox.Name = "ExtraLine_1_Value_TextBox"
        Me.ExtraLine_1_Value_TextBox.Size = New System.Drawing.Size(196, 20)
        Me.ExtraLine_1_Value_TextBox.TabIndex = 9
        '
        'ExtraLine_1_Value_Label
        '
        Me.ExtraLine_1_Value_Label.AutoSize = True
        Me.ExtraLine_1_Value_Label.Location = New System.Drawing.Point(440, 14)
        Me.ExtraLine_1_Value_Label.Name = "ExtraLine_1_Value_Label"
        Me.ExtraLine_1_Value_Label.Size = New System.Drawing.Size(97, 13)
        Me.ExtraLine_1_Value_Label.TabIndex = 8
        Me.ExtraLine_1_Value_Label.Text = "Value of crosspoint"
        '
        'ExtraLine_1_Investment_CheckBox
        '
        Me.ExtraLine_1_Investment_CheckBox.AutoSize = True
        Me.ExtraLine_1_Investment_CheckBox.Location = New System.Drawing.Point(10, 70)
        Me.ExtraLine_1_Investment_CheckBox.Name = "ExtraLine_1_Investment_CheckBox"
        Me.ExtraLine_1_Investment_CheckBox.Size = New System.Drawing.Size(118, 17)
        Me.ExtraLine_1_Investment_CheckBox.TabIndex = 7
        Me.ExtraLine_1_Investment_CheckBox.Text = "Draw invesmentline"
        Me.ExtraLine_1_Investment_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Saving_CheckBox
        '
        Me.ExtraLine_1_Saving_CheckBox.AutoSize = True
        Me.ExtraLine_1_Saving_CheckBox.Location = New System.Drawing.Point(10, 50)
        Me.ExtraLine_1_Saving_CheckBox.Name = "ExtraLine_1_Saving_CheckBox"
        Me.ExtraLine_1_Saving_CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.ExtraLine_1_Saving_CheckBox.TabIndex = 6
        Me.ExtraLine_1_Saving_CheckBox.Text = "Draw savingline"
        Me.ExtraLine_1_Saving_CheckBox.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Snap_4_RadioButton
        '
        Me.ExtraLine_1_Snap_4_RadioButton.AutoSize = True
        Me.ExtraLine_1_Snap_4_RadioButton.Location = New System.Drawing.Point(237, 70)
        Me.ExtraLine_1_Snap_4_RadioButton.Name = "ExtraLine_1_Snap_4_RadioButton"
        Me.ExtraLine_1_Snap_4_RadioButton.Size = New System.Drawing.Size(102, 17)
        Me.ExtraLine_1_Snap_4_RadioButton.TabIndex = 5
        Me.ExtraLine_1_Snap_4_RadioButton.TabStop = True
        Me.ExtraLine_1_Snap_4_RadioButton.Text = "Snap line to rent"
        Me.ExtraLine_1_Snap_4_RadioButton.UseVisualStyleBackColor = True
        Me.ExtraLine_1_Snap_4_RadioButton.Visible = False
        '
        'ExtraLine_1_Snap_3_RadioButton
        '
        Me.ExtraLine_1_Snap_3_RadioButton.AutoSize = True
        Me.ExtraLine_1_Snap_3_RadioButton.Location = New System.Drawing.Point(237, 49)
        Me.ExtraLine_1_Snap_3_RadioButton.Name = "ExtraLine_1_Snap_3_RadioButton"
        Me.ExtraLine_1_Snap_3_RadioButton.Size = New System.Drawing.Size(115, 17)
        Me.ExtraLine_1_Snap_3_RadioButton.TabIndex = 4
        Me.ExtraLine_1_Snap_3_RadioButton.TabStop = True
        Me.ExtraLine_1_Snap_3_RadioButton.Text = "Snap line to saving"
        Me.ExtraLine_1_Snap_3_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Snap_2_RadioButton
        '
        Me.ExtraLine_1_Snap_2_RadioButton.AutoSize = True
        Me.ExtraLine_1_Snap_2_RadioButton.Location = New System.Drawing.Point(237, 30)
        Me.ExtraLine_1_Snap_2_RadioButton.Name = "ExtraLine_1_Snap_2_RadioButton"
        Me.ExtraLine_1_Snap_2_RadioButton.Size = New System.Drawing.Size(135, 17)
        Me.ExtraLine_1_Snap_2_RadioButton.TabIndex = 3
        Me.ExtraLine_1_Snap_2_RadioButton.TabStop = True
        Me.ExtraLine_1_Snap_2_RadioButton.Text = "Snap line to investment"
        Me.ExtraLine_1_Snap_2_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Snap_1_RadioButton
        '
        Me.ExtraLine_1_Snap_1_RadioButton.AutoSize = True
        Me.ExtraLine_1_Snap_1_RadioButton.Location = New System.Drawing.Point(237, 10)
        Me.ExtraLine_1_Snap_1_RadioButton.Name = "ExtraLine_1_Snap_1_RadioButton"
        Me.ExtraLine_1_Snap_1_RadioButton.Size = New System.Drawing.Size(124, 17)
        Me.ExtraLine_1_Snap_1_RadioButton.TabIndex = 2
        Me.ExtraLine_1_Snap_1_RadioButton.TabStop = True
        Me.ExtraLine_1_Snap_1_RadioButton.Text = "Snap line to measure"
        Me.ExtraLine_1_Snap_1_RadioButton.UseVisualStyleBackColor = True
        '
        'ExtraLine_1_Enable_CheckBox
        '
        Me.ExtraLine_1_Enable_CheckBox.AutoSize = True
        Me.ExtraLine_1_Enable_CheckBox.Checked = True
        Me.ExtraLine_1_Enable_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExtraLine_1_Enable_CheckBox.Location = New System.Drawing.Point(10, 10)
        Me.ExtraLine_1_Enable_CheckBox.Name = "ExtraLine_1_Enable_CheckBox"
        Me.ExtraLine_1_Enable_CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.ExtraLine_1_Enable_CheckBox.TabIndex = 1
        Me.ExtraLine_1_Enable_CheckBox.Text = "Draw extra line 1"
        Me.ExtraLine_1_Enable_CheckBox.UseVisualStyleBackColor = True
        '
        'NewUpdate_Panel
        '
        Me.NewUpdate_Panel.BackColor = System.Drawing.Color.Wheat
        Me.NewUpdate_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NewUpdate_Panel.Controls.Add(Me.Label5)
        Me.NewUpdate_Panel.Controls.Add(Me.UpdateLater_Button)
        Me.NewUpdate_Panel.Controls.Add(Me.DownloadInfo_Label)
        Me.NewUpdate_Panel.Controls.Add(Me.Update_Button)
        Me.NewUpdate_Panel.Controls.Add(Me.LatestVersionText)
        Me.NewUpdate_Panel.Controls.Add(Me.ThisVersionText)
        Me.NewUpdate_Panel.Location = New System.Drawing.Point(25, 465)
        Me.NewUpdate_Panel.Name = "NewUpdate_Panel"
        Me.NewUpdate_Panel.Size = New System.Drawing.Size(632, 178)
        Me.NewUpdate_Panel.TabIndex = 36
        Me.NewUpdate_Panel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 20)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "New version available"
        '
        'UpdateLater_Button
        '
        Me.UpdateLater_Button.Location = New System.Drawing.Point(414, 145)
        Me.UpdateLater_Button.Name = "UpdateLater_Button"
        Me.UpdateLater_Button.Size = New System.Drawing.Size(205, 22)
        Me.UpdateLater_Button.TabIndex = 27
        Me.UpdateLater_Button.Text = "Do this later"
        Me.UpdateLater_Button.UseVisualStyleBackColor = True
        '
        'DownloadInfo_Label
        '
        Me.DownloadInfo_Label.Location = New System.Drawing.Point(12, 77)
        Me.DownloadInfo_Label.Name = "DownloadInfo_Label"
        Me.DownloadInfo_Label.Size = New System.Drawing.Size(607, 65)
        Me.DownloadInfo_Label.TabIndex = 26
        Me.DownloadInfo_Label.Text = "DownloadInfo_Label"
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(11, 147)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(205, 22)
        Me.Update_Button.TabIndex = 25
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'LatestVersionText
        '
        Me.LatestVersionText.AutoSize = True
        Me.LatestVersionText.Location = New System.Drawing.Point(12, 58)
        Me.LatestVersionText.Name = "LatestVersionText"
        Me.LatestVersionText.Size = New System.Drawing.Size(171, 13)
        Me.LatestVersionText.TabIndex = 24
        Me.LatestVersionText.Text = "VERSION 2.2.3 DATE 2014-12-02"
        '
        'ThisVersionText
        '
        Me.ThisVersionText.AutoSize = True
        Me.ThisVersionText.Location = New System.Drawing.Point(433, 58)
        Me.ThisVersionText.Name = "ThisVersionText"
        Me.ThisVersionText.Size = New System.Drawing.Size(171, 13)
        Me.ThisVersionText.TabIndex = 23
        Me.ThisVersionText.Text = "VERSION 2.2.3 DATE 2014-12-02"
        '
        'TurnOfftimer
        '
        Me.TurnOfftimer.Interval = 2000
        '
        'UpdatingPanel
        '
        Me.UpdatingPanel.BackColor = System.Drawing.Color.Khaki
        Me.UpdatingPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpdatingPanel.Controls.Add(Me.DownloadCancel_Button)
        Me.UpdatingPanel.Controls.Add(Me.Updating_ProgressBar)
        Me.UpdatingPanel.Controls.Add(Me.UpdatingLabel)
        Me.UpdatingPanel.Location = New System.Drawing.Point(7, 212)
        Me.UpdatingPanel.Name = "UpdatingPanel"
        Me.UpdatingPanel.Size = New System.Drawing.Size(318, 170)
        Me.UpdatingPanel.TabIndex = 37
        Me.UpdatingPanel.Visible = False
        '
        'DownloadCancel_Button
        '
        Me.DownloadCancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DownloadCancel_Button.Location = New System.Drawing.Point(202, 119)
        Me.DownloadCancel_Button.Name = "DownloadCancel_Button"
        Me.DownloadCancel_Button.Size = New System.Drawing.Size(70, 23)
        Me.DownloadCancel_Button.TabIndex = 12
        Me.DownloadCancel_Button.Text = "Cancel"
        Me.DownloadCancel_Button.UseVisualStyleBackColor = True
        '
        'Updating_ProgressBar
        '
        Me.Updating_ProgressBar.Location = New System.Drawing.Point(38, 74)
        Me.Updating_ProgressBar.Name = "Updating_ProgressBar"
        Me.Updating_ProgressBar.Size = New System.Drawing.Size(236, 30)
        Me.Updating_ProgressBar.TabIndex = 1
        '
        'UpdatingLabel
        '
        Me.UpdatingLabel.AutoSize = True
        Me.UpdatingLabel.Location = New System.Drawing.Point(35, 40)
        Me.UpdatingLabel.Name = "UpdatingLabel"
        Me.UpdatingLabel.Size = New System.Drawing.Size(166, 13)
        Me.UpdatingLabel.TabIndex = 0
        Me.UpdatingLabel.Text = "Loading new version from internet"
        '
        'ERTEX_Panel
        '
        Me.ERTEX_Panel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ERTEX_Panel.BackColor = System.Drawing.Color.DarkRed
        Me.ERTEX_Panel.Controls.Add(Me.ERTEX_Label)
        Me.ERTEX_Panel.Location = New System.Drawing.Point(3, 327)
        Me.ERTEX_Panel.Name = "ERTEX_Panel"
        Me.ERTEX_Panel.Size = New System.Drawing.Size(715, 63)
        Me.ERTEX_Panel.TabIndex = 38
        Me.ERTEX_Panel.Visible = False
        '
        'ERTEX_Label
        '
        Me.ERTEX_Label.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ERTEX_Label.ForeColor = System.Drawing.Color.White
        Me.ERTEX_Label.Location = New System.Drawing.Point(22, 19)
        Me.ERTEX_Label.Name = "ERTEX_Label"
        Me.ERTEX_Label.Size = New System.Drawing.Size(659, 35)
        Me.ERTEX_Label.TabIndex = 0
        Me.ERTEX_Label.Text = "ERTEX_Label"
        Me.ERTEX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpText
        '
        Me.HelpText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HelpText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpText.Controls.Add(Me.Helptext_Label)
        Me.HelpText.ForeColor = System.Drawing.Color.Black
        Me.HelpText.Location = New System.Drawing.Point(1064, 30)
        Me.HelpText.Name = "HelpText"
        Me.HelpText.Size = New System.Drawing.Size(235, 21)
        Me.HelpText.TabIndex = 118
        Me.HelpText.Visible = False
        '
        'Helptext_Label
        '
        Me.Helptext_Label.AutoSize = True
        Me.Helptext_Label.Location = New System.Drawing.Point(5, 5)
        Me.Helptext_Label.Name = "Helptext_Label"
        Me.Helptext_Label.Size = New System.Drawing.Size(78, 13)
        Me.Helptext_Label.TabIndex = 0
        Me.Helptext_Label.Text = "Helptext_Label"
        '
        'ResetInifileToolStripMenuItem
        '
        Me.ResetInifileToolStripMenuItem.Name = "ResetInifileToolStripMenuItem"
        Me.ResetInifileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ResetInifileToolStripMenuItem.Text = "Reset inifile"
        '
        'STform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1406, 904)
        Me.Controls.Add(Me.RentLines_Panel)
        Me.Controls.Add(Me.ExtraLinePanel)
        Me.Controls.Add(Me.Curve_Panel)
        Me.Controls.Add(Me.HelpText)
        Me.Controls.Add(Me.ERTEX_Panel)
        Me.Controls.Add(Me.RentLines_Panel_Panel)
        Me.Controls.Add(Me.UpdatingPanel)
        Me.Controls.Add(Me.NewUpdate_Panel)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.NewMeasure_Panel)
        Me.Controls.Add(Me.EU_Picture)
        Me.Controls.Add(Me.PrintGraph_Panel)
        Me.Controls.Add(Me.TooltextPanel)
        Me.Controls.Add(Me.QButton_Panel)
        Me.Controls.Add(Me.Scale_Panel)
        Me.Controls.Add(Me.Building_Panel)
        Me.Controls.Add(Me.FirstPanel)
        Me.Controls.Add(Me.PropertyValue_AdvancedSettings_Panel)
        Me.Controls.Add(Me.Currency_Panel)
        Me.Controls.Add(Me.Multiplikator_E_Panel)
        Me.Controls.Add(Me.Data_Grid_Summa)
        Me.Controls.Add(Me.Multiplikator_Panel)
        Me.Controls.Add(Me.Data_Grid_Break)
        Me.Controls.Add(Me.Data_Grid)
        Me.Controls.Add(Me.Norvevio_PictureBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "STform"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Curve_Panel.ResumeLayout(False)
        Me.Curve_Panel.PerformLayout()
        CType(Me.Curve_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Scale_Panel.ResumeLayout(False)
        Me.Scale_Panel.PerformLayout()
        Me.PropertyValue_AdvancedSettings_Panel.ResumeLayout(False)
        Me.PropertyValue_AdvancedSettings_Panel.PerformLayout()
        Me.RentLines_Panel.ResumeLayout(False)
        Me.RentLines_Panel.PerformLayout()
        CType(Me.RentLines_LineType_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RentLines_DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RentLines_Panel_Panel.ResumeLayout(False)
        Me.RentLines_DataGridView_ContextMenuStrip.ResumeLayout(False)
        Me.Multiplikator_E_Panel.ResumeLayout(False)
        Me.Multiplikator_E_Panel.PerformLayout()
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Currency_Panel.ResumeLayout(False)
        Me.Currency_Panel.PerformLayout()
        CType(Me.Data_Grid_Break, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstPanel.ResumeLayout(False)
        Me.FirstPanel.PerformLayout()
        CType(Me.PrePB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePB_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Multiplikator_Panel.ResumeLayout(False)
        Me.Multiplikator_Panel.PerformLayout()
        CType(Me.Data_Grid_Summa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Building_Panel.ResumeLayout(False)
        Me.Building_Panel.PerformLayout()
        Me.QButton_Panel.ResumeLayout(False)
        Me.TooltextPanel.ResumeLayout(False)
        Me.PrintGraph_Panel.ResumeLayout(False)
        CType(Me.EU_Picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Norvevio_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewMeasure_Panel.ResumeLayout(False)
        Me.NewMeasure_Panel.PerformLayout()
        Me.ExtraLinePanel.ResumeLayout(False)
        Me.ExtraLinePanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.NewUpdate_Panel.ResumeLayout(False)
        Me.NewUpdate_Panel.PerformLayout()
        Me.UpdatingPanel.ResumeLayout(False)
        Me.UpdatingPanel.PerformLayout()
        Me.ERTEX_Panel.ResumeLayout(False)
        Me.HelpText.ResumeLayout(False)
        Me.HelpText.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
