' Partial part of the STform window that sets up the measure grid and its neighbouring panels,
' feeds edited cells back into GP, and runs the currency and multiplier dialogs.
' SetReadOnlyColumns_ paints read-only columns AntiqueWhite, and ChangeColor later relies on that
' color to pick which cells of a failing row turn red. An edit flows from
' Data_Grid_CellValueChanged through FeedOneNow and FeedCell into GP, after which GP.SetNumber and
' DrawData recompute and redraw. The multiplier panel keeps its mode in Multiplikator_Mode, so
' Select_Multiplikator must run before Multiplikator_Ok_Click stores the chosen index into
' GP.SpecialMulti.
Partial Public Class STform
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets editability, back color and initial sort glyph for grid columns 0 to 17, then records
    ''' those glyphs in ListDirection. Editability of the pairs 5 to 10 follows GP.Energy_As_Input,
    ''' and P.Indata_in_menu locks every input column.
    ''' </summary>
    Public Sub SetReadOnlyColumns_()
        For I As Integer = 0 To 17
            ListDirection(I) = SortOrder.Ascending
        Next I

        ' ReadOnlyColor must stay AntiqueWhite, because ChangeColor compares column colors against
        ' that literal color; a read-only column painted any other color is never reddened.
        Dim ReadOnlyColor As System.Drawing.Color = System.Drawing.Color.AntiqueWhite
        Dim ReadWriteColor As System.Drawing.Color = System.Drawing.Color.White

        '    ###########################################################
        '    'grid general
        '    ###########################################################

        Data_Grid.Columns(5).ReadOnly = ((Not GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(5).HeaderCell.SortGlyphDirection = SortOrder.Descending
        ' Columns 5, 7 and 9 are editable only when energy is the input, columns 6, 8 and 10 only
        ' when it is not, and none of them while P.Indata_in_menu is True. Example:
        ' Energy_As_Input True and Indata_in_menu False gives column 5 Not True Or False = False
        ' (editable) and column 6 True Or False = True (read-only).
        Data_Grid.Columns(6).ReadOnly = ((GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(6).HeaderCell.SortGlyphDirection = SortOrder.Descending

        Data_Grid.Columns(7).ReadOnly = ((Not GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(7).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(8).ReadOnly = ((GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(8).HeaderCell.SortGlyphDirection = SortOrder.Descending

        Data_Grid.Columns(9).ReadOnly = ((Not GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(9).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(10).ReadOnly = ((GP.Energy_As_Input) Or P.Indata_in_menu)
        Data_Grid.Columns(10).HeaderCell.SortGlyphDirection = SortOrder.Descending

        '    ###########################################################
        '    'grid investment
        '    ###########################################################
        '   readwrite
        Data_Grid.Columns(0).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        ' Column 0 is Beige and excluded from sorting; since Beige is not AntiqueWhite,
        ' ChangeColor never turns its cells red.
        Data_Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

        'grid not in options
        '    ###########################################################

        If P.Indata_in_menu Then
            ' Columns 1 to 4 and 11 are switched together: AntiqueWhite and read-only while
            ' P.Indata_in_menu is True, white and editable otherwise.
            Data_Grid.Columns(1).DefaultCellStyle.BackColor = ReadOnlyColor
            Data_Grid.Columns(2).DefaultCellStyle.BackColor = ReadOnlyColor
            Data_Grid.Columns(3).DefaultCellStyle.BackColor = ReadOnlyColor
            Data_Grid.Columns(11).DefaultCellStyle.BackColor = ReadOnlyColor
            Data_Grid.Columns(4).DefaultCellStyle.BackColor = ReadOnlyColor
        Else
            Data_Grid.Columns(1).DefaultCellStyle.BackColor = ReadWriteColor
            Data_Grid.Columns(2).DefaultCellStyle.BackColor = ReadWriteColor
            Data_Grid.Columns(3).DefaultCellStyle.BackColor = ReadWriteColor
            Data_Grid.Columns(11).DefaultCellStyle.BackColor = ReadWriteColor
            Data_Grid.Columns(4).DefaultCellStyle.BackColor = ReadWriteColor
        End If

        Data_Grid.Columns(1).ReadOnly = P.Indata_in_menu
        Data_Grid.Columns(2).ReadOnly = P.Indata_in_menu
        Data_Grid.Columns(3).ReadOnly = P.Indata_in_menu
        Data_Grid.Columns(11).ReadOnly = P.Indata_in_menu
        Data_Grid.Columns(4).ReadOnly = P.Indata_in_menu

        Data_Grid.Columns(11).HeaderCell.SortGlyphDirection = SortOrder.Descending

        '   readonly with costs
        Data_Grid.Columns(12).DefaultCellStyle.BackColor = ReadOnlyColor
        ' Columns 12 to 14 are always read-only and AntiqueWhite, so a failing row is always
        ' reddened in them whatever the input mode.
        Data_Grid.Columns(12).ReadOnly = True
        Data_Grid.Columns(12).HeaderCell.SortGlyphDirection = SortOrder.Descending

        Data_Grid.Columns(13).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(13).ReadOnly = True
        Data_Grid.Columns(13).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(14).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(14).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(14).ReadOnly = True
        '   readonly Factor
        Data_Grid.Columns(15).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(15).SortMode = DataGridViewColumnSortMode.NotSortable
        Data_Grid.Columns(15).ReadOnly = True

        Data_Grid.Columns(16).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(16).HeaderCell.SortGlyphDirection = SortOrder.Ascending
        Data_Grid.Columns(16).ReadOnly = True

        ' Column 17 is black and read-only; not being AntiqueWhite, ChangeColor leaves it alone.
        Data_Grid.Columns(17).DefaultCellStyle.BackColor = System.Drawing.Color.Black
        Data_Grid.Columns(17).SortMode = DataGridViewColumnSortMode.NotSortable
        Data_Grid.Columns(17).ReadOnly = True

        Data_Grid_Summa.Rows(0).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid_Break.Rows(0).DefaultCellStyle.BackColor = ReadOnlyColor

        ' ListDirection takes each column's glyph as set above, for example Descending for 5 to 14
        ' and Ascending for 16; columns whose glyph is not set here keep the glyph they already
        ' had.
        For I As Integer = 0 To 17
            ListDirection(I) = Data_Grid.Columns(I).HeaderCell.SortGlyphDirection
        Next I

        ' All of 5 to 10 are first painted read-only, then only the editable set is switched to
        ' white, so the colors match the ReadOnly flags set at the top. With P.Indata_in_menu True
        ' all six stay AntiqueWhite.
        Data_Grid.Columns(5).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(7).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(9).DefaultCellStyle.BackColor = ReadOnlyColor

        Data_Grid.Columns(6).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(8).DefaultCellStyle.BackColor = ReadOnlyColor
        Data_Grid.Columns(10).DefaultCellStyle.BackColor = ReadOnlyColor

        If GP.Energy_As_Input Then
            'energy columns are writable
            If Not P.Indata_in_menu Then
                Data_Grid.Columns(5).DefaultCellStyle.BackColor = ReadWriteColor
                Data_Grid.Columns(7).DefaultCellStyle.BackColor = ReadWriteColor
                Data_Grid.Columns(9).DefaultCellStyle.BackColor = ReadWriteColor
            End If
        Else
            'cost columns are writable
            If Not P.Indata_in_menu Then
                Data_Grid.Columns(6).DefaultCellStyle.BackColor = ReadWriteColor
                Data_Grid.Columns(8).DefaultCellStyle.BackColor = ReadWriteColor
                Data_Grid.Columns(10).DefaultCellStyle.BackColor = ReadWriteColor
            End If
        End If

    End Sub

    Public Sub CheckDemandRent()
        For I As Integer = 1 To GP.NoMeasures
            ' A disabled measure is marked the same way as one that misses the demanded rent.
            Dim Enabled As Boolean = CBool(GP.Enabled(I))
            ChangeColor(I - 1, (GP.Result(I).Rent_Acc.Result < GP.DemandRent) Or (Not Enabled))
        Next I
        ' The row just past the last measure, index GP.NoMeasures, is always marked.
        ChangeColor(GP.NoMeasures, True)
    End Sub

    ''' <summary>
    ''' Change True paints red only the cells of AntiqueWhite columns and leaves the rest of the row
    ''' as it is; Change False resets every cell in the row to its column's default color. Row must
    ''' be a valid index in Data_Grid.
    ''' </summary>
    Public Sub ChangeColor(ByVal Row As Integer, ByVal Change As Boolean)
        For II As Integer = 0 To Data_Grid.ColumnCount - 1
            If Change Then
                If Data_Grid.Columns(II).DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite Then
                    Data_Grid.Rows(Row).Cells(II).Style.BackColor = System.Drawing.Color.Red
                End If
            Else
                Data_Grid.Rows(Row).Cells(II).Style.BackColor = Data_Grid.Columns(II).DefaultCellStyle.BackColor
            End If
        Next II
    End Sub

    ''' <summary>
    ''' Keeps PrintGraph_Panel near the top-right corner. Example: client width 1000, panel width
    ''' 200 and menu height 24 give Left 760, leaving 40 pixels to the right edge, and Top 28.8,
    ''' stored as 29 on conversion to Integer.
    ''' </summary>
    Private Sub Indata_Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PrintGraph_Panel.Top = MenuStrip1.Height * 1.2
        PrintGraph_Panel.Left = ClientSize.Width - PrintGraph_Panel.Width * 1.2
    End Sub

    ''' <summary>
    ''' Stacks the controls top to bottom at X = 10: QButton_Panel at Y = 25, then Data_Grid,
    ''' Data_Grid_Break and Data_Grid_Summa (each fixed at 100 high), then FirstPanel for the rest.
    ''' It then places the two preview charts inside FirstPanel.
    ''' </summary>
    Public Sub TabellWidth()

        Dim SizeDim As New SizeF

        Dim SizePBX As Integer
        Dim SizePBy As Integer
        Dim NewLocation As New Point

        Data_Grid_Break.Height = 100
        Data_Grid_Summa.Height = 100

        NewLocation.X = 10
        NewLocation.Y = 25

        QButton_Panel.Location = NewLocation
        QButton_Panel.Width = MaxOf(Me.ClientRectangle.Width - 20, VariantType.Empty)

        ' StartBreak sums the heights of the stacked controls and decides how much height is left
        ' for FirstPanel.
        Dim StartBreak As Integer = QButton_Panel.Height

        NewLocation.X = NewLocation.X
        NewLocation.Y = NewLocation.Y + QButton_Panel.Height
        Data_Grid.Location = NewLocation

        If Data_Grid.RowCount > 1 Then
            ' The grid is first sized to show every row, then shrunk when that plus 55 and the two
            ' 100-high grids would not fit. Example: client height 700, header 30 and 25 rows of
            ' 22 give 580; 55 + 580 + 200 = 835 > 700, so the value passed is 700 - 55 - 200 =
            ' 445. With one row or none the height is not touched.
            Data_Grid.Height = MaxOf(Data_Grid.ColumnHeadersHeight + (Data_Grid.RowCount * Data_Grid.Rows(0).Height), VariantType.Empty)
            If 55 + Data_Grid.Height + Data_Grid_Break.Height + Data_Grid_Summa.Height > Me.ClientRectangle.Height Then
                Data_Grid.Height = MaxOf(Me.ClientRectangle.Height - 55 - Data_Grid_Break.Height - Data_Grid_Summa.Height, VariantType.Empty)
            End If
        End If

        StartBreak = StartBreak + Data_Grid.Height

        NewLocation.X = NewLocation.X
        NewLocation.Y = NewLocation.Y + Data_Grid.Height
        Data_Grid_Break.Location = NewLocation

        StartBreak = StartBreak + Data_Grid_Break.Height

        NewLocation.X = NewLocation.X
        NewLocation.Y = NewLocation.Y + Data_Grid_Break.Height
        Data_Grid_Summa.Location = NewLocation

        StartBreak = StartBreak + Data_Grid_Summa.Height

        NewLocation.X = NewLocation.X
        NewLocation.Y = 25 + QButton_Panel.Height + Data_Grid.Height + Data_Grid_Break.Height + Data_Grid_Summa.Height
        FirstPanel.Location = NewLocation
        ' Continuing the example with a button panel 40 high: StartBreak = 40 + 445 + 100 + 100 =
        ' 685, so FirstPanel gets 700 - 685 = 15 and the charts below stay hidden.
        FirstPanel.Height = MaxOf(Me.ClientRectangle.Height - StartBreak, VariantType.Empty)

        Data_Grid.Width = MaxOf(Me.ClientRectangle.Width - 20, VariantType.Empty)
        Data_Grid_Summa.Width = Data_Grid.Width
        Data_Grid_Break.Width = Data_Grid.Width
        FirstPanel.Width = Data_Grid.Width

        ' Chart margins: one fortieth of the client width and one tenth of the client height,
        ' divided as Double and rounded when stored.
        SizePBX = Me.ClientRectangle.Width / 40
        SizePBy = Me.ClientRectangle.Height / 10


        ' Charts are shown only when the grid has more than one row and FirstPanel is taller than
        ' 100; otherwise both are hidden.
        If (Data_Grid.RowCount > 1) And (FirstPanel.Height > 100) Then


            NewLocation.X = SizePBX
            NewLocation.Y = SizePBy
            PrePB_1.Location = NewLocation

            ' Two charts side by side with one margin to the left, between and to the right.
            ' Example: FirstPanel 980 wide and client width 1000 give margin 25, so each chart is
            ' (980 - 75) / 2 = 452.5, stored as 452 by VB's round-half-to-even, and PrePB_2 starts
            ' at X = 452 + 50 = 502.
            PrePB_1.Width = (FirstPanel.Width - SizePBX * 3) / 2
            PrePB_1.Height = FirstPanel.Height - SizePBy * 2

            PrePB_1.Visible = True

            NewLocation.X = PrePB_1.Width + SizePBX * 2
            NewLocation.Y = SizePBy
            PrePB_2.Location = NewLocation

            PrePB_2.Width = PrePB_1.Width
            PrePB_2.Height = PrePB_1.Height

            ' FirstPanel.Height minus two vertical margins can be zero or negative even past the
            ' 100 check, so each chart is drawn only with a positive height.
            If PrePB_1.Height > 0 Then DrawDiag_24N(PrePB_1, 2, System.Drawing.Color.AntiqueWhite)
            If PrePB_2.Height > 0 Then DrawDiag_BeforeAfter(PrePB_2, 2, System.Drawing.Color.AntiqueWhite)


            PrePB_2.Visible = True
        Else
            PrePB_1.Visible = False
            PrePB_2.Visible = False

        End If

        SetTableWidth(Data_Grid_Summa)
        SetTableWidth(Data_Grid_Break)
    End Sub

    Public Sub SetTableWidth(ByVal Grid As DataGridView)

    End Sub


    ''' <summary>
    ''' A value typed or pasted into a measure row is fed into GP and the results are worked out
    ''' again; values written while the table is drawn come from GP and are left alone.
    ''' </summary>
    Private Sub Data_Grid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Data_Grid.CellValueChanged
        ' Exits while TableDrawingStatus is set, for the header row, for rows at or past
        ' GP.NoMeasures, and for columns beyond the selected set in CI; only rows 0 to NoMeasures
        ' - 1 map to measures.
        If TableDrawingStatus Or e.RowIndex < 0 Or e.RowIndex >= GP.NoMeasures Or e.ColumnIndex >= CI.SelectedColumnListPointerNr Then Exit Sub
        FeedOneNow(e.RowIndex)
        ' The whole result set is recomputed after each single edit, then redrawn.
        GP.SetNumber(GP.NoMeasures)
        DrawData()
    End Sub

    ''' <summary>
    ''' Goes through every grid row but the last and, when column 1 shows CI column list entry 1,
    ''' calls GP.SwitchMeasure for any row whose cell differs from MeasureNo of measure I + 1, then
    ''' recomputes and redraws.
    ''' </summary>
    Public Sub FeedAllData()

        For I As Integer = 0 To Data_Grid.RowCount - 2
            If Data_Grid.Columns(1).HeaderText = CI.GetFullText(1) Then
                If Data_Grid.Rows(I).Cells(1).Value <> GP.MeasureNo(I + 1) Then GP.SwitchMeasure(Data_Grid.Rows(I).Cells(1).Value, GP.MeasureNo(I + 1))
            End If
        Next I

        GP.SetNumber(GP.NoMeasures)
        DrawData()

    End Sub


    ''' <summary>
    ''' Copies grid row No into measure No + 1. Only the energy columns or only the cost columns are
    ''' read, matching the set that GP.Energy_As_Input makes editable. Each value is read from the
    ''' column that shows it (FeedCell), as the columns are the ones chosen in SelectColumnsForm.
    ''' </summary>
    Public Sub FeedOneNow(ByVal No As Integer)

        ' FeedCell indices are positions in CI.ColumnList, not grid columns: 1 measure number, 0
        ' enabled, 2 name, 4 lifetime, 3 investment. Val keeps only the leading number, so "12abc"
        ' stores 12.
        GP.MeasureNo(No + 1) = CInt(Val(ChkDecSign(FeedCell(No, 1))))
        GP.Enabled(No + 1) = BoolCH(FeedCell(No, 0))
        GP.MeasureName(No + 1) = FeedCell(No, 2)
        GP.LifeTime(No + 1) = CDbl(EuroVal(ChkDecSign(FeedCell(No, 4))))
        GP.Investment(No + 1).SetValueFromText(ChkDecSign(FeedCell(No, 3)))

        If GP.Energy_As_Input Then
            GP.Saving_Heat(No + 1).Set_EnergyValueFromText(ChkDecSign(FeedCell(No, 5)))
            GP.Saving_El(No + 1).Set_EnergyValueFromText(ChkDecSign(FeedCell(No, 9)))
            GP.Saving_Cool(No + 1).Set_EnergyValueFromText(ChkDecSign(FeedCell(No, 13)))
        Else
            GP.Saving_Heat(No + 1).Set_CostValueFromText(ChkDecSign(FeedCell(No, 6)))
            GP.Saving_El(No + 1).Set_CostValueFromText(ChkDecSign(FeedCell(No, 10)))
            GP.Saving_Cool(No + 1).Set_CostValueFromText(ChkDecSign(FeedCell(No, 14)))
        End If

        ' Column list entry 17 is read in either input mode.
        GP.Saving_Aux_Cost(No + 1).SetValueFromText(ChkDecSign(FeedCell(No, 17)))

    End Sub

    ''' <summary>
    ''' The text in grid row No of the column that shows CI.ColumnList(Index). A column that is not
    ''' shown gives the measure's own text, so that value is stored back as it is.
    ''' </summary>
    Private Function FeedCell(ByVal No As Integer, ByVal Index As Integer) As String
        ' Returns the first selected grid column k whose pointer equals Index. Example: pointers
        ' {0, 1, 2, 5} and Index 5 read cell 3 of the row; Index 3 matches none and falls back to
        ' GetColumnvalue for measure No + 1.
        For k = 0 To CI.SelectedColumnListPointerNr - 1
            If CI.SelectedColumnListPointer(k) = Index Then Return CStr(Data_Grid.Rows(No).Cells(k).Value)
        Next
        Return GetColumnvalue(CI.ColumnList(Index), No + 1)
    End Function

    ''' <summary>
    ''' Turns both "." and "," into DecimalSeparator, so either is taken as the decimal mark.
    ''' Example: with DecimalSeparator ",", both "12.5" and "12,5" give "12,5"; a grouping mark is
    ''' changed too, so "1.234,5" becomes "1,234,5".
    ''' </summary>
    Public Function ChkDecSign(ByVal Intext As String)
        Dim Outtext As String
        Dim OutOutText As String

        Outtext = Replace(Intext, ".", DecimalSeparator)
        OutOutText = Replace(Outtext, ",", DecimalSeparator)

        Return OutOutText
    End Function


    ''' <summary>
    ''' Configures a button column that shows "..." in every cell through
    ''' UseColumnTextForButtonValue, sizes to displayed cells, is shown first by DisplayIndex 0 and
    ''' is excluded from sorting.
    ''' </summary>
    Private Sub AddButtonColumn()
        Dim button As New DataGridViewButtonColumn()
        With button
            .HeaderText = ""
            .Text = "..."
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = System.Windows.Forms.FlatStyle.Standard
            .CellTemplate.Style.BackColor = System.Drawing.Color.Honeydew
            .DisplayIndex = 0
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

    End Sub

    ''' <summary>
    ''' Fills Currency_Panel from GP and shows it.
    ''' </summary>
    Private Sub CurrencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Currency_TextBox.Text = GP.Currency

        Spicial_CheckBox1.Checked = GP.SpecialMulti.Enabled_1
        Spicial_TextBox1.Text = GP.SpecialMulti.Name_1
        Spicial_TextBox2.Text = CStr(GP.SpecialMulti.Value_1)
        Spicial_CheckBox2.Checked = GP.SpecialMulti.Enabled_2
        Spicial_TextBox11.Text = GP.SpecialMulti.Name_2
        Spicial_TextBox12.Text = CStr(GP.SpecialMulti.Value_2)

        ' These enables fix an order based on GP at opening: the second multiplier can be ticked
        ' only when the first is enabled, and the first cannot be changed while the second is
        ' enabled.
        Spicial_CheckBox1.Enabled = Not GP.SpecialMulti.Enabled_2
        Spicial_CheckBox2.Enabled = GP.SpecialMulti.Enabled_1

        Currency_Panel.Visible = True
    End Sub


    ''' <summary>
    ''' Copies the panel into GP, parsing both multiplier values with EuroVal.
    ''' </summary>
    Private Sub Currency_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_ok.Click

        GP.Currency = Currency_TextBox.Text
        GP.SpecialMulti.Enabled_1 = Spicial_CheckBox1.Checked
        GP.SpecialMulti.Name_1 = Spicial_TextBox1.Text
        GP.SpecialMulti.Value_1 = EuroVal(Spicial_TextBox2.Text)
        GP.SpecialMulti.Enabled_2 = Spicial_CheckBox2.Checked
        GP.SpecialMulti.Name_2 = Spicial_TextBox11.Text
        GP.SpecialMulti.Value_2 = EuroVal(Spicial_TextBox12.Text)

        ' Names of enabled multipliers are checked after trimming: blank becomes "*", and exactly
        ' "k" or "M" becomes "*k" or "*M", so option 5 (Name_1 + currency) cannot read like the
        ' built-in "k" + currency option. Example: " k " becomes "*k", "kk" stays as typed.
        If GP.SpecialMulti.Enabled_1 And (Trim(GP.SpecialMulti.Name_1) = "") Then
            GP.SpecialMulti.Name_1 = "*"
        End If
        If GP.SpecialMulti.Enabled_1 And (Trim(GP.SpecialMulti.Name_1) = "k") Then
            GP.SpecialMulti.Name_1 = "*k"
        End If
        If GP.SpecialMulti.Enabled_1 And (Trim(GP.SpecialMulti.Name_1) = "M") Then
            GP.SpecialMulti.Name_1 = "*M"
        End If
        If GP.SpecialMulti.Enabled_2 And (Trim(GP.SpecialMulti.Name_2) = "") Then
            GP.SpecialMulti.Name_2 = "*"
        End If
        If GP.SpecialMulti.Enabled_2 And (Trim(GP.SpecialMulti.Name_2) = "k") Then
            GP.SpecialMulti.Name_2 = "*k"
        End If
        If GP.SpecialMulti.Enabled_2 And (Trim(GP.SpecialMulti.Name_2) = "M") Then
            GP.SpecialMulti.Name_2 = "*M"
        End If

        ' Header and table are redrawn with the new currency and multipliers, ChangedData is set,
        ' and the menu is enabled again.
        PrintHeader()
        DrawData()

        ChangedData = True
        Currency_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub

    ''' <summary>
    ''' Closes without writing anything to GP.
    ''' </summary>
    Private Sub Currency_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_cancel.Click
        Currency_Panel.Visible = False
        SetEnableOfMenu(Me, True)

    End Sub

    ''' <summary>
    ''' Mode 1 sorts by investment; the panel is placed relative to InvestmentToolStripMenuItem1.
    ''' </summary>
    Private Sub InvestmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvestmentToolStripMenuItem1.Click
        SetPlaceOfMenu(Multiplikator_Panel, Me, InvestmentToolStripMenuItem1, False)
        Select_Multiplikator(1)
    End Sub

    ''' <summary>
    ''' Mode 2 uses the same panel and the same anchoring menu item as the investment choice.
    ''' </summary>
    Private Sub CostSavingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostSavingSortToolStripMenuItem.Click
        SetPlaceOfMenu(Multiplikator_Panel, Me, InvestmentToolStripMenuItem1, False)
        Select_Multiplikator(2)
    End Sub

    ''' <summary>
    ''' Energy uses its own panel, Multiplikator_E_Panel, through Select_Multiplikator_E.
    ''' </summary>
    Private Sub EnergyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnergySortToolStripMenuItem.Click
        SetPlaceOfMenu(Multiplikator_E_Panel, Me, InvestmentToolStripMenuItem1, False)
        Select_Multiplikator_E(1)
    End Sub

    ' ### mode = 1 Investment = 2 Savingcost

    Public Sub Select_Multiplikator(ByVal Mode As Integer)
        ' Prepares Multiplikator_Panel for Mode 1 (investment) or 2 (saving): options 5 and 6
        ' appear only with the first special multiplier, 7 and 8 only with the second, and the
        ' option matching the stored index is checked.
        Dim Text As String
        Dim Index As Integer = 0


        If GP.SpecialMulti.Enabled_1 Then
            Multiplikator_Value_5.Visible = True
            Multiplikator_Value_5.Text = (GP.SpecialMulti.Name_1 + GP.Currency)
            Multiplikator_Value_6.Visible = True
            Multiplikator_Value_6.Text = (GP.SpecialMulti.Name_1 + GP.Currency + "/m²")
        Else
            Multiplikator_Value_5.Visible = False
            Multiplikator_Value_6.Visible = False
            ' Without the first multiplier the second is switched off in GP as well, and that
            ' stays even if the panel is then cancelled.
            GP.SpecialMulti.Enabled_2 = False
        End If


        If GP.SpecialMulti.Enabled_2 Then
            Multiplikator_Value_7.Visible = True
            Multiplikator_Value_7.Text = (GP.SpecialMulti.Name_2 + GP.Currency)
            Multiplikator_Value_8.Visible = True
            Multiplikator_Value_8.Text = (GP.SpecialMulti.Name_2 + GP.Currency + "/m²")
        Else
            Multiplikator_Value_7.Visible = False
            Multiplikator_Value_8.Visible = False
        End If
        Multiplikator_Cancel.Visible = True
        ' Multiplikator_Ok_Click reads this to decide which sort index to store.
        Multiplikator_Mode = Mode
        Multiplikator_Panel.Visible = True

        Text = ""

        ' A Mode other than 1 or 2 leaves Index 0, which checks option 0.
        Select Case Mode
            Case 1
                Multiplikator_Label.Text = L.UText(Me, "Sort for investment")
                Index = GP.SpecialMulti.Sort_Investment_Index
                Text = L.UText(Me, "Wrong index in set investment sort!")

            Case 2
                Multiplikator_Label.Text = L.UText(Me, "Sort for saving")
                Index = GP.SpecialMulti.Sort_Savingcost_Index
                Text = L.UText(Me, "Wrong index in set investment sort!")
        End Select
        Select Case Index
            Case 0
                Multiplikator_Value_0.Checked = True
            Case 1
                Multiplikator_Value_1.Checked = True
            Case 2
                Multiplikator_Value_2.Checked = True
            Case 3
                Multiplikator_Value_3.Checked = True
            Case 4
                Multiplikator_Value_4.Checked = True
            Case 5
                ' An index naming a multiplier that is now disabled falls back to option 1 and
                ' hides Cancel, so the panel closes only by OK, which stores 1. Example:
                ' Sort_Investment_Index 7 with Enabled_2 False checks option 1.
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_Value_5.Checked = True
                Else
                    Multiplikator_Value_1.Checked = True
                    Multiplikator_Cancel.Visible = False
                End If
            Case 6
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_Value_6.Checked = True
                Else
                    Multiplikator_Value_1.Checked = True
                    Multiplikator_Cancel.Visible = False
                End If
            Case 7
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_Value_7.Checked = True
                Else
                    Multiplikator_Value_1.Checked = True
                    Multiplikator_Cancel.Visible = False
                End If
            Case 8
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_Value_8.Checked = True
                Else
                    Multiplikator_Value_1.Checked = True
                    Multiplikator_Cancel.Visible = False
                End If
            ' An index outside 0 to 8 shows the message and returns with the panel already
            ' visible; the option labels below are then not refreshed.
            Case Else
                MsgBox(Text)
                Exit Sub
        End Select

        ' Labels of the built-in options 0 to 4 follow the current currency text.
        Multiplikator_Value_0.Text = GP.Currency
        Multiplikator_Value_1.Text = "k" + GP.Currency
        Multiplikator_Value_2.Text = "M" + GP.Currency
        Multiplikator_Value_3.Text = GP.Currency + " / m²"
        Multiplikator_Value_4.Text = "k" + GP.Currency + " / m²"


    End Sub

    Private Sub Multiplikator_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Multiplikator_Ok.Click

        ' Each checked option writes its number, so if several were checked the highest wins, and
        ' with none checked the stored index is kept. Mode 1 writes the investment index, any
        ' other mode the saving index.
        If Multiplikator_Mode = 1 Then
            If Multiplikator_Value_0.Checked Then GP.SpecialMulti.Sort_Investment_Index = 0
            If Multiplikator_Value_1.Checked Then GP.SpecialMulti.Sort_Investment_Index = 1
            If Multiplikator_Value_2.Checked Then GP.SpecialMulti.Sort_Investment_Index = 2
            If Multiplikator_Value_3.Checked Then GP.SpecialMulti.Sort_Investment_Index = 3
            If Multiplikator_Value_4.Checked Then GP.SpecialMulti.Sort_Investment_Index = 4
            If Multiplikator_Value_5.Checked Then GP.SpecialMulti.Sort_Investment_Index = 5
            If Multiplikator_Value_6.Checked Then GP.SpecialMulti.Sort_Investment_Index = 6
            If Multiplikator_Value_7.Checked Then GP.SpecialMulti.Sort_Investment_Index = 7
            If Multiplikator_Value_8.Checked Then GP.SpecialMulti.Sort_Investment_Index = 8
        Else
            If Multiplikator_Value_0.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 0
            If Multiplikator_Value_1.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 1
            If Multiplikator_Value_2.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 2
            If Multiplikator_Value_3.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 3
            If Multiplikator_Value_4.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 4
            If Multiplikator_Value_5.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 5
            If Multiplikator_Value_6.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 6
            If Multiplikator_Value_7.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 7
            If Multiplikator_Value_8.Checked Then GP.SpecialMulti.Sort_Savingcost_Index = 8
        End If
        ChangedData = True

        ' GP.Set_Text runs before PrintHeader and DrawData, so the redraw comes after it.
        GP.Set_Text()

        PrintHeader()
        DrawData()
        Multiplikator_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub

    ''' <summary>
    ''' Closes without storing; Enabled_2 switched off while opening remains off.
    ''' </summary>
    Private Sub Multiplikator_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Multiplikator_Cancel.Click
        Multiplikator_Panel.Visible = False
        SetEnableOfMenu(Me, True)

    End Sub


End Class
