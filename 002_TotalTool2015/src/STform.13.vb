' Holds the menu and panel handlers of the diagram form that edit and display the diagram
' settings, building consumption input and printing. The scales menu picks two settings objects
' from GP.View according to DiagramType and stores them in StoreingObject_Investment and
' StoreingObject_Saving. It then fills the scale panel from those two objects and from the header
' settings, copying fonts and colours into the *_Temp fields. In the building panel, each combo
' box switches its text box between an energy value (index 0) and a cost value (any other index),
' which are read from Temp. The OK button sends each text to the matching setter on
' GP.Saving_*(0), records each combo's index back into Temp, and then calls GP.SetNumber.
' CheckChangedData is the gate that asks the user whether to save pending table edits before
' leaving them.
Imports Microsoft.Win32
Imports System.Drawing.Printing


Partial Public Class STform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches on DiagramType. Types 2 and 3 use a category-axis object whose checkbox reads "Show
    ''' all measures", and any other type uses the investment axis with an "Auto" checkbox. After
    ''' that, one shared block fills the header, first-axis and saving-axis controls from the chosen
    ''' objects, places and shows the panel, and enables DiagramTimer.
    ''' </summary>
    Private Sub ScalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScalesToolStripMenuItem.Click
        ' True only in the Case Else branch. It decides whether the max and grid rows of the first
        ' axis are shown.
        Dim Investment_is_saveing As Boolean


        GeneralWidth_TextBox.Text = CSng(GeneralWidth)
        GeneralHeight_TextBox.Text = CSng(GeneralHeight)
        Header_Label.Text = GeneralHeader(DiagramType)
        ' Shown here by default and hidden again only in the Case Else branch, where there is no
        ' second scale mode to choose.
        Sort_of_Savingscale_Label.Visible = True
        Sort_of_Savingscale_ComboBox.Visible = True
        Select Case DiagramType
            Case 2

                ThreeState.Checked = GP.BeforeAfter_Three
                ThreeState.Visible = True

                StoreingObject_Investment = GP.View.BeforeAfterCat
                Scale_Label.Text = L.UText(Me, "Settings for Before after diagram")
                Scale_Investment_Label.Text = L.UText(Me, "Category axis")
                Scale_Investment_CheckBox.Text = L.UText(Me, "Show all measures")
                Investment_is_saveing = False
                Scale_Investment_CheckBox.Checked = GP.View.BeforeAfterCat.AutoScale
                ShowEnergy_CheckBox.Checked = GP.View.BeforeAfter.ShowEnergy
                ShowEnergy_CheckBox.Visible = True
                ' The ShowEnergy checkbox chooses both the saving-axis object (energy view or cost
                ' view) and the list loaded into the combo. The list must be loaded before
                ' SelectedIndex is set, because WinForms throws ArgumentOutOfRangeException for an
                ' index beyond the item count.
                If ShowEnergy_CheckBox.Checked = True Then
                    StoreingObject_Saving = GP.View.BeforeAfter
                    setcomboenergy()
                    Sort_of_Savingscale_ComboBox.SelectedIndex = GP.ScaleOf_BeforeAfter.Energy.IndexMode
                Else
                    StoreingObject_Saving = GP.View.BeforeAfterCost
                    setcombocost()
                    Sort_of_Savingscale_ComboBox.SelectedIndex = GP.ScaleOf_BeforeAfter.Cost.IndexMode
                End If

            Case 3
                ' Property value diagram. Unlike type 2, the saving axis and its combo list are
                ' tied to the cost side whatever ShowEnergy holds.
                ThreeState.Checked = GP.Property_Three
                ThreeState.Visible = True
                StoreingObject_Investment = GP.View.PropertyCat
                StoreingObject_Saving = GP.View.Property

                Scale_Label.Text = L.UText(Me, "Settings for Propert value diagram")
                Scale_Investment_Label.Text = L.UText(Me, "Category axis")
                Scale_Investment_CheckBox.Text = L.UText(Me, "Show all measures")
                Investment_is_saveing = False
                Scale_Investment_CheckBox.Checked = GP.View.PropertyCat.AutoScale

                ShowEnergy_CheckBox.Checked = GP.View.Property.ShowEnergy
                ShowEnergy_CheckBox.Visible = True
                setcombocost()
                Sort_of_Savingscale_ComboBox.SelectedIndex = GP.ScaleOf_PropertyValue.IndexMode


            ' Reached for type 1 and any unlisted type. ShowEnergy is still loaded, from the
            ' investment object, but its checkbox and the scale-mode combo are hidden.
            Case Else
                ThreeState.Visible = False
                StoreingObject_Investment = GP.View.Investment
                StoreingObject_Saving = GP.View.Saving

                Scale_Label.Text = L.UText(Me, "Settings for Total concept diagram")
                Scale_Investment_Label.Text = L.UText(Me, "Investment axis")
                Scale_Investment_CheckBox.Text = L.UText(Me, "Auto")

                Investment_is_saveing = True
                Scale_Investment_CheckBox.Checked = GP.View.Investment.AutoScale


                ShowEnergy_CheckBox.Checked = GP.View.Investment.ShowEnergy
                ShowEnergy_CheckBox.Visible = False

                Sort_of_Savingscale_Label.Visible = False
                Sort_of_Savingscale_ComboBox.Visible = False
        End Select

        Header_Standard_CheckBox.Checked = GP.View.Header.Standard
        ' The header font and colour are copied into the *_Temp fields, which are what the panel's
        ' example label displays.
        Header_Font_Temp = StoredFont(GP.View.Header.font, 1)
        Header_Adjustment_X_TextBox.Text = GP.View.Header.X
        Header_Adjustment_Y_TextBox.Text = GP.View.Header.Y
        ' The colour is stored as a packed ARGB integer, and FromArgb rebuilds the Color from it.
        Header_FontColor_Temp = System.Drawing.Color.FromArgb(GP.View.Header.font.Color)
        Header_Font_Ex_Label.ForeColor = Header_FontColor_Temp
        Header_Font_Ex_Label.Text = Header_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Header_Font_Temp.Size

        ' For types 2 and 3 this is False, so the category axis shows no max or grid boxes. They
        ' are still filled below from the category object.
        Scale_Investment_Max_TextBox.Visible = Investment_is_saveing
        Scale_Investment_Grid_1_TextBox.Visible = Investment_is_saveing
        Scale_Investment_Grid_2_TextBox.Visible = Investment_is_saveing
        Scale_Investment_Max_Label.Visible = Investment_is_saveing
        Scale_Investment_Grid_1_Label.Visible = Investment_is_saveing
        Scale_Investment_Grid_2_Label.Visible = Investment_is_saveing
        Scale_Investment_Max_TextBox.Text = StoreingObject_Investment.ScaleMax
        Scale_Investment_Grid_1_TextBox.Text = StoreingObject_Investment.ScaleGrid1
        Scale_Investment_Grid_2_TextBox.Text = StoreingObject_Investment.ScaleGrid2
        Scale_Investment_Standard_CheckBox.Checked = StoreingObject_Investment.Standard

        Scale_Investment_Font_Temp = StoredFont(StoreingObject_Investment.font, 1)
        Scale_Investment_Adjustment_X_TextBox.Text = StoreingObject_Investment.X
        Scale_Investment_Adjustment_Y_TextBox.Text = StoreingObject_Investment.Y

        Scale_Investment_FontColor_Temp = System.Drawing.Color.FromArgb(StoreingObject_Investment.font.Color)
        Scale_Investment_Font_Ex_Label.ForeColor = Scale_Investment_FontColor_Temp
        Scale_Investment_Font_Ex_Label.Text = Scale_Investment_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Scale_Investment_Font_Temp.Size


        ' The saving axis is filled for every diagram type, including when its mode combo is
        ' hidden.
        Scale_Saving_Max_TextBox.Text = StoreingObject_Saving.ScaleMax
        Scale_Saving_Grid_1_TextBox.Text = StoreingObject_Saving.ScaleGrid1
        Scale_Saving_Grid_2_TextBox.Text = StoreingObject_Saving.ScaleGrid2
        Scale_Saving_CheckBox.Checked = StoreingObject_Saving.AutoScale
        Scale_Saving_Standard_CheckBox.Checked = StoreingObject_Saving.Standard

        Scale_Saving_Font_Temp = StoredFont(StoreingObject_Saving.font, 1)
        Scale_Saving_Adjustment_X_TextBox.Text = StoreingObject_Saving.X
        Scale_Saving_Adjustment_Y_TextBox.Text = StoreingObject_Saving.Y
        Scale_Saving_FontColor_Temp = System.Drawing.Color.FromArgb(StoreingObject_Saving.font.Color)
        Scale_Saving_Font_Ex_Label.ForeColor = Scale_Saving_FontColor_Temp
        Scale_Saving_Font_Ex_Label.Text = Scale_Saving_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Scale_Saving_Font_Temp.Size

        ' The panel is positioned through SetPlaceOfMenu, with the scales menu item as the
        ' reference, before it is made visible.
        SetPlaceOfMenu(Scale_Panel, Me, ScalesToolStripMenuItem, False)
        Scale_Panel.Visible = True

        DiagramTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired elsewhere. It opens the scale settings for
    ''' every diagram type except 1.
    ''' </summary>
    Private Sub GraphicsToolStripMenuItem_Click(sender As Object, e As EventArgs)

        If DiagramType <> 1 Then
            ScalesToolStripMenuItem_Click(sender, e)
        End If

    End Sub
    ''' <summary>
    ''' Switches the form to the measures input view. It resets the edit tracking, applies the
    ''' input-menu and energy-as-input options, flips Style and re-lays out the form.
    ''' </summary>
    Private Sub IndataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndataToolStripMenuItem.Click

        ' The Tag acts as a guard: a second click while the measures view is up returns before
        ' Style is flipped again.
        If PrintGraph_Panel.Tag = "Measures" Then Exit Sub


        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.Tag = "Measures"
        PrintGraph_Panel.BringToFront()

        FlagDataShowen = True
        ActFocus = "unset"
        ' Clears the change flag so that CheckChangedData does not prompt for edits made before
        ' this view was opened.
        TableDataAreChanged = False

        SetActMenu(IndataToolStripMenuItem)
        SetValueOf_UseAdvancedMenuForInput(P.Indata_in_menu)
        SetValueOf_EnergyAsInput(GP.Energy_As_Input)

        ' Any Style other than 1 becomes 1, and 1 becomes 0. STform_Resize then lays the form out
        ' for the new value.
        If Style = 1 Then
            Style = 0
        Else
            Style = 1
        End If
        STform_Resize(sender, e)

    End Sub
    Private Sub IndataMenu_Panel_MouseUp(sender As Object, e As MouseEventArgs)

        Ref_Active = False

    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on and False to abort. With no pending change it returns
    ''' True at once. The dialog results are 6 (Yes), 2 (Cancel) and 7 (No). Yes saves the row in
    ''' ActualRowToEdit and then returns True. No returns True without saving. Cancel returns False.
    ''' </summary>
    Public Function CheckChangedData()

        If TableDataAreChanged = False Then Return True
        Dim YesNo As Integer = MsgBox(L.UText(Me, "You have changed some data, are they to save?"), MsgBoxStyle.YesNoCancel, L.UText(Me, "Save data"))

        If YesNo = 6 Then
            MeasurEdit_Form.SaveIndataMenu(ActualRowToEdit)

        ElseIf YesNo = 2 Then
            Return False

        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads exactly two items and selects Index, so Index must be -1, 0 or 1. Setting
    ''' SelectedIndex can raise SelectedIndexChanged, which for the CPB_ and PPB_ combos refills the
    ''' linked text box from Temp.
    ''' </summary>
    Sub SetCombo_X2(Combo As ComboBox, Index As Integer, Text1 As String, Text2 As String)

        Combo.Items.Clear()
        Combo.Items.Add(Text1)
        Combo.Items.Add(Text2)
        Combo.SelectedIndex = Index

    End Sub

    ''' <summary>
    ''' Opens the BuildingData form.
    ''' </summary>
    Private Sub BuildingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuildingToolStripMenuItem.Click
        BuildingData.Show()

        Dim heattext As String = GP.GetSortOfEnergy(GP.ScaleOf_BeforeAfter.Energy.IndexMode) & "/" & L.Text(Me, "peryear")
        Dim eltext As String = GP.GetSortOfCost(GP.ScaleOf_BeforeAfter.Cost.IndexMode) & "/" & L.Text(Me, "peryear")

    End Sub
    ''' <summary>
    ''' Index is ByRef, so the caller's Temp.*.Consum_Index takes the combo's selection. Object_ is
    ''' typed Object, so the setter is late-bound and resolved at run time. Index 0 sends the text
    ''' as an energy value, and any other index, including -1, sends it as a cost value.
    ''' </summary>
    Private Sub CheckCombo_X2(Combo As ComboBox, ByRef Index As Integer, TextObject As TextBox, ByRef Object_ As Object)

        Index = Combo.SelectedIndex
        If Index = 0 Then
            Object_.Set_AfterEnergyValueFromText(TextObject.Text)
        Else
            Object_.Set_AfterCostValueFromText(TextObject.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckCombo_X2, but for the power rows: index 0 calls the power setter, and
    ''' any other index calls the power-cost setter.
    ''' </summary>
    Private Sub CheckCombo_X2_Power(Combo As ComboBox, ByRef Index As Integer, TextObject As TextBox, ByRef Object_ As Object)

        Index = Combo.SelectedIndex
        If Index = 0 Then
            Object_.Set_AfterPowerValueFromText(TextObject.Text)
        Else
            Object_.Set_AfterPowerCostValueFromText(TextObject.Text)
        End If
    End Sub

    ''' <summary>
    ''' Writes back all rows whether their controls are visible or not. That is five consumption
    ''' rows and four power rows, since water has no power row. It then calls GP.SetNumber with
    ''' GP.NoMeasures and hides the panel.
    ''' </summary>
    Private Sub Building_Ok_Button_Click(sender As Object, e As EventArgs) Handles Building_Ok_Button.Click
        CheckCombo_X2(CPB_H, Temp.Heat.Consum_Index, Consumption_Heat_TextBox, GP.Saving_Heat(0))
        CheckCombo_X2(CPB_E, Temp.El.Consum_Index, Consumption_El_TextBox, GP.Saving_El(0))
        CheckCombo_X2(CPB_EI, Temp.El_Int.Consum_Index, Consumption_El_Int_TextBox, GP.Saving_El_Int(0))
        CheckCombo_X2(CPB_C, Temp.Cool.Consum_Index, Consumption_Cool_TextBox, GP.Saving_Cool(0))
        CheckCombo_X2(CPB_W, Temp.Water.Consum_Index, Consumption_Water_TextBox, GP.Saving_Water(0))

        CheckCombo_X2_Power(PPB_H, Temp.Heat.Power_Index, Power_Heat_TextBox, GP.Saving_Heat(0))
        CheckCombo_X2_Power(PPB_E, Temp.El.Power_Index, Power_El_TextBox, GP.Saving_El(0))
        CheckCombo_X2_Power(PPB_EI, Temp.El_Int.Power_Index, Power_El_Int_TextBox, GP.Saving_El_Int(0))
        CheckCombo_X2_Power(PPB_C, Temp.Cool.Power_Index, Power_Cool_TextBox, GP.Saving_Cool(0))

        GP.SetNumber(GP.NoMeasures)
        Building_Panel.Visible = False
    End Sub
    ''' <summary>
    ''' Hides the panel without writing anything to Temp or GP.
    ''' </summary>
    Private Sub Building_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Building_Cancel_Button.Click
        Building_Panel.Visible = False
    End Sub
    ''' <summary>
    ''' All four enable checkboxes route through one routine, so the visibility rules live in a
    ''' single place.
    ''' </summary>
    Private Sub Building_Analyze_Power_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Analyze_Power_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub
    Private Sub Building_Cool_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Cool_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub
    Private Sub Building_Water_Enabled_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_Water_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub
    Private Sub Building_El_Int_Enabled_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Building_El_Int_Enabled_CheckBox.CheckedChanged
        Building_Analyze_CheckBox_Do()
    End Sub


    ''' <summary>
    ''' The heat and building-electricity consumption rows are never hidden here. The
    ''' tenant-electricity, cooling and water rows follow their enable checkboxes. A power row needs
    ''' the power checkbox, and for tenant electricity and cooling it also needs that carrier to be
    ''' enabled.
    ''' </summary>
    Public Sub Building_Analyze_CheckBox_Do()
        Dim PowerEnabled As Boolean = Building_Analyze_Power_CheckBox.Checked
        Building_El_Int_Label.Visible = Building_El_Int_Enabled_CheckBox.Checked
        Consumption_El_Int_TextBox.Visible = Building_El_Int_Enabled_CheckBox.Checked
        CPB_EI.Visible = Building_El_Int_Enabled_CheckBox.Checked
        ' With tenant electricity enabled, the two electricity rows are labelled building and
        ' tenant. Otherwise the visible row simply reads "Electricity".
        If Building_El_Int_Enabled_CheckBox.Checked Then
            Building_El_Label.Text = L.UText(Me, "Building electricity")
            Building_El_Int_Label.Text = L.UText(Me, "Tenant electricity")
        Else
            Building_El_Label.Text = L.UText(Me, "Electricity")
            Building_El_Int_Label.Text = L.UText(Me, "Electricity")

        End If
        Building_Cool_Label.Visible = Building_Cool_Enabled_CheckBox.Checked
        Consumption_Cool_TextBox.Visible = Building_Cool_Enabled_CheckBox.Checked
        CPB_C.Visible = Building_Cool_Enabled_CheckBox.Checked

        Building_Water_Label.Visible = Building_Water_Enabled_CheckBox.Checked
        Consumption_Water_TextBox.Visible = Building_Water_Enabled_CheckBox.Checked
        CPB_W.Visible = Building_Water_Enabled_CheckBox.Checked


        Power_Heat_TextBox.Visible = PowerEnabled
        Power_El_TextBox.Visible = PowerEnabled
        ' Example: with power checked and cooling disabled, PowerEnabled And False gives False, so
        ' the cooling power box stays hidden.
        Power_El_Int_TextBox.Visible = PowerEnabled And Building_El_Int_Enabled_CheckBox.Checked
        Power_Cool_TextBox.Visible = PowerEnabled And Building_Cool_Enabled_CheckBox.Checked

        PPB_H.Visible = PowerEnabled
        PPB_E.Visible = PowerEnabled
        PPB_EI.Visible = PowerEnabled And Building_El_Int_Enabled_CheckBox.Checked
        PPB_C.Visible = PowerEnabled And Building_Cool_Enabled_CheckBox.Checked

    End Sub

    ''' <summary>
    ''' The consumption combos all follow one rule: index 0 shows the Temp energy value, and any
    ''' other index shows the Temp cost value for the same carrier.
    ''' </summary>
    Private Sub CPB_H_SelectedIndexChange(sender As Object, e As EventArgs) Handles CPB_H.SelectedIndexChanged
        If CPB_H.SelectedIndex = 0 Then
            Consumption_Heat_TextBox.Text = Temp.Heat.Energy
        Else
            Consumption_Heat_TextBox.Text = Temp.Heat.Cost
        End If
    End Sub
    Private Sub CPB_E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_E.SelectedIndexChanged
        If CPB_E.SelectedIndex = 0 Then
            Consumption_El_TextBox.Text = Temp.El.Energy
        Else
            Consumption_El_TextBox.Text = Temp.El.Cost
        End If
    End Sub
    Private Sub CPB_EI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_EI.SelectedIndexChanged
        If CPB_EI.SelectedIndex = 0 Then
            Consumption_El_Int_TextBox.Text = Temp.El_Int.Energy
        Else
            Consumption_El_Int_TextBox.Text = Temp.El_Int.Cost
        End If
    End Sub

    Private Sub CPB_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_C.SelectedIndexChanged
        If CPB_C.SelectedIndex = 0 Then
            Consumption_Cool_TextBox.Text = Temp.Cool.Energy
        Else
            Consumption_Cool_TextBox.Text = Temp.Cool.Cost
        End If
    End Sub
    Private Sub CPB_W_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPB_W.SelectedIndexChanged
        If CPB_W.SelectedIndex = 0 Then
            Consumption_Water_TextBox.Text = Temp.Water.Energy
        Else
            Consumption_Water_TextBox.Text = Temp.Water.Cost
        End If
    End Sub

    ''' <summary>
    ''' The power combos follow the same rule: index 0 shows Temp power, and any other index shows
    ''' Temp power cost.
    ''' </summary>
    Private Sub PPB_H_SelectedIndexChange(sender As Object, e As EventArgs) Handles PPB_H.SelectedIndexChanged
        If PPB_H.SelectedIndex = 0 Then
            Power_Heat_TextBox.Text = Temp.Heat.Power
        Else
            Power_Heat_TextBox.Text = Temp.Heat.PowerCost
        End If
    End Sub
    Private Sub PPB_E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_E.SelectedIndexChanged
        If PPB_E.SelectedIndex = 0 Then
            Power_El_TextBox.Text = Temp.El.Power
        Else
            Power_El_TextBox.Text = Temp.El.PowerCost
        End If
    End Sub
    Private Sub PPB_EI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_EI.SelectedIndexChanged
        If PPB_EI.SelectedIndex = 0 Then
            Power_El_Int_TextBox.Text = Temp.El_Int.Power
        Else
            Power_El_Int_TextBox.Text = Temp.El_Int.PowerCost
        End If
    End Sub

    Private Sub PPB_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PPB_C.SelectedIndexChanged
        If PPB_C.SelectedIndex = 0 Then
            Power_Cool_TextBox.Text = Temp.Cool.Power
        Else
            Power_Cool_TextBox.Text = Temp.Cool.PowerCost
        End If
    End Sub

    ''' <summary>
    ''' Brings the EconomyData form in front, in case it was already open behind this one.
    ''' </summary>
    Private Sub EconomiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EconomiToolStripMenuItem.Click
        EconomyData.Show()
        EconomyData.BringToFront()
    End Sub

    Private Sub Currency_Label_Click(sender As Object, e As EventArgs) Handles Currency_Label.Click

    End Sub

    Private Sub Currency_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Currency_TextBox.TextChanged

    End Sub




    Private Sub Spicial_TextBox12_TextChanged(sender As Object, e As EventArgs) Handles Spicial_TextBox12.TextChanged

    End Sub

    Private Sub Spicial_Label_Click(sender As Object, e As EventArgs) Handles Spicial_Label.Click

    End Sub

    Private Sub Spicial_Label1_Click(sender As Object, e As EventArgs) Handles Spicial_Label1.Click

    End Sub

    Private Sub Spicial_TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Spicial_TextBox1.TextChanged

    End Sub

    Private Sub Spicial_Label2_Click(sender As Object, e As EventArgs) Handles Spicial_Label2.Click

    End Sub

    Private Sub Spicial_TextBox2_TextChanged(sender As Object, e As EventArgs) Handles Spicial_TextBox2.TextChanged

    End Sub

    Private Sub Spicial_Label11_Click(sender As Object, e As EventArgs) Handles Spicial_Label11.Click

    End Sub

    Private Sub Spicial_TextBox11_TextChanged(sender As Object, e As EventArgs) Handles Spicial_TextBox11.TextChanged

    End Sub

    Private Sub Spicial_Label12_Click(sender As Object, e As EventArgs) Handles Spicial_Label12.Click

    End Sub

    ''' <summary>
    ''' Forwards the click to NationalSettingsToolStripMenuItem_Click with the same arguments.
    ''' </summary>
    Private Sub NationalSettingsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles NationalSettingsToolStripMenuItem.Click
        NationalSettingsToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Has no Handles clause. It draws a fixed blue string in 60-point Arial at (100, 100) and
    ''' leaves HasMorePages at its default, so only one page prints.
    ''' </summary>
    Private Sub prn_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)

        e.Graphics.DrawString("Hello from VB.NET", _
            New System.Drawing.Font("Arial", 60, FontStyle.Regular), _
            Brushes.Blue, 100, 100)
    End Sub
    Private Sub PrintTest()

    End Sub
    ''' <summary>
    ''' Packs R into the low byte, G into the middle byte and B into the high byte. For example,
    ''' R=255, G=128, B=0 gives 255 + 32768 + 0 = 33023 (&amp;H80FF). The maximum is 16777215, so
    ''' the result fits in an Integer.
    ''' </summary>
    Private Function BGR(color As Color) As Integer

        Dim hxcode As Integer

        hxcode = color.R + &H100 * color.G + &H10000 * color.B

        Return hxcode

    End Function
    ''' <summary>
    ''' Stretches PB.Image to the page's visible clip bounds, so the aspect ratio is not kept.
    ''' HasMorePages is set to False to end the job after this page. DrawImage throws if PB.Image is
    ''' Nothing.
    ''' </summary>
    Public Sub GraphicPrint(sender As Object, e As PrintPageEventArgs)

        e.Graphics.DrawImage(PB.Image, e.Graphics.VisibleClipBounds)

        e.HasMorePages = False
    End Sub
    Private Sub BeginGraphicPrint_Click(sender As Object, e As EventArgs)

    End Sub

End Class
