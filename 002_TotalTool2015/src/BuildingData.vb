Public Class BuildingData
    Public Temp As New BuildingTemp_Class
    Public FormLanguage As String = ""

    Private Sub BuildingData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs for Ok, Cancel and the window close box alike.
        STForm.Enabled = True
    End Sub

    ''' <summary>
    ''' Underverk/init of form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub BuildingData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()
        ' The main form stays locked while this dialog is open. FormClosed unlocks it however the
        ' dialog is closed.
        STForm.Enabled = False      'Låser CSS-planverk så ingen ändringar görs i CSS-planverket
        L.RenameForm(Me)
        Dim SS As String


        '-----------
        'Grafiska data i plot
        '------------
        FileNameOnGraph_CheckBox.Checked = GP.FileNameOnGraph <> 0
        FullFileNameOnGraph_CheckBox.Checked = GP.FullFileNameOnGraph <> 0
        DateOnGraph_CheckBox.Checked = GP.DateOnGraph <> 0
        TextOnGraph_CheckBox.Checked = GP.TextOnGraph <> 0

        ' Angle brackets are shown as "*". On Ok the box text is saved back, so the original
        ' brackets are not restored.
        SS = Replace(Replace(GP.TextOnGraph_Text, ">", "*"), "<", "*")
        TextOnGraph_TextBox.Text = SS         '"Text to show on graph"

        '-------------
        'Standard data for byggnaden
        '--------------
        'Fastighetsvärde
        PropertyValue_Sort_Label.Text = "[M" & GP.Currency & "]"
        ' Shown in millions, e.g. 12500000 shows as 12.5.
        PropertyValue_TextBox.Text = (GP.BuildingValue / 1000000)       'Visa M
        'Area
        Building_area_TextBox.Text = GP.AreaOfBuilding_Get()

        '-----
        'Läs alla värden och visa upp dem.    Befintliga förbrukning
        '-------
        Temp.GetDataFromMemory(GP)

        ' The unit texts are built from the heat entry and used for all four energy combos.
        Dim AfterText As String = GP.Saving_Heat(0).Energy_After.SP.Sort_Energy & "/" & L.Text(Me, "peryear")
        Dim BeforText As String = GP.Saving_Heat(0).Cost.SP.Sort_Savingcost & "/" & L.Text(Me, "peryear")
        Dim PerAreaText As String = "kWh/m²," & L.Text(Me, "year")

        ' These calls fire the change handlers at once. Temp must already be loaded and the area
        ' box filled, since EnergyComboChange reads both.
        SetCombo_X3(CPB_H, Temp.Heat, AfterText, BeforText, PerAreaText)    'Sätt Combo
        SetCombo_X3(CPB_E, Temp.El, AfterText, BeforText, PerAreaText)
        SetCombo_X3(CPB_EI, Temp.El_Int, AfterText, BeforText, PerAreaText)
        SetCombo_X3(CPB_C, Temp.Cool, AfterText, BeforText, PerAreaText)
        'Spala
        AfterText = "m³/" & L.Text(Me, "peryear")
        ' Water's second entry is its volume per m² in litres, which EnergyComboChange shows, and
        ' it uses its stored index directly.
        SetCombo_X2(CPB_W, Temp.Water.Consum_Index, AfterText, "l/m²," & L.Text(Me, "year"))    'Sätt Combo
        'Hjälpel
        Consumption_Aux_TextBox.Text = Temp.Aux.Cost
        ' Auxiliary energy is entered as a cost, so only the cost unit is shown.
        CPB_A.Text = BeforText
        '-----
        'Läs alla values och visa upp dem.    Befintliga och nya behov av energi
        '-------
        'Analys av kostnad för effekt
        '============================
        AfterText = GP.GetSortOfPower(GP.ScaleOf_BeforeAfter.Power.IndexMode)
        BeforText = GP.GetSortOfCost(GP.ScaleOf_BeforeAfter.PowerCost.IndexMode) & "/" & L.Text(Me, "peryear")

        SetCombo_X2(PPB_H, Temp.Heat.Power_Index, AfterText, BeforText)    'Sätt Combo
        SetCombo_X2(PPB_E, Temp.El.Power_Index, AfterText, BeforText)
        SetCombo_X2(PPB_EI, Temp.El_Int.Power_Index, AfterText, BeforText)
        SetCombo_X2(PPB_C, Temp.Cool.Power_Index, AfterText, BeforText)

        '============================
        Building_Analyze_Power_CheckBox.Checked = GP.PowerEnabled
        ' The checkbox assignments below raise CheckedChanged only when their value changes, which
        ' reruns this. Otherwise the layout from this call stands.
        Building_Analyze_CheckBox_Do()

        Building_El_Int_Enabled_CheckBox.Checked = GP.SplitElEnabled
        Building_Cool_Enabled_CheckBox.Checked = GP.CoolEnabled
        Building_Water_Enabled_CheckBox.Checked = GP.WaterEnabled

    End Sub

    ''' <summary>
    ''' Set items in combo X2
    ''' </summary>
    ''' <param name="Combo"> Combo that will be changed</param>
    ''' <param name="Index"> Index on Combo </param>
    ''' <param name="Text1"> Text bevor change</param>
    ''' <param name="Text2"> Text After change</param>
    ''' <remarks></remarks>

    Sub SetCombo_X2(Combo As ComboBox, Index As Integer, Text1 As String, Text2 As String)
        ' Clearing resets SelectedIndex to -1, so the assignment below always raises
        ' SelectedIndexChanged and the matching handler fills its text box.
        Combo.Items.Clear()
        Combo.Items.Add(Text1)
        Combo.Items.Add(Text2)
        Combo.SelectedIndex = Index
    End Sub

    ''' <summary>
    ''' Set items in combo X3
    ''' </summary>
    ''' <param name="Combo"> Combo that will be changed</param>
    ''' <param name="O"> Object with information </param>
    ''' <param name="Text1"> Text bevor change</param>
    ''' <param name="Text2"> Text After change</param>
    ''' <remarks></remarks>

    Sub SetCombo_X3(Combo As ComboBox, O As Object, Text1 As String, Text2 As String, Text3 As String)
        ' Clearing resets SelectedIndex to -1, so the later assignment always raises
        ' SelectedIndexChanged.
        Combo.Items.Clear()
        Combo.Items.Add(Text1)
        Combo.Items.Add(Text3)
        ' Only Text1 and Text3 are listed, so index 1 is the per-area entry. It is chosen only
        ' when the stored index is 0 and a per-area text other than "-" exists.
        If O.Consum_Index = 0 And O.PerAreaText <> "-" Then
            Combo.SelectedIndex = 1
        Else
            Combo.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Do the labels and text boxes visible or not
    ''' </summary>
    ''' <remarks></remarks>

    Sub Building_Analyze_CheckBox_Do()
        Dim AnyPowerEnabled As Boolean = Building_Analyze_Power_CheckBox.Checked

        Building_El_Int_Label.Visible = Building_El_Int_Enabled_CheckBox.Checked
        Consumption_El_Int_TextBox.Visible = Building_El_Int_Enabled_CheckBox.Checked
        CPB_EI.Visible = Building_El_Int_Enabled_CheckBox.Checked

        If Building_El_Int_Enabled_CheckBox.Checked Then
            Building_El_Label.Text = L.UText(Me, "Building electricity")
            Building_El_Int_Label.Text = L.UText(Me, "Tenant electricity")
        Else
            ' When electricity is not split, the tenant label is hidden, so only the building
            ' label shows "Electricity".
            Building_El_Label.Text = L.UText(Me, "Electricity")
            Building_El_Int_Label.Text = L.UText(Me, "Electricity")
        End If

        Building_Cool_Label.Visible = Building_Cool_Enabled_CheckBox.Checked
        Consumption_Cool_TextBox.Visible = Building_Cool_Enabled_CheckBox.Checked
        CPB_C.Visible = Building_Cool_Enabled_CheckBox.Checked

        Building_Water_Label.Visible = Building_Water_Enabled_CheckBox.Checked
        Consumption_Water_TextBox.Visible = Building_Water_Enabled_CheckBox.Checked
        CPB_W.Visible = Building_Water_Enabled_CheckBox.Checked

        '----------
        Power_Heat_TextBox.Visible = AnyPowerEnabled
        Power_El_TextBox.Visible = AnyPowerEnabled
        ' Tenant and cool power fields need both power analysis and their own checkbox.
        Power_El_Int_TextBox.Visible = AnyPowerEnabled And Building_El_Int_Enabled_CheckBox.Checked
        Power_Cool_TextBox.Visible = AnyPowerEnabled And Building_Cool_Enabled_CheckBox.Checked

        PPB_H.Visible = AnyPowerEnabled
        PPB_E.Visible = AnyPowerEnabled
        PPB_EI.Visible = AnyPowerEnabled And Building_El_Int_Enabled_CheckBox.Checked
        PPB_C.Visible = AnyPowerEnabled And Building_Cool_Enabled_CheckBox.Checked

    End Sub

    ''' <summary>
    ''' Change of values in Energy Combo
    ''' </summary>
    ''' <param name="CB"> Combobox that will be changed</param>
    ''' <param name="TB"> Textbox that will show new value</param>
    ''' <param name="OB"> Object with information </param>
    ''' <remarks></remarks>

    Sub EnergyComboChange(CB As ComboBox, TB As TextBox, OB As Object)
        ' Index 0 shows the absolute energy; any other index shows a per-area value.
        If CB.SelectedIndex = 0 Then
            TB.Text = OB.Energy         'A Energy in kWh

        Else
            If OB.PerAreaText = "-" Then
                Dim A = EuroVal_dbl(Building_area_TextBox.Text)
                If A > 0.001 Then
                    ' For example, an energy of 120 over an area of 2000 shows "60.000". The 0.001
                    ' limit keeps an empty or zero area from being divided by.
                    TB.Text = Format(OB.Energy / A * 1000, "0.000")
                Else
                    ' Without a usable area, the stored per-area text is shown as it is.
                    TB.Text = OB.PerAreaText 'kWh m²år pr år
                End If
            Else
                TB.Text = OB.PerAreaText
            End If
        End If
    End Sub

    ''' <summary>
    ''' Heat change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub CPB_H_SelectedIndexChange(sender As Object, e As EventArgs) Handles CPB_H.SelectedIndexChanged
        Dim CB As ComboBox = CPB_H
        Dim TB As TextBox = Consumption_Heat_TextBox

        Dim OB As Object = Temp.Heat
        EnergyComboChange(CB, TB, OB)
    End Sub
    ''' <summary>
    ''' El - change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub CPB_E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_E.SelectedIndexChanged
        Dim CB As ComboBox = CPB_E
        Dim TB As TextBox = Consumption_El_TextBox

        Dim OB As Object = Temp.El
        EnergyComboChange(CB, TB, OB)
    End Sub

    ''' <summary>
    ''' El internal change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub CPB_EI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_EI.SelectedIndexChanged
        Dim CB As ComboBox = CPB_EI
        Dim TB As TextBox = Consumption_El_Int_TextBox

        Dim OB As Object = Temp.El_Int
        EnergyComboChange(CB, TB, OB)
    End Sub

    ''' <summary>
    ''' Cool - change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub CPB_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_C.SelectedIndexChanged
        Dim CB As ComboBox = CPB_C
        Dim TB As TextBox = Consumption_Cool_TextBox

        Dim OB As Object = Temp.Cool
        EnergyComboChange(CB, TB, OB)
    End Sub

    ''' <summary>
    ''' Water - Change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub CPB_W_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_W.SelectedIndexChanged
        Dim CB As ComboBox = CPB_W
        Dim TB As TextBox = Consumption_Water_TextBox

        Dim OB As Object = Temp.Water
        EnergyComboChange(CB, TB, OB)
    End Sub

    ''' <summary>
    ''' power before change change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub PPB_H_SelectedIndexChange(sender As Object, e As EventArgs) Handles PPB_H.SelectedIndexChanged
        ' Index 0 shows power, 1 shows power cost.
        If PPB_H.SelectedIndex = 0 Then
            Power_Heat_TextBox.Text = Temp.Heat.Power
        Else
            Power_Heat_TextBox.Text = Temp.Heat.PowerCost
        End If
    End Sub
    ''' <summary>
    ''' power El before change
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub PPB_E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_E.SelectedIndexChanged
        '==========================
        If PPB_E.SelectedIndex = 0 Then
            Power_El_TextBox.Text = Temp.El.Power
        Else
            Power_El_TextBox.Text = Temp.El.PowerCost
        End If
    End Sub

    ''' <summary>
    ''' Power El Internal
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub PPB_EI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_EI.SelectedIndexChanged
        '==========================
        If PPB_EI.SelectedIndex = 0 Then
            Power_El_Int_TextBox.Text = Temp.El_Int.Power
        Else
            Power_El_Int_TextBox.Text = Temp.El_Int.PowerCost
        End If
    End Sub

    ''' <summary>
    ''' Power Cool
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub PPB_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_C.SelectedIndexChanged
        '==========================
        If PPB_C.SelectedIndex = 0 Then
            Power_Cool_TextBox.Text = Temp.Cool.Power
        Else
            Power_Cool_TextBox.Text = Temp.Cool.PowerCost
        End If
    End Sub
    ''' <summary>
    ''' Check a combo X2 and saves value
    ''' </summary>
    ''' <param name="Combo"> Combo that will be checkied</param>
    ''' <param name="Index"> Index that will be set</param>
    ''' <param name="TextObject"> Textbox that will be changed</param>
    ''' <param name="Object_"> Object with information </param>
    ''' <remarks></remarks>

    Private Sub CheckCombo_X2(ByVal Combo As ComboBox, ByRef Index As Integer, ByVal TextObject As TextBox, ByRef Object_ As Object)

        '--------------
        Index = Combo.SelectedIndex
        Dim CurrentText As String

        If Index = 0 Then
            Object_.Set_AfterEnergyValueFromText(TextObject.Text)
            ' "-" marks that no per-area figure is stored. EnergyComboChange and SetCombo_X3 both
            ' test for it.
            Object_.energy_after.PerAreaText = "-"
        Else

            ' Index is forced back to 0 because the saved energy is always absolute. The per-area
            ' choice is instead marked by PerAreaText being something other than "-", which
            ' SetCombo_X3 reads on the next load.
            Index = 0
            ' The typed per-area text is kept before it is converted.
            Object_.energy_after.PerAreaText = TextObject.Text

            CurrentText = TextObject.Text

            Dim Val_dbl = EuroVal_dbl(CurrentText)

            Dim area_dbl = EuroVal_dbl(Building_area_TextBox.Text)   'in m²
            ' Converts the per-area figure back to absolute energy, mirroring EnergyComboChange.
            ' For example, 60 with an area of 2000 gives 60 * 2000 / 1000 = 120, saved as
            ' "120.0000". An area of 0 saves 0 while the typed per-area text is kept.
            Dim e_dbl = Val_dbl * area_dbl / 1000
            CurrentText = Format(e_dbl, "0.0000")
            '
            Object_.Set_AfterEnergyValueFromText(CurrentText)       ' Energi i kWh
            '
        End If
        Object_.Index = Index
    End Sub

    ''' <summary>
    ''' Check a power combo X2 and saves value
    ''' </summary>
    ''' <param name="Combo"> Combo that will be checkied</param>
    ''' <param name="Index"> Index that will be set</param>
    ''' <param name="TextObject"> Textbox that will be changed</param>
    ''' <param name="Object_"> Object with information </param>
    ''' <remarks></remarks>

    Private Sub CheckCombo_X2_Power(ByVal Combo As ComboBox, ByRef Index As Integer, ByVal TextObject As TextBox, ByRef Object_ As Object)

        ' Unlike the energy combos, the chosen index is kept: 0 saves a power value, 1 saves a
        ' power cost.
        Index = Combo.SelectedIndex
        If Index = 0 Then
            Object_.Set_AfterPowerValueFromText(TextObject.Text)
        Else
            Object_.Set_AfterPowerCostValueFromText(TextObject.Text)
        End If
        Object_.PowerIndex = Index
        '--------------
    End Sub

    ''' <summary>
    ''' Event when ok button is pushed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_Ok_Button_Click(sender As Object, e As EventArgs) Handles Building_Ok_Button.Click

        ' Set on every Ok, whether or not any value changed.
        ChangedData = True 'Flagga om att man ändrat i grunddata
        '---------
        ' Save time
        '-----------
        GP.TIME_1 = Format(Now, "yyyy-MM-dd HH:mm:ss")

        ' CByte(True) gives 255 in Visual Basic. Load tests for <> 0, so it still reads back as
        ' checked.
        GP.FileNameOnGraph = CByte(FileNameOnGraph_CheckBox.Checked)
        GP.FullFileNameOnGraph = CByte(FullFileNameOnGraph_CheckBox.Checked)

        GP.DateOnGraph = CByte(DateOnGraph_CheckBox.Checked)
        GP.TextOnGraph = CByte(TextOnGraph_CheckBox.Checked)
        GP.TextOnGraph_Text = TextOnGraph_TextBox.Text

        '---------
        'Sparar värden och area (ut plot och GP)
        '-------------
        'Fastighetsvärde
        GP.BuildingValue = EuroVal_dbl(PropertyValue_TextBox.Text) * 1000000.0    ' Visar M räknas om från
        ' The area is saved as a whole number through CInt.
        GP.AreaOfBuilding_Set(CInt(EuroVal(Building_area_TextBox.Text)))

        GP.PowerEnabled = Building_Analyze_Power_CheckBox.Checked

        GP.SplitElEnabled = Building_El_Int_Enabled_CheckBox.Checked        'Delad ekomsumtion
        GP.CoolEnabled = Building_Cool_Enabled_CheckBox.Checked
        GP.WaterEnabled = Building_Water_Enabled_CheckBox.Checked

        '---------------------
        'Sparar gamla värdet i värdena
        '---------------------

        CheckCombo_X2(CPB_H, Temp.Heat.Consum_Index, Consumption_Heat_TextBox, GP.Saving_Heat(0))
        Dim AAreaMeters_dbl = GP.Saving_Heat(0).Energy.PerAreaText
        CheckCombo_X2(CPB_E, Temp.El.Consum_Index, Consumption_El_TextBox, GP.Saving_El(0))
        CheckCombo_X2(CPB_EI, Temp.El_Int.Consum_Index, Consumption_El_Int_TextBox, GP.Saving_El_Int(0))  'Tenant electricity
        CheckCombo_X2(CPB_C, Temp.Cool.Consum_Index, Consumption_Cool_TextBox, GP.Saving_Cool(0))
        CheckCombo_X2(CPB_W, Temp.Water.Consum_Index, Consumption_Water_TextBox, GP.Saving_Water(0))

        '
        'Analyse of powercosts
        '
        CheckCombo_X2_Power(PPB_H, Temp.Heat.Power_Index, Power_Heat_TextBox, GP.Saving_Heat(0))
        CheckCombo_X2_Power(PPB_E, Temp.El.Power_Index, Power_El_TextBox, GP.Saving_El(0))
        CheckCombo_X2_Power(PPB_EI, Temp.El_Int.Power_Index, Power_El_Int_TextBox, GP.Saving_El_Int(0))  'Tenant electricity
        CheckCombo_X2_Power(PPB_C, Temp.Cool.Power_Index, Power_Cool_TextBox, GP.Saving_Cool(0))
        '
        'Hjälpenergi
        '
        GP.Saving_Aux_Cost_After(0).SetValueFromText(Consumption_Aux_TextBox.Text)
        '
        'Temporary
        '
        Dim CP As VALVIREX.CostValue = GP.Saving_Water(0).Cost
        Dim CPA As VALVIREX.CostValue = GP.Saving_Water(0).Cost_After
        Dim EP As VALVIREX.EnergyValue = GP.Saving_Water(0).Energy
        Dim EPA As VALVIREX.EnergyValue = GP.Saving_Water(0).Energy_After

        GP.SetNumber(GP.NoMeasures)
        STForm.DrawData()
        STForm.DiagramTimer.Enabled = True
        STForm.Enabled = True       'Låser upp CSS-planverk så ändringar kan göras i CSS-planverket

        ' Closing also raises FormClosed, which enables STForm again.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel function
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Building_Cancel_Button.Click
        STForm.Enabled = True       'Låser upp CSS-planverk så ändringar kan göras i CSS-planverket

        Me.Close()

    End Sub

    ''' <summary>
    ''' Do the labels and text boxes visible or not from Building Analys Check Box
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_Analyze_Power_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Analyze_Power_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()

    End Sub

    ''' <summary>
    ''' Do the labels and text boxes visible or not from CoolCheck Box
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_Cool_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Cool_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub

    ''' <summary>
    ''' Do the labels and text boxes visible or not from water box
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_Water_Enabled_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Water_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub
    ''' <summary>
    ''' Do the labels and text boxes visible or not from Elint
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub Building_El_Int_Enabled_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_El_Int_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub


End Class
