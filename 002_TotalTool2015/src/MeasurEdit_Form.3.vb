' Loads one measure's row from GP into an edit panel and keeps a percentage label beside each
' input box up to date while the user types. MeasurEdit_Form_Do takes the row number from STform
' and fills the check boxes, texts and consumption labels. It shows or hides rows according to the
' power, cooling, split electricity and water switches, then brings the panel to the front. Each
' box's GotFocus and LostFocus handlers record in the shared ActFocus string which box the user is
' in. Its TextChanged handler recalculates the rate and sets Changedata_CheckBox only when that
' box holds focus, so filling the boxes from code does not count as an edit. The two radio buttons
' switch between EnergyPanel and CostPanel as the active input area.
Imports TotalTool_2015.General


Partial Public Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the panel for the row in STform.ActualRowToEdit. Rows run from 1 to GP.NoMeasures, and
    ''' row 0 supplies the consumption figures shown in every ConsLabel. Each ConsLabel is filled
    ''' before its TextBox because the box's TextChanged handler divides by the label's value.
    ''' </summary>
    Private Sub MeasurEdit_Form_Do()
        ' The row number is copied into this form's own field, so the handlers and the Above/Below
        ' buttons work on this copy.
        ActualRowToEdit = STform.ActualRowToEdit
        ' Keeps STform's changed flag here before it is cleared near the end of this method.
        TableDataAreChanged = STform.TableDataAreChanged
        cost_as_menu.Text = GP.SpecialMulti.Sort_Investment
        Enabled_CheckBox.Checked = GP.Enabled(ActualRowToEdit)
        Fixplace_CheckBox.Checked = GP.FixPlace(ActualRowToEdit)
        ' CInt rounds the stored place number to a whole number before it becomes text, so 2.6
        ' would show as 3.
        Fixplace_TextBox.Text = CStr(CInt(GP.FixPlaceNr(ActualRowToEdit)))
        ' Gives a header such as "Data for measure number 4", with the row number appended after a
        ' space.
        IndataMenu_Label.Text = L.UText(Me, "Data for measure number") & " " & ActualRowToEdit
        IndataMenu_NameTextBox.Text = GP.MeasureName(STform.ActualRowToEdit)

        '
        ' Definition of measure scales...
        '
        Dim SC As String = GP.GetSortOfCost(GP.ScaleOf_BeforeAfter.Cost.IndexMode)
        Dim SE As String = GP.GetSortOfEnergy(GP.ScaleOf_BeforeAfter.Energy.IndexMode)
        ' SP is the unit name of the selected power scale and is built into the power column
        ' header below.
        Dim SP As String = GP.GetSortOfPower(GP.ScaleOf_BeforeAfter.Power.IndexMode)

        ' The energy unit is the table's, in which the energy boxes below are shown, per year, with
        ' water in m³ per year. The power header below uses the unit chosen by the power scale.
        Energy_Annual_Head.Text = L.UText(Me, "Energy") & " [ " & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & " (" & L.Text(Me, "Water") & "=m³/" & L.Text(Me, "peryear") & ") ]"
        Energy_Peak_Head.Text = L.UText(Me, "Power") & " [" & SP & "/" & L.Text(Me, "peryear") & " (" & L.Text(Me, "Water") & "= " & L.Text(Me, "not valid") & L.Text(Me, "year") & ") ]"
        ' The power column header and its six labels appear only when power is enabled, matching
        ' the peak rows hidden below.
        Energy_Peak_Head.Visible = GP.PowerEnabled
        PowerLabel_121.Visible = GP.PowerEnabled
        PowerLabel_122.Visible = GP.PowerEnabled
        PowerLabel_123.Visible = GP.PowerEnabled
        Cost_Peak_Head.Visible = GP.PowerEnabled
        PowerLabel_221.Visible = GP.PowerEnabled
        PowerLabel_222.Visible = GP.PowerEnabled
        PowerLabel_223.Visible = GP.PowerEnabled

        '
        ' Invisible rows related to external power enabled...
        '
        IndataMenu_PeakCost_Heat_ConsLabel.Visible = GP.PowerEnabled
        ' The peak cost and peak power rows for heat and electricity depend on the power switch
        ' alone, because these carriers have no switch of their own.
        IndataMenu_PeakCost_Heat_RateLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakCost_Heat_TextBox.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_Heat_RateLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_Heat_ConsLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_Heat_TextBox.Visible = GP.PowerEnabled
        IndataMenu_PeakCost_El_ConsLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakCost_El_RateLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakCost_El_TextBox.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_El_RateLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_El_ConsLabel.Visible = GP.PowerEnabled
        IndataMenu_PeakPower_El_TextBox.Visible = GP.PowerEnabled
        ' The auxiliary peak cost row stays hidden whatever the settings, although its box and
        ' label are still filled further down.
        IndataMenu_PeakCost_Aux_ConsLabel.Visible = False
        IndataMenu_PeakCost_Aux_RateLabel.Visible = False
        IndataMenu_PeakCost_Aux_TextBox.Visible = False

        '
        ' Invisible rows related to cooling enabled...
        '
        IndataMenu_CoolLabel.Visible = GP.CoolEnabled
        ' Cooling energy and cost rows follow the cooling switch, but the peak rows need both
        ' cooling and power, so turning power off hides them even when cooling is on.
        IndataMenu_Cost_Cool_ConsLabel.Visible = GP.CoolEnabled
        IndataMenu_Cost_Cool_RateLabel.Visible = GP.CoolEnabled
        IndataMenu_Cost_Cool_TextBox.Visible = GP.CoolEnabled
        IndataMenu_PeakCost_Cool_ConsLabel.Visible = GP.CoolEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_Cool_RateLabel.Visible = GP.CoolEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_Cool_TextBox.Visible = GP.CoolEnabled And GP.PowerEnabled
        IndataMenu_Energy_Cool_RateLabel.Visible = GP.CoolEnabled
        IndataMenu_Energy_Cool_ConsLabel.Visible = GP.CoolEnabled
        IndataMenu_Energy_Cool_TextBox.Visible = GP.CoolEnabled
        IndataMenu_PeakPower_Cool_RateLabel.Visible = GP.CoolEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_Cool_ConsLabel.Visible = GP.CoolEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_Cool_TextBox.Visible = GP.CoolEnabled And GP.PowerEnabled

        '
        ' Invisible rows related to internal electricity enabled...
        '
        IndataMenu_Electricity_Int_Label.Visible = GP.SplitElEnabled
        ' Internal electricity rows follow the same pattern: plain rows on the split switch, peak
        ' rows only when power is enabled as well.
        IndataMenu_Cost_El_Int_ConsLabel.Visible = GP.SplitElEnabled
        IndataMenu_Cost_El_Int_RateLabel.Visible = GP.SplitElEnabled
        IndataMenu_Cost_El_Int_TextBox.Visible = GP.SplitElEnabled
        IndataMenu_PeakCost_El_Int_ConsLabel.Visible = GP.SplitElEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_El_Int_RateLabel.Visible = GP.SplitElEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_El_Int_TextBox.Visible = GP.SplitElEnabled And GP.PowerEnabled
        IndataMenu_Energy_El_int_RateLabel.Visible = GP.SplitElEnabled
        IndataMenu_Energy_El_Int_ConsLabel.Visible = GP.SplitElEnabled
        IndataMenu_Energy_El_Int_TextBox.Visible = GP.SplitElEnabled
        IndataMenu_PeakPower_El_Int_RateLabel.Visible = GP.SplitElEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_El_Int_ConsLabel.Visible = GP.SplitElEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_El_Int_TextBox.Visible = GP.SplitElEnabled And GP.PowerEnabled

        '
        ' Invisible rows related to water enabled...
        '
        IndataMenu_WaterLabel.Visible = GP.WaterEnabled
        ' Water rows use the same two-level rule as cooling and internal electricity.
        IndataMenu_Cost_Water_ConsLabel.Visible = GP.WaterEnabled
        IndataMenu_Cost_Water_RateLabel.Visible = GP.WaterEnabled
        IndataMenu_Cost_Water_TextBox.Visible = GP.WaterEnabled
        IndataMenu_PeakCost_Water_ConsLabel.Visible = GP.WaterEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_Water_RateLabel.Visible = GP.WaterEnabled And GP.PowerEnabled
        IndataMenu_PeakCost_Water_TextBox.Visible = GP.WaterEnabled And GP.PowerEnabled
        IndataMenu_Energy_Water_RateLabel.Visible = GP.WaterEnabled
        IndataMenu_Energy_Water_ConsLabel.Visible = GP.WaterEnabled
        IndataMenu_Energy_Water_TextBox.Visible = GP.WaterEnabled
        IndataMenu_PeakPower_Water_RateLabel.Visible = GP.WaterEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_Water_ConsLabel.Visible = GP.WaterEnabled And GP.PowerEnabled
        IndataMenu_PeakPower_Water_TextBox.Visible = GP.WaterEnabled And GP.PowerEnabled

        '
        ' Invest and lifetime....
        '
        IndataMenu_Investment_TextBox.Text = LocalTXT(GP.Investment(ActualRowToEdit).Text)
        ' Format with an empty format string gives the general text of the lifetime, so a value of
        ' 15 shows as "15".
        IndataMenu_Lifetime_TextBox.Text = Format(GP.LifeTime(ActualRowToEdit), "")


        ' Setting Checked from code raises CheckedChanged, which enables the matching panel, but
        ' it does not raise MouseDown, so loading the form does not set Changedata_CheckBox.
        If GP.Energy_As_Input = True Then
            IndataMenu_UseEnergyAsInput_RadioButton.Checked = True
        Else
            IndataMenu_UseCostAsInput_RadioButton.Checked = True
        End If

        '
        ' Heating cost...
        '
        IndataMenu_Cost_Heat_ConsLabel.Text = LocalTXT(GP.Saving_Heat(0).Cost_After.Text)
        ' Filling the box raises TextChanged, which works out the rate against the label just set;
        ' with 2000 in the label and 500 in the box the rate shows 25.0. Unless this box holds
        ' focus, the change flag stays untouched.
        IndataMenu_Cost_Heat_TextBox.Text = LocalTXT(GP.Saving_Heat(ActualRowToEdit).Cost.Text)
        IndataMenu_PeakCost_Heat_ConsLabel.Text = LocalTXT(GP.Saving_Heat(0).PowerCost_After.Text)
        ' The peak cost pair follows the same order as above, with PowerCost_After from row 0 as
        ' the divisor.
        IndataMenu_PeakCost_Heat_TextBox.Text = LocalTXT(GP.Saving_Heat(ActualRowToEdit).PowerCost.Text)

        '
        ' Electricity cost...
        '
        IndataMenu_Cost_El_ConsLabel.Text = LocalTXT(GP.Saving_El(0).Cost_After.Text)
        ' Electricity cost pair, filled label first for the same reason as heating.
        IndataMenu_Cost_El_TextBox.Text = LocalTXT(GP.Saving_El(ActualRowToEdit).Cost.Text)
        IndataMenu_PeakCost_El_ConsLabel.Text = LocalTXT(GP.Saving_El(0).PowerCost_After.Text)
        IndataMenu_PeakCost_El_TextBox.Text = LocalTXT(GP.Saving_El(ActualRowToEdit).PowerCost.Text)

        '
        ' internal electricity cost...
        '
        IndataMenu_Cost_El_Int_ConsLabel.Text = LocalTXT(GP.Saving_El_Int(0).Cost_After.Text)
        ' Internal electricity boxes are filled even when hidden, so their values are ready if the
        ' split switch is on.
        IndataMenu_Cost_El_Int_TextBox.Text = LocalTXT(GP.Saving_El_Int(ActualRowToEdit).Cost.Text)
        IndataMenu_PeakCost_El_Int_ConsLabel.Text = LocalTXT(GP.Saving_El_Int(0).PowerCost_After.Text)
        IndataMenu_PeakCost_El_Int_TextBox.Text = LocalTXT(GP.Saving_El_Int(ActualRowToEdit).PowerCost.Text)

        '
        ' Cooling cost...
        '
        IndataMenu_Cost_Cool_ConsLabel.Text = LocalTXT(GP.Saving_Cool(0).Cost_After.Text)
        ' Cooling cost pair; the label from row 0 is written before the row's own value.
        IndataMenu_Cost_Cool_TextBox.Text = LocalTXT(GP.Saving_Cool(ActualRowToEdit).Cost.Text)
        IndataMenu_PeakCost_Cool_ConsLabel.Text = LocalTXT(GP.Saving_Cool(0).PowerCost_After.Text)
        IndataMenu_PeakCost_Cool_TextBox.Text = LocalTXT(GP.Saving_Cool(ActualRowToEdit).PowerCost.Text)

        '
        ' Water cost...
        '
        IndataMenu_Cost_Water_ConsLabel.Text = LocalTXT(GP.Saving_Water(0).Cost_After.Text)
        ' No TextChanged handler for the water boxes appears here, so their rate labels are not
        ' recalculated by this filling.
        IndataMenu_Cost_Water_TextBox.Text = LocalTXT(GP.Saving_Water(ActualRowToEdit).Cost.Text)
        IndataMenu_PeakCost_Water_ConsLabel.Text = LocalTXT(GP.Saving_Water(0).PowerCost_After.Text)
        IndataMenu_PeakCost_Water_TextBox.Text = LocalTXT(GP.Saving_Water(ActualRowToEdit).PowerCost.Text)

        '
        ' Heating energy...
        '
        IndataMenu_Energy_Heat_ConsLabel.Text = LocalTXT(GP.Saving_Heat(0).Energy_After.Text)
        ' Heating energy pair. Its TextChanged handler sets the energy rate label, with
        ' Energy_After from row 0 as the divisor.
        IndataMenu_Energy_Heat_TextBox.Text = LocalTXT(GP.Saving_Heat(ActualRowToEdit).Energy.Text)
        IndataMenu_PeakPower_Heat_ConsLabel.Text = LocalTXT(GP.Saving_Heat(0).Power_After.Text)
        IndataMenu_PeakPower_Heat_TextBox.Text = LocalTXT(GP.Saving_Heat(ActualRowToEdit).Power.Text)

        '
        ' Electric energy...
        '
        IndataMenu_Energy_El_ConsLabel.Text = LocalTXT(GP.Saving_El(0).Energy_After.Text)
        ' Electric energy pair, label first so the rate in IndataMenu_Energy_El_RateLabel is
        ' computed against the current reference.
        IndataMenu_Energy_El_TextBox.Text = LocalTXT(GP.Saving_El(ActualRowToEdit).Energy.Text)
        IndataMenu_PeakPower_El_ConsLabel.Text = LocalTXT(GP.Saving_El(0).Power_After.Text)
        IndataMenu_PeakPower_El_TextBox.Text = LocalTXT(GP.Saving_El(ActualRowToEdit).Power.Text)

        '
        ' Internal electric...
        '
        IndataMenu_Energy_El_Int_ConsLabel.Text = LocalTXT(GP.Saving_El_Int(0).Energy_After.Text)
        ' Internal electricity energy and power, filled the same way as the other carriers.
        IndataMenu_Energy_El_Int_TextBox.Text = LocalTXT(GP.Saving_El_Int(ActualRowToEdit).Energy.Text)
        IndataMenu_PeakPower_El_Int_ConsLabel.Text = LocalTXT(GP.Saving_El_Int(0).Power_After.Text)
        IndataMenu_PeakPower_El_Int_TextBox.Text = LocalTXT(GP.Saving_El_Int(ActualRowToEdit).Power.Text)


        '
        ' Water energy...
        '
        IndataMenu_Energy_Water_ConsLabel.Text = LocalTXT(GP.Saving_Water(0).Energy_After.Text)
        ' Water energy and power values, shown in m³ per year according to the header above.
        IndataMenu_Energy_Water_TextBox.Text = LocalTXT(GP.Saving_Water(ActualRowToEdit).Energy.Text)
        IndataMenu_PeakPower_Water_ConsLabel.Text = LocalTXT(GP.Saving_Water(0).Power_After.Text)
        IndataMenu_PeakPower_Water_TextBox.Text = LocalTXT(GP.Saving_Water(ActualRowToEdit).Power.Text)


        '
        ' Cooling energy...
        '
        IndataMenu_Energy_Cool_ConsLabel.Text = LocalTXT(GP.Saving_Cool(0).Energy_After.Text)
        ' Cooling energy and peak power. Both have TextChanged handlers, so the label must hold
        ' the row-0 figure before the box is set.
        IndataMenu_Energy_Cool_TextBox.Text = LocalTXT(GP.Saving_Cool(ActualRowToEdit).Energy.Text)
        IndataMenu_PeakPower_Cool_ConsLabel.Text = LocalTXT(GP.Saving_Cool(0).Power_After.Text)
        IndataMenu_PeakPower_Cool_TextBox.Text = LocalTXT(GP.Saving_Cool(ActualRowToEdit).Power.Text)


        '
        ' Auxiliaery cost and cost after correction....
        '
        IndataMenu_Cost_Aux_TextBox.Text = LocalTXT(GP.Saving_Aux_Cost(ActualRowToEdit).Text)
        IndataMenu_Cost_Aux_ConsLabel.Text = LocalTXT(GP.Saving_Aux_Cost_After(0).Text)


        '
        ' Auxiliary power cost and cost after correction....
        '
        IndataMenu_PeakCost_Aux_TextBox.Text = LocalTXT(GP.Saving_Aux_PowerCost(ActualRowToEdit).Text)
        IndataMenu_PeakCost_Aux_ConsLabel.Text = LocalTXT(GP.Saving_Aux_PowerCost_After(0).Text)

        '
        ' Above and Below button status...
        '
        IndataMenu_AboveButton.Enabled = (ActualRowToEdit > 1)
        IndataMenu_BelowButton.Enabled = (ActualRowToEdit < GP.NoMeasures)
        ' Clears STform's flag after all boxes are filled. The earlier value stays in this form's
        ' TableDataAreChanged from the start of the method.
        STform.TableDataAreChanged = False

        ' The panel is shown only after every field is filled, so the user never sees it half
        ' loaded.
        IndataMenu_Panel.BringToFront()
        IndataMenu_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' MouseDown fires only on a real click, which separates a user choice from the check set by
    ''' code during loading.
    ''' </summary>
    Private Sub IndataMenu_UseEnergyAsInput_RadioButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IndataMenu_UseEnergyAsInput_RadioButton.MouseDown
        Changedata_CheckBox.Checked = True
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked. The unchecking event of the other button does
    ''' nothing, so together the two handlers leave exactly one of EnergyPanel and CostPanel
    ''' enabled.
    ''' </summary>
    Private Sub IndataMenu_UseEnergyAsInput_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_UseEnergyAsInput_RadioButton.CheckedChanged
        If IndataMenu_UseEnergyAsInput_RadioButton.Checked = True Then
            EnergyPanel.Enabled = True
            CostPanel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Records this box as the one being edited, which TextChanged then compares against.
    ''' </summary>
    Private Sub IndataMenu_Cost_Heat_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Heat_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_Heat_TextBox"
    End Sub
    ''' <summary>
    ''' Any value other than a box name disables the change flag in every TextChanged handler.
    ''' </summary>
    Private Sub IndataMenu_Cost_Heat_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Heat_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    ''' <summary>
    ''' Val reads the leading number of each text. An empty or non-numeric label gives 0, and the
    ''' rate then shows "-" instead of dividing by zero. Otherwise the rate is the box value as a
    ''' percentage of the label, with one decimal.
    ''' </summary>
    Private Sub IndataMenu_Cost_Heat_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Heat_TextBox.TextChanged


        If Val(IndataMenu_Cost_Heat_ConsLabel.Text) <> 0 Then

            IndataMenu_Cost_Heat_RateLabel.Text = Format(Val(IndataMenu_Cost_Heat_TextBox.Text) / Val(IndataMenu_Cost_Heat_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_Heat_RateLabel.Text = "-"
        End If
        ' The change flag is set only for typing in this box, not when MeasurEdit_Form_Do writes
        ' its text.
        If ActFocus = "IndataMenu_Cost_Heat_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Electricity cost box: same focus tracking as the heating cost box.
    ''' </summary>
    Private Sub IndataMenu_Cost_El_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_El_TextBox"
    End Sub
    Private Sub IndataMenu_Cost_El_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    ''' <summary>
    ''' Computes the percentage of the entered electricity cost against the consumption label; for
    ''' example, 300 against 1200 gives 25.0.
    ''' </summary>
    Private Sub IndataMenu_Cost_El_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_TextBox.TextChanged

        If Val(IndataMenu_Cost_El_ConsLabel.Text) <> 0 Then
            IndataMenu_Cost_El_RateLabel.Text = Format(Val(IndataMenu_Cost_El_TextBox.Text) / Val(IndataMenu_Cost_El_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_El_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Cost_El_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Cooling cost box: this and the next two handlers follow the heating pattern.
    ''' </summary>
    Private Sub IndataMenu_Cost_Cool_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Cool_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_Cool_TextBox"
    End Sub
    Private Sub IndataMenu_Cost_Cool_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Cool_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    ''' <summary>
    ''' A cooling label of 0 shows "-" rather than a rate; any other value gives box divided by
    ''' label times 100.
    ''' </summary>
    Private Sub IndataMenu_Cost_Cool_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Cool_TextBox.TextChanged

        If Val(IndataMenu_Cost_Cool_ConsLabel.Text) <> 0 Then
            IndataMenu_Cost_Cool_RateLabel.Text = Format(Val(IndataMenu_Cost_Cool_TextBox.Text) / Val(IndataMenu_Cost_Cool_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_Cool_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Cost_Cool_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If


    End Sub
    ''' <summary>
    ''' A click on the cost option counts as a user change even if the option was already selected.
    ''' </summary>
    Private Sub IndataMenu_UseCostAsInput_RadioButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IndataMenu_UseCostAsInput_RadioButton.MouseDown
        Changedata_CheckBox.Checked = True
    End Sub
    ''' <summary>
    ''' Mirror of the energy option handler: when checked, cost entry is enabled and energy entry
    ''' disabled.
    ''' </summary>
    Private Sub IndataMenu_UseCostAsInput_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_UseCostAsInput_RadioButton.CheckedChanged
        If IndataMenu_UseCostAsInput_RadioButton.Checked = True Then
            EnergyPanel.Enabled = False
            CostPanel.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Heating energy box: its name is stored so TextChanged can tell typing from loading.
    ''' </summary>
    Private Sub IndataMenu_Energy_Heat_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Heat_TextBox.GotFocus
        ActFocus = "IndataMenu_Energy_Heat_TextBox"
    End Sub
    ''' <summary>
    ''' "unset" here differs in case from "Unset" in the cost handlers, but neither matches a box
    ''' name, so both clear the focus check the same way.
    ''' </summary>
    Private Sub IndataMenu_Energy_Heat_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Heat_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Energy rate for heating: the entered energy over the row-0 Energy_After figure shown in the
    ''' label, times 100.
    ''' </summary>
    Private Sub IndataMenu_Energy_Heat_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Heat_TextBox.TextChanged
        If Val(IndataMenu_Energy_Heat_ConsLabel.Text) <> 0 Then
            IndataMenu_Energy_Heat_RateLabel.Text = Format(Val(IndataMenu_Energy_Heat_TextBox.Text) / Val(IndataMenu_Energy_Heat_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Energy_Heat_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Energy_Heat_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Energy_El_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_TextBox.GotFocus
        ActFocus = "IndataMenu_Energy_El_TextBox"
    End Sub
    Private Sub IndataMenu_Energy_El_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Electric energy rate, computed as in the heating handler; for example, 50 against 400 gives
    ''' 12.5.
    ''' </summary>
    Private Sub IndataMenu_Energy_El_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_TextBox.TextChanged
        If Val(IndataMenu_Energy_El_ConsLabel.Text) <> 0 Then

            IndataMenu_Energy_El_RateLabel.Text = Format(Val(IndataMenu_Energy_El_TextBox.Text) / Val(IndataMenu_Energy_El_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Energy_El_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Energy_El_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Energy_Cool_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Cool_TextBox.GotFocus
        ActFocus = "IndataMenu_Energy_Cool_TextBox"
    End Sub
    Private Sub IndataMenu_Energy_Cool_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Cool_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Cooling energy rate. The label holds Saving_Cool(0).Energy_After, and an empty or zero label
    ''' shows "-".
    ''' </summary>
    Private Sub IndataMenu_Energy_Cool_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Cool_TextBox.TextChanged

        If Val(IndataMenu_Energy_Cool_ConsLabel.Text) <> 0 Then
            IndataMenu_Energy_Cool_RateLabel.Text = Format(Val(IndataMenu_Energy_Cool_TextBox.Text) / Val(IndataMenu_Energy_Cool_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Energy_Cool_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Energy_Cool_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If

    End Sub
    Private Sub IndataMenu_PeakPower_Heat_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Heat_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakPower_Heat_TextBox"
    End Sub
    Private Sub IndataMenu_PeakPower_Heat_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Heat_TextBox.LostFocus
        ActFocus = "unset"
    End Sub

    ''' <summary>
    ''' Peak heating power rate against the row-0 Power_After value. This row is only visible when
    ''' power is enabled.
    ''' </summary>
    Private Sub IndataMenu_PeakPower_Heat_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Heat_TextBox.TextChanged

        If Val(IndataMenu_PeakPower_Heat_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakPower_Heat_RateLabel.Text = Format(Val(IndataMenu_PeakPower_Heat_TextBox.Text) / Val(IndataMenu_PeakPower_Heat_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakPower_Heat_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakPower_Heat_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If

    End Sub

    Private Sub IndataMenu_PeakPower_El_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakPower_El_TextBox"
    End Sub
    Private Sub IndataMenu_PeakPower_El_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Peak electric power rate, using the same divide-by-label and zero-guard steps.
    ''' </summary>
    Private Sub IndataMenu_PeakPower_El_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_TextBox.TextChanged
        If Val(IndataMenu_PeakPower_El_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakPower_El_RateLabel.Text = Format(Val(IndataMenu_PeakPower_El_TextBox.Text) / Val(IndataMenu_PeakPower_El_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakPower_El_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakPower_El_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakPower_Cool_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Cool_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakPower_Cool_TextBox"
    End Sub
    Private Sub IndataMenu_PeakPower_Cool_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Cool_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Peak cooling power rate. The box is visible only when both cooling and power are enabled,
    ''' but it is recalculated whenever its text changes.
    ''' </summary>
    Private Sub IndataMenu_PeakPower_Cool_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Cool_TextBox.TextChanged

        If Val(IndataMenu_PeakPower_Cool_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakPower_Cool_RateLabel.Text = Format(Val(IndataMenu_PeakPower_Cool_TextBox.Text) / Val(IndataMenu_PeakPower_Cool_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakPower_Cool_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakPower_Cool_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakCost_Heat_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Heat_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_Heat_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_Heat_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Heat_TextBox.LostFocus
        ActFocus = "unset"
    End Sub

    ''' <summary>
    ''' Peak heating cost rate against PowerCost_After from row 0. The change flag is set only while
    ''' this box has focus.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_Heat_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Heat_TextBox.TextChanged

        If Val(IndataMenu_PeakCost_Heat_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_Heat_RateLabel.Text = Format(Val(IndataMenu_PeakCost_Heat_TextBox.Text) / Val(IndataMenu_PeakCost_Heat_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_Heat_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakCost_Heat_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If

    End Sub
    Private Sub IndataMenu_PeakCost_El_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_El_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_El_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Peak electricity cost rate, computed the same way; for example, 80 against 320 gives 25.0.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_El_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_TextBox.TextChanged

        If Val(IndataMenu_PeakCost_El_ConsLabel.Text) <> 0 Then

            IndataMenu_PeakCost_El_RateLabel.Text = Format(Val(IndataMenu_PeakCost_El_TextBox.Text) / Val(IndataMenu_PeakCost_El_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_El_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakCost_El_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Peak cooling cost box: these handlers only track focus, so Changedata_CheckBox and the rate
    ''' label depend on any TextChanged handler for this box.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_Cool_TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Cool_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_Cool_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_Cool_TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Cool_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
End Class
