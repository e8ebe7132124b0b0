Imports System.Reflection

''' <summary>
''' The measures table of STform (Measures data) and its edit form, through their own handlers. Each
''' test works on a project of its own made by File > New; the example project comes back after.
''' </summary>
Public Class TableTests
    ''' <summary>
    ''' Runs Test on a new project of N measures. GP is swapped for a fresh Project_class, and the
    ''' Finally puts everything back even when an assertion fails: it closes open edit forms, clears
    ''' P.Indata_in_menu, restores the example project and redraws.
    ''' </summary>
    Private Shared Sub OnNew(ByVal N As Integer, ByVal Test As Action(Of STform))
        Run(Sub()
                ' Example holds the example project object itself, so restoring it needs no reload
                ' from file.
                Dim F = MainForm(), Example = GP
                GP = New Project_class
                Try
                    Test(Table(N))
                Finally
                    ' ToList is needed because closing a form changes Application.OpenForms while
                    ' it is being enumerated.
                    For Each M In Application.OpenForms.OfType(Of MeasurEdit_Form).ToList()
                        M.Close()
                    Next
                    P.Indata_in_menu = False
                    GP = Example
                    F.DrawData()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Performs File &gt; New, then enters N in the new-measure box and confirms, then opens the
    ''' measures table; it returns the same main window.
    ''' </summary>
    Private Shared Function Table(ByVal N As Integer) As STform
        Dim F = MainForm()
        F.NewToolStripMenuItem.PerformClick()
        F.Nr_OfNewMeasure.Text = CStr(N)
        ' OnClick is raised directly because PerformClick does nothing on a button that cannot be
        ' selected.
        Raise(F.NewMeasure_OkButton)
        F.IndataToolStripMenuItem.PerformClick()
        Return F
    End Function

    Private Shared Sub Measure(ByVal F As STform, ByVal No As Integer, ByVal Investment As String, ByVal HeatCost As String)
        ' Measure No gets the name "M" & No, the given investment, "20" and the heat cost, with
        ' the last three values "0"; SetNumber over all measures and DrawData make the table show
        ' them.
        Set_CostMeasure_No(GP, No, "M" & No, Investment, "20", HeatCost, "0", "0", "0")
        GP.SetNumber(GP.NoMeasures)
        F.DrawData()
    End Sub

    ''' <summary>Raises a control's Click (or the Name) event, also on the buttons the table hides.</summary>
    Private Shared Sub Raise(ByVal C As Object, Optional ByVal Name As String = "OnClick", Optional ByVal E As EventArgs = Nothing)
        ' The protected handler is looked up on the control's runtime type; E falls back to
        ' EventArgs.Empty.
        C.GetType.GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {If(E, EventArgs.Empty)})
    End Sub

    Private Shared Sub ClickCell(ByVal F As STform, ByVal Column As Integer, ByVal Row As Integer)
        ' This goes through the grid's own handler, just as a click on a checkbox or button cell
        ' would.
        Raise(F.Data_Grid, "OnCellContentClick", New DataGridViewCellEventArgs(Column, Row))
    End Sub

    ''' <summary>Answers the next message box with Yes.</summary>
    Private Shared Sub Yes()
        ' A message box blocks this thread until it is answered. Its own loop still runs this
        ' timer, which finds a Yes button among the open forms' buttons. Call Yes just before the
        ' action that shows the box.
        Dim T As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler T.Tick, Sub()
                               For Each B In Application.OpenForms.Cast(Of Form).SelectMany(Function(Box) Box.Controls.OfType(Of Button)).ToList()
                                   ' The "&" of a mnemonic is dropped before comparing. The timer
                                   ' is disposed before the click, so it answers only one box.
                                   If B.Text.Replace("&", "") = "Yes" Then T.Dispose() : B.PerformClick()
                               Next
                           End Sub
    End Sub

    ''' <summary>Selects one row; the redraw this starts rebuilds a column, which under Mono drops the flag.</summary>
    Private Shared Sub SelectRow(ByVal F As STform, ByVal Row As Integer)
        F.Data_Grid.ClearSelection()
        F.Data_Grid.Rows(Row).Selected = True
        ' The band's private field is set as well, so the row still counts as selected when the
        ' handler reads it.
        GetType(DataGridViewBand).GetField("selected", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F.Data_Grid.Rows(Row), True)
    End Sub

    ''' <summary>The text in a row (-1: the Summa row) of the column that shows CI.ColumnList(Index).</summary>
    Private Shared Function Cell(ByVal F As STform, ByVal Row As Integer, ByVal Index As Integer) As String
        ' Row -1 reads row 0 of the separate Summa grid.
        Dim G = If(Row < 0, F.Data_Grid_Summa, F.Data_Grid)
        ' Cells(-1) throws when the column is not shown (see Col).
        Return CStr(G.Rows(Math.Max(Row, 0)).Cells(Col(Index)).Value)
    End Function

    Private Shared Function Col(ByVal Index As Integer) As Integer
        ' Only the first SelectedColumnListPointerNr entries are searched; a column that is not
        ' shown gives -1.
        Return Array.IndexOf(CI.SelectedColumnListPointer, Index, 0, CI.SelectedColumnListPointerNr)
    End Function

    Private Shared Function Edit(ByVal F As STform, ByVal Row As Integer) As MeasurEdit_Form
        ' The flag must be on before the last column is clicked, so that the click opens the edit
        ' form; this thread's default instance is returned.
        P.Indata_in_menu = True
        ClickCell(F, F.Data_Grid.ColumnCount - 1, Row)
        Return TotalTool_2015.My.MyProject.Forms.MeasurEdit_Form
    End Function

    <Fact>
    Public Sub FileNewStartsCleanAndRefusesNonNumbers()
        ' A non-numeric count must be refused and leave the one measure. A new File > New with 3
        ' must bring back the default names, enable every measure, and give a sum of 300.00, or
        ' 100 for each measure, with nothing left to regret.
        OnNew(2, Sub(F)
            GP.DeleteMeasure(2)
            GP.Enabled(1) = False
            F.Nr_OfNewMeasure.Text = "abc"
            Raise(F.NewMeasure_OkButton)
            Assert.Equal(1, GP.NoMeasures)
            Table(3)
            Assert.Equal("Measure 3", Cell(F, 2, 2))
            Assert.Equal("300.00", Cell(F, -1, 3))
            Assert.True(GP.Enabled(1))
            Assert.False(GP.ReDeleteMeasure_Possible)
        End Sub)
    End Sub

    <Fact>
    Public Sub AddRowAppendsANewMeasure()
        OnNew(2, Sub(F)
            ' The sum of 10199.00 is the two default measures' 200.00 plus 9999 from the added
            ' row.
            Raise(F.AddRow_Button)
            Assert.Equal("New measure", Cell(F, 2, 2))
            Assert.Equal("10199.00", Cell(F, -1, 3))
        End Sub)
    End Sub

    <Fact>
    Public Sub MoveUpAndDownSwapTheSelected()
        OnNew(3, Sub(F)
            ' A row is selected before each button, because Up and Down move the selected measure:
            ' Up moves Measure 2 to the top, and Down on the top row brings Measure 1 back.
            SelectRow(F, 1)
            Raise(F.Up_Button)
            Assert.Equal("Measure 2", Cell(F, 0, 2))
            SelectRow(F, 0)
            Raise(F.Down_Button)
            Assert.Equal("Measure 1", Cell(F, 0, 2))
        End Sub)
    End Sub

    <Fact>
    Public Sub TypedValuesFeedTheMeasureNonNumbersAsZero()
        OnNew(2, Sub(F)
            ' A click in column 0 of row 1 disables measure 2. Then "2,5" is typed as the heat
            ' cost and is stored as 2500. Text that is not a number, and empty text, both count as
            ' zero.
            ClickCell(F, 0, 1)
            F.Data_Grid.Rows(1).Cells(Col(6)).Value = "2,5"
            Assert.Equal(2500.0, GP.Saving_Heat(2).Cost.Result, 3)
            Assert.False(GP.Enabled(2))
            F.Data_Grid.Rows(0).Cells(Col(3)).Value = "250"
            Assert.Equal("250.00", Cell(F, -1, 3))
            F.Data_Grid.Rows(0).Cells(Col(3)).Value = "abc"
            Assert.Equal("0.00", Cell(F, -1, 3))
            F.Data_Grid.Rows(0).Cells(Col(3)).Value = ""
            Assert.Equal(0.0, GP.Investment(1).Result)
            F.Data_Grid.Rows(0).Cells(Col(4)).Value = "12,5"
            Assert.Equal(12.5, GP.LifeTime(1))
        End Sub)
    End Sub

    <Fact>
    Public Sub EnableCheckboxTakesTheMeasureOutOfTheSum()
        OnNew(3, Sub(F)
            ClickCell(F, 0, 1)
            ' The first click disables measure 2, which drops the sum from 300.00 to 200.00; a
            ' second click puts it back.
            Assert.Equal(CObj(False), F.Data_Grid.Rows(1).Cells(0).Value)
            Assert.Equal("200.00", Cell(F, -1, 3))
            ClickCell(F, 0, 1)
            Assert.Equal("300.00", Cell(F, -1, 3))
        End Sub)
    End Sub

    <Fact>
    Public Sub RegretBringsTheDeletedMeasureBackOnce()
        OnNew(4, Sub(F)
            ' Deleting row 1 twice removes Measure 2 and then Measure 3, each confirmed with Yes.
            For i = 1 To 2
                SelectRow(F, 1)
                Yes()
                Raise(F.Delete_measure_button)
            Next
            Assert.Equal("Measure 4", Cell(F, 1, 2))
            Assert.True(F.Regret_Button.Visible)
            ' Regret brings back only the last deleted measure and then hides. A second raise
            ' changes nothing and leaves three measures.
            Raise(F.Regret_Button)
            Assert.Equal("Measure 3", Cell(F, 1, 2))
            Assert.False(F.Regret_Button.Visible)
            Raise(F.Regret_Button)
            Assert.Equal(3, GP.NoMeasures)
            Assert.False(GP.ReDeleteMeasure)
        End Sub)
    End Sub

    <Fact>
    Public Sub SelectedColumnsShowAndGoToTheIni()
        OnNew(2, Sub(F)
            Dim Kept As New ColumIndexsClass, Ini = Path.GetTempFileName()
            ' Kept holds a copy of CI, which is put back at the end so later tests see the usual
            ' columns.
            Kept.CopyOF(CI)
            Dim S = TotalTool_2015.My.MyProject.Forms.SelectColumnsForm
            S.Show()
            S.ListBox1.SelectedItem = CI.ColumnList(18).FullText
            Raise(S.Select_Button)
            Raise(S.ok_Button)
            ' The added column 18 must show 3.33 in the sum row. After a write and a read of the
            ' ini file, P.Columns must end with 18.
            Assert.Equal("3.33", Cell(F, -1, 18))
            WriteInifile(Ini)
            P.Columns = ""
            Readinifile(Ini)
            Assert.EndsWith(",18", P.Columns)
            CI.CopyOF(Kept)
        End Sub)
    End Sub

    <Fact>
    Public Sub ExportCopiesEveryMeasureRow()
        OnNew(3, Sub(F)
            Raise(F.Export_DataSheet_Excel)
            ' Measure 3 is the last row, so finding it shows that the export reached the end of
            ' the table.
            Assert.Contains("Measure 3", Clipboard.GetText())
        End Sub)
    End Sub

    <Fact>
    Public Sub InputModeTurnsTheEditButtonToTheEditForm()
        OnNew(2, Sub(F)
            ' The button turns input mode on, and the menu item toggles it. With it on, a click in
            ' the last column opens the edit form on that row's measure.
            Raise(F.InputMode_Button)
            Assert.True(P.Indata_in_menu)
            F.UseAdvancedMenuForInputToolStripMenuItem.PerformClick()
            Assert.False(P.Indata_in_menu)
            F.UseAdvancedMenuForInputToolStripMenuItem.PerformClick()
            Assert.True(P.Indata_in_menu)
            ClickCell(F, F.Data_Grid.ColumnCount - 1, 1)
            Assert.Equal("Measure 2", TotalTool_2015.My.MyProject.Forms.MeasurEdit_Form.IndataMenu_NameTextBox.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub EnergyAsInputReadsTypedEnergy()
        OnNew(2, Sub(F)
            Raise(F.ChangeSortOfMeasures_Button)
            F.EnergyAsInputToolStripMenuItem.PerformClick()
            F.EnergyAsInputToolStripMenuItem.PerformClick()
            ' After the two menu clicks energy input must be on: energy 10 gives 6.00 in the next
            ' column, and one more click turns it off.
            Assert.True(GP.Energy_As_Input)
            F.Data_Grid.Rows(0).Cells(Col(5)).Value = "10"
            Assert.Equal("6.00", Cell(F, 0, 6))
            F.EnergyAsInputToolStripMenuItem.PerformClick()
            Assert.False(GP.Energy_As_Input)
        End Sub)
    End Sub

    <Fact>
    Public Sub SortMultipliersChangeUnitsAndValues()
        OnNew(2, Sub(F)
            ' Choice 1 for energy shows kWh with 1666.67. Cost choice 0 turns the sum of 200.00
            ' into 200000.00, a factor of 1000. The edit form's heading follows the energy unit.
            F.Select_Multiplikator_E(1)
            F.Multiplikator_E_Value_1.Checked = True
            Raise(F.Multiplikator_E_Ok)
            Assert.Contains("kWh", F.Data_Grid.Columns(Col(5)).HeaderText)
            Assert.Equal("1666.67", Cell(F, 0, 5))
            F.Select_Multiplikator(1)
            F.Multiplikator_Value_0.Checked = True
            Raise(F.Multiplikator_Ok)
            Assert.Equal("200000.00", Cell(F, -1, 3))
            Assert.Contains("[ kWh/", Edit(F, 0).Energy_Annual_Head.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub SummaLeavesOutDisabledAndDeletedMeasures()
        OnNew(3, Sub(F)
            Measure(F, 1, "100", "40")
            Measure(F, 2, "300", "20")
            GP.HeatPriceIncrease = 0.02
            GP.ElPriceIncrease = 0.04
            ' Measure 3 is set without SetNumber or a redraw. The click in column 0 then disables
            ' it, so the sum is 100 + 300 = 400.00.
            Set_CostMeasure_No(GP, 3, "M3", "100", "20", "0", "60", "0", "0")
            ClickCell(F, 0, 2)
            Assert.Equal("400.00", Cell(F, -1, 3))
            Assert.Equal(Cell(F, 1, 37), Cell(F, -1, 37))
            GP.Enabled(3) = True
            ' Row 2 is selected for the delete, so this checks Result(1000) against measure 2
            ' after measure 3 is gone.
            SelectRow(F, 2)
            Yes()
            Raise(F.Delete_measure_button)
            Assert.Equal(GP.Result(2).Rent_Increase.Result, GP.Result(1000).Rent_Increase.Result, 6)
            ' A second raise with no Yes queued must leave two measures.
            Raise(F.Delete_measure_button)
            Assert.Equal(2, GP.NoMeasures)
        End Sub)
    End Sub

    <Fact>
    Public Sub SortingOrdersNumbersThenRedraws()
        OnNew(3, Sub(F)
            Measure(F, 1, "100", "10")
            Measure(F, 2, "50", "1")
            Measure(F, 3, "900", "200")
            F.Data_Grid.Sort(F.Data_Grid.Columns(Col(3)), ComponentModel.ListSortDirection.Ascending)
            ' The order is numeric: as text "100" would sort before "50".
            Assert.Equal({"50", "100", "900"}, {Cell(F, 0, 3), Cell(F, 1, 3), Cell(F, 2, 3)})
            ' Pump lets queued events run; the names are read after the redraw.
            Pump(500)
            Assert.Equal({"M3", "M1", "M2"}, {Cell(F, 0, 2), Cell(F, 1, 2), Cell(F, 2, 2)})
        End Sub)
    End Sub

    <Fact>
    Public Sub EditFormOkSavesAndBelowAsksFirst()
        OnNew(3, Sub(F)
            Dim M = Edit(F, 2)
            ' The investment of measure 3 becomes 50, so the sum is 100 + 100 + 50 = 250.00. The
            ' empty Fixplace box must not stop the save.
            M.IndataMenu_Investment_TextBox.Text = "50"
            M.Fixplace_TextBox.Text = ""
            Raise(M.IndataMenu_OkButton)
            Assert.Equal("250.00", Cell(F, -1, 3))
            M = Edit(F, 1)
            M.IndataMenu_NameTextBox.Text = "Renamed"
            ' With Changedata checked, Below asks first, which Yes answers; it saves the new name
            ' to measure 2 and moves on to measure 3. With the box unchecked, Above goes back and
            ' shows the saved name.
            M.Changedata_CheckBox.Checked = True
            Yes()
            Raise(M.IndataMenu_BelowButton)
            Assert.Equal("Renamed", GP.MeasureName(2))
            Assert.Equal("Measure 3", M.IndataMenu_NameTextBox.Text)
            M.Changedata_CheckBox.Checked = False
            Raise(M.IndataMenu_AboveButton)
            Assert.Equal("Renamed", M.IndataMenu_NameTextBox.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub EditFormDuplicateAndAddFollowTheNewMeasure()
        OnNew(3, Sub(F)
            Measure(F, 2, "100", "50")
            Dim M = Edit(F, 0)
            ' Duplicate must leave M2 in row 1 and point the form at row 2. Add must make five
            ' rows and move the form away from row 2.
            Raise(M.IndataMenu_DuplicateButton)
            Assert.Equal("M2", Cell(F, 1, 2))
            Assert.Equal(2, M.ActualRowToEdit)
            Raise(M.IndataMenu_AddButton)
            Assert.Equal(5, F.Data_Grid.RowCount)
            Assert.NotEqual(2, M.ActualRowToEdit)
        End Sub)
    End Sub

    <Fact>
    Public Sub EditFormDeletesTheLastMeasure()
        OnNew(1, Sub(F)
            Dim M = Edit(F, 0)
            ' Deleting the only measure from the edit form must leave an empty table.
            Yes()
            Raise(M.IndataMenu_DeleteButton)
            Assert.Equal(0, F.Data_Grid.RowCount)
        End Sub)
    End Sub

    <Fact>
    Public Sub EditFormPeakCostAuxFollowsItsOwnBox()
        OnNew(2, Sub(F)
            Dim M = Edit(F, 0)
            M.IndataMenu_PeakCost_Aux_ConsLabel.Text = "200"
            M.IndataMenu_PeakCost_Aux_TextBox.Text = "50"
            ' Changing the consumption label and the cooling box after the aux box is filled must
            ' still leave the rate at 25.0.
            M.IndataMenu_PeakCost_Aux_ConsLabel.Text = "100"
            M.IndataMenu_PeakCost_Cool_TextBox.Text = "7"
            Assert.Equal("25.0", M.IndataMenu_PeakCost_Aux_RateLabel.Text)
        End Sub)
    End Sub
End Class
