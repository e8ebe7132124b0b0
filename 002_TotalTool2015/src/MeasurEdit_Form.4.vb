' Edits one measure row: it shows live percentage labels for each savings field, flags edits made
' by the user, moves between rows, adds, duplicates and deletes measures, and writes the fields
' back into GP. Each text box stores its own name in ActFocus on GotFocus and resets it on
' LostFocus, and its TextChanged handler sets Changedata_CheckBox only while ActFocus names that
' box. CheckChangedData reads that flag before the Above and Below buttons move, and offers to
' save through SaveIndataMenu. A row change goes through STform.ActualRowToEdit, SetActiveRow to
' highlight the grid row, and MeasurEdit_Form_Do to reload the fields.
Imports VALVIREX.General

Partial Public Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the entered value as a percentage of the figure in the matching consumption label, to
    ''' one decimal. For example, 25 in the box against 200 in the label gives 25 / 200 * 100 =
    ''' 12.5, shown as "12.5". Val reads only a leading number with a point as decimal sign, so text
    ''' it can't read counts as 0.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_Cool_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Cool_TextBox.TextChanged
        ' A zero or unreadable consumption figure shows "-" instead of dividing by zero.
        If Val(IndataMenu_PeakCost_Cool_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_Cool_RateLabel.Text = Format(Val(IndataMenu_PeakCost_Cool_TextBox.Text) / Val(IndataMenu_PeakCost_Cool_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_Cool_RateLabel.Text = "-"
        End If
        ' Only typing while this box holds the focus marker marks the row as changed. Text written
        ' while the marker names another control or is unset, such as when the fields are filled
        ' for a row, leaves the flag alone.
        If ActFocus = "IndataMenu_PeakCost_Cool_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Stores which box the user is in, for the test in its TextChanged handler.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_Aux_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_Aux_TextBox"
    End Sub
    ''' <summary>
    ''' Any value other than a box's own name stops that box's TextChanged handler from setting the
    ''' change flag.
    ''' </summary>
    Private Sub IndataMenu_PeakCost_Aux_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakCost_Aux_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.TextChanged
        If Val(IndataMenu_PeakCost_Aux_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_Aux_RateLabel.Text = Format(Val(IndataMenu_PeakCost_Aux_TextBox.Text) / Val(IndataMenu_PeakCost_Aux_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_Aux_RateLabel.Text = "-"
        End If
        ' Same change-flag rule as the other savings boxes.
        If ActFocus = "IndataMenu_PeakCost_Aux_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_NameTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_NameTextBox.GotFocus
        ActFocus = "IndataMenu_NameTextBox"
    End Sub
    Private Sub IndataMenu_NameTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_NameTextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' The name has no consumption figure, so only the change flag is kept here.
    ''' </summary>
    Private Sub IndataMenu_NameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_NameTextBox.TextChanged
        If ActFocus = "IndataMenu_NameTextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Lifetime_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Lifetime_TextBox.GotFocus
        ActFocus = "IndataMenu_Lifetime_TextBox"
    End Sub
    Private Sub IndataMenu_Lifetime_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Lifetime_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Lifetime has no rate label, so only the change flag is kept.
    ''' </summary>
    Private Sub IndataMenu_Lifetime_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Lifetime_TextBox.TextChanged
        If ActFocus = "IndataMenu_Lifetime_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Investment_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Investment_TextBox.GotFocus
        ActFocus = "IndataMenu_Investment_TextBox"
    End Sub
    Private Sub IndataMenu_Investment_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Investment_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    ''' <summary>
    ''' Investment has no rate label, so only the change flag is kept.
    ''' </summary>
    Private Sub IndataMenu_Investment_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Investment_TextBox.TextChanged
        If ActFocus = "IndataMenu_Investment_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on to another row and False when the user cancels. With
    ''' the change flag clear it returns True without asking.
    ''' </summary>
    Function CheckChangedData()
        If Changedata_CheckBox.Checked = True Then
            ' MsgBox returns 6 for Yes, 7 for No and 2 for Cancel. Yes saves the fields into
            ' ActualRowToEdit, No falls through to True and drops the edits, and Cancel stops the
            ' move.
            Dim So As Integer = MsgBox(L.UText(Me, "You have changed some data, are they to save?"), vbYesNoCancel, L.UText(Me, "Save data"))
            If So = 6 Then
                SaveIndataMenu(ActualRowToEdit)
            ElseIf So = 2 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears every selection first, so exactly one grid row stays highlighted.
    ''' </summary>
    Sub SetActiveRow()
        Dim No As Integer
        For No = 0 To STform.Data_Grid.Rows.Count - 1
            STform.Data_Grid.Rows(No).Selected = False
        Next
        ' Grid rows count from 0 and measures from 1, so measure 3 sits in grid row 2.
        STform.Data_Grid.Rows(STform.ActualRowToEdit - 1).Selected = True
    End Sub

    ''' <summary>
    ''' The saving question comes before the index moves, so a Yes saves the row that was on screen
    ''' and not its neighbour.
    ''' </summary>
    Private Sub IndataMenu_AboveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_AboveButton.Click
        If ActualRowToEdit < 1 Then Exit Sub
        If CheckChangedData() = False Then Exit Sub
        ' The row index is changed on STform; SetActiveRow and MeasurEdit_Form_Do then read the
        ' new value.
        STform.ActualRowToEdit -= 1
        SetActiveRow()
        ' Reloads every field from GP for the row now selected.
        MeasurEdit_Form_Do()
    End Sub
    Private Sub IndataMenu_BelowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_BelowButton.Click
        ' Works like the Above button in the other direction: it checks for changes first, then
        ' steps the index up by one and reloads.
        If ActualRowToEdit > GP.NoMeasures Then Exit Sub
        If CheckChangedData() = False Then Exit Sub
        STform.ActualRowToEdit += 1
        SetActiveRow()
        MeasurEdit_Form_Do()
    End Sub

    Private Sub IndataMenu_DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_DeleteButton.Click
        IndataMenu_DeleteButton_Do()
    End Sub
    ''' <summary>
    ''' Asks before removing anything, and names the row number in the question.
    ''' </summary>
    Private Sub IndataMenu_DeleteButton_Do()
        If ActualRowToEdit > GP.NoMeasures Then Exit Sub
        Dim So As Integer = MsgBox(L.Text(Me, "Do you want to delete row no") & " " & ActualRowToEdit, vbYesNo, L.Text(Me, "Ta bort"))
        ' 6 is the Yes answer; any other answer leaves GP untouched.
        If So = 6 Then
            ' After the deletion STform's grid is redrawn, so it no longer lists the removed
            ' measure.
            GP.DeleteMeasure(ActualRowToEdit)
            STform.DrawData()
            Me.Close()
        End If
        ' Deleting shrinks NoMeasures, so a row number past the new end is pulled back to the last
        ' measure. For example, deleting row 5 of 5 leaves row 4.
        If ActualRowToEdit > GP.NoMeasures Then ActualRowToEdit = GP.NoMeasures
        MeasurEdit_Form_Do()
    End Sub
    Private Sub IndataMenu_AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_AddButton.Click
        ' Appends a new slot at the end. Its index becomes its number before the table is redrawn
        ' and sorted.
        GP.NoMeasures += 1
        GP.MeasureNo(GP.NoMeasures) = GP.NoMeasures
        DrawAndEdit(GP.NoMeasures)
    End Sub
    ''' <summary>
    ''' Copies the row being edited into a new last slot and goes on editing the copy. Edits not yet
    ''' saved on the current row are not part of the copy, because CopyMeasure reads from GP.
    ''' </summary>
    Private Sub IndataMenu_DuplicateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_DuplicateButton.Click
        GP.NoMeasures += 1
        GP.CopyMeasure(ActualRowToEdit, GP.NoMeasures)
        ' Set after CopyMeasure, so the copy is numbered with its own index whatever the copy step
        ' wrote there.
        GP.MeasureNo(GP.NoMeasures) = GP.NoMeasures
        DrawAndEdit(GP.NoMeasures)
    End Sub

    ''' <summary>
    ''' Redraws the table and goes on editing measure No. DrawData orders the measures by rent, so
    ''' the measure is looked up again by its Investment object, which moves with it.
    ''' </summary>
    Private Sub DrawAndEdit(ByVal No As Integer)
        Dim Measure As Object = GP.Investment(No)
        STform.DrawData()
        ' Is compares object references, so the loop finds the slot that now holds the same
        ' Investment object after sorting. If no slot matches, STform.ActualRowToEdit keeps its
        ' old value.
        For i = 1 To GP.NoMeasures
            If GP.Investment(i) Is Measure Then STform.ActualRowToEdit = i
        Next
        MeasurEdit_Form_Do()
    End Sub

    Private Sub IndataMenu_Energy_Water_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Water_TextBox.TextChanged
        If Val(IndataMenu_Energy_Water_ConsLabel.Text) <> 0 Then
            IndataMenu_Energy_Water_RateLabel.Text = Format(Val(IndataMenu_Energy_Water_TextBox.Text) / Val(IndataMenu_Energy_Water_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Energy_Water_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Energy_Water_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Energy_Water_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Water_TextBox.GotFocus
        ActFocus = "IndataMenu_Energy_Water_TextBox"
    End Sub
    Private Sub IndataMenu_Energy_Water_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_Water_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_Energy_El_Int_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_Int_TextBox.GotFocus
        ActFocus = "IndataMenu_Energy_El_Int_TextBox"
    End Sub
    Private Sub IndataMenu_Energy_El_Int_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_Int_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_Energy_El_Int_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Energy_El_Int_TextBox.TextChanged
        If Val(IndataMenu_Energy_El_Int_ConsLabel.Text) <> 0 Then
            IndataMenu_Energy_El_int_RateLabel.Text = Format(Val(IndataMenu_Energy_El_Int_TextBox.Text) / Val(IndataMenu_Energy_El_Int_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Energy_El_int_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Energy_El_Int_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakPower_El_Int_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_Int_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakPower_El_Int_TextBox"
    End Sub
    Private Sub IndataMenu_PeakPower_El_Int_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_Int_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakPower_El_Int_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_El_Int_TextBox.TextChanged
        If Val(IndataMenu_PeakPower_El_Int_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakPower_El_Int_RateLabel.Text = Format(Val(IndataMenu_PeakPower_El_Int_TextBox.Text) / Val(IndataMenu_PeakPower_El_Int_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakPower_El_Int_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakPower_El_Int_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakPower_Water_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Water_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakPower_Water_TextBox"
    End Sub
    Private Sub IndataMenu_PeakPower_Water_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Water_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakPower_Water_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakPower_Water_TextBox.TextChanged
        If Val(IndataMenu_PeakPower_Water_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakPower_Water_RateLabel.Text = Format(Val(IndataMenu_PeakPower_Water_TextBox.Text) / Val(IndataMenu_PeakPower_Water_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakPower_Water_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakPower_Water_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Cost_Water_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Water_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_Water_TextBox"
    End Sub
    Private Sub IndataMenu_Cost_Water_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Water_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    Private Sub IndataMenu_Cost_Water_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Water_TextBox.TextChanged
        If Val(IndataMenu_Cost_Water_ConsLabel.Text) <> 0 Then
            IndataMenu_Cost_Water_RateLabel.Text = Format(Val(IndataMenu_Cost_Water_TextBox.Text) / Val(IndataMenu_Cost_Water_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_Water_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Cost_Water_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Cost_El_Int_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_Int_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_El_Int_TextBox"
    End Sub
    Private Sub IndataMenu_Cost_El_Int_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_Int_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    Private Sub IndataMenu_Cost_El_Int_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_El_Int_TextBox.TextChanged
        If Val(IndataMenu_Cost_El_Int_ConsLabel.Text) <> 0 Then
            IndataMenu_Cost_El_Int_RateLabel.Text = Format(Val(IndataMenu_Cost_El_Int_TextBox.Text) / Val(IndataMenu_Cost_El_Int_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_El_Int_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Cost_El_Int_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakCost_El_Int_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_Int_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_El_Int_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_El_Int_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_Int_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakCost_El_Int_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_El_Int_TextBox.TextChanged
        If Val(IndataMenu_PeakCost_El_Int_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_El_Int_RateLabel.Text = Format(Val(IndataMenu_PeakCost_El_Int_TextBox.Text) / Val(IndataMenu_PeakCost_El_Int_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_El_Int_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakCost_El_Int_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakCost_Water_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Water_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_Water_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_Water_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Water_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakCost_Water_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Water_TextBox.TextChanged
        If Val(IndataMenu_PeakCost_Water_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_Water_RateLabel.Text = Format(Val(IndataMenu_PeakCost_Water_TextBox.Text) / Val(IndataMenu_PeakCost_Water_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_Water_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakCost_Water_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_Cost_Aux_TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Aux_TextBox.GotFocus
        ActFocus = "IndataMenu_Cost_Aux_TextBox"
    End Sub
    Private Sub IndataMenu_Cost_Aux_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Aux_TextBox.LostFocus
        ActFocus = "Unset"
    End Sub
    Private Sub IndataMenu_Cost_Aux_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Aux_TextBox.TextChanged
        If Val(IndataMenu_Cost_Aux_ConsLabel.Text) <> 0 Then
            IndataMenu_Cost_Aux_RateLabel.Text = Format(Val(IndataMenu_Cost_Aux_TextBox.Text) / Val(IndataMenu_Cost_Aux_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_Cost_Aux_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_Cost_Aux_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub
    Private Sub IndataMenu_PeakCost_Aux_TextBox_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.GotFocus
        ActFocus = "IndataMenu_PeakCost_Aux_TextBox"
    End Sub
    Private Sub IndataMenu_PeakCost_Aux_TextBox_LostFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.LostFocus
        ActFocus = "unset"
    End Sub
    Private Sub IndataMenu_PeakCost_Aux_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_TextBox.TextChanged
        If Val(IndataMenu_PeakCost_Aux_ConsLabel.Text) <> 0 Then
            IndataMenu_PeakCost_Aux_RateLabel.Text = Format(Val(IndataMenu_PeakCost_Aux_TextBox.Text) / Val(IndataMenu_PeakCost_Aux_ConsLabel.Text) * 100, "0.0")
        Else
            IndataMenu_PeakCost_Aux_RateLabel.Text = "-"
        End If
        If ActFocus = "IndataMenu_PeakCost_Aux_TextBox" Then
            Changedata_CheckBox.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the row, stamps the time, redraws the grid and closes. The data are marked as changed
    ''' even if no field was edited.
    ''' </summary>
    Private Sub IndataMenu_OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_OkButton.Click
        ChangedData = True
        ' Local time as text in the pattern year-month-day hours:minutes:seconds, 24-hour clock.
        GP.TIME_1 = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ' Saving has to come before DrawData so that the redrawn grid shows the new values.
        SaveIndataMenu(ActualRowToEdit)
        GP.SetNumber(GP.NoMeasures)
        STform.DrawData()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes without writing the fields. Rows already added or duplicated, and edits saved through
    ''' CheckChangedData, stay in GP.
    ''' </summary>
    Private Sub IndataMenu_CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_CancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every field of the form into the GP arrays at index Row. It is called with
    ''' ActualRowToEdit by the OK button and by CheckChangedData.
    ''' </summary>
    Sub SaveIndataMenu(ByVal Row As Integer)
        GP.MeasureName(Row) = IndataMenu_NameTextBox.Text
        ' Numeric text goes through ThisDecSign before it is parsed. Investment is filled by its
        ' own SetValueFromText, while LifeTime is read with Val.
        GP.Investment(Row).SetValueFromText(ThisDecSign(IndataMenu_Investment_TextBox.Text))
        GP.LifeTime(Row) = Val(ThisDecSign(IndataMenu_Lifetime_TextBox.Text))
        GP.Enabled(Row) = Enabled_CheckBox.Checked
        GP.FixPlace(Row) = Fixplace_CheckBox.Checked
        ' Val reads empty or non-numeric text as 0, and a fractional entry is rounded, for example
        ' 2.5 to 2.
        Dim ff As Integer = CInt(Val(Fixplace_TextBox.Text))
        ' Clamps the fixed place to 1..NoMeasures. For example, 0 becomes 1, and 9 with 5 measures
        ' becomes 5.
        If ff < 1 Then ff = 1
        If ff > GP.NoMeasures Then ff = GP.NoMeasures
        ' Stored whether or not Fixplace_CheckBox is checked; FixPlace holds the checkbox state
        ' separately.
        GP.FixPlaceNr(Row) = ff

        Dim kLocal As Double = GP.Saving_Cool(Row).Cost_Value
        Dim eLocal As Double = GP.Saving_Cool(Row).Energy_Value

        ' Cost input mode: for each energy carrier the cost and peak-cost values are written, and
        ' the energy and power values are not touched in this branch.
        If IndataMenu_UseCostAsInput_RadioButton.Checked = True Then


            GP.Saving_Heat(Row).Set_CostValueFromText(ThisDecSign(IndataMenu_Cost_Heat_TextBox.Text))
            GP.Saving_El(Row).Set_CostValueFromText(ThisDecSign(IndataMenu_Cost_El_TextBox.Text))
            ' A carrier that is switched off gets "0", so the row keeps no hidden value for it.
            If GP.SplitElEnabled = True Then
                GP.Saving_El_Int(Row).Set_CostValueFromText(ThisDecSign(IndataMenu_Cost_El_Int_TextBox.Text))
            Else
                GP.Saving_El_Int(Row).Set_CostValueFromText("0")
            End If

            If GP.CoolEnabled = True Then
                GP.Saving_Cool(Row).Set_CostValueFromText(ThisDecSign(IndataMenu_Cost_Cool_TextBox.Text))
            Else
                GP.Saving_Cool(Row).Set_CostValueFromText("0")
            End If
            If GP.WaterEnabled = True Then
                GP.Saving_Water(Row).Set_CostValueFromText(ThisDecSign(IndataMenu_Cost_Water_TextBox.Text))
            Else
                GP.Saving_Water(Row).Set_CostValueFromText("0")
            End If
            ' Heat and electricity peak costs are always read. The other carriers need both their
            ' own switch and PowerEnabled.
            GP.Saving_Heat(Row).Set_PowerCostValueFromText(ThisDecSign(IndataMenu_PeakCost_Heat_TextBox.Text))
            GP.Saving_El(Row).Set_PowerCostValueFromText(ThisDecSign(IndataMenu_PeakCost_El_TextBox.Text))
            ' And is used here, not AndAlso, so both flags are evaluated; with plain Boolean flags
            ' the result is the same.
            If GP.SplitElEnabled = True And GP.PowerEnabled Then
                GP.Saving_El_Int(Row).Set_PowerCostValueFromText(ThisDecSign(IndataMenu_PeakCost_El_Int_TextBox.Text))
            Else
                GP.Saving_El_Int(Row).Set_PowerCostValueFromText("0")
            End If
            If GP.CoolEnabled = True And GP.PowerEnabled Then
                GP.Saving_Cool(Row).Set_PowerCostValueFromText(ThisDecSign(IndataMenu_PeakCost_Cool_TextBox.Text))
            Else
                GP.Saving_Cool(Row).Set_PowerCostValueFromText("0")
            End If
            If GP.WaterEnabled = True And GP.PowerEnabled Then
                GP.Saving_Water(Row).Set_PowerCostValueFromText(ThisDecSign(IndataMenu_PeakCost_Water_TextBox.Text))
            Else
                GP.Saving_Water(Row).Set_PowerCostValueFromText("0")
            End If
            ' The input mode follows the last save, and the grid button's caption is switched to
            ' offer the other mode.
            GP.Energy_As_Input = False
            STform.ChangeSortOfMeasures_Button.Text = L.UText(STform, "Change to Energy as input")
        End If



        ' Checked on its own and not as an Else, so if neither radio button is checked, no carrier
        ' values are written and only the header fields and aux values are saved.
        If IndataMenu_UseEnergyAsInput_RadioButton.Checked = True Then
            GP.Saving_Heat(Row).Set_EnergyValueFromText(ThisDecSign(IndataMenu_Energy_Heat_TextBox.Text))
            GP.Saving_El(Row).Set_EnergyValueFromText(ThisDecSign(IndataMenu_Energy_El_TextBox.Text))
            If GP.SplitElEnabled = True Then
                GP.Saving_El_Int(Row).Set_EnergyValueFromText(ThisDecSign(IndataMenu_Energy_El_Int_TextBox.Text))
            Else
                GP.Saving_El_Int(Row).Set_EnergyValueFromText("0")
            End If

            If GP.CoolEnabled = True Then
                GP.Saving_Cool(Row).Set_EnergyValueFromText(ThisDecSign(IndataMenu_Energy_Cool_TextBox.Text))
            Else
                GP.Saving_Cool(Row).Set_EnergyValueFromText("0")
            End If
            If GP.WaterEnabled = True Then
                GP.Saving_Water(Row).Set_EnergyValueFromText(ThisDecSign(IndataMenu_Energy_Water_TextBox.Text))
            Else
                GP.Saving_Water(Row).Set_EnergyValueFromText("0")
            End If
            ' Same rule as the peak-cost branch: heat and electricity power are always read, the
            ' other carriers need their own switch and PowerEnabled.
            GP.Saving_Heat(Row).Set_PowerValueFromText(ThisDecSign(IndataMenu_PeakPower_Heat_TextBox.Text))
            GP.Saving_El(Row).Set_PowerValueFromText(ThisDecSign(IndataMenu_PeakPower_El_TextBox.Text))
            If GP.SplitElEnabled = True And GP.PowerEnabled Then
                GP.Saving_El_Int(Row).Set_PowerValueFromText(ThisDecSign(IndataMenu_PeakPower_El_Int_TextBox.Text))
            Else
                GP.Saving_El_Int(Row).Set_PowerValueFromText("0")
            End If
            If GP.CoolEnabled = True And GP.PowerEnabled Then
                GP.Saving_Cool(Row).Set_PowerValueFromText(ThisDecSign(IndataMenu_PeakPower_Cool_TextBox.Text))
            Else
                GP.Saving_Cool(Row).Set_PowerValueFromText("0")
            End If
            If GP.WaterEnabled = True And GP.PowerEnabled Then
                GP.Saving_Water(Row).Set_PowerValueFromText(ThisDecSign(IndataMenu_PeakPower_Water_TextBox.Text))
            Else
                GP.Saving_Water(Row).Set_PowerValueFromText("0")
            End If
            ' Sets the mode and the grid button caption the opposite way from the cost branch.
            GP.Energy_As_Input = True
            STform.ChangeSortOfMeasures_Button.Text = L.UText(STform, "Change to Costs as input")
        End If
        ' The aux values are written in both modes. They are passed as typed, without ThisDecSign.
        GP.Saving_Aux_Cost(Row).SetValueFromText(IndataMenu_Cost_Aux_TextBox.Text)
        GP.Saving_Aux_PowerCost(Row).SetValueFromText(IndataMenu_PeakCost_Aux_TextBox.Text)

    End Sub

    ''' <summary>
    ''' Shows the fixed-place number box and its label only while the checkbox is ticked.
    ''' SaveIndataMenu still reads the box when they are hidden.
    ''' </summary>
    Private Sub Fixplace_CheckBox_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fixplace_CheckBox.CheckedChanged
        Fixplace_Label.Visible = Fixplace_CheckBox.Checked
        Fixplace_TextBox.Visible = Fixplace_CheckBox.Checked


    End Sub

    ''' <summary>
    ''' Clicking this label has no effect; the handler body is empty.
    ''' </summary>
    Private Sub IndataMenu_HeatLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_HeatLabel.Click

    End Sub
    Private Sub IndataMenu_ElectricityLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_ElectricityLabel.Click

    End Sub
    Private Sub IndataMenu_CoolLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_CoolLabel.Click

    End Sub
    Private Sub IndataMenu_AuxLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_AuxLabel.Click

    End Sub

    ''' <summary>
    ''' The handler draws nothing, so the panel keeps its default painting.
    ''' </summary>
    Private Sub CostPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles CostPanel.Paint

    End Sub

    Private Sub EnergyPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles EnergyPanel.Paint

    End Sub

    Private Sub IndataMenu_PeakCost_Aux_RateLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_RateLabel.Click

    End Sub

    Private Sub IndataMenu_EnergyPrice_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_EnergyPrice_Button.Click

    End Sub

    Private Sub IndataMenu_Electricity_Int_Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Electricity_Int_Label.Click

    End Sub

    Private Sub IndataMenu_WaterLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_WaterLabel.Click

    End Sub

    Private Sub IndataMenu_Cost_Aux_ConsLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Aux_ConsLabel.Click

    End Sub

    Private Sub IndataMenu_Cost_Aux_RateLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_Cost_Aux_RateLabel.Click

    End Sub

    Private Sub IndataMenu_PeakCost_Aux_ConsLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndataMenu_PeakCost_Aux_ConsLabel.Click

    End Sub

    ''' <summary>
    ''' Like the other label click handlers above, this one has an empty body, so the click changes
    ''' nothing.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub PowerLabel_223_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerLabel_223.Click

    End Sub

    Private Sub PowerLabel_221_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerLabel_221.Click

    End Sub

    Private Sub PowerLabel_222_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerLabel_222.Click

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub
End Class
