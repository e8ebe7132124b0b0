<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuildingData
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
        Me.PPB_C = New System.Windows.Forms.ComboBox()
        Me.PPB_EI = New System.Windows.Forms.ComboBox()
        Me.PPB_E = New System.Windows.Forms.ComboBox()
        Me.PPB_H = New System.Windows.Forms.ComboBox()
        Me.CPB_W = New System.Windows.Forms.ComboBox()
        Me.CPB_C = New System.Windows.Forms.ComboBox()
        Me.CPB_EI = New System.Windows.Forms.ComboBox()
        Me.CPB_E = New System.Windows.Forms.ComboBox()
        Me.CPB_H = New System.Windows.Forms.ComboBox()
        Me.CPB_A = New System.Windows.Forms.Label()
        Me.Consumption_Aux_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Aux_Label = New System.Windows.Forms.Label()
        Me.Building_Cancel_Button = New System.Windows.Forms.Button()
        Me.Building_Ok_Button = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Power_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Analyze_Power_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Building_Water_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Building_El_Int_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Consumption_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Water_Label = New System.Windows.Forms.Label()
        Me.Consumption_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Cool_Label = New System.Windows.Forms.Label()
        Me.Consumption_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_before_measures_Label = New System.Windows.Forms.Label()
        Me.Building_El_Int_Label = New System.Windows.Forms.Label()
        Me.Building_El_Label = New System.Windows.Forms.Label()
        Me.Building_Heat_Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Building_area_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_area_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_Sort_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_TextBox = New System.Windows.Forms.TextBox()
        Me.PropertyValue_Label = New System.Windows.Forms.Label()
        Me.Building_Cool_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FileNameOnGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.DateOnGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TextOnGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TextOnGraph_TextBox = New System.Windows.Forms.TextBox()
        Me.FullFileNameOnGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'PPB_C
        '
        Me.PPB_C.FormattingEnabled = True
        Me.PPB_C.Location = New System.Drawing.Point(607, 267)
        Me.PPB_C.Name = "PPB_C"
        Me.PPB_C.Size = New System.Drawing.Size(100, 21)
        Me.PPB_C.TabIndex = 154
        '
        'PPB_EI
        '
        Me.PPB_EI.FormattingEnabled = True
        Me.PPB_EI.Location = New System.Drawing.Point(607, 237)
        Me.PPB_EI.Name = "PPB_EI"
        Me.PPB_EI.Size = New System.Drawing.Size(100, 21)
        Me.PPB_EI.TabIndex = 153
        '
        'PPB_E
        '
        Me.PPB_E.FormattingEnabled = True
        Me.PPB_E.Location = New System.Drawing.Point(607, 207)
        Me.PPB_E.Name = "PPB_E"
        Me.PPB_E.Size = New System.Drawing.Size(100, 21)
        Me.PPB_E.TabIndex = 152
        '
        'PPB_H
        '
        Me.PPB_H.FormattingEnabled = True
        Me.PPB_H.Location = New System.Drawing.Point(607, 177)
        Me.PPB_H.Name = "PPB_H"
        Me.PPB_H.Size = New System.Drawing.Size(100, 21)
        Me.PPB_H.TabIndex = 151
        '
        'CPB_W
        '
        Me.CPB_W.FormattingEnabled = True
        Me.CPB_W.Location = New System.Drawing.Point(387, 297)
        Me.CPB_W.Name = "CPB_W"
        Me.CPB_W.Size = New System.Drawing.Size(100, 21)
        Me.CPB_W.TabIndex = 150
        '
        'CPB_C
        '
        Me.CPB_C.FormattingEnabled = True
        Me.CPB_C.Location = New System.Drawing.Point(387, 267)
        Me.CPB_C.Name = "CPB_C"
        Me.CPB_C.Size = New System.Drawing.Size(100, 21)
        Me.CPB_C.TabIndex = 149
        '
        'CPB_EI
        '
        Me.CPB_EI.FormattingEnabled = True
        Me.CPB_EI.Location = New System.Drawing.Point(387, 237)
        Me.CPB_EI.Name = "CPB_EI"
        Me.CPB_EI.Size = New System.Drawing.Size(100, 21)
        Me.CPB_EI.TabIndex = 148
        '
        'CPB_E
        '
        Me.CPB_E.FormattingEnabled = True
        Me.CPB_E.Location = New System.Drawing.Point(387, 207)
        Me.CPB_E.Name = "CPB_E"
        Me.CPB_E.Size = New System.Drawing.Size(100, 21)
        Me.CPB_E.TabIndex = 147
        '
        'CPB_H
        '
        Me.CPB_H.FormattingEnabled = True
        Me.CPB_H.Location = New System.Drawing.Point(387, 175)
        Me.CPB_H.Name = "CPB_H"
        Me.CPB_H.Size = New System.Drawing.Size(100, 21)
        Me.CPB_H.TabIndex = 146
        '
        'CPB_A
        '
        Me.CPB_A.Location = New System.Drawing.Point(388, 327)
        Me.CPB_A.Name = "CPB_A"
        Me.CPB_A.Size = New System.Drawing.Size(76, 20)
        Me.CPB_A.TabIndex = 145
        Me.CPB_A.Text = "[kWh]"
        '
        'Consumption_Aux_TextBox
        '
        Me.Consumption_Aux_TextBox.Location = New System.Drawing.Point(298, 327)
        Me.Consumption_Aux_TextBox.Name = "Consumption_Aux_TextBox"
        Me.Consumption_Aux_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Aux_TextBox.TabIndex = 144
        '
        'Building_Aux_Label
        '
        Me.Building_Aux_Label.Location = New System.Drawing.Point(172, 327)
        Me.Building_Aux_Label.Name = "Building_Aux_Label"
        Me.Building_Aux_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Aux_Label.TabIndex = 143
        Me.Building_Aux_Label.Text = "Aux"
        '
        'Building_Cancel_Button
        '
        Me.Building_Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Cancel_Button.Location = New System.Drawing.Point(537, 363)
        Me.Building_Cancel_Button.Name = "Building_Cancel_Button"
        Me.Building_Cancel_Button.Size = New System.Drawing.Size(70, 23)
        Me.Building_Cancel_Button.TabIndex = 142
        Me.Building_Cancel_Button.Text = "Cancel"
        Me.Building_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Building_Ok_Button
        '
        Me.Building_Ok_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Ok_Button.Location = New System.Drawing.Point(440, 363)
        Me.Building_Ok_Button.Name = "Building_Ok_Button"
        Me.Building_Ok_Button.Size = New System.Drawing.Size(77, 23)
        Me.Building_Ok_Button.TabIndex = 141
        Me.Building_Ok_Button.Text = "Ok"
        Me.Building_Ok_Button.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(517, 147)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(191, 20)
        Me.Label23.TabIndex = 140
        Me.Label23.Text = "Needed power before measures"
        '
        'Power_Cool_TextBox
        '
        Me.Power_Cool_TextBox.Location = New System.Drawing.Point(517, 267)
        Me.Power_Cool_TextBox.Name = "Power_Cool_TextBox"
        Me.Power_Cool_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_Cool_TextBox.TabIndex = 139
        '
        'Power_El_Int_TextBox
        '
        Me.Power_El_Int_TextBox.Location = New System.Drawing.Point(517, 237)
        Me.Power_El_Int_TextBox.Name = "Power_El_Int_TextBox"
        Me.Power_El_Int_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_El_Int_TextBox.TabIndex = 138
        '
        'Power_El_TextBox
        '
        Me.Power_El_TextBox.Location = New System.Drawing.Point(517, 207)
        Me.Power_El_TextBox.Name = "Power_El_TextBox"
        Me.Power_El_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_El_TextBox.TabIndex = 137
        '
        'Power_Heat_TextBox
        '
        Me.Power_Heat_TextBox.Location = New System.Drawing.Point(517, 176)
        Me.Power_Heat_TextBox.Name = "Power_Heat_TextBox"
        Me.Power_Heat_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Power_Heat_TextBox.TabIndex = 136
        '
        'Building_Analyze_Power_CheckBox
        '
        Me.Building_Analyze_Power_CheckBox.AutoSize = True
        Me.Building_Analyze_Power_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Analyze_Power_CheckBox.Location = New System.Drawing.Point(517, 122)
        Me.Building_Analyze_Power_CheckBox.Name = "Building_Analyze_Power_CheckBox"
        Me.Building_Analyze_Power_CheckBox.Size = New System.Drawing.Size(132, 17)
        Me.Building_Analyze_Power_CheckBox.TabIndex = 135
        Me.Building_Analyze_Power_CheckBox.Text = "Analyse of powercosts"
        Me.Building_Analyze_Power_CheckBox.UseVisualStyleBackColor = True
        '
        'Building_Water_Enabled_CheckBox
        '
        Me.Building_Water_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Water_Enabled_CheckBox.Location = New System.Drawing.Point(32, 294)
        Me.Building_Water_Enabled_CheckBox.Name = "Building_Water_Enabled_CheckBox"
        Me.Building_Water_Enabled_CheckBox.Size = New System.Drawing.Size(134, 42)
        Me.Building_Water_Enabled_CheckBox.TabIndex = 134
        Me.Building_Water_Enabled_CheckBox.Text = "Analyse water consumption"
        Me.Building_Water_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Building_El_Int_Enabled_CheckBox
        '
        Me.Building_El_Int_Enabled_CheckBox.AutoSize = True
        Me.Building_El_Int_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_El_Int_Enabled_CheckBox.Location = New System.Drawing.Point(32, 207)
        Me.Building_El_Int_Enabled_CheckBox.Name = "Building_El_Int_Enabled_CheckBox"
        Me.Building_El_Int_Enabled_CheckBox.Size = New System.Drawing.Size(116, 17)
        Me.Building_El_Int_Enabled_CheckBox.TabIndex = 133
        Me.Building_El_Int_Enabled_CheckBox.Text = "Separate electricity"
        Me.Building_El_Int_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Consumption_Water_TextBox
        '
        Me.Consumption_Water_TextBox.Location = New System.Drawing.Point(297, 297)
        Me.Consumption_Water_TextBox.Name = "Consumption_Water_TextBox"
        Me.Consumption_Water_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Water_TextBox.TabIndex = 132
        '
        'Building_Water_Label
        '
        Me.Building_Water_Label.Location = New System.Drawing.Point(172, 297)
        Me.Building_Water_Label.Name = "Building_Water_Label"
        Me.Building_Water_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Water_Label.TabIndex = 131
        Me.Building_Water_Label.Text = "Water"
        '
        'Consumption_Cool_TextBox
        '
        Me.Consumption_Cool_TextBox.Location = New System.Drawing.Point(297, 267)
        Me.Consumption_Cool_TextBox.Name = "Consumption_Cool_TextBox"
        Me.Consumption_Cool_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Cool_TextBox.TabIndex = 130
        '
        'Building_Cool_Label
        '
        Me.Building_Cool_Label.Location = New System.Drawing.Point(172, 267)
        Me.Building_Cool_Label.Name = "Building_Cool_Label"
        Me.Building_Cool_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Cool_Label.TabIndex = 129
        Me.Building_Cool_Label.Text = "Cool"
        '
        'Consumption_El_Int_TextBox
        '
        Me.Consumption_El_Int_TextBox.Location = New System.Drawing.Point(297, 237)
        Me.Consumption_El_Int_TextBox.Name = "Consumption_El_Int_TextBox"
        Me.Consumption_El_Int_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_El_Int_TextBox.TabIndex = 128
        '
        'Consumption_El_TextBox
        '
        Me.Consumption_El_TextBox.Location = New System.Drawing.Point(297, 207)
        Me.Consumption_El_TextBox.Name = "Consumption_El_TextBox"
        Me.Consumption_El_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_El_TextBox.TabIndex = 127
        '
        'Consumption_Heat_TextBox
        '
        Me.Consumption_Heat_TextBox.Location = New System.Drawing.Point(297, 177)
        Me.Consumption_Heat_TextBox.Name = "Consumption_Heat_TextBox"
        Me.Consumption_Heat_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Consumption_Heat_TextBox.TabIndex = 126
        '
        'Consumption_before_measures_Label
        '
        Me.Consumption_before_measures_Label.Location = New System.Drawing.Point(172, 147)
        Me.Consumption_before_measures_Label.Name = "Consumption_before_measures_Label"
        Me.Consumption_before_measures_Label.Size = New System.Drawing.Size(191, 20)
        Me.Consumption_before_measures_Label.TabIndex = 125
        Me.Consumption_before_measures_Label.Text = "Consumption before measures"
        '
        'Building_El_Int_Label
        '
        Me.Building_El_Int_Label.Location = New System.Drawing.Point(172, 237)
        Me.Building_El_Int_Label.Name = "Building_El_Int_Label"
        Me.Building_El_Int_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_El_Int_Label.TabIndex = 124
        Me.Building_El_Int_Label.Text = "Tenat Electricity"
        '
        'Building_El_Label
        '
        Me.Building_El_Label.Location = New System.Drawing.Point(172, 207)
        Me.Building_El_Label.Name = "Building_El_Label"
        Me.Building_El_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_El_Label.TabIndex = 123
        Me.Building_El_Label.Text = "Building Electricity"
        '
        'Building_Heat_Label
        '
        Me.Building_Heat_Label.Location = New System.Drawing.Point(172, 177)
        Me.Building_Heat_Label.Name = "Building_Heat_Label"
        Me.Building_Heat_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_Heat_Label.TabIndex = 122
        Me.Building_Heat_Label.Text = "Heat"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(252, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 20)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "[ m² ]"
        '
        'Building_area_TextBox
        '
        Me.Building_area_TextBox.Location = New System.Drawing.Point(172, 107)
        Me.Building_area_TextBox.Name = "Building_area_TextBox"
        Me.Building_area_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Building_area_TextBox.TabIndex = 120
        '
        'Building_area_Label
        '
        Me.Building_area_Label.Location = New System.Drawing.Point(32, 107)
        Me.Building_area_Label.Name = "Building_area_Label"
        Me.Building_area_Label.Size = New System.Drawing.Size(125, 20)
        Me.Building_area_Label.TabIndex = 119
        Me.Building_area_Label.Text = "Building area"
        '
        'PropertyValue_Sort_Label
        '
        Me.PropertyValue_Sort_Label.Location = New System.Drawing.Point(252, 77)
        Me.PropertyValue_Sort_Label.Name = "PropertyValue_Sort_Label"
        Me.PropertyValue_Sort_Label.Size = New System.Drawing.Size(125, 20)
        Me.PropertyValue_Sort_Label.TabIndex = 118
        Me.PropertyValue_Sort_Label.Text = "[ Mkr ]"
        '
        'PropertyValue_TextBox
        '
        Me.PropertyValue_TextBox.Location = New System.Drawing.Point(172, 77)
        Me.PropertyValue_TextBox.Name = "PropertyValue_TextBox"
        Me.PropertyValue_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.PropertyValue_TextBox.TabIndex = 117
        '
        'PropertyValue_Label
        '
        Me.PropertyValue_Label.Location = New System.Drawing.Point(32, 77)
        Me.PropertyValue_Label.Name = "PropertyValue_Label"
        Me.PropertyValue_Label.Size = New System.Drawing.Size(125, 20)
        Me.PropertyValue_Label.TabIndex = 116
        Me.PropertyValue_Label.Text = "Present property value"
        '
        'Building_Cool_Enabled_CheckBox
        '
        Me.Building_Cool_Enabled_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Building_Cool_Enabled_CheckBox.Location = New System.Drawing.Point(32, 253)
        Me.Building_Cool_Enabled_CheckBox.Name = "Building_Cool_Enabled_CheckBox"
        Me.Building_Cool_Enabled_CheckBox.Size = New System.Drawing.Size(134, 35)
        Me.Building_Cool_Enabled_CheckBox.TabIndex = 115
        Me.Building_Cool_Enabled_CheckBox.Text = "District cool enable"
        Me.Building_Cool_Enabled_CheckBox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(36, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Building data"
        '
        'FileNameOnGraph_CheckBox
        '
        Me.FileNameOnGraph_CheckBox.AutoSize = True
        Me.FileNameOnGraph_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FileNameOnGraph_CheckBox.Location = New System.Drawing.Point(321, 12)
        Me.FileNameOnGraph_CheckBox.Name = "FileNameOnGraph_CheckBox"
        Me.FileNameOnGraph_CheckBox.Size = New System.Drawing.Size(134, 17)
        Me.FileNameOnGraph_CheckBox.TabIndex = 155
        Me.FileNameOnGraph_CheckBox.Text = "Print filename on graph"
        Me.FileNameOnGraph_CheckBox.UseVisualStyleBackColor = True
        '
        'DateOnGraph_CheckBox
        '
        Me.DateOnGraph_CheckBox.AutoSize = True
        Me.DateOnGraph_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DateOnGraph_CheckBox.Location = New System.Drawing.Point(321, 35)
        Me.DateOnGraph_CheckBox.Name = "DateOnGraph_CheckBox"
        Me.DateOnGraph_CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.DateOnGraph_CheckBox.TabIndex = 156
        Me.DateOnGraph_CheckBox.Text = "Print simulation date"
        Me.DateOnGraph_CheckBox.UseVisualStyleBackColor = True
        '
        'TextOnGraph_CheckBox
        '
        Me.TextOnGraph_CheckBox.AutoSize = True
        Me.TextOnGraph_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextOnGraph_CheckBox.Location = New System.Drawing.Point(321, 58)
        Me.TextOnGraph_CheckBox.Name = "TextOnGraph_CheckBox"
        Me.TextOnGraph_CheckBox.Size = New System.Drawing.Size(112, 17)
        Me.TextOnGraph_CheckBox.TabIndex = 157
        Me.TextOnGraph_CheckBox.Text = "Print text on graph"
        Me.TextOnGraph_CheckBox.UseVisualStyleBackColor = True
        '
        'TextOnGraph_TextBox
        '
        Me.TextOnGraph_TextBox.Location = New System.Drawing.Point(321, 77)
        Me.TextOnGraph_TextBox.Name = "TextOnGraph_TextBox"
        Me.TextOnGraph_TextBox.Size = New System.Drawing.Size(386, 20)
        Me.TextOnGraph_TextBox.TabIndex = 158
        '
        'FullFileNameOnGraph_CheckBox
        '
        Me.FullFileNameOnGraph_CheckBox.AutoSize = True
        Me.FullFileNameOnGraph_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FullFileNameOnGraph_CheckBox.Location = New System.Drawing.Point(517, 12)
        Me.FullFileNameOnGraph_CheckBox.Name = "FullFileNameOnGraph_CheckBox"
        Me.FullFileNameOnGraph_CheckBox.Size = New System.Drawing.Size(104, 17)
        Me.FullFileNameOnGraph_CheckBox.TabIndex = 159
        Me.FullFileNameOnGraph_CheckBox.Text = "print full filename"
        Me.FullFileNameOnGraph_CheckBox.UseVisualStyleBackColor = True
        '
        'BuildingData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 435)
        Me.Controls.Add(Me.FullFileNameOnGraph_CheckBox)
        Me.Controls.Add(Me.TextOnGraph_TextBox)
        Me.Controls.Add(Me.TextOnGraph_CheckBox)
        Me.Controls.Add(Me.DateOnGraph_CheckBox)
        Me.Controls.Add(Me.FileNameOnGraph_CheckBox)
        Me.Controls.Add(Me.PPB_C)
        Me.Controls.Add(Me.PPB_EI)
        Me.Controls.Add(Me.PPB_E)
        Me.Controls.Add(Me.PPB_H)
        Me.Controls.Add(Me.CPB_W)
        Me.Controls.Add(Me.CPB_C)
        Me.Controls.Add(Me.CPB_EI)
        Me.Controls.Add(Me.CPB_E)
        Me.Controls.Add(Me.CPB_H)
        Me.Controls.Add(Me.CPB_A)
        Me.Controls.Add(Me.Consumption_Aux_TextBox)
        Me.Controls.Add(Me.Building_Aux_Label)
        Me.Controls.Add(Me.Building_Cancel_Button)
        Me.Controls.Add(Me.Building_Ok_Button)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Power_Cool_TextBox)
        Me.Controls.Add(Me.Power_El_Int_TextBox)
        Me.Controls.Add(Me.Power_El_TextBox)
        Me.Controls.Add(Me.Power_Heat_TextBox)
        Me.Controls.Add(Me.Building_Analyze_Power_CheckBox)
        Me.Controls.Add(Me.Building_Water_Enabled_CheckBox)
        Me.Controls.Add(Me.Building_El_Int_Enabled_CheckBox)
        Me.Controls.Add(Me.Consumption_Water_TextBox)
        Me.Controls.Add(Me.Building_Water_Label)
        Me.Controls.Add(Me.Consumption_Cool_TextBox)
        Me.Controls.Add(Me.Building_Cool_Label)
        Me.Controls.Add(Me.Consumption_El_Int_TextBox)
        Me.Controls.Add(Me.Consumption_El_TextBox)
        Me.Controls.Add(Me.Consumption_Heat_TextBox)
        Me.Controls.Add(Me.Consumption_before_measures_Label)
        Me.Controls.Add(Me.Building_El_Int_Label)
        Me.Controls.Add(Me.Building_El_Label)
        Me.Controls.Add(Me.Building_Heat_Label)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Building_area_TextBox)
        Me.Controls.Add(Me.Building_area_Label)
        Me.Controls.Add(Me.PropertyValue_Sort_Label)
        Me.Controls.Add(Me.PropertyValue_TextBox)
        Me.Controls.Add(Me.PropertyValue_Label)
        Me.Controls.Add(Me.Building_Cool_Enabled_CheckBox)
        Me.Controls.Add(Me.Label6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuildingData"
        Me.Text = "BuildingData"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PPB_C As System.Windows.Forms.ComboBox
    Friend WithEvents PPB_EI As System.Windows.Forms.ComboBox
    Friend WithEvents PPB_E As System.Windows.Forms.ComboBox
    Friend WithEvents PPB_H As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_W As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_C As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_EI As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_E As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_H As System.Windows.Forms.ComboBox
    Friend WithEvents CPB_A As System.Windows.Forms.Label
    Friend WithEvents Consumption_Aux_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Building_Aux_Label As System.Windows.Forms.Label
    Friend WithEvents Building_Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Building_Ok_Button As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Power_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Power_El_Int_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Power_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Power_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Building_Analyze_Power_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Building_Water_Enabled_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Building_El_Int_Enabled_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Consumption_Water_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Building_Water_Label As System.Windows.Forms.Label
    Friend WithEvents Consumption_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Building_Cool_Label As System.Windows.Forms.Label
    Friend WithEvents Consumption_El_Int_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Consumption_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Consumption_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Consumption_before_measures_Label As System.Windows.Forms.Label
    Friend WithEvents Building_El_Int_Label As System.Windows.Forms.Label
    Friend WithEvents Building_El_Label As System.Windows.Forms.Label
    Friend WithEvents Building_Heat_Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Building_area_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Building_area_Label As System.Windows.Forms.Label
    Friend WithEvents PropertyValue_Sort_Label As System.Windows.Forms.Label
    Friend WithEvents PropertyValue_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PropertyValue_Label As System.Windows.Forms.Label
    Friend WithEvents Building_Cool_Enabled_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FileNameOnGraph_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DateOnGraph_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextOnGraph_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextOnGraph_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FullFileNameOnGraph_CheckBox As System.Windows.Forms.CheckBox
End Class
