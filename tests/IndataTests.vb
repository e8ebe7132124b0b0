''' <summary>
''' Indata_Form shown as the program would show it (Indata_Form.Show()), driven through its own
''' buttons and menu items.
''' </summary>
Public Class IndataTests
    Private Shared Sub OnIndata(ByVal Job As Action(Of Indata_Form))
        Run(Sub()
                MainForm()
                ' The form is taken from My.Forms, and Pump lets its load and painting run before
                ' Job.
                Dim F = TotalTool_2015.My.MyProject.Forms.Indata_Form
                F.Show()
                Pump()
                Try
                    Job(F)
                Finally
                    ' Closing in Finally leaves no Indata_Form open for the next test.
                    F.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub AddUpAndDownChangeTheMeasuresAndTheGrid()
        OnIndata(Sub(F)
                     F.AddRow_Button.PerformClick()
                     Assert.Equal(7, GP.NoMeasures)
                     ' The new row becomes measure 7, after the example's 6, with a default name.
                     Assert.Equal("New measure", GP.MeasureName(7))
                     Dim Second = GP.MeasureName(2)
                     F.Data_Grid.ClearSelection()
                     ' Grid rows count from 0 while measures count from 1, so row 1 is measure 2.
                     ' Up swaps it with measure 1, and the selection follows it to row 0.
                     F.Data_Grid.Rows(1).Selected = True
                     F.Up_Button.PerformClick()
                     Assert.Equal(Second, GP.MeasureName(1))
                     Assert.True(F.Data_Grid.Rows(0).Selected)
                     ' Down moves the same measure back to place 2.
                     F.Down_Button.PerformClick()
                     Assert.Equal(Second, GP.MeasureName(2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub GeneralPanelOkStoresCancelLeavesAndDemandRentFollows()
        OnIndata(Sub(F)
                     Dim Rent = GP.SpecialMulti.Calc_Rent
                     F.SavingToolStripMenuItem.PerformClick()
                     Assert.True(F.General_Panel.Visible)
                     Assert.Equal(CStr(Rent), F.General_Rent_TextBox.Text)
                     F.General_Rent_TextBox.Text = "9"
                     ' Cancel must leave the stored rent as it was, despite the edited text.
                     F.General_Cancel.PerformClick()
                     Assert.Equal(Rent, GP.SpecialMulti.Calc_Rent)

                     F.SavingToolStripMenuItem.PerformClick()
                     F.General_DemandRent_CheckBox.Checked = True
                     ' While the check box is ticked, the demand rent text follows the rent text.
                     ' After it is unticked it keeps "8", even when the rent text changes.
                     F.General_Rent_TextBox.Text = "8"
                     Assert.Equal("8", F.General_DemandRent_TextBox.Text)
                     F.General_DemandRent_CheckBox.Checked = False
                     F.General_Rent_TextBox.Text = "7"
                     Assert.Equal("8", F.General_DemandRent_TextBox.Text)
                     F.Price_Heat_TextBox.Text = "1,2"
                     F.General__Ok.PerformClick()
                     Assert.False(F.General_Panel.Visible)
                     Assert.Equal(7.0, GP.SpecialMulti.Calc_Rent)
                     Assert.Equal(8.0, GP.DemandRent)
                     ' A heat price typed as "1,2" is stored as 0.0012, one thousandth of what was
                     ' typed.
                     Assert.Equal(0.0012, GP.Saving_Heat(1).Price, 9)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EnergySortOkChangesTheUnit()
        OnIndata(Sub(F)
                     F.EnergyToolStripMenuItem1.PerformClick()
                     Assert.True(F.Multiplikator_E_Panel.Visible)
                     ' The energy panel opens with option 2 checked. Choosing option 1 and OK sets
                     ' Sort_Energy_Index to 1.
                     Assert.True(F.Multiplikator_E_Value_2.Checked)
                     F.Multiplikator_E_Value_1.Checked = True
                     F.Multiplikator_E_Ok.PerformClick()
                     Assert.Equal(1, GP.SpecialMulti.Sort_Energy_Index)
                     Assert.False(F.Multiplikator_E_Panel.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportPutsTheMeasureRowsOnTheClipboard()
        OnIndata(Sub(F)
                     ' The clipboard is cleared first, so any text found can only come from the
                     ' export.
                     Clipboard.Clear()
                     F.Export_DataSheet_Excel.PerformClick()
                     Dim Text = Clipboard.GetText()
                     Assert.StartsWith(vbTab & "No" & vbTab & "Name", Text)
                     ' Measure 6's row must hold its number, name and values, each separated by
                     ' tabs.
                     Assert.Contains(vbTab & "6" & vbTab & "Test_Text_7" & vbTab & "40" & vbTab & "3500" & vbTab, Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheProjectFile()
        OnIndata(Sub(F)
                     Dim S = MainForm()
                     ' A GUID file name is used, and ActualFile is cleared afterwards so that
                     ' later saves do not go to this file.
                     S.ActualFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString & ".tcp")
                     F.SaveToolStripMenuItem.PerformClick()
                     Assert.Equal(GP.Name, GetInfoFromProjectFile_Tag(S.ActualFile, "<Project>"))
                     File.Delete(S.ActualFile)
                     S.ActualFile = ""
                 End Sub)
    End Sub
End Class
