' Lays out and fills three grids from the column selection in General.CI and the measure results
' in General.GP: Data_Grid with one row per measure, Data_Grid_Break with one part-result row and
' Data_Grid_Summa with one total row. SetReadOnlyColumns drives the work. It first calls
' AdjustDataGrid on each grid so all three share the same column count and kinds, then sets widths
' and headers, then fills every cell through GetColumnvalue. GetColumnvalue takes 999 and 1000 as
' row indices meaning the part result and the total. SplitTextInRows wraps the header text to the
' column width. TableDrawingStatus stays True while the cells are written and is cleared at the
' end, and AdjustDataGrid_Break is shared state that stops column changes after the first
' exception.
Partial Public Class STform
    Inherits System.Windows.Forms.Form

#Region "Table area"

    ''' <summary>
    ''' Leaves DataGrid with NR+1 columns, always keeping the last column in place. For example,
    ''' with 3 columns and NR = 3, the first loop inserts at Count-2 until Count is 5, and the
    ''' second loop removes at Count-2 once, ending at 4.
    ''' </summary>
    Public Sub AdjustDataGrid(ByVal DataGrid As DataGridView, ByVal NR As Integer, ByVal CheckBoxis As Boolean)
        Dim Typ As Integer
        Dim TsVal() As DataGridViewTextBoxColumn
        Dim CbVal() As DataGridViewCheckBoxColumn
        Dim NewCol As DataGridViewTextBoxColumn
        Dim NewColCheck As DataGridViewCheckBoxColumn
        Dim true_col As System.Type
        Dim text_col As System.Type
        Dim check_col As System.Type

        AdjustDataGrid_Break = False
        ' The holders have slots 0 to 100 and are indexed by NR and by the column position.
        ReDim TsVal(100)
        ReDim CbVal(100)
        If AdjustDataGrid_Break = False Then


            Try
                While NR > DataGrid.Columns.Count - 2 And Not AdjustDataGrid_Break
                    Try
                        TsVal(NR) = New DataGridViewTextBoxColumn
                        DataGrid.Columns.Insert(DataGrid.Columns.Count - 2, TsVal(NR))
                    Catch ex As Exception
                        ' Any failure sets the flag, which ends both loops so they cannot spin on
                        ' a grid that refuses the change.
                        AdjustDataGrid_Break = True
                    End Try
                End While

                While NR < DataGrid.Columns.Count - 1 And Not AdjustDataGrid_Break
                    Try
                        DataGrid.Columns.RemoveAt(DataGrid.Columns.Count - 2)
                    Catch ex As Exception
                        AdjustDataGrid_Break = True
                    End Try
                End While
            Catch ex As Exception
                AdjustDataGrid_Break = True
            End Try

            ' These two columns are built only so their runtime types can be compared with each
            ' existing column's type.
            NewCol = New DataGridViewTextBoxColumn
            NewColCheck = New DataGridViewCheckBoxColumn
            true_col = NewCol.GetType()
            check_col = NewColCheck.GetType()


            For ag1 = 0 To NR - 1
                ' A pointer outside 0..ColumnListNr is overwritten with 1 in General.CI itself, so
                ' later readers of the selection see the corrected value.
                If General.CI.SelectedColumnListPointer(ag1) < 0 Or General.CI.SelectedColumnListPointer(ag1) > General.CI.ColumnListNr Then General.CI.SelectedColumnListPointer(ag1) = 1
                text_col = DataGrid.Columns(ag1).GetType()
                Typ = General.CI.ColumnList(General.CI.SelectedColumnListPointer(ag1)).TabellTyp
                ' Passing CheckBoxis False forces text columns everywhere, which is how the break
                ' and total grids are called.
                If CheckBoxis = False Then Typ = 0
                ' TabellTyp 0 needs a text column and 4 a checkbox column; a column of the wrong
                ' kind is removed and recreated at the same position, so the column order holds.
                ' Other types keep whatever column is there.
                Select Case Typ
                    Case 0
                        If text_col <> true_col Then
                            DataGrid.Columns.RemoveAt(ag1)
                            TsVal(ag1) = New DataGridViewTextBoxColumn
                            DataGrid.Columns.Insert(ag1, TsVal(ag1))
                        End If
                    Case 4
                        If text_col <> check_col Then
                            DataGrid.Columns.RemoveAt(ag1)
                            CbVal(ag1) = New DataGridViewCheckBoxColumn
                            DataGrid.Columns.Insert(ag1, CbVal(ag1))
                        End If
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds all three grids from General.CI and General.GP, in order: columns, widths, headers,
    ''' rows, then cell values.
    ''' </summary>
    Public Sub SetReadOnlyColumns()
        Dim i As Integer
        Dim s As String
        Dim SEL As ColumnIndexClass
        Dim k As Integer
        Dim DGW As Single
        Dim DGWoutside As Single
        Dim btn As System.Windows.Forms.Control
        Dim BtnPdg As System.Windows.Forms.Padding
        Dim j As Integer
        Dim ValTyp As Integer
        Dim ColRes As Integer

        ' The cells written below come from GP, so Data_Grid_CellValueChanged leaves them alone.
        TableDrawingStatus = True
        TabellWidth()
        ' Only the main grid may get checkbox columns; the two summary grids stay text so they
        ' line up column by column.
        AdjustDataGrid(Data_Grid, General.CI.SelectedColumnListPointerNr, True)
        AdjustDataGrid(Data_Grid_Break, General.CI.SelectedColumnListPointerNr, False)
        AdjustDataGrid(Data_Grid_Summa, General.CI.SelectedColumnListPointerNr, False)

        General.CI.SetText()

        ' The last column holds the edit text and is fixed at 50 pixels, and the summary grids
        ' copy that width by index.
        Data_Grid.Columns(Data_Grid.ColumnCount - 1).Width = 50
        Data_Grid_Break.Columns(Data_Grid_Break.ColumnCount - 1).Width = Data_Grid.Columns(Data_Grid_Break.ColumnCount - 1).Width
        Data_Grid_Summa.Columns(Data_Grid_Summa.ColumnCount - 1).Width = Data_Grid.Columns(Data_Grid_Summa.ColumnCount - 1).Width


        ' DGW is the width left for data columns after the row headers, the grid's second child
        ' control and the edit column. DGWoutside is one equal share less half a pixel; for
        ' example, DGW 800 over 8 columns gives 99.5.
        DGW = Data_Grid.Width - Data_Grid.RowHeadersWidth - Data_Grid.Controls.Item(1).Width - Data_Grid.Columns(Data_Grid.ColumnCount - 1).Width
        DGWoutside = DGW / (General.CI.SelectedColumnListPointerNr) - 0.5
        btn = Data_Grid.Controls.Item(1)
        Data_Grid.Columns(0).Width = DGWoutside * 0.5
        Data_Grid_Break.Columns(0).Width = Data_Grid.Columns(0).Width
        Data_Grid_Summa.Columns(0).Width = Data_Grid.Columns(0).Width

        For k = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
            If General.CI.SelectedColumnListPointer(k) > -1 And General.CI.SelectedColumnListPointer(k) <= General.CI.ColumnListNr Then
                SEL = General.CI.ColumnList(General.CI.SelectedColumnListPointer(k))
                SEL.Text = Trim(SEL.Text)
                BtnPdg = New System.Windows.Forms.Padding(0, 0, 0, 0)

                Data_Grid.Columns(k).ReadOnly = SEL.NoEdit
                Data_Grid.Columns(k).HeaderCell.SortGlyphDirection = SEL.SortOrder
                Data_Grid.Columns(k).DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite

                ' Pointers 0, 1, 42 and 43 get half a share, pointer 2 gets two shares and all
                ' others one. With a share of 99.5, half is 49.75, which becomes 50 when stored as
                ' an integer width.
                Select Case General.CI.SelectedColumnListPointer(k)
                    Case 0
                        Data_Grid.Columns(k).Width = DGWoutside * 0.5
                    Case 42 'Year
                        Data_Grid.Columns(k).Width = DGWoutside * 0.5
                    Case 43 'Month
                        Data_Grid.Columns(k).Width = DGWoutside * 0.5
                    Case 1
                        Data_Grid.Columns(k).Width = DGWoutside * 0.5
                    Case 2
                        Data_Grid.Columns(k).Width = DGWoutside * 2
                    Case Else
                        Data_Grid.Columns(k).Width = DGWoutside
                End Select

                ' The header name is wrapped to at most three lines within the column width minus
                ' 4.2 pixels, then leading CR, LF and space characters are dropped.
                s = SplitTextInRows(SEL.Text, Data_Grid.Columns(k).Width - 4.2, 3, Data_Grid.Font)
                While (s.Length > 0 AndAlso ((Asc(Microsoft.VisualBasic.Left(s, 1)) = 10) Or (Asc(Microsoft.VisualBasic.Left(s, 1)) = 13) Or (Asc(Microsoft.VisualBasic.Left(s, 1)) = 32)))
                    s = Mid(s, 2)
                End While

                If SEL.Sort.Length > 0 Then
                    While (SEL.Sort.Length > 0 AndAlso ((Asc(Mid(SEL.Sort, 1, 1)) = 10) Or (Asc(Mid(SEL.Sort, 1, 1)) = 13) Or (Asc(Mid(SEL.Sort, 1, 1)) = 32)))
                        SEL.Sort = Mid(SEL.Sort, 2)
                    End While
                End If


                ' The main header shows the wrapped name with the sort text on a second line,
                ' while the tooltip and both summary headers use the unwrapped name.
                Data_Grid.Columns(k).HeaderText = s + vbCr + SEL.Sort
                Data_Grid.Columns(k).ToolTipText = SEL.Text + vbCr + SEL.Sort
                Data_Grid_Break.Columns(k).HeaderText = SEL.Text
                Data_Grid_Summa.Columns(k).HeaderText = SEL.Text

                ' Both summary grids take each column's final width so their columns stay under
                ' the main grid's.
                Data_Grid_Break.Columns(k).Width = Data_Grid.Columns(k).Width
                Data_Grid_Summa.Columns(k).Width = Data_Grid.Columns(k).Width


            End If
        Next

        ' Rows are added or removed at the end until there is exactly one per measure.
        While Data_Grid.RowCount < General.GP.NoMeasures
            Data_Grid.Rows.Add()
        End While
        While Data_Grid.RowCount > General.GP.NoMeasures
            Data_Grid.Rows.RemoveAt(Data_Grid.RowCount - 1)
        End While

        s = ""

        For i = 0 To General.GP.NoMeasures - 1 ' Zeilen
            For k = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
                SEL = General.CI.ColumnList(General.CI.SelectedColumnListPointer(k))
                ' Row i shows measure i+1, because the GP arrays read here start at 1.
                Data_Grid.Rows(i).Cells(k).Value = GetColumnvalue(SEL, i + 1, k)
                ' A checkbox cell shows and toggles a Boolean; under Mono a text "True" shows unset.
                If TypeOf Data_Grid.Rows(i).Cells(k) Is DataGridViewCheckBoxCell Then Data_Grid.Rows(i).Cells(k).Value = CBool(Data_Grid.Rows(i).Cells(k).Value)
            Next
            ' The last cell of each row shows the localised "edit" text.
            Data_Grid.Rows(i).Cells(Data_Grid.ColumnCount - 1).Value = General.L.UText(Me, "edit")

            ' A row stays AntiqueWhite when DemandRent is at most Rent_Acc plus Rent_Increase for
            ' that measure and turns DarkOrange otherwise; for example, DemandRent 8 against a sum
            ' of 7.5 gives orange.
            If General.GP.DemandRent <= (General.GP.Result(i + 1).Rent_Acc.Result + General.GP.Result(i + 1).Rent_Increase.Result) Then
                For j = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
                    Data_Grid.Rows(i).Cells(j).Style.BackColor = System.Drawing.Color.AntiqueWhite
                Next
            Else
                For j = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
                    Data_Grid.Rows(i).Cells(j).Style.BackColor = System.Drawing.Color.DarkOrange
                Next
            End If
        Next i

        ' The part-result grid is forced to exactly one row.
        While Data_Grid_Break.RowCount < 1
            Data_Grid_Break.Rows.Add()
        End While
        While Data_Grid_Break.RowCount > 1
            Data_Grid_Break.Rows.RemoveAt(Data_Grid_Break.RowCount - 1)
        End While

        For k = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
            ColRes = General.CI.SelectedColumnListPointer(k)
            SEL = General.CI.ColumnList(ColRes)
            ' Column pointer 37 shows the value of the currently active row, while every other
            ' column asks for the part result with index 999.
            If ColRes = 37 Then
                Data_Grid_Break.Rows(0).Cells(k).Value = GetColumnvalue(SEL, ActiveRow, k)
            Else
                Data_Grid_Break.Rows(0).Cells(k).Value = GetColumnvalue(SEL, 999, k)
            End If
        Next
        ' The edit column stays blank in the summary rows.
        Data_Grid_Break.Rows(0).Cells(Data_Grid.ColumnCount - 1).Value = ""


        While Data_Grid_Summa.RowCount < 1
            Data_Grid_Summa.Rows.Add()
        End While
        While Data_Grid_Summa.RowCount > 1
            Data_Grid_Summa.Rows.RemoveAt(Data_Grid_Summa.RowCount - 1)
        End While

        ' Index 1000 asks for the total, also for column pointer 37: the last measure may be
        ' disabled, while the total takes the highest enabled one.
        For k = 0 To General.CI.SelectedColumnListPointerNr - 1 'Spalten
            ColRes = General.CI.SelectedColumnListPointer(k)
            SEL = General.CI.ColumnList(ColRes)
            ValTyp = SEL.ValueTyp
            Data_Grid_Summa.Rows(0).Cells(k).Value = GetColumnvalue(SEL, 1000, k)
        Next
        Data_Grid_Summa.Rows(0).Cells(Data_Grid.ColumnCount - 1).Value = ""

        ' The last measure row, when there is one, is read-only. Sorting is switched off for every
        ' column except column 0.
        If Data_Grid.RowCount > 0 Then Data_Grid.Rows(Data_Grid.RowCount - 1).ReadOnly = True
        For k = 1 To Data_Grid.ColumnCount - 1
            Data_Grid.Columns(k).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Clearing the flag lets later cell changes be handled as user edits.
        TableDrawingStatus = False

    End Sub


    Private Sub AddEditButtoninColumn(ByVal ColNr As Integer)
        Dim ButtonColumn As New DataGridViewButtonColumn
        With ButtonColumn
            .HeaderText = ""
            .Text = "..."
            ' UseColumnTextForButtonValue makes every button show the column's "..." text instead
            ' of a cell value.
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate.Style.BackColor = System.Drawing.Color.Honeydew
            .DisplayIndex = 0
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With
    End Sub


    ''' <summary>
    ''' Returns the display text of one cell. SEL.ValueTyp picks the data source, and Index is a
    ''' 1-based measure number, 999 for the part result or 1000 for the total. Channel is compared
    ''' with fixed numbers, and SetReadOnlyColumns passes the grid column position as Channel.
    ''' </summary>
    Public Function GetColumnvalue(ByVal SEL As ColumnIndexClass, ByVal Index As Integer, Optional ByVal Channel As Integer = -1) As String
        Dim s As String
        Dim i As Integer
        Dim coolV As Single
        Dim warmV As Single
        Dim AllEnabled As Integer

        s = SEL.Text
        ' The start values 0 and 9999 let the first enabled LifeTime become both the maximum and
        ' the minimum, provided it lies in that range.
        coolV = 0
        warmV = 9999

        Select Case SEL.ValueTyp
            Case 0 'direct value
                Select Case Index
                    Case 999
                        If Channel = 0 Then Return ""
                        If Channel = 42 Then Return "" 'Year
                        If Channel = 43 Then Return "" 'Month
                        ' The measure count is converted implicitly to the returned String.
                        If Channel = 1 Then Return General.GP.NoMeasures_Part
                        If Channel = 2 Then Return General.L.UText(Me, "part result")
                        ' Channel 3 gives the LifeTime range over enabled measures
                        ' 1..NoMeasures_Part: lifetimes 10, 15 and 10 give "10-15", all 20 give
                        ' "20", and none enabled gives "-".
                        If Channel = 3 Then
                            AllEnabled = 0
                            For i = 1 To General.GP.NoMeasures_Part
                                If General.GP.Enabled(i) = True Then
                                    AllEnabled = AllEnabled + 1
                                    If General.GP.LifeTime(i) > coolV Then coolV = General.GP.LifeTime(i)
                                    If General.GP.LifeTime(i) < warmV Then warmV = General.GP.LifeTime(i)
                                End If
                            Next i
                            If AllEnabled = 0 Then Return "-"
                            If (warmV = coolV) Then Return (warmV)
                            Return CStr(warmV) + "-" + CStr(coolV)
                        End If
                        ' Any other channel returns a visible marker instead of failing.
                        Return "unsupported index " + CStr(Channel)
                    Case 1000
                        If Channel = 0 Then Return ""
                        If Channel = 42 Then Return "" 'Year
                        If Channel = 43 Then Return "" 'Month
                        If Channel = 1 Then Return General.GP.NoMeasures
                        If Channel = 2 Then Return General.L.UText(Me, "Sum")
                        If Channel = 3 Then
                            AllEnabled = 0
                            ' Same as the part result, but over all NoMeasures measures.
                            For i = 1 To General.GP.NoMeasures
                                If General.GP.Enabled(i) = True Then
                                    AllEnabled = AllEnabled + 1
                                    If General.GP.LifeTime(i) > coolV Then coolV = General.GP.LifeTime(i)
                                    If General.GP.LifeTime(i) < warmV Then warmV = General.GP.LifeTime(i)
                                End If
                            Next i
                            If AllEnabled = 0 Then Return "-"
                            If (warmV = coolV) Then Return (warmV)
                            Return CStr(warmV) + "-" + CStr(coolV)
                        End If
                        Return "unsupported index " + CStr(Channel)
                    Case Else
                        ' For a measure row the ValueLink entry is converted to text and
                        ' localised.
                        Return General.LocalTXT(CStr(SEL.ValueLink(Index)))
                End Select

            Case 1 'year
                ' Types 1 to 5 read the Text of the ValueLink entry itself or of one of its
                ' Energy, Cost, power or powercost parts.
                Return General.LocalTXT(SEL.ValueLink(Index).Text)
            Case 2 'demand Energy + present
                Return General.LocalTXT(SEL.ValueLink(Index).Energy.Text)
            Case 3 'demand Cost  + present
                Return General.LocalTXT(SEL.ValueLink(Index).Cost.Text)
            Case 4 'demand Power + present
                Return General.LocalTXT(SEL.ValueLink(Index).power.Text)
            Case 5 'demand PowerCost  + present
                Return General.LocalTXT(SEL.ValueLink(Index).powercost.Text)

            Case 12 'Saving beleuchtung
                ' The Saving_El and Saving_El_Int entries for Index each go through EuroVal_dbl
                ' and are joined with +; only the first goes through LocalTXT.
                Return General.LocalTXT(General.EuroVal_dbl(General.GP.Saving_El(Index).Energy.Text)) + General.EuroVal_dbl(General.GP.Saving_El_Int(Index).Energy.Text)
            Case 13
                Return General.LocalTXT(General.EuroVal_dbl(General.GP.Saving_El(Index).Cost.Text)) + General.EuroVal_dbl(General.GP.Saving_El_Int(Index).Cost.Text)
            Case 14
                Return General.LocalTXT(General.EuroVal_dbl(General.GP.Saving_El(Index).Power.Text)) + General.EuroVal_dbl(General.GP.Saving_El_Int(Index).Power.Text)
            Case 15
                Return General.LocalTXT(General.EuroVal_dbl(General.GP.Saving_El(Index).PowerCost.Text)) + General.EuroVal_dbl(General.GP.Saving_El_Int(Index).PowerCost.Text)

            Case 18 'other energy
                Return General.LocalTXT(SEL.ValueLink(Index).Energy.Text)
            Case 19 'other cost
                Return General.LocalTXT(SEL.ValueLink(Index).Cost.Text)
            Case 21
                ' Profit has no part or total value, so any Index above 998 shows "-"; type 22
                ' does the same, while types 23 to 26 read Result(Index) directly.
                If Index > 998 Then Return "-"
                Return General.LocalTXT(Format(General.GP.Result(Index).Profit.Result, "0.00"))
            Case 22
                If Index > 998 Then Return "-"
                Return General.LocalTXT(Format(General.GP.Result(Index).Rent_Measure.Result + General.GP.Result(Index).Rent_Increase.Result, "0.00"))
            Case 23
                Return General.LocalTXT(Format(General.GP.Result(Index).Rent_Acc.Result + General.GP.Result(Index).Rent_Increase.Result, "0.00"))
            Case 24
                ' The value is shown in thousands without decimals: 12345 becomes "12".
                Return General.LocalTXT(Format(General.GP.Result(Index).Dividend_Yield / 1000, "0"))
            Case 25
                Return General.LocalTXT(Format(General.GP.Result(Index).Net_Capitalization / 1000, "0"))
            Case 26
                Return General.LocalTXT(Format(General.GP.Result(Index).Cashflow / 1000, "0"))

            Case 31 'LCC
                If Index > 998 Then
                    Return General.LocalTXT(General.GP.LCC(Index).Total.Text)
                Else
                    Return General.LocalTXT(General.GP.LCC(Index).Total.Text)
                End If
            Case Else
                ' An unknown ValueTyp shows as "#n#", so a missing case is visible in the grid.
                Return "#" + CStr(SEL.ValueTyp) + "#"
        End Select

    End Function

#End Region


    ''' <summary>
    ''' Breaks Text into at most MaxRows lines, each no wider than Width in Font, at its spaces.
    ''' </summary>
    Public Function SplitTextInRows(ByVal Text As String, ByVal Width As Double, ByVal MaxRows As Integer, ByVal Font As Font) As String
        ' Greedy wrapping: each word joins the last row if the row still fits within Width, or
        ' always once MaxRows rows exist, so the last row can be wider than Width. A word alone
        ' wider than Width still opens its own row.
        Dim Rows As New List(Of String)
        ' Empty text splits into one empty word, giving a single empty row and the result "".
        For Each Word In Split(Trim(Text), " ")
            If Rows.Count > 0 AndAlso (Rows.Count = MaxRows Or TextRenderer.MeasureText(Rows(Rows.Count - 1) & " " & Word, Font).Width <= Width) Then
                Rows(Rows.Count - 1) &= " " & Word
            Else
                Rows.Add(Word)
            End If
        Next
        ' Rows are joined with CR LF, which SetReadOnlyColumns later trims from the start of the
        ' text.
        Return Join(Rows.ToArray, vbCrLf)
    End Function
End Class
