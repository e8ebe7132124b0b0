''' <summary>
''' Jobs of the measures table that STform and Indata_Form share.
''' </summary>
Module MeasuresTable
    ''' <summary>
    ''' Each selected row moves up one place. A measure with a fixed place keeps its row and only
    ''' has its FixPlaceNr lowered by one. SelectTemp holds at most 1001 rows.
    ''' </summary>
    Sub Up_Button_Do(ByVal Data_Grid As DataGridView, ByVal DrawData As Action)
        Dim loop1, Temp As Integer
        Dim SelectTemp(1000) As Boolean
        For loop1 = 0 To Data_Grid.RowCount - 1    'Saves temporary the selection
            If loop1 < Data_Grid.RowCount Then
                SelectTemp(loop1) = False
            End If
        Next
        ' Scanning downward means a row just moved up lands on an index already passed, so it is
        ' not visited again in this pass.
        For loop1 = 0 To Data_Grid.RowCount - 1
            If Data_Grid.Rows(loop1).Selected Then
                If GP.FixPlace(loop1 + 1) Then
                    Temp = GP.FixPlaceNr(loop1 + 1)
                    Temp -= 1
                    GP.FixPlaceNr(loop1 + 1) = Temp
                    DrawData()
                Else
                    ' Grid row loop1 is measure loop1 + 1, so this swaps the measure with the one
                    ' above. For example, selected row 3 swaps measures 3 and 4, and the selection
                    ' moves to row 2.
                    GP.SwitchMeasure(loop1, loop1 + 1)
                    DrawData()
                    SelectTemp(loop1) = False   'Saves temporary the selection
                    SelectTemp(loop1 - 1) = True   'Saves temporary the selection
                End If
            End If
        Next
        ' Reapplies the saved selection so the moved rows stay selected at their new positions.
        For loop1 = 0 To Data_Grid.RowCount - 1    'Saves temporary the selection
            If loop1 < Data_Grid.RowCount Then
                Data_Grid.Rows(loop1).Selected = SelectTemp(loop1)
            End If
        Next

    End Sub

    Sub Down_Button_Do(ByVal Data_Grid As DataGridView, ByVal DrawData As Action)
        Dim loop1, Temp As Integer
        Dim SelectTemp(1000) As Boolean
        For loop1 = 0 To Data_Grid.RowCount - 1    'Saves temporary the selection
            SelectTemp(loop1) = False
        Next
        ' The scan stops at RowCount - 3, so the last two grid rows are never moved down. With 6
        ' grid rows, only rows 0 to 3 can move.
        For loop1 = 0 To Data_Grid.RowCount - 3    'Saves temporary the selection
            If Data_Grid.Rows(loop1).Selected Then
                If GP.FixPlace(loop1 + 1) Then
                    Temp = GP.FixPlaceNr(loop1 + 1)
                    Temp += 1
                    GP.FixPlaceNr(loop1 + 1) = Temp
                    DrawData()
                Else
                    ' Swaps measure loop1 + 1 with the one below it. For example, selected row 2
                    ' swaps measures 3 and 4.
                    GP.SwitchMeasure(loop1 + 1, loop1 + 2)
                    DrawData()
                    SelectTemp(loop1) = False
                    SelectTemp(loop1 + 1) = True   'Saves temporary the selection
                End If
            End If
        Next
        For loop1 = 0 To Data_Grid.RowCount - 1    'Saves temporary the selection
            Data_Grid.Rows(loop1).Selected = SelectTemp(loop1)
        Next
    End Sub

    ''' <summary>
    ''' NoMeasures is raised first, so the new measure takes the last number. It is stored through
    ''' the cost setter whatever Energy_As_Input is, and SetNumber runs before DrawData.
    ''' </summary>
    Sub AddRow_Button_Do(ByVal Form As Form, ByVal DrawData As Action)
        GP.NoMeasures += 1
        GP.ResetMeasure(GP.NoMeasures, L.UText(Form, "New measure"), 30)
        GP.MeasureNo(GP.NoMeasures) = GP.NoMeasures
        Set_CostMeasure_No(GP, GP.NoMeasures, L.Text(Form, "New measure"), "9999", "040", "0", "0", "0", "0")
        GP.SetNumber(GP.NoMeasures)
        DrawData()
    End Sub

    ''' <summary>
    ''' Copies every measure row with header text, from column 1 to the last data column. Column 0
    ''' (Enable) and the edit button column are left out.
    ''' </summary>
    Sub Export_DataSheet_Excel_Do(ByVal Form As Form, ByVal Data_Grid As DataGridView)
        Dim y, x As Integer

        Data_Grid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        Data_Grid.ClearSelection()
        For y = 0 To Data_Grid.RowCount - 1
            For x = 1 To Data_Grid.ColumnCount - 2
                Data_Grid.Rows(y).Cells(x).Selected = True
            Next
        Next

        If Data_Grid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Try
                ' Add the selection to the clipboard.
                Clipboard.SetDataObject(Data_Grid.GetClipboardContent())
                Beep()
            Catch ex As System.Runtime.InteropServices.ExternalException
                MsgBox(L.UText(Form, "The Clipboard could not be accessed. Please try again."))
            End Try
        Else
            MsgBox(L.UText(Form, "Noting was selected"))
        End If
        Data_Grid.ClearSelection()
    End Sub
End Module
