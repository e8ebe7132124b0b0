' Shows per-measure results from the shared GP object in the grid DG, in one of nine views picked
' in TypeOfData_ComboBox, either per measure or accumulated across measures when Acumulerat is
' checked. Changing either control calls DrawAllData, which sizes the rows, sets the column titles
' through DrawHeader, then calls DrawRow for each measure row and for the sum row. DrawRow sends
' every value cell through SetValue, which formats it, optionally adds a second value, and colours
' it by sign. The grid can be printed through PrintDocument2, where TBL lays it out in pages and
' three start fields carry the position from one PrintPage call to the next. It can also be copied
' to the clipboard as tab-separated text.
Imports System.Drawing


Public Class ResultTableForm
    ''' <summary>
    ''' Print layout built from DG by SetTable on the first page of a print job; PrintPage reads its
    ''' page breaks, blocks and cell rectangles from here.
    ''' </summary>
    Dim TBL As New TablesqrClass0

    ''' <summary>
    ''' Resume point between PrintPage calls: the next page number, and the block and row where
    ''' drawing continues. All three at zero marks the first page of a job.
    ''' </summary>
    Dim TBL_StartPage As Integer
    Dim TBL_StartBlock As Integer
    Dim TBL_StartRow As Integer

    Public FormLanguage As String = ""
    ''' <summary>
    ''' Holders for the four finance values of the LCC view. They keep their text between DrawRow
    ''' calls, so accumulated mode can add each row onto the previous one. Being TextBoxes, SetValue
    ''' reads them through .text like any other value.
    ''' </summary>
    Dim Dividend_Yield As New TextBox
    Dim Cashflow As New TextBox
    Dim Net_Capitalization As New TextBox
    Dim Profit As New TextBox

    ''' <summary>
    ''' The order of the combo items is significant: DrawHeader and DrawRow pick their view by
    ''' SelectedIndex 0 to 8, so a new item must be added at the matching index in both Select Case
    ''' blocks.
    ''' </summary>
    Private Sub ResultTableForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        L.RenameForm(Me)

        TypeOfData_ComboBox.Items.Clear()
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Saved annual energy"))  'Index=0
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Saved annual cost"))  'Index=1
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Saved power"))  'Index=2
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Saved annual power cost"))  'Index=3

        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Annual energy consumption after measure"))  'Index=4
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Annual cost after measure"))  'Index=5
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "power need after measure"))  'Index=6
        TypeOfData_ComboBox.Items.Add(L.UText(Me, "Annual power cost after after measure"))  'Index=7

        TypeOfData_ComboBox.Items.Add(L.UText(Me, "LCC cost of measure"))  'Index=8


        ' Setting the index raises SelectedIndexChanged, so the first drawing of the grid happens
        ' here.
        TypeOfData_ComboBox.SelectedIndex = 0
        Me.Text = L.UText(Me, "Data collection and results")

    End Sub

    ''' <summary>
    ''' Each view change rebuilds headers and every row from GP, so the grid never mixes values of
    ''' two views.
    ''' </summary>
    Private Sub TypeOfData_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TypeOfData_ComboBox.SelectedIndexChanged
        DrawAllData()
    End Sub

    Private Sub DrawAllData()

        ' The label names the current view, with a suffix added when values are accumulated.
        TypeOfsort.Text = TypeOfData_ComboBox.SelectedItem
        If Acumulerat.Checked = True Then
            TypeOfsort.Text = TypeOfsort.Text & " " & L.UText(Me, "Acumulated")
        End If

        ' Row 0 is the state before any measures, rows 1..NoMeasures are the measures, and one
        ' more row is for the sum. Missing rows are added and surplus rows from an earlier draw
        ' are removed, so the last grid row is always the sum row.
        For i = 0 To GP.NoMeasures + 1
            If DG.RowCount < i + 1 Then DG.Rows.Add()
        Next
        ' Example: with NoMeasures = 3 the grid needs five rows (0, measures 1 to 3, and the sum
        ' at index 4); if an earlier draw left seven rows, two are removed here.
        Do While DG.RowCount > GP.NoMeasures + 2
            DG.Rows.RemoveAt(DG.RowCount - 1)
        Loop

        ' Headers are set before the rows so titles and units match the values written next.
        DrawHeader(TypeOfData_ComboBox.SelectedIndex)

        ' Rows must be drawn in rising order: in the LCC view with accumulation, DrawRow resets
        ' the running boxes at row 1 and adds each later row onto the text left by the previous
        ' one.
        For i = 0 To GP.NoMeasures
            DrawRow(i, TypeOfData_ComboBox.SelectedIndex)
        Next
        ' 1000 marks the sum row. DrawRow writes it into the last grid row but still reads GP
        ' arrays at index 1000, so the sums are taken from that element.
        DrawRow(1000, TypeOfData_ComboBox.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Sets the titles of columns 0 to 10 for view Type, with units taken from GP.SpecialMulti and
    ''' words from L. The grid needs at least eleven columns; a Type outside 0 to 8 leaves the
    ''' titles unchanged.
    ''' </summary>
    Public Sub DrawHeader(ByVal Type As Integer)
        Select Case Type
            Case Is = 0 'Energy
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & L.Text(Me, "not present") & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [m³/" & L.Text(Me, "peryear") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total energy") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
            Case Is = 1 'Cost
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total costsaving") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"

            Case Is = 2 'Power
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & L.UText(Me, "not present") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [m³/" & L.UText(Me, "hour") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Power & "]"
            Case Is = 3 'PowerCost
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [m³/" & GP.SpecialMulti.Sort_Powercost & "." & L.Text(Me, "year") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total costsaving") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
            ' Views 4 to 7 repeat the layout of views 0 to 3 but show values after the measure
            ' instead of savings.
            Case Is = 4 'EnergyAfter
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & L.UText(Me, "not present") & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [m³/" & L.UText(Me, "Year") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Energy & "/" & L.Text(Me, "peryear") & "]"
            Case Is = 5 'CostAfter
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total cost") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
            Case Is = 6 'PowerAfter
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & L.UText(Me, "not present") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [m³/" & L.UText(Me, "hour") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Power & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Power & "]"
            Case Is = 7 'PowerCostAfter
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "heat") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(3).HeaderText = L.UText(Me, "Building Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(4).HeaderText = L.UText(Me, "Tenat Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Total Electricity") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(6).HeaderText = L.UText(Me, "District cooling") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(7).HeaderText = L.UText(Me, "Auxiliry") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(8).HeaderText = L.UText(Me, "Water") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(9).HeaderText = L.UText(Me, "total") & " [" & GP.SpecialMulti.Sort_Powercost & "/" & L.Text(Me, "peryear") & "]"
                DG.Columns(10).HeaderText = L.UText(Me, "total cost") & " [" & GP.SpecialMulti.Sort_Savingcost & "/" & L.Text(Me, "peryear") & "]"
            ' The LCC view reuses the same eleven columns for rates, present value, profit,
            ' finance values and LCC; column 10 has no content.
            Case 8
                DG.Columns(0).HeaderText = L.UText(Me, "Nr")
                DG.Columns(1).HeaderText = L.UText(Me, "measures name")
                DG.Columns(2).HeaderText = L.UText(Me, "rent of measure") & " [%]"
                DG.Columns(3).HeaderText = L.UText(Me, "rent of measure above") & " [%]"
                DG.Columns(4).HeaderText = L.UText(Me, "Nowvalue of saving") & " [" & GP.SpecialMulti.Sort_Savingcost & "]"
                DG.Columns(5).HeaderText = L.UText(Me, "Profit") & " [-]"
                DG.Columns(6).HeaderText = L.UText(Me, "Dividend_Yield")
                DG.Columns(7).HeaderText = L.UText(Me, "Cashflow")
                DG.Columns(8).HeaderText = L.UText(Me, "Net_Capitalizatione")
                DG.Columns(9).HeaderText = L.UText(Me, "LCC") & " [" & GP.SpecialMulti.Sort_Savingcost & "]"
                DG.Columns(10).HeaderText = "-"
        End Select
    End Sub

    ''' <summary>
    ''' Fills one grid row. RowNr 0 is the state before measures, 1000 is the sum row, and any other
    ''' number is a measure index used both as grid row and as GP index. y is the grid row, which
    ''' differs from RowNr only for the sum.
    ''' </summary>
    Public Sub DrawRow(ByVal RowNr As Integer, ByVal Type As Integer)
        Dim y As Integer = RowNr
        ' Placeholder holding "-". As the second argument of SetValue it means nothing to add; as
        ' the first it makes the cell show "-".
        Dim TBox As New TextBox
        TBox.Text = "-"

        If RowNr = 0 Then
            DG.Rows(y).Cells(0).Value = L.UText(Me, "measure nr")
            DG.Rows(y).Cells(1).Value = L.UText(Me, "before measures")
        ElseIf RowNr = 1000 Then
            ' The sum row goes to the last grid row, which DrawAllData keeps as the sum row.
            y = DG.RowCount - 1
            DG.Rows(y).Cells(0).Value = L.UText(Me, "Sum")
            DG.Rows(y).Cells(1).Value = L.UText(Me, "-")
        Else
            DG.Rows(y).Cells(0).Value = CStr(RowNr)
            DG.Rows(y).Cells(1).Value = GP.MeasureName(RowNr)
        End If

        Select Case Type
            Case Is = 0 'Energy
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Energy, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Energy, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Energy, TBox)
                ' Total electricity is building plus tenant electricity, passed as two values for
                ' SetValue to add. Example: 120 and 30 give "150.00".
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Energy, GP.Saving_El_Int(RowNr).Energy)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Energy, TBox)
                ' Auxiliary has no energy value, so both arguments are the placeholder and the
                ' cell shows "-".
                SetValue(DG.Rows(y).Cells(7), TBox, TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Energy, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Energy(RowNr).Energy, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Energy, TBox)
            Case Is = 1 'Cost
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Cost, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Cost, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Cost, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Cost, GP.Saving_El_Int(RowNr).Cost)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Cost, TBox)
                ' In the cost views, auxiliary has its own cost entry in GP, so column 7 gets a
                ' value here while it stays "-" in the energy and power views.
                SetValue(DG.Rows(y).Cells(7), GP.Saving_Aux_Cost(RowNr), TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Cost, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Energy(RowNr).Cost, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Cost, TBox)
            Case Is = 2 'Power
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Power, GP.Saving_El_Int(RowNr).Power)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(7), TBox, TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Power(RowNr).Power, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Power, TBox)
            Case Is = 3 'PowerCost
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).PowerCost, GP.Saving_El_Int(RowNr).PowerCost)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(7), GP.Saving_Aux_PowerCost(RowNr), TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Power(RowNr).PowerCost, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Cost, TBox)
            Case Is = 4 'EnergyAfter
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Energy_After, GP.Saving_El_Int(RowNr).Energy_After)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(7), TBox, TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Energy(RowNr).Energy_After, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Energy_After, TBox)
            Case Is = 5 'CostAfter 
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Cost_After, GP.Saving_El_Int(RowNr).Cost_After)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(7), GP.Saving_Aux_Cost_After(RowNr), TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Energy(RowNr).Cost_After, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Cost_After, TBox)
            Case Is = 6 'PowerAfter
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).Power_After, GP.Saving_El_Int(RowNr).Power_After)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(7), TBox, TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Power(RowNr).Power_After, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Power_After, TBox)
            Case Is = 7 'PowerCostAfter
                SetValue(DG.Rows(y).Cells(2), GP.Saving_Heat(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(3), GP.Saving_El(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(4), GP.Saving_El_Int(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(5), GP.Saving_El(RowNr).PowerCost_After, GP.Saving_El_Int(RowNr).PowerCost_After)
                SetValue(DG.Rows(y).Cells(6), GP.Saving_Cool(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(7), GP.Saving_Aux_PowerCost_After(RowNr), TBox)
                SetValue(DG.Rows(y).Cells(8), GP.Saving_Water(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(9), GP.Saving_Total_Power(RowNr).PowerCost_After, TBox)
                SetValue(DG.Rows(y).Cells(10), GP.Saving_Total(RowNr).Cost_After, TBox)
            Case Is = 8 'LCC
                ' In the LCC view the before-measures row and the sum row show "-" in every value
                ' column.
                If RowNr = 0 Or RowNr = 1000 Then
                    SetValue(DG.Rows(y).Cells(2), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(3), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(4), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(5), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(6), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(7), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(8), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(9), TBox, TBox)
                    SetValue(DG.Rows(y).Cells(10), TBox, TBox)
                Else
                    ' Accumulated mode keeps a running sum in the four text boxes. Row 1 resets
                    ' them, and each row adds its GP.Result values. Example: Cashflow 1.5 at row 1
                    ' and 2.25 at row 2 give "1.5000", then "3.7500". Format and CDbl both use the
                    ' current culture, so the text round trip keeps four decimals.
                    If Acumulerat.Checked = True Then
                        If RowNr = 1 Then
                            Dividend_Yield.Text = "0"
                            Cashflow.Text = "0"
                            Net_Capitalization.Text = "0"
                            Profit.Text = "0"
                        End If
                        Dividend_Yield.Text = Format(CDbl(Dividend_Yield.Text) + GP.Result(RowNr).Dividend_Yield, "0.0000")
                        Cashflow.Text = Format(CDbl(Cashflow.Text) + GP.Result(RowNr).Cashflow, "0.0000")
                        Net_Capitalization.Text = Format(CDbl(Net_Capitalization.Text) + GP.Result(RowNr).Net_Capitalization, "0.0000")
                        Profit.Text = Format(CDbl(Profit.Text) + GP.Result(RowNr).Profit.Result, "0.0000")
                    Else
                        ' Without accumulation each row shows only its own values, formatted to
                        ' four decimals, so SetValue can parse them as plain text.
                        Dividend_Yield.Text = Format(GP.Result(RowNr).Dividend_Yield, "0.0000")
                        Cashflow.Text = Format(GP.Result(RowNr).Cashflow, "0.0000")
                        Net_Capitalization.Text = Format(GP.Result(RowNr).Net_Capitalization, "0.0000")
                        Profit.Text = Format(GP.Result(RowNr).Profit.Result, "0.0000")
                    End If

                    ' Builds running totals across measures in Result_Acc. Each entry is the shown
                    ' Text divided by its conversion factor, plus the previous measure's total.
                    ' Example: texts 10 and 5 with factor 1 give 10, then 15. It starts again from
                    ' measure 1 on every call, so each row's total does not depend on earlier
                    ' calls.
                    GP.Result(1).Rent_Measure.Result_Acc = GP.Result(1).Rent_Measure.Text / GP.Result(1).Rent_Measure.GetConversion()
                    GP.Result(1).Rent_Acc.Result_Acc = GP.Result(1).Rent_Acc.Text / GP.Result(1).Rent_Acc.GetConversion()
                    GP.Result(1).NowValue_Saving.Result_Acc = GP.Result(1).NowValue_Saving.Text / GP.Result(1).NowValue_Saving.GetConversion()
                    GP.LCC(1).Total.Result_Acc = GP.LCC(1).Total.Text / GP.LCC(1).Total.GetConversion()

                    ' Later measures add onto their predecessor. The range stops at RowNr, so
                    ' entries above the drawn row keep whatever an earlier call left.
                    For i = 2 To RowNr
                        GP.Result(i).Rent_Measure.Result_Acc = GP.Result(i - 1).Rent_Measure.Result_Acc + GP.Result(i).Rent_Measure.Text / GP.Result(i).Rent_Measure.GetConversion()
                        GP.Result(i).Rent_Acc.Result_Acc = GP.Result(i - 1).Rent_Acc.Result_Acc + GP.Result(i).Rent_Acc.Text / GP.Result(i).Rent_Acc.GetConversion()
                        GP.Result(i).NowValue_Saving.Result_Acc = GP.Result(i - 1).NowValue_Saving.Result_Acc + GP.Result(i).NowValue_Saving.Text / GP.Result(i).NowValue_Saving.GetConversion()
                        GP.LCC(i).Total.Result_Acc = GP.LCC(i - 1).Total.Result_Acc + GP.LCC(i).Total.Text / GP.LCC(i).Total.GetConversion()
                    Next

                    ' Value objects go in as they are, so SetValue can choose between their Text
                    ' and their Result_Acc depending on Acumulerat.
                    SetValue(DG.Rows(y).Cells(2), GP.Result(RowNr).Rent_Measure, TBox)
                    SetValue(DG.Rows(y).Cells(3), GP.Result(RowNr).Rent_Acc, TBox)
                    SetValue(DG.Rows(y).Cells(4), GP.Result(RowNr).NowValue_Saving, TBox)
                    ' Profit and the three boxes below already hold the running or single value,
                    ' so SetValue only reformats them.
                    SetValue(DG.Rows(y).Cells(5), Profit, TBox)

                    SetValue(DG.Rows(y).Cells(6), Dividend_Yield, TBox)
                    SetValue(DG.Rows(y).Cells(7), Cashflow, TBox)
                    SetValue(DG.Rows(y).Cells(8), Net_Capitalization, TBox)

                    SetValue(DG.Rows(y).Cells(9), GP.LCC(RowNr).Total, TBox)
                    SetValue(DG.Rows(y).Cells(10), TBox, TBox)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Writes one grid cell. aObject is a DataGridViewCell. NumValue1 and NumValue2 are either
    ''' TextBoxes or GP value objects, all reached late bound through text, GetConversion and
    ''' Result_Acc. When the first text is "-" the cell takes the second's text. Otherwise the sum
    ''' of both, or the first alone when the second is "-", is written with two decimals and
    ''' coloured by sign.
    ''' </summary>
    Public Sub SetValue(ByVal aObject As Object, ByVal NumValue1 As Object, ByVal NumValue2 As Object)

        Dim ValStr As String = NumValue1.text
        Dim ValDbl As Double
        Dim Conversion1 As Double
        Dim Name1 As String
        Dim Name2 As String

        If NumValue1.text <> "-" Then
            If Acumulerat.Checked = True Then
                ' TextBoxes already hold a final figure (the running LCC boxes or the "-"
                ' placeholder), so even in accumulated mode their text is just parsed and added.
                If TypeName(NumValue1) = "TextBox" Then
                    If NumValue2.text <> "-" Then
                        ValStr = Format(EuroVal_dbl(NumValue1.text) + EuroVal_dbl(NumValue2.text), "0.00")
                    Else
                        ValStr = Format(EuroVal_dbl(NumValue1.text), "0.00")
                    End If

                Else

                    Name1 = NumValue1.name
                    Name2 = NumValue2.name
                    ' Value objects store their running total in Result_Acc divided by the
                    ' conversion factor, so multiplying by the first value's factor gives the
                    ' display unit again. Example: Result_Acc 2000 with factor 0.001 gives "2.00".
                    ' Both values are scaled by this one factor, so a pair must share a unit.
                    Conversion1 = EuroVal_dbl(NumValue1.GetConversion())

                    If NumValue2.text <> "-" Then
                        ValStr = Format((NumValue1.Result_Acc + NumValue2.Result_Acc) * Conversion1, "0.00")
                    Else
                        ValStr = Format(NumValue1.Result_Acc * Conversion1, "0.00")
                    End If
                End If


            Else
                ' Per-measure mode parses the displayed texts with EuroVal_dbl and adds them, so
                ' the result is in the same unit as the shown inputs.
                If NumValue2.text <> "-" Then
                    ValStr = Format(EuroVal_dbl(NumValue1.text) + EuroVal_dbl(NumValue2.text), "0.00")
                Else
                    ValStr = Format(EuroVal_dbl(NumValue1.text), "0.00")
                End If
            End If

        End If

        ' The formatted result is parsed back to choose the colour: below zero red, exactly zero
        ' gray, above zero black. Example: "-3.50" turns red.
        ValDbl = EuroVal_dbl(ValStr)
        ' A dash cell takes the second value's text and keeps its current colour.
        If NumValue1.text = "-" Then
            aObject.value = NumValue2.text
        Else
            aObject.value = ValStr
            If ValDbl < 0 Then
                aObject.Style.ForeColor = Color.Red
            ElseIf ValDbl = 0 Then
                aObject.Style.ForeColor = Color.Gray
            Else
                aObject.Style.ForeColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggling accumulation redraws everything, so the title suffix, the running LCC boxes and
    ''' Result_Acc are rebuilt together.
    ''' </summary>
    Private Sub Acumulerat_CheckedChanged(sender As Object, e As EventArgs) Handles Acumulerat.CheckedChanged
        DrawAllData()
    End Sub


    ''' <summary>
    ''' Opens the print dialog. On OK it resets the resume fields so the first PrintPage call builds
    ''' a new layout, switches to landscape and prints. PrintPage is then raised again for as long
    ''' as it sets HasMorePages.
    ''' </summary>
    Private Sub PrintGraph_Button_Click(sender As Object, e As EventArgs) Handles PrintGraph_Button.Click
        Dim printDlg As New PrintDialog
        printDlg.Document = Me.PrintDocument2
        Dim result As DialogResult = printDlg.ShowDialog

        If result = DialogResult.OK Then
            TBL_StartPage = 0
            TBL_StartBlock = 0
            TBL_StartRow = 0
            PrintDocument2.DefaultPageSettings.Landscape = True
            Me.PrintDocument2.Print()                       ' Print
        End If
    End Sub

    Private Sub PrintDocument2_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' LineLimit draws only whole lines inside a cell, the text is centred vertically, and text
        ' too long for its rectangle ends in an ellipsis.
        Dim S As New StringFormat(StringFormatFlags.LineLimit)
        S.LineAlignment = StringAlignment.Center
        S.Trimming = StringTrimming.EllipsisCharacter
        ' Defaults to the last page; it is set to True only when a page break is reached below.
        e.HasMorePages = False   ' initialize Print Has pages

        '******************** Print Header and set Page Header *********************************************************
        ' Set font 
        Dim standardFont As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)

        Dim strNewPage As Single
        Dim SRec As New RectangleF

        Dim Text As String
        Dim measuredSize As New SizeF
        measuredSize = New System.Drawing.SizeF

        'Print Header Footer------------------------------------------------------------------------------
        If TBL_StartPage = 0 And TBL_StartBlock = 0 And TBL_StartRow = 0 Then
            TBL.SetTable(DG, e, 1, 1, 2)  'BS-BreightScale, TS-TextScale, PL-PageLayaout: 0-Potrait, 1-Landscape
        End If
        '*******************************************************************************************************
        ' Write centered Page ID
        Text = L.UText(Me, "Data") & " - " & TBL_StartPage + 1 & " (" & TBL.NrOfPage + 1 & ")"
        measuredSize = e.Graphics.MeasureString(Text, standardFont)
        ' Centres the title between the left and right margins, in a 25-unit high strip 50 units
        ' above the top margin.
        strNewPage = (e.MarginBounds.Right + e.MarginBounds.Left) / 2 - measuredSize.Width / 2
        SRec = New RectangleF(strNewPage, e.MarginBounds.Top - 50, measuredSize.Width, 25)
        e.Graphics.DrawString(Text, standardFont, Brushes.Black, SRec, S)
        standardFont.Dispose()



        ' Walks blocks and rows from the resume point. When the break stored for page i (block in
        ' PageIndex(i,1), row in PageIndex(i,2)) is reached, it saves the next page and the
        ' current block and row and ends the page. That row is not drawn here, so it starts the
        ' next page. Each cell is drawn as a black outline with its text in the grid's font.
        For i = TBL_StartPage To TBL.NrOfPage
            For j = TBL_StartBlock To TBL.NrOfBlock
                For k = TBL_StartRow To TBL.TBLDim_Y(j) - 1
                    If TBL.PageIndex(i, 1) = j And TBL.PageIndex(i, 2) = k Then
                        TBL_StartPage = i + 1
                        TBL_StartBlock = j
                        TBL_StartRow = k
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    For x = 0 To TBL.TBLDim_X(j)
                        With TBL.TBL(j, x, k)
                            SRec = New RectangleF(.X, .Y, .Width, .Height)
                            e.Graphics.DrawRectangle(Pens.Black, SRec.Left, SRec.Top, SRec.Width, SRec.Height)
                            e.Graphics.DrawString(.Text, DG.Font, Brushes.Black, SRec, S)
                        End With
                    Next
                Next
                ' A finished block hands over to the next one from its first row; only the block
                ' where printing resumed starts mid-way.
                TBL_StartRow = 0
            Next
            ' Likewise, only the first page index visited starts at the saved block.
            TBL_StartBlock = 0
        Next
    End Sub

    ''' <summary>
    ''' Beep sounds both after a successful copy and after the message shown when the clipboard is
    ''' held elsewhere.
    ''' </summary>
    Private Sub CopyGraph_Button_Click(sender As Object, e As EventArgs) Handles CopyGraph_Button.Click
        Try
            CopyDataGridViewToClipboard(DG)
        Catch ex As System.Runtime.InteropServices.ExternalException
            MsgBox("The Clipboard could not be accessed. Please try again.")
        End Try
        Beep()
    End Sub

    ''' <summary>
    ''' Builds tab-separated text with a header line and one line per grid row, over the columns
    ''' that FirstVisibleColumn and NextVisibleColumn yield, then puts it on the clipboard. Both Do
    ''' loops use col before testing it, so at least one visible column is required.
    ''' </summary>
    Private Sub CopyDataGridViewToClipboard(ByRef dgv As DataGridView)

        'Get the text of the column headers.
        Dim strCols As String = ""
        Dim col As DataGridViewColumn = FirstVisibleColumn(dgv.Columns)
        Do
            strCols = strCols & col.HeaderText & vbTab
            col = NextVisibleColumn(dgv.Columns, col)
        Loop While col IsNot Nothing
        ' Removes the trailing tab so each line ends right after its last field.
        strCols = strCols.Substring(0, strCols.Length - 1)
        strCols = strCols & Environment.NewLine

        'Get the text of the cells.
        For Each row As DataGridViewRow In dgv.Rows
            col = FirstVisibleColumn(dgv.Columns)
            Do
                ' A cell whose Value is Nothing gives an empty field, but its tab is still added
                ' so the fields stay aligned with the header.
                If Not (row.Cells(col.Index).Value Is Nothing) Then
                    strCols = strCols & row.Cells(col.Index).Value.ToString
                End If
                strCols = strCols & vbTab
                col = NextVisibleColumn(dgv.Columns, col)
            Loop While col IsNot Nothing
            strCols = strCols.Substring(0, strCols.Length - 1)
            strCols = strCols & Environment.NewLine
        Next

        'Create a DataObject for the Clipboard and use the SetDataObject method.
        Dim dataObj As New DataObject
        dataObj.SetText(strCols)
        ' The True argument keeps the text on the clipboard after the application exits.
        Clipboard.SetDataObject(dataObj, True)
    End Sub


End Class
