' Runs a set of menu panels and small event handlers on the STform window: picking the energy unit
' multiplier, building the unit strings for the table header, copying grid rows back into measure
' records, and opening the settings panels for currency, property value, curves and rent lines.
' Most panels follow one pattern: load current values from GP into the controls, place the panel
' next to its menu item with SetPlaceOfMenu, and make it visible. The OK handlers write the values
' back, refresh the output that depends on them and hide the panel. The unit index in
' GP.SpecialMulti.Sort_Energy_Index links Select_Multiplikator_E, its OK handler and PrintHeader:
' indexes 1 to 4 are fixed units and 5 to 8 use the two optional named multipliers.
Imports System.Drawing.Imaging
Partial Public Class STform
    Inherits Form

    ''' <summary>
    ''' Prepares and shows the energy multiplier panel. Options 5 and 6 are shown only when the
    ''' first special multiplier is enabled, and options 7 and 8 only when the second one is. Each
    ''' caption joins the name, the unit and the multiplier value, for example Name_1 "X" with
    ''' Value_1 2 gives "XWh (2)". Mode only picks the heading text: 1 is energy, 2 is cost, and any
    ''' other value leaves the label as it was.
    ''' </summary>
    Public Sub Select_Multiplikator_E(ByVal Mode As Integer)
        If GP.SpecialMulti.Enabled_1 Then
            Multiplikator_E_Value_5.Visible = True
            Multiplikator_E_Value_5.Text = GP.SpecialMulti.Name_1 & "Wh" & " (" & GP.SpecialMulti.Value_1 & ")"
            Multiplikator_E_Value_6.Visible = True
            Multiplikator_E_Value_6.Text = GP.SpecialMulti.Name_1 & "Wh/m²" & " (" & GP.SpecialMulti.Value_1 & ")"
        Else
            Multiplikator_E_Value_5.Visible = False
            Multiplikator_E_Value_6.Visible = False
            ' This writes to GP, not just to the UI, so the second multiplier is switched off
            ' whenever the first one is off and cannot stay enabled alone.
            GP.SpecialMulti.Enabled_2 = False
        End If
        If GP.SpecialMulti.Enabled_2 Then
            Multiplikator_E_Value_7.Visible = True
            Multiplikator_E_Value_7.Text = GP.SpecialMulti.Name_2 & "Wh" & " (" & GP.SpecialMulti.Value_2 & ")"
            Multiplikator_E_Value_8.Visible = True
            Multiplikator_E_Value_8.Text = GP.SpecialMulti.Name_2 & "Wh/m²" & " (" & GP.SpecialMulti.Value_2 & ")"
        Else
            Multiplikator_E_Value_7.Visible = False
            Multiplikator_E_Value_8.Visible = False
        End If
        ' Cancel is shown by default. Below it is hidden when the stored index points at a special
        ' multiplier that is now disabled. The panel then falls back to option 1, so the user has
        ' to press OK and the stored index gets corrected. Example: index 7 with Enabled_2 False
        ' checks option 1 and hides Cancel.
        Multiplikator_E_Cancel.Visible = True
        ' Index 0 has no case here. A stored 0, or any value above 8, goes to Case Else, which
        ' shows the message and returns before the panel is made visible.
        Select Case GP.SpecialMulti.Sort_Energy_Index
            Case 1
                Multiplikator_E_Value_1.Checked = True
            Case 2
                Multiplikator_E_Value_2.Checked = True
            Case 3
                Multiplikator_E_Value_3.Checked = True
            Case 4
                Multiplikator_E_Value_4.Checked = True
            Case 5
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_5.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 6
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_6.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 7
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_7.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 8
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_8.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Else
                MsgBox(L.UText(Me, "Wrong index in set investment sort!"))
                Exit Sub
        End Select

        ' The panel is shown only after one of the valid indexes has checked a radio button.
        Multiplikator_E_Panel.Visible = True
        Select Case Mode
            Case 1
                Multiplikator_Label.Text = L.UText(Me, "Sort for energy")
            Case 2
                Multiplikator_Label.Text = L.UText(Me, "Sort for cost")
        End Select
    End Sub
    ''' <summary>
    ''' Each radio button is tested in turn. If several were checked, the last one tested would win;
    ''' if none is checked, the stored index stays as it was. After that the data is marked changed,
    ''' GP text is refreshed, PrintHeader rebuilds the unit strings and the table is redrawn before
    ''' the panel closes.
    ''' </summary>
    Private Sub Multiplikator_E_Ok_Click(sender As Object, e As EventArgs) Handles Multiplikator_E_Ok.Click
        If Multiplikator_E_Value_0.Checked Then GP.SpecialMulti.Sort_Energy_Index = 0
        If Multiplikator_E_Value_1.Checked Then GP.SpecialMulti.Sort_Energy_Index = 1
        If Multiplikator_E_Value_2.Checked Then GP.SpecialMulti.Sort_Energy_Index = 2
        If Multiplikator_E_Value_3.Checked Then GP.SpecialMulti.Sort_Energy_Index = 3
        If Multiplikator_E_Value_4.Checked Then GP.SpecialMulti.Sort_Energy_Index = 4
        If Multiplikator_E_Value_5.Checked Then GP.SpecialMulti.Sort_Energy_Index = 5
        If Multiplikator_E_Value_6.Checked Then GP.SpecialMulti.Sort_Energy_Index = 6
        If Multiplikator_E_Value_7.Checked Then GP.SpecialMulti.Sort_Energy_Index = 7
        If Multiplikator_E_Value_8.Checked Then GP.SpecialMulti.Sort_Energy_Index = 8
        ChangedData = True
        GP.Set_Text()
        PrintHeader()
        DrawData()
        Multiplikator_E_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub
    ''' <summary>
    ''' Closes the panel without touching the stored index and gives the menu back.
    ''' </summary>
    Private Sub Multiplikator_E_Cancel_Click(sender As Object, e As EventArgs) Handles Multiplikator_E_Cancel.Click
        Multiplikator_E_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub
    ''' <summary>
    ''' Turns the three stored unit indexes into display strings on GP.SpecialMulti. All three use
    ''' the same scheme: 0 is the base unit, 1 kilo, 2 mega, 3 per m², 4 kilo per m², 5 and 6 take
    ''' Name_1 as a prefix, and 7 and 8 take Name_2. Example: currency "€" with investment index 4
    ''' gives "k€/m²".
    ''' </summary>
    Sub PrintHeader()
        TableDrawingStatus = True
        Select Case GP.SpecialMulti.Sort_Investment_Index
            Case 0
                GP.SpecialMulti.Sort_Investment = GP.Currency
            Case 1
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency
            Case 2
                GP.SpecialMulti.Sort_Investment = "M" & GP.Currency
            Case 3
                GP.SpecialMulti.Sort_Investment = GP.Currency & "/m²"
            Case 4
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency & "/m²"
            Case 5
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency
            Case 6
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency & "/m²"
            Case 7
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency
            Case 8
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency & "/m²"
            ' An index outside 0 to 8 gives a visible "?(n)" marker instead of raising an error.
            Case Else
                GP.SpecialMulti.Sort_Investment = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select
        Select Case GP.SpecialMulti.Sort_Savingcost_Index
            Case 0
                GP.SpecialMulti.Sort_Savingcost = GP.Currency
            Case 1
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency
            Case 2
                GP.SpecialMulti.Sort_Savingcost = "M" & GP.Currency
            Case 3
                GP.SpecialMulti.Sort_Savingcost = GP.Currency & "/m²"
            Case 4
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency & "/m²"
            Case 5
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency
            Case 6
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency & "/m²"
            Case 7
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency
            Case 8
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency & "/m²"
            Case Else
                GP.SpecialMulti.Sort_Savingcost = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select
        ' Energy uses "Wh" with the same prefixes. Index 2 gives "MWh", and index 6 with Name_1
        ' "X" gives "XWh/m²".
        Select Case GP.SpecialMulti.Sort_Energy_Index
            Case 0
                GP.SpecialMulti.Sort_Energy = "Wh"
            Case 1
                GP.SpecialMulti.Sort_Energy = "kWh"
            Case 2
                GP.SpecialMulti.Sort_Energy = "MWh"
            Case 3
                GP.SpecialMulti.Sort_Energy = "Wh/m²"
            Case 4
                GP.SpecialMulti.Sort_Energy = "kWh/m²"
            Case 5
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh"
            Case 6
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh/m²"
            Case 7
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh"
            Case 8
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh/m²"
            Case Else
                GP.SpecialMulti.Sort_Energy = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select
    End Sub

    ''' <summary>
    ''' For measures 1 to GP.NoMeasures, reads grid row i-1, converts the cells with USTXT into
    ''' Temp, and passes a subset to one of two setters depending on GP.Energy_As_Input. Temp slots
    ''' do not follow column order; the trailing notes give their meaning. Both paths share
    ''' activated, invest, lifetime and IECost. The energy path adds columns 5, 7 and 9, and the
    ''' cost path adds columns 6, 8 and 10. The grid must hold at least NoMeasures rows, or
    ''' Rows(i-1) throws.
    ''' </summary>
    Sub ChangeSaveType()
        Dim Temp(10) As String
        Dim i As Integer


        For i = 1 To GP.NoMeasures
            Temp(0) = USTXT(Data_Grid.Rows(i - 1).Cells(4).Value)     'Invest
            Temp(7) = USTXT(Data_Grid.Rows(i - 1).Cells(5).Value)     'Eheat
            Temp(8) = USTXT(Data_Grid.Rows(i - 1).Cells(6).Value)     'Emass
            Temp(1) = USTXT(Data_Grid.Rows(i - 1).Cells(7).Value)     'Mcost
            Temp(9) = USTXT(Data_Grid.Rows(i - 1).Cells(8).Value)     'Maintenance-HeatPump
            Temp(10) = USTXT(Data_Grid.Rows(i - 1).Cells(9).Value)    'ElectricityKWH
            Temp(4) = USTXT(Data_Grid.Rows(i - 1).Cells(10).Value)    'ElectricSaving
            Temp(5) = USTXT(Data_Grid.Rows(i - 1).Cells(11).Value)    'IECost

            ' The activated cell is stored as is, without USTXT, and is implicitly converted to
            ' String.
            Temp(2) = Data_Grid.Rows(i - 1).Cells(2).Value      'Activated
            Temp(3) = USTXT(Data_Grid.Rows(i - 1).Cells(3).Value)    'Lifetime

            Dim ValueSwitcher As Integer
            ' Maps the Boolean to 0 or 1 so the Select below can choose the setter.
            If GP.Energy_As_Input Then ValueSwitcher = 1 Else ValueSwitcher = 0
            Select Case ValueSwitcher
                Case 1   'Enegry on prime position
                    Set_EnergytMeasure_No(GP, i, Temp(2), Temp(0), Temp(3), Temp(7), Temp(1), Temp(10), Temp(5))
                Case 0  'Cost on prime position
                    Set_CostMeasure_No(GP, i, Temp(2), Temp(0), Temp(3), Temp(8), Temp(9), Temp(4), Temp(5))
            End Select
        Next
    End Sub
    Private Sub EndToolStripMenuItem_Click(sender As Object, e As EventArgs)

        Global_End()
    End Sub
    Private Sub Up_Button_MouseHover(sender As Object, e As EventArgs) Handles Up_Button.MouseHover
        ToolTip.Show(L.UText(Me, "Move a measure up in order."), Up_Button)
    End Sub

    ''' <summary>
    ''' Moves the selected measure up through Up_Button_Do, which is handed DrawData so the display
    ''' can be redrawn.
    ''' </summary>
    Private Sub Up_Button_Click(sender As Object, e As EventArgs) Handles Up_Button.Click
        Up_Button_Do(Data_Grid, AddressOf DrawData)
    End Sub

    Private Sub Down_Button_MouseHover(sender As Object, e As EventArgs) Handles Down_Button.MouseHover
        ToolTip.Show(L.UText(Me, "Move a measure down in order."), Down_Button)
    End Sub

    Private Sub Down_Button_Click(sender As Object, e As EventArgs) Handles Down_Button.Click
        Down_Button_Do(Data_Grid, AddressOf DrawData)
    End Sub

    Private Sub AddRow_Button_MouseHover(sender As Object, e As EventArgs) Handles AddRow_Button.MouseHover
        ToolTip.Show(L.UText(Me, "Add a new measure"), AddRow_Button)

    End Sub

    Private Sub AddRow_Button_Click(sender As Object, e As EventArgs) Handles AddRow_Button.Click
        AddRow_Button_Do(Me, AddressOf DrawData)
    End Sub
    ''' <summary>
    ''' Width changes only arm the timer, and only while UpAndRunning is set. A burst of resize
    ''' events during a drag therefore ends in a single SetReadOnlyColumns call when the timer
    ''' fires.
    ''' </summary>
    Private Sub Data_Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Data_Grid.ColumnWidthChanged
        If UpAndRunning Then ColumnWidthChanged_Timer.Enabled = True
    End Sub
    ''' <summary>
    ''' Disables itself after one run, so each armed interval gives exactly one refresh.
    ''' </summary>
    Private Sub ColumnWidthChanged_Timer_Tick(sender As Object, e As EventArgs) Handles ColumnWidthChanged_Timer.Tick
        SetReadOnlyColumns()
        ColumnWidthChanged_Timer.Enabled = False
    End Sub
    ''' <summary>
    ''' Checking the box while the form is running starts DiagramTimer. Unchecking it starts nothing
    ''' here.
    ''' </summary>
    Private Sub UpdateGraph_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateGraph_CheckBox.CheckedChanged
        If UpdateGraph_CheckBox.Checked And UpAndRunning Then
            DiagramTimer.Enabled = True
        End If
    End Sub

    Private Sub Export_DataSheet_Excel_MouseHover(sender As Object, e As EventArgs) Handles Export_DataSheet_Excel.MouseHover
        ToolTip.Show(L.UText(Me, "All cells will be copyed, open MS-EXCEL and paste it on sutebly place"), Export_DataSheet_Excel)
    End Sub

    Private Sub Export_DataSheet_Excel_Click(sender As Object, e As EventArgs) Handles Export_DataSheet_Excel.Click
        Export_DataSheet_Excel_Do(Me, Data_Grid)
    End Sub

    ''' <summary>
    ''' Both handlers share this body to keep one dependency: the second checkbox is enabled only
    ''' while the first is checked, and the first is locked while the second is checked. Example:
    ''' both checked leaves the first disabled and the second enabled.
    ''' </summary>
    Private Sub Spicial_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Spicial_CheckBox1.CheckedChanged
        Spicial_CheckBox1.Enabled = Not (Spicial_CheckBox2.Checked)
        Spicial_CheckBox2.Enabled = Spicial_CheckBox1.Checked
    End Sub
    Private Sub Spicial_CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Spicial_CheckBox2.CheckedChanged
        Spicial_CheckBox1.Enabled = Not (Spicial_CheckBox2.Checked)
        Spicial_CheckBox2.Enabled = Spicial_CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Loads the currency and special multiplier values into the currency panel. The enable rule
    ''' uses the stored flags, because setting Checked above may already have run the CheckedChanged
    ''' handlers.
    ''' </summary>
    Private Sub NationalSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NationalSettingsToolStripMenuItem1.Click
        Currency_TextBox.Text = GP.Currency
        Spicial_CheckBox1.Checked = GP.SpecialMulti.Enabled_1
        Spicial_TextBox1.Text = GP.SpecialMulti.Name_1
        Spicial_TextBox2.Text = GP.SpecialMulti.Value_1
        Spicial_CheckBox2.Checked = GP.SpecialMulti.Enabled_2
        Spicial_TextBox11.Text = GP.SpecialMulti.Name_2
        Spicial_TextBox12.Text = GP.SpecialMulti.Value_2
        Spicial_CheckBox1.Enabled = Not (GP.SpecialMulti.Enabled_2)
        Spicial_CheckBox2.Enabled = GP.SpecialMulti.Enabled_1


        SetPlaceOfMenu(Currency_Panel, Me, NationalSettingsToolStripMenuItem1, False)
        Currency_Panel.Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Global_End()
    End Sub

    ''' <summary>
    ''' Fills the consumption text boxes from the cost-based arrays. Slots 1, 2 and 3 go to the
    ''' heat, electricity and El_Int boxes.
    ''' </summary>
    Private Sub Type_Of_Indata_RadioButton_2_CheckedChanged(sender As Object, e As EventArgs)
        Consumption_Heat_TextBox.Text = Consumption_Before_Cost(1)
        CPB_E.Text = Consumption_Before_Sort(2)
        Consumption_El_TextBox.Text = Consumption_Before_Cost(2)
        CPB_EI.Text = Consumption_Before_Sort(2)
        Consumption_El_Int_TextBox.Text = Consumption_Before_Cost(3)
    End Sub

    ''' <summary>
    ''' Same as the cost variant, but reads from the energy-based arrays, with unit text from slot
    ''' 1.
    ''' </summary>
    Private Sub Type_Of_Indata_RadioButton_1_CheckedChanged(sender As Object, e As EventArgs)
        Consumption_Heat_TextBox.Text = Consumption_Before_Energy(1)
        CPB_E.Text = Consumption_Before_Sort(1)
        Consumption_El_TextBox.Text = Consumption_Before_Energy(2)
        CPB_EI.Text = Consumption_Before_Sort(1)
        Consumption_El_Int_TextBox.Text = Consumption_Before_Energy(3)
    End Sub

    Private Sub ManagedLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManagedLoadToolStripMenuItem.Click
        LibraryForm.Show()
    End Sub

    ''' <summary>
    ''' Builds the method list with "All" at position 0, so GP.Finance.Method maps directly to
    ''' SelectedIndex and 1 to 3 pick a single method; Text(0) is not used. A Method value outside 0
    ''' to 3 would make the SelectedIndex assignment throw.
    ''' </summary>
    Private Sub PropertyValueToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PropertyValueToolStripMenuItem1.Click
        Dim Text(6) As String
        PropertyValue_SelectMethod_ComboBox.Items.Clear()

        Text(1) = L.UText(Me, "All")
        Text(2) = L.UText(Me, "Dividend Yield Method")
        Text(3) = L.UText(Me, "Net Capitalization Method")
        Text(4) = L.UText(Me, "Cash Flow Method")

        PropertyValue_SelectMethod_ComboBox.Items.Add(Text(1))
        PropertyValue_SelectMethod_ComboBox.Items.Add(Text(2))
        PropertyValue_SelectMethod_ComboBox.Items.Add(Text(3))
        PropertyValue_SelectMethod_ComboBox.Items.Add(Text(4))

        PropertyValue_SelectMethod_ComboBox.SelectedIndex = GP.Finance.Method

        SetPlaceOfMenu(PropertyValue_AdvancedSettings_Panel, Me, AdvancedModeToolStripMenuItem, False)

        GrowingCoef_TextBox.Text = GP.Finance.Operating_Net_GrowingCoef
        Net_Capitalization_Factor__TextBox.Text = GP.Finance.Net_Capitalization_Factor
        Required_rate_of_return_TextBox.Text = GP.SpecialMulti.Calc_Rent
        ' The building value is shown in millions to match the "M" label. For example 2,500,000 is
        ' shown as 2.5, and the OK handler multiplies it back by 1,000,000.
        Building_value_TextBox.Text = GP.BuildingValue / 1000000
        Building_value_Sort_Label.Text = "M" & GP.Currency
        PropertyValue_AdvancedSettings_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the panel values back, parsing the text with EuroVal_dbl. It then calls GP.SetNumber
    ''' with the current measure count and starts DiagramTimer to refresh the diagram.
    ''' </summary>
    Private Sub PropertyValue_AdvancedSettings_Ok_Button_Click(sender As Object, e As EventArgs) Handles PropertyValue_AdvancedSettings_Ok_Button.Click
        GP.Finance.Method = (PropertyValue_SelectMethod_ComboBox.SelectedIndex)
        GP.Finance.Operating_Net_GrowingCoef = (EuroVal_dbl(GrowingCoef_TextBox.Text))
        GP.Finance.Net_Capitalization_Factor = (EuroVal_dbl(Net_Capitalization_Factor__TextBox.Text))

        GP.SpecialMulti.Calc_Rent = (EuroVal_dbl(Required_rate_of_return_TextBox.Text))
        GP.BuildingValue = EuroVal_dbl(Building_value_TextBox.Text) * 1000000

        PropertyValue_AdvancedSettings_Panel.Visible = False
        GP.SetNumber(GP.NoMeasures)

        DiagramTimer.Enabled = True
        SetEnableOfMenu(Me, True)
    End Sub

    ''' <summary>
    ''' Flips the check mark in code, copies the new state to P.ProgramAdvanced_Mode, then calls
    ''' Fresh_up.
    ''' </summary>
    Private Sub AdvancedModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedModeToolStripMenuItem.Click
        AdvancedModeToolStripMenuItem.Checked = Not (AdvancedModeToolStripMenuItem.Checked)
        P.ProgramAdvanced_Mode = AdvancedModeToolStripMenuItem.Checked
        Fresh_up()
    End Sub

    ''' <summary>
    ''' The distance text box and its label are visible exactly when the checkbox is checked.
    ''' </summary>
    Private Sub TextInAlineDist_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles TextInAlineDist_CheckBox.CheckedChanged
        TextInAlineDist_TextBox.Visible = TextInAlineDist_CheckBox.Checked
        TextInAlineDist_Label.Visible = TextInAlineDist_CheckBox.Checked
    End Sub

    ''' <summary>
    ''' Calls GP.Curvetype.SetTemp before any Correction_Temp entry is read. The working copy starts
    ''' at index 0, the standard curve, which the panel heading also names. The DX and DY boxes show
    ''' the offsets at index 0.
    ''' </summary>
    Private Sub CurveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CurveToolStripMenuItem.Click

        SetPlaceOfMenu(Curve_Panel, Me, CurveToolStripMenuItem, False)
        BackgroundColor = Curve_Panel.BackColor
        Curve_Label.Text = L.UText(Me, "Style of standard curve")
        GP.Curvetype.SetTemp()
        CurvCorrection_Temp_ActIndex = 0
        CurvCorrection_Temp(CurvCorrection_Temp_ActIndex) = GP.Curvetype.Correction_Temp(0)
        DX_TextBox.Visible = True
        DX_TextBox.Text = (GP.Text_dx(0)).ToString
        DY_TextBox.Visible = True
        DY_TextBox.Text = (GP.Text_dy(0)).ToString
        DX_Label.Visible = True
        DY_Label.Visible = True
        TextInAlineDist_CheckBox.Checked = GP.TextInAlineDist
        TextInAlineDist_TextBox.Text = GP.TextInAlineDist_Factor
        CurveToTexLine_CheckBox.Checked = GP.CurveToTexLine
        DrawMenuCurve()
        ' Combo position n refers to correction entry n+1, because entry 0 is the standard curve
        ' loaded above. The button shows only when that entry is activated.
        SameAsStd_Button.Visible = GP.Curvetype.Correction_Temp(Curve_Uniqe_ComboBox.SelectedIndex + 1).Activated
    End Sub
    ''' <summary>
    ''' Copies the rent line font and color into temporary fields, so the panel edits copies until
    ''' they are applied. The line type items are added in the order of the RentLines.Style values 0
    ''' to 4, which lets Style be used directly as SelectedIndex.
    ''' </summary>
    Private Sub RentLinesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RentLinesToolStripMenuItem.Click
        Dim TextSize_Temp As System.Drawing.SizeF = New SizeF
        Dim TextPosition_Temp As System.Drawing.Point = New Point
        Showdemandrentline_CheckBox.Checked = GO.DemandRentDraw
        RentFont_Temp = StoredFont(RentLines.Font, 1)
        RentFontColor_Temp = System.Drawing.Color.FromArgb(RentLines.Font.Color)
        RentLines_Font_Label.ForeColor = RentFontColor_Temp
        RentLines_LineType_ComboBox.BackColor = System.Drawing.Color.Ivory
        RentLines_LineType_ComboBox.Enabled = True
        RentLines_LineType_ComboBox.Visible = True
        RentLines_LineType_ComboBox.FlatStyle = FlatStyle.Standard
        RentLines_LineType_ComboBox.Items.Clear()
        RentLines_LineType_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Solid")))
        RentLines_LineType_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash")))
        RentLines_LineType_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dot")))
        RentLines_LineType_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot")))
        RentLines_LineType_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot Dot")))
        RentLines_LineType_ComboBox.SelectedIndex = RentLines.Style
        DrawOneLine()
        RentLines_CheckBox.Checked = RentLines.Show_LabelCorrection
        ShowOrHide_Correction(RentLines_CheckBox.Checked)
        SetPlaceOfMenu(RentLines_Panel, Me, RentLinesToolStripMenuItem, False)
        RentLines_Panel.Visible = True
        ' Runs the draw button handler directly, passing on the menu's sender and args, so the
        ' panel opens with a drawn preview.
        RentLines_Draw_Button_Click(sender, e)
    End Sub
End Class
