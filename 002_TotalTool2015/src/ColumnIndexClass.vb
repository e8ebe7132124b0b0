Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports TotalTool_2015.General

''' <summary>
''' Holds up to 51 column definitions. It also holds two index lists: the visible columns in display
''' order and the hidden ones. Each list has its own count.
''' </summary>
Public Class ColumIndexsClass
    ''' <summary>
    ''' Number of columns that SetStd walks (0 to ColumnListNr - 1) and GetIndex searches (1 to
    ''' ColumnListNr). It must stay at or below 49, because GetIndex would reach the empty slot 50
    ''' above that.
    ''' </summary>
    Public ColumnListNr As Integer 'int
    ''' <summary>
    ''' Declared with upper bound 50, so it has 51 slots. Column objects are built once in the
    ''' constructor and then changed in place by SetText and CopyOF, never replaced.
    ''' </summary>
    Public ColumnList(50) As ColumnIndexClass
    ''' <summary>
    ''' Count of valid entries at the front of SelectedColumnListPointer. Entries past this count
    ''' are left over and are not cleared.
    ''' </summary>
    Public SelectedColumnListPointerNr As Integer 'int
    ''' <summary>
    ''' Column indexes of the visible columns in display order. Position k holds the ColumnList
    ''' index shown in place k.
    ''' </summary>
    Public SelectedColumnListPointer(50) As Integer 'int
    ''' <summary>
    ''' Count of valid entries at the front of UnselectedColumnListPointer.
    ''' </summary>
    Public UnselectedColumnListPointerNr As Integer 'int
    ''' <summary>
    ''' Column indexes of the hidden columns, in ascending order as SetStd produces them.
    ''' </summary>
    Public UnselectedColumnListPointer(50) As Integer 'int

    ''' <summary>
    ''' The constructor calls only SetStd, so every column's Text stays Nothing until SetText runs.
    ''' </summary>
    Public Sub New()
        ' Set before SetStd runs, because SetStd sorts only indexes 0 to ColumnListNr - 1 into the
        ' two lists. With 42, that is indexes 0 through 41.
        ColumnListNr = 42
        ' Slots 0 to 49 get objects, and slot 50 stays Nothing. CopyOF, GetText and GetFullText
        ' rely on this range.
        For I = 0 To 49
            ColumnList(I) = New ColumnIndexClass
        Next
        'SelectedColumnListPointer Setzen
        SelectedColumnListPointerNr = 0
        ' Both counters are zeroed so that SetStd's appends start at position 0.
        UnselectedColumnListPointerNr = 0
        SelectedColumnListPointerNr = 0
        ' SetStd works on indexes only and does not touch the ColumnList objects. The lists are
        ' therefore valid before any labels exist.
        SetStd()
    End Sub

    Public Function GetText(ByVal I As Integer) As String
        Return ColumnList(I).Text
    End Function
    ''' <summary>
    ''' Same range as GetText. The result includes the unit bracket that SetData appends, for
    ''' example "Rent [%]".
    ''' </summary>
    Public Function GetFullText(ByVal I As Integer) As String
        Return ColumnList(I).FullText
    End Function

    ''' <summary>
    ''' SetStd appends from the current SelectedColumnListPointerNr and
    ''' UnselectedColumnListPointerNr, so both must be zero before the call. Each run adds 17
    ''' selected and 25 unselected entries, so a second run without a reset writes after the first.
    ''' </summary>
    Public Sub SetStd()
        ' With ColumnListNr 42, the 17 indexes named in the test go to the selected list and the
        ' other 25 go to the unselected list. Both lists are filled in ascending order. For
        ' example, the unselected list becomes 9, 10, 11, 12, 15, 16, 18 to 33, 39, 40, 41.
        For I = 0 To ColumnListNr - 1
            ' The test decides only which list an index joins. The visible order comes from the
            ' fixed assignments below the loop, so a column added here must also be placed there.
            If I = 0 _
            Or I = 1 _
            Or I = 2 _
            Or I = 3 _
            Or I = 4 _
            Or I = 5 _
            Or I = 6 _
            Or I = 7 _
            Or I = 8 _
          Or I = 13 _
        Or I = 14 _
       Or I = 17 _
          Or I = 34 _
        Or I = 35 _
       Or I = 36 _
            Or I = 37 _
       Or I = 38 _
            Then
                ' After the loop the selected list reads 0 to 8, 13, 14, 17, 34 to 38, in
                ' ascending order.
                SelectedColumnListPointer(SelectedColumnListPointerNr) = I
                SelectedColumnListPointerNr += 1
            Else
                UnselectedColumnListPointer(UnselectedColumnListPointerNr) = I
                UnselectedColumnListPointerNr += 1
            End If
        Next

        'Folge festlegen
        SelectedColumnListPointer(0) = 0
        ' These writes go to positions 0 to 16 regardless of SelectedColumnListPointerNr. They
        ' rewrite the same 17 indexes in a new order, so the set must match the test above.
        SelectedColumnListPointer(1) = 1
        SelectedColumnListPointer(2) = 2
        SelectedColumnListPointer(3) = 4
        ' Worked order: after the loop, positions 3, 4 and 5 hold 3, 4 and 5. After these lines
        ' they hold 4, 3 and 36. The table then shows Lifetime before Investment, and Rent right
        ' after them.
        SelectedColumnListPointer(4) = 3
        SelectedColumnListPointer(5) = 36
        SelectedColumnListPointer(6) = 5
        SelectedColumnListPointer(7) = 6
        SelectedColumnListPointer(8) = 7
        SelectedColumnListPointer(9) = 8
        SelectedColumnListPointer(10) = 13
        SelectedColumnListPointer(11) = 14
        SelectedColumnListPointer(12) = 17
        SelectedColumnListPointer(13) = 34
        SelectedColumnListPointer(14) = 35
        SelectedColumnListPointer(15) = 37
        SelectedColumnListPointer(16) = 38
    End Sub

    ''' <summary>
    ''' Source and its first 50 columns must not be Nothing. The loop copies into this instance's
    ''' existing column objects, so the columns themselves are not shared. Only the ValueLink
    ''' references end up the same.
    ''' </summary>
    Public Sub CopyOF(ByVal Source As ColumIndexsClass)
        ' ColumnListNr is taken over as well, so a later SetStd on this copy walks the same range
        ' as on the source.
        ColumnListNr = Source.ColumnListNr
        ' Slots 0 to 49 of both pointer arrays are copied whole, including stale entries past the
        ' counts. Slot 50 is not copied.
        For I = 0 To 49
            ColumnList(I).CopyOF(Source.ColumnList(I))
            SelectedColumnListPointer(I) = Source.SelectedColumnListPointer(I)
            UnselectedColumnListPointer(I) = Source.UnselectedColumnListPointer(I)
        Next
        ' The counts come from the source, so the copy exposes exactly as many list entries as the
        ' source.
        SelectedColumnListPointerNr = Source.SelectedColumnListPointerNr
        UnselectedColumnListPointerNr = Source.UnselectedColumnListPointerNr
    End Sub

    ''' <summary>
    ''' Runs in two phases. First, each unit index on GP.SpecialMulti is turned into a unit label.
    ''' Then every column from 0 to 43 gets its label, flags, data link, type codes and unit bracket
    ''' through SetData.
    ''' </summary>
    Public Sub SetText()
        ' Indexes 0 to 2 pick a scale prefix, and 3 and 4 add a per-square-metre unit. Indexes 5
        ' to 8 put Name_1 or Name_2 in front of the currency. Any other value falls to Case Else.
        Select Case GP.SpecialMulti.Sort_Investment_Index
            Case 0
                GP.SpecialMulti.Sort_Investment = GP.Currency
            Case 1
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency
            Case 2
                GP.SpecialMulti.Sort_Investment = "M" & GP.Currency
            Case 3
                ' For example, with GP.Currency "€", index 3 gives "€/m²" and index 4 gives
                ' "k€/m²".
                GP.SpecialMulti.Sort_Investment = GP.Currency + "/m²"
            Case 4
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency + "/m²"
            Case 5
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency
            Case 6
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency + "/m²"
            Case 7
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency
            Case 8
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency + "/m²"
            ' An unknown index is shown rather than rejected. For example, index 9 gives "?(9)".
            Case Else
                GP.SpecialMulti.Sort_Investment = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select

        ' Uses the same nine-way mapping as the investment unit, driven by its own index.
        Select Case GP.SpecialMulti.Sort_Savingcost_Index
            Case 0
                GP.SpecialMulti.Sort_Savingcost = GP.Currency
            Case 1
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency
            Case 2
                GP.SpecialMulti.Sort_Savingcost = "M" & GP.Currency
            Case 3
                GP.SpecialMulti.Sort_Savingcost = GP.Currency + "/m²"
            Case 4
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency + "/m²"
            Case 5
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency
            Case 6
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency + "/m²"
            Case 7
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency
            Case 8
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency + "/m²"
            Case Else
                GP.SpecialMulti.Sort_Savingcost = "?(" & GP.SpecialMulti.Sort_Savingcost_Index & ")"
        End Select

        '-----------------

        Select Case GP.SpecialMulti.Sort_Energy_Index
            ' The energy scale starts at Wh, so index 1 gives "kWh" and index 2 gives "MWh".
            Case 0
                GP.SpecialMulti.Sort_Energy = "Wh"
            Case 1
                GP.SpecialMulti.Sort_Energy = "kWh"
            Case 2
                GP.SpecialMulti.Sort_Energy = "MWh"
            Case 3
                GP.SpecialMulti.Sort_Energy = "Wh/m²"
            Case 4
                GP.SpecialMulti.Sort_Energy = "kWh/m²"
            Case 5
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh"
            Case 6
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh/m²"
            Case 7
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh"
            Case 8
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh/m²"
            Case Else
                GP.SpecialMulti.Sort_Energy = "?(" & GP.SpecialMulti.Sort_Energy_Index & ")"
        End Select

        ' Unlike energy, the power scale starts at kW. Index 0 gives "kW", index 1 gives "MW" and
        ' index 5 gives Name_1 followed by "W".
        Select Case GP.SpecialMulti.Sort_Power_Index
            Case 0
                GP.SpecialMulti.Sort_Power = "kW"
            Case 1
                GP.SpecialMulti.Sort_Power = "MW"
            Case 2
                GP.SpecialMulti.Sort_Power = "GW"
            Case 3
                GP.SpecialMulti.Sort_Power = "W/m²"
            Case 4
                GP.SpecialMulti.Sort_Power = "kW/m²"
            Case 5
                GP.SpecialMulti.Sort_Power = GP.SpecialMulti.Name_1 & "W"
            Case 6
                GP.SpecialMulti.Sort_Power = GP.SpecialMulti.Name_1 & "W/m²"
            Case 7
                GP.SpecialMulti.Sort_Power = GP.SpecialMulti.Name_2 & "W"
            Case 8
                GP.SpecialMulti.Sort_Power = GP.SpecialMulti.Name_2 & "W/m²"
            Case Else
                GP.SpecialMulti.Sort_Power = "?(" & GP.SpecialMulti.Sort_Power_Index & ")"
        End Select

        ' Indexes 1 and 2 both give "m3/h", and indexes 3 and 4 both give "m3/h,m²". Only index 0
        ' yields the unit "m3" without a time base.
        Select Case GP.SpecialMulti.Sort_Water_Index
            Case 0
                GP.SpecialMulti.Sort_Water = "m3"
            Case 1
                GP.SpecialMulti.Sort_Water = "m3/h"
            Case 2
                GP.SpecialMulti.Sort_Water = "m3/h"
            Case 3
                GP.SpecialMulti.Sort_Water = "m3/h,m²"
            Case 4
                GP.SpecialMulti.Sort_Water = "m3/h,m²"
            Case 5
                GP.SpecialMulti.Sort_Water = GP.SpecialMulti.Name_1 & "m3/h"
            Case 6
                GP.SpecialMulti.Sort_Water = GP.SpecialMulti.Name_1 & "m3/h,m²"
            Case 7
                GP.SpecialMulti.Sort_Water = GP.SpecialMulti.Name_2 & "m3/h"
            Case 8
                GP.SpecialMulti.Sort_Water = GP.SpecialMulti.Name_2 & "m3/h,m²"
            Case Else
                GP.SpecialMulti.Sort_Water = "?(" & GP.SpecialMulti.Sort_Water_Index & ")"
        End Select

        'Spaltenname festlegen

        GP.SpecialMulti.Sort_Powercost_Index = 1
        ' The line above forces the power cost index to 1, so this label is "k" plus the currency
        ' whatever value was stored before.
        GP.SpecialMulti.Sort_Powercost = "k" & GP.Currency

        ' Spaltennamen und Reihenfolge

        ColumnList(0).SetData(L.UText(SelectColumnsForm, "Enable"), 4, False, SortOrder.None, GP.Enabled, 0, "")

        ' Number and Name use TabellTyp 0 and NoEdit True with no unit bracket. Columns 0 and 42
        ' are the only ones set with TabellTyp 4 and NoEdit False.
        ColumnList(1).SetData(L.UText(SelectColumnsForm, "Number"), 0, True, SortOrder.None, GP.MeasureNo, 0, "")
        ColumnList(2).SetData(L.UText(SelectColumnsForm, "Name"), 0, True, SortOrder.None, GP.MeasureName, 0, "")

        ' The bracket comes from GetSort_with_BRACKET, not the per-year variant, with kind 3 and
        ' the investment index. Columns 38 to 41 make the same call, so they follow the investment
        ' unit too.
        ColumnList(3).SetData(L.UText(SelectColumnsForm, "Investment"), 0, True, SortOrder.None, GP.Investment, 1, GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index))
        ' The bracket is built from General.P.Year and does not depend on any unit index set
        ' above.
        ColumnList(4).SetData(L.UText(SelectColumnsForm, "Lifetime"), 0, True, SortOrder.None, GP.LifeTime, 0, General.SortBracket(General.P.Year))

        ' Columns that share one ValueLink differ only in ValueTyp. In this table 2 marks energy,
        ' 3 cost, 4 power and 5 power cost.
        ColumnList(5).SetData(L.UText(SelectColumnsForm, "Saved heat energy"), 0, True, SortOrder.None, GP.Saving_Heat, 2, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))
        ' Cost columns take their bracket from kind 1 with Sort_Savingcost_Index. Energy columns
        ' use kind 2 with Sort_Energy_Index.
        ColumnList(6).SetData(L.UText(SelectColumnsForm, "Saved heat cost"), 0, True, SortOrder.None, GP.Saving_Heat, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ' GP.Saving_El backs columns 7 to 10 and 22 to 25. Columns 7, 8, 22 and 23 use ValueTyp 12
        ' to 15, and columns 9, 10, 24 and 25 use 2 to 5, so ValueTyp alone tells them apart.
        ColumnList(7).SetData(L.UText(SelectColumnsForm, "Saved el energy"), 0, True, SortOrder.None, GP.Saving_El, 12, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))

        ColumnList(8).SetData(L.UText(SelectColumnsForm, "Saved el cost"), 0, True, SortOrder.None, GP.Saving_El, 13, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(9).SetData(L.UText(SelectColumnsForm, "Saved buildingel energy"), 0, True, SortOrder.None, GP.Saving_El, 2, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(10).SetData(L.UText(SelectColumnsForm, "Saved buildingel cost"), 0, True, SortOrder.None, GP.Saving_El, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(11).SetData(L.UText(SelectColumnsForm, "Saved tenatel energy"), 0, True, SortOrder.None, GP.Saving_El_Int, 2, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(12).SetData(L.UText(SelectColumnsForm, "Saved tenatel cost"), 0, True, SortOrder.None, GP.Saving_El_Int, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(13).SetData(L.UText(SelectColumnsForm, "Saved districtcool energy"), 0, True, SortOrder.None, GP.Saving_Cool, 2, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(14).SetData(L.UText(SelectColumnsForm, "Saved districtcool cost"), 0, True, SortOrder.None, GP.Saving_Cool, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ' The water column uses bracket kind 5, combined with Sort_Energy_Index.
        ColumnList(15).SetData(L.UText(SelectColumnsForm, "Saved water"), 0, True, SortOrder.None, GP.Saving_Water, 2, GetSortPerYear_with_BRACKET(5, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(16).SetData(L.UText(SelectColumnsForm, "Saved water cost"), 0, True, SortOrder.None, GP.Saving_Water, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ' Aux cost uses ValueTyp 1, the same code as Investment, rather than the 3 used by the
        ' other cost columns.
        ColumnList(17).SetData(L.UText(SelectColumnsForm, "Saved aux cost"), 0, True, SortOrder.None, GP.Saving_Aux_Cost, 1, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(18).SetData(L.UText(SelectColumnsForm, "Total saved energy"), 0, True, SortOrder.None, GP.Saving_Total_Energy, 2, GetSortPerYear_with_BRACKET(2, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(19).SetData(L.UText(SelectColumnsForm, "Total saved energycost"), 0, True, SortOrder.None, GP.Saving_Total_Energy, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))

        ' Power columns use bracket kind 4, and power cost columns use kind 1. Both still go
        ' through the per-year bracket function.
        ColumnList(20).SetData(L.UText(SelectColumnsForm, "Saved heat power"), 0, True, SortOrder.None, GP.Saving_Heat, 4, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(21).SetData(L.UText(SelectColumnsForm, "Saved heat powercost"), 0, True, SortOrder.None, GP.Saving_Heat, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(22).SetData(L.UText(SelectColumnsForm, "Saved el power"), 0, True, SortOrder.None, GP.Saving_El, 14, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(23).SetData(L.UText(SelectColumnsForm, "Saved el powercost"), 0, True, SortOrder.None, GP.Saving_El, 15, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(24).SetData(L.UText(SelectColumnsForm, "Saved buildingel power"), 0, True, SortOrder.None, GP.Saving_El, 4, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(25).SetData(L.UText(SelectColumnsForm, "Saved buildingel powercost"), 0, True, SortOrder.None, GP.Saving_El, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(26).SetData(L.UText(SelectColumnsForm, "Saved tenatel power"), 0, True, SortOrder.None, GP.Saving_El_Int, 4, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(27).SetData(L.UText(SelectColumnsForm, "Saved tenatel powercost"), 0, True, SortOrder.None, GP.Saving_El_Int, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(28).SetData(L.UText(SelectColumnsForm, "Saved districtcool power"), 0, True, SortOrder.None, GP.Saving_Cool, 4, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(29).SetData(L.UText(SelectColumnsForm, "Saved districtcool powercost"), 0, True, SortOrder.None, GP.Saving_Cool, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ' Max flow uses bracket kind 7, while the water amount in column 15 uses kind 5.
        ColumnList(30).SetData(L.UText(SelectColumnsForm, "Saved water maxflow"), 0, True, SortOrder.None, GP.Saving_Water, 4, GetSortPerYear_with_BRACKET(7, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(31).SetData(L.UText(SelectColumnsForm, "Saved water maxflowcost"), 0, True, SortOrder.None, GP.Saving_Water, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))
        ColumnList(32).SetData(L.UText(SelectColumnsForm, "Total saved power"), 0, True, SortOrder.None, GP.Saving_Total_Power, 4, GetSortPerYear_with_BRACKET(4, GP.SpecialMulti.Sort_Energy_Index))
        ColumnList(33).SetData(L.UText(SelectColumnsForm, "Total saved powercost"), 0, True, SortOrder.None, GP.Saving_Total_Power, 5, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))

        ' Total saved cost links GP.Saving_Total and selects it with ValueTyp 3.
        ColumnList(34).SetData(L.UText(SelectColumnsForm, "Total saved cost"), 0, True, SortOrder.None, GP.Saving_Total, 3, GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index))

        ' Profit, Rent and Sum rent pass Nothing as ValueLink and carry fixed brackets, so they
        ' ignore the unit settings above.
        ColumnList(35).SetData(L.UText(SelectColumnsForm, "Profit"), 0, True, SortOrder.None, Nothing, 21, "[-]")
        ' The codes 21, 22 and 23 appear only on these three columns. Here ValueTyp alone
        ' identifies the value, since no link object is given.
        ColumnList(36).SetData(L.UText(SelectColumnsForm, "Rent"), 0, True, SortOrder.None, Nothing, 22, "[%]")
        ColumnList(37).SetData(L.UText(SelectColumnsForm, "Sum rent"), 0, True, SortOrder.None, Nothing, 23, "[%]")

        ' LCC has its own ValueTyp 31 but shares the investment bracket.
        ColumnList(38).SetData(L.UText(SelectColumnsForm, "LCC"), 0, True, SortOrder.None, GP.LCC, 31, GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index))

        ' The three building value columns share GP.BuildingValue and are told apart by ValueTyp
        ' 24, 25 and 26.
        ColumnList(39).SetData(L.UText(SelectColumnsForm, "Building value, Dividend Yield"), 0, True, SortOrder.None, GP.BuildingValue, 24, GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index))
        ColumnList(40).SetData(L.UText(SelectColumnsForm, "Building value, Net Capitalization"), 0, True, SortOrder.None, GP.BuildingValue, 25, GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index))
        ColumnList(41).SetData(L.UText(SelectColumnsForm, "Building value, Cash Flow"), 0, True, SortOrder.None, GP.BuildingValue, 26, GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index))

        ' Fix place is set up like Enable: TabellTyp 4, editable, with no bracket.
        ColumnList(42).SetData(L.UText(SelectColumnsForm, "Fix place"), 4, False, SortOrder.None, GP.FixPlace, 0, "")
        ColumnList(43).SetData(L.UText(SelectColumnsForm, "Fix place nr"), 0, True, SortOrder.None, GP.FixPlaceNr, 0, "")

        ' Columns 42 and 43 get data above but lie at or past this count, so SetStd never puts
        ' them in either pointer list. GetIndex still reaches index 42.
        ColumnListNr = 42
    End Sub


    ''' <summary>
    ''' Linear search by full label, returning the first match. If two columns share a FullText, the
    ''' lower index wins.
    ''' </summary>
    Public Function GetIndex(ByVal Text As String) As Integer
        ' Index 0 is not searched. The loop covers 1 through ColumnListNr inclusive. Text must
        ' equal FullText, including any unit bracket, or the result is -1.
        For I = 1 To ColumnListNr
            ' Before SetText runs, FullText is Nothing. The Visual Basic = operator treats Nothing
            ' as an empty string, so GetIndex("") then returns 1.
            If Text = ColumnList(I).FullText Then
                GetIndex = I
                Exit Function
            End If
        Next
        ' -1 means no match in 1 to ColumnListNr. Callers must check for it before using the
        ' result as an index.
        Return -1
    End Function

End Class
''' <summary>
''' One table column: the translated label, the label with its unit bracket, edit and sort flags,
''' the linked data object and the type codes that pick the value.
''' </summary>
Public Class ColumnIndexClass ' Format of the Spalte
    ''' <summary>
    ''' Translated label without a unit, as passed to SetData.
    ''' </summary>
    Public Text As String
    ''' <summary>
    ''' Label followed by a space and the bracket. GetIndex matches on this value.
    ''' </summary>
    Public FullText As String

    ''' <summary>
    ''' Set True for most columns. Only columns 0 and 42 get False in SetText.
    ''' </summary>
    Public NoEdit As Boolean
    Public SortOrder As SortOrder
    ''' <summary>
    ''' Shared data object the column reads from, or Nothing for columns identified by ValueTyp
    ''' alone.
    ''' </summary>
    Public ValueLink As Object
    ''' <summary>
    ''' Picks which quantity of ValueLink the column shows.
    ''' </summary>
    Public ValueTyp As Integer
    ''' <summary>
    ''' Set to 0 or 4 by SetText.
    ''' </summary>
    Public TabellTyp As Integer
    ''' <summary>
    ''' Unit bracket text, stored separately from FullText.
    ''' </summary>
    Public Sort As String

    ''' <summary>
    ''' Leaves every field at its default: the strings and ValueLink are Nothing, NoEdit is False,
    ''' the integers are 0 and SortOrder is None.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The parameter order differs from the field order. TabellTyp_ comes second and ValueTyp_
    ''' sixth, and both are Integer, so swapping them compiles without error.
    ''' </summary>
    Public Sub SetData(ByVal Text_ As String, ByVal TabellTyp_ As Integer, ByVal NoEdit_ As Boolean, ByVal SortOrder_ As SortOrder, ByVal ValueLink_ As Object, ByVal ValueTyp_ As Integer, ByVal Sort_ As String)
        Text = Text_
        FullText = Text_
        ' FullText is the label plus the unit bracket. For example, a label "Rent" with Sort "[%]"
        ' gives "Rent [%]". With an empty Sort, FullText equals Text.
        If Sort_ <> "" Then FullText += " " & Sort_
        ' The remaining fields are stored as given, with no range check on the type codes.
        NoEdit = NoEdit_
        SortOrder = SortOrder_
        ValueLink = ValueLink_
        TabellTyp = TabellTyp_
        ValueTyp = ValueTyp_
        Sort = Sort_
    End Sub

    ''' <summary>
    ''' Source must not be Nothing. All eight fields are copied, and FullText is copied rather than
    ''' rebuilt from Text and Sort.
    ''' </summary>
    Public Sub CopyOF(ByVal Source As ColumnIndexClass)
        Text = Source.Text
        FullText = Source.FullText
        NoEdit = Source.NoEdit
        SortOrder = Source.SortOrder
        ' ValueLink is an Object, so this copies the reference. Both columns then refer to the
        ' same linked value.
        ValueLink = Source.ValueLink
        ' The integer codes and Sort are plain values, so later changes on either column do not
        ' affect the other.
        ValueTyp = Source.ValueTyp
        TabellTyp = Source.TabellTyp
        Sort = Source.Sort
    End Sub
End Class
