''' <summary>
''' The dialogs and panels that set a project's inputs and the graphs' look, driven through their
''' own menu items and buttons.
''' </summary>
Public Class DialogsTests
    ' Opens Economi data as the menu does, lets Change edit it, then presses Ok or Cancel.
    Private Shared Sub Economy(ByVal Change As Action(Of EconomyData), ByVal Ok As Boolean)
        ' The main form must be disabled right after the menu click and enabled again after Ok or
        ' Cancel, so each call checks that the dialog held the main form while it was open.
        MainForm().EconomiToolStripMenuItem.PerformClick()
        Dim D = TotalTool_2015.My.MyProject.Forms.EconomyData
        Assert.False(MainForm().Enabled)
        Change(D)
        If Ok Then D.General__Ok.PerformClick() Else D.General_Cancel.PerformClick()
        Assert.True(MainForm().Enabled)
    End Sub

    <Fact>
    Public Sub EconomyDataOkRecalculatesTheTableAndCancelLeavesIt()
        Run(Sub()
            ' A lambda rather than a stored value, so every call reads the grid again after the
            ' table has been rebuilt.
            Dim Cell = Function() MainForm().Data_Grid.Rows(1).Cells(6).Value  ' saved heat energy, measure 2
            ' Read before any edit, so the Cancel step and the final restore can compare against
            ' the untouched project.
            Dim Price = GP.Price_Heat, Time = GP.SpecialMulti.Calc_Time, Before = Cell()
            Dim Edit = Sub(D As EconomyData)
                           ' The box shows the price times 1000, so doubling the box to Price *
                           ' 2000 is expected to double GP.Price_Heat on Ok.
                           Assert.Equal(CStr(Price * 1000), D.Price_Heat_TextBox.Text)
                           Assert.Equal(CStr(Time), D.General_Period_TextBox.Text)
                           D.Price_Heat_TextBox.Text = CStr(Price * 2000)
                           ' A period that is not a number tests how Ok parses input: it must
                           ' store 0 instead of failing the save.
                           D.General_Period_TextBox.Text = "ten"
                       End Sub
            ' Cancel goes first with the same edits typed in, and neither the price nor the table
            ' cell may change.
            Economy(Edit, False)
            Assert.Equal(Price, GP.Price_Heat)
            Assert.Equal(Before, Cell())
            ' Ok with the same edits: the price doubles, and the building's running cost must
            ' follow Energy_After times the new price.
            Economy(Edit, True)
            ' The price goes through text and back, so only 12 decimal places are compared.
            Assert.Equal(Price * 2, GP.Price_Heat, 12)
            Assert.Equal(GP.Saving_Heat(0).Energy_After.Result * Price * 2, GP.Saving_Heat(0).Cost_After.Result, 6)  ' the building's running cost
            Assert.Equal(0.0, GP.SpecialMulti.Calc_Time)      ' not a number: 0, as EuroVal_dbl gives
            Assert.NotEqual(Before, Cell())
            ' Restores the original inputs through the dialog itself so later tests see the
            ' project as before. The cell must return exactly to Before, so the table depends only
            ' on these inputs.
            Economy(Sub(D)
                        D.Price_Heat_TextBox.Text = CStr(Price * 1000)
                        D.General_Period_TextBox.Text = CStr(Time)
                    End Sub, True)
            Assert.Equal(Before, Cell())
        End Sub)
    End Sub

    <Fact>
    Public Sub DemandRentFollowsTheRentWhileTicked()
        ' While the box is unticked, DemandRent keeps its own value. Ticking it copies Rent at
        ' once, and later Rent edits carry over. Cancel at the end stores none of it.
        Run(Sub() Economy(Sub(D)
                              D.General_DemandRent_CheckBox.Checked = False
                              D.General_DemandRent_TextBox.Text = "4"
                              D.General_Rent_TextBox.Text = "6"
                              Assert.Equal("4", D.General_DemandRent_TextBox.Text)
                              D.General_DemandRent_CheckBox.Checked = True
                              Assert.Equal("6", D.General_DemandRent_TextBox.Text)
                              D.General_Rent_TextBox.Text = "7"
                              Assert.Equal("7", D.General_DemandRent_TextBox.Text)
                          End Sub, False))
    End Sub

    <Fact>
    Public Sub MethodComboShowsTheParametersTheMethodUses()
        Run(Sub() Economy(Sub(D)
                              Assert.Equal(GP.Finance.Method, D.PropertyValue_SelectMethod_ComboBox.SelectedIndex)
                              ' Indexed by method 0 to 3. The growing coefficient box is hidden
                              ' only for method 2. The net capitalization factor box shows only
                              ' for methods 0 and 2.
                              Dim Growing() As Boolean = {True, True, False, True}, Factor() As Boolean = {True, False, True, False}
                              For M = 0 To 3
                                  D.PropertyValue_SelectMethod_ComboBox.SelectedIndex = M
                                  Assert.Equal(Growing(M), D.GrowingCoef_TextBox.Visible)
                                  Assert.Equal(Factor(M), D.Net_Capitalization_Factor__TextBox.Visible)
                              Next
                          End Sub, False))
    End Sub

    <Fact>
    Public Sub BuildingDataWritesBackPresentConsumptionAndValue()
        Run(Sub()
            Dim Value = GP.BuildingValue, Heat = GP.Saving_Heat(0).Energy_After.Text
            ' A function, because the form is reopened three times to check what each Ok or Cancel
            ' wrote back.
            Dim Open = Function()
                           MainForm().BuildingToolStripMenuItem.PerformClick()
                           Return TotalTool_2015.My.MyProject.Forms.BuildingData
                       End Function
            Dim B As BuildingData = Open()
            Assert.Equal(CStr(Value / 1000000), B.PropertyValue_TextBox.Text)
            Assert.Equal(Heat, B.Consumption_Heat_TextBox.Text)
            B.PropertyValue_TextBox.Text = "9"
            B.Building_Cancel_Button.PerformClick()
            Assert.Equal(Value, GP.BuildingValue)
            B = Open()
            B.PropertyValue_TextBox.Text = "3,5"
            ' With per m² chosen, the 100 typed below is stored as a building total of 850, which
            ' is 100 × 8500 / 1000.
            B.CPB_H.SelectedIndex = 1                         ' per m², the area is 8500 m²
            B.Consumption_Heat_TextBox.Text = "100"
            B.Building_Ok_Button.PerformClick()
            Assert.Equal(3500000.0, GP.BuildingValue)
            Assert.Equal(850.0, EuroVal_dbl(GP.Saving_Heat(0).Energy_After.Text), 6)
            B = Open()
            ' On reopening, the per m² choice is remembered and the box shows 100 again, so the
            ' form converts the stored total back.
            Assert.Equal(1, B.CPB_H.SelectedIndex)
            Assert.Contains("/m²", CStr(B.CPB_W.Items(1)))     ' water's second entry is per m², as it is read
            Assert.Equal("100", B.Consumption_Heat_TextBox.Text)
            ' Puts back the original value, per-building mode and heat text. The final assert
            ' proves that the round trip restores the exact original string.
            B.PropertyValue_TextBox.Text = CStr(Value / 1000000)
            B.CPB_H.SelectedIndex = 0
            B.Consumption_Heat_TextBox.Text = Heat
            B.Building_Ok_Button.PerformClick()
            Assert.Equal(Heat, GP.Saving_Heat(0).Energy_After.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub NationalSettingsOpensUnderFileAndSetsTheCurrency()
        Run(Sub()
            Dim F = MainForm(), Currency = GP.Currency
            ' Sets "EUR" first and then the original currency, so the test ends with the currency
            ' it started with.
            For Each Name In {"EUR", Currency}
                F.NationalSettingsToolStripMenuItem.PerformClick()
                ' A Left of 0 shows that the menu item brought the panel into view on the main
                ' form.
                Assert.Equal(0, F.Currency_Panel.Left)
                Assert.Equal(GP.Currency, F.Currency_TextBox.Text)
                F.Currency_TextBox.Text = "X"
                F.Currency_cancel.PerformClick()
                Assert.NotEqual("X", GP.Currency)
                F.NationalSettingsToolStripMenuItem.PerformClick()
                F.Currency_TextBox.Text = Name
                F.Currency_ok.PerformClick()
                ' After Ok, the grid's column 4 header must carry the new currency behind a "k".
                Assert.Contains("k" & Name, F.Data_Grid.Columns(4).HeaderText)
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub GeneralGraphicSettingsStoreScaleAndHeaderOffsets()
        Run(Sub()
            Dim F = MainForm()
            F.ScalesToolStripMenuItem.PerformClick()
            Assert.Equal(0, F.Scale_Panel.Left)
            ' Auto-scale and the standard header are unticked, so the typed maximum and offsets
            ' are used. Only these two flags are reset at the end.
            F.Scale_Investment_CheckBox.Checked = False
            F.Scale_Investment_Max_TextBox.Text = "12000"
            F.Header_Standard_CheckBox.Checked = False
            F.Header_Adjustment_X_TextBox.Text = "3"
            F.Header_Adjustment_Y_TextBox.Text = "4"
            F.Scale_Ok_Button.PerformClick()
            Assert.Equal(12000.0, GP.View.Investment.ScaleMax)
            Assert.Equal(4.0, GP.View.Header.Y)
            GP.View.Investment.AutoScale = True
            GP.View.Header.Standard = True
        End Sub)
    End Sub

    <Fact>
    Public Sub RentLinesPanelStoresTheGrid()
        Run(Sub()
            Dim F = MainForm(), R = TotalTool_2015.General.RentLines, Rent = R.Line(7).Rent
            F.RentLinesToolStripMenuItem.PerformClick()
            Assert.Equal(Rent, CDbl(F.RentLines_DataGridView.Rows(6).Cells(0).Value))
            F.RentLines_DataGridView.Rows(6).Cells(0).Value = "8"
            F.RentLines_Cancel_Button.PerformClick()
            Assert.Equal(Rent, R.Line(7).Rent)
            F.RentLinesToolStripMenuItem.PerformClick()
            F.RentLines_DataGridView.Rows(6).Cells(0).Value = "8"
            ' Column 2 holds the line's Enable flag.
            F.RentLines_DataGridView.Rows(1).Cells(2).Value = False
            F.RentLines_Ok_Button.PerformClick()
            Assert.Equal(8.0, R.Line(7).Rent)
            Assert.False(R.Line(2).Enable)
            R.Line(7).Rent = Rent
            R.Line(2).Enable = True
        End Sub)
    End Sub

    <Fact>
    Public Sub CurvePanelOpensFromTheStandardCurve()
        Run(Sub()
            Dim F = MainForm()
            ' WriteRent is set first, so the ticked box proves the panel loads from Curvetype.Std.
            GP.Curvetype.Std.WriteRent = True
            F.CurveToolStripMenuItem.PerformClick()
            Assert.True(F.Curve_Rent_CheckBox.Checked)
            F.Curve_Linetype_TextBox.Text = "3"
            F.Curve_Rent_CheckBox.Checked = False
            F.Curve_Ok_Button.PerformClick()
            Assert.Equal(3.0, GP.Curvetype.Std.LineWidth)
            Assert.False(GP.Curvetype.Std.WriteRent)
        End Sub)
    End Sub

    <Fact>
    Public Sub ExtralinePanelStoresTheFirstLine()
        Run(Sub()
            Dim F = MainForm()
            For Each Ok In {False, True}
                F.ExtralineToolStripMenuItem1.PerformClick()
                Assert.Equal(CStr(GP.Extraline_1.Width), F.ExtraLine_1_Linewith_TextBox.Text)
                F.ExtraLine_1_Enable_CheckBox.Checked = True
                F.ExtraLine_1_Linewith_TextBox.Text = "3"
                If Ok Then F.ExtraLine_Ok_Button.PerformClick() Else F.ExtraLine_Cancel_Button.PerformClick()
                Assert.Equal(Ok, GP.Extraline_1.Enable And GP.Extraline_1.Width = 3)
            Next
            GP.Extraline_1.Reset()
        End Sub)
    End Sub

    <Fact>
    Public Sub ResetTextPositionsAndPrintCopyToggle()
        Run(Sub()
            ' The print-copy item is clicked twice, so the flag flips and then ends where it
            ' started.
            Dim F = MainForm(), Shown = F.Show_Print_Copy
            F.CurveToolStripMenuItem.PerformClick()
            ' The DX box on the curve panel writes GP.Text_dx(0), which the reset menu item sets
            ' back to 0.
            F.DX_TextBox.Text = "5"
            F.Curve_Ok_Button.PerformClick()
            Assert.Equal(5.0, GP.Text_dx(0))
            F.ResetTextpositionsToolStripMenuItem.PerformClick()
            Assert.Equal(0.0, GP.Text_dx(0))
            F.ShowPrintCopyToolStripMenuItem.PerformClick()
            Assert.Equal(Not Shown, F.Show_Print_Copy)
            F.ShowPrintCopyToolStripMenuItem.PerformClick()
            Assert.Equal(Shown, F.Show_Print_Copy)
        End Sub)
    End Sub
End Class
