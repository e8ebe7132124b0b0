' Carries edits from the measure grid into the shared GP measure arrays, and runs the settings
' panels for currency, the two named special multipliers and the unit choices for investment,
' saving cost and energy. A grid row Y always lands in GP slot Y + 1, either per cell through
' CellValueChanged or per row through FeedOneNow. Accepted edits end with
' GP.SetNumber(GP.NoMeasures) and DrawData. Each settings panel copies GP into its controls when
' opened and writes back on OK, then sets ChangedData and calls PrintHeader. PrintHeader turns the
' stored unit indexes into text and headers while TableDrawingStatus is True, which makes
' CellValueChanged return at once.
Imports TotalTool_2015.General

Partial Public Class Indata_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores one edited cell into GP and marks it yellow. For example, a new value in row 0,
    ''' column 4 goes to GP.Investment(1). Columns 0 and 3 to 11 set allData and so trigger a full
    ''' recalculation and redraw. Columns 1 and 2 (number and name) are only stored. The computed
    ''' columns change nothing in GP.
    ''' </summary>
    Private Sub Data_Grid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Data_Grid.CellValueChanged

        ' While PrintHeader has TableDrawingStatus set, cell changes are not treated as user
        ' edits.
        If TableDrawingStatus Then Exit Sub

        Dim Dummy As Boolean
        Dim X, Y As Integer
        Dim allData As Boolean = False

        X = e.ColumnIndex
        Y = e.RowIndex
        ' Header and row-header events come with index -1 and fail this test, as do columns 17 and
        ' up, so only real data cells reach the Select.
        If X >= 0 And X < 17 And Y >= 0 And Y < Data_Grid.RowCount Then
            ' Yellow is the marker for a cell that was edited since the grid was last drawn.
            Data_Grid.Rows(Y).Cells(X).Style.BackColor = Color.Yellow
            Select Case X
                Case 1
                    ' ChkDecSign first turns either '.' or ',' into the current DecimalSeparator,
                    ' then Val reads the number.
                    GP.MeasureNo(Y + 1) = Val(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = False
                Case 0
                    ' BoolCH turns the check-box cell value into a Boolean before it is stored.
                    Dummy = BoolCH(Data_Grid.Rows(Y).Cells(X).Value)
                    GP.Enabled(Y + 1) = Dummy
                    allData = True
                Case 2
                    GP.MeasureName(Y + 1) = Data_Grid.Rows(Y).Cells(X).Value
                    allData = False
                Case 3
                    GP.LifeTime(Y + 1) = Val(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 4
                    ' The Investment object parses the text itself through SetValueFromText, so no
                    ' numeric conversion happens here.
                    GP.Investment(Y + 1).SetValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 5
                    ' Columns 5 to 10 are pairs on one object per energy kind: the even column
                    ' feeds its energy value, the odd column its cost value, for heat, electricity
                    ' and cooling in turn.
                    GP.Saving_Heat(Y + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 6
                    GP.Saving_Heat(Y + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 7
                    GP.Saving_El(Y + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 8
                    GP.Saving_El(Y + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 9
                    GP.Saving_Cool(Y + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 10
                    GP.Saving_Cool(Y + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                Case 11
                    GP.Saving_Aux_Cost(Y + 1).SetValueFromText(ChkDecSign(Data_Grid.Rows(Y).Cells(X).Value))
                    allData = True
                ' Cases 12 and 14 to 16 are computed results, so they store nothing; allData stays
                ' False and no redraw follows.
                Case 12 ' Total cost for saving

                Case 14 ' Return in percent
                Case 15 ' Acumulated return in percent
                Case 16

                Case 17

            End Select

            ' GP recounts its measures with GP.NoMeasures before DrawData repaints the tables from
            ' GP.
            If allData Then
                GP.SetNumber(GP.NoMeasures)
                DrawData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads every grid row into GP, then recalculates and redraws once at the end. The loop stops
    ''' at RowCount - 2, so the last grid row is never read. For example, RowCount 5 feeds rows 0 to
    ''' 3 into GP slots 1 to 4. With RowCount 0 or 1 nothing is read, but the recount and redraw
    ''' still run.
    ''' </summary>
    Public Sub FeedAllData()
        Dim i As Integer
        For i = 0 To (Data_Grid.RowCount - 2)
            FeedOneNow(i)
        Next i
        GP.SetNumber(GP.NoMeasures)
        DrawData()
    End Sub
    ''' <summary>
    ''' Reads row No into GP slot No + 1, using the same column layout as CellValueChanged. Unlike a
    ''' single-cell edit, it takes only one half of each saving pair, chosen by GP.Energy_As_Input,
    ''' and it does not recalculate.
    ''' </summary>
    Public Sub FeedOneNow(ByVal No As Integer)
        GP.MeasureNo(No + 1) = Val(ChkDecSign(Data_Grid.Rows(No).Cells(1).Value))
        GP.Enabled(No + 1) = BoolCH(Data_Grid.Rows(No).Cells(0).Value)
        GP.MeasureName(No + 1) = Data_Grid.Rows(No).Cells(2).Value
        GP.LifeTime(No + 1) = EuroVal(ChkDecSign(Data_Grid.Rows(No).Cells(3).Value))
        GP.Investment(No + 1).SetValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(4).Value))
        ' With energy as input, only the energy columns 5, 7 and 9 are read; otherwise only the
        ' cost columns 6, 8 and 10. Column 11 (other cost) is read in both cases.
        If GP.Energy_As_Input Then
            GP.Saving_Heat(No + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(5).Value))
            GP.Saving_El(No + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(7).Value))
            GP.Saving_Cool(No + 1).Set_EnergyValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(9).Value))
        Else
            GP.Saving_Heat(No + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(6).Value))
            GP.Saving_El(No + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(8).Value))
            GP.Saving_Cool(No + 1).Set_CostValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(10).Value))
        End If
        GP.Saving_Aux_Cost(No + 1).SetValueFromText(ChkDecSign(Data_Grid.Rows(No).Cells(11).Value))

    End Sub
    ''' <summary>
    ''' Makes number text independent of which decimal mark the user typed by replacing both '.' and
    ''' ',' with DecimalSeparator. For example, with DecimalSeparator "," both "2.5" and "2,5" come
    ''' back as "2,5". No return type is declared, so the result is passed back as Object.
    ''' </summary>
    Function ChkDecSign(ByVal Intext As String)
        Dim Dummy As String

        Dummy = Replace(Intext, ".", DecimalSeparator)
        Dummy = Replace(Dummy, ",", DecimalSeparator)
        Return (Dummy)
    End Function

    ''' <summary>
    ''' Builds a button column in which every button shows "Delete" (UseColumnTextForButtonValue),
    ''' sized to the displayed cells and placed first by DisplayIndex 0.
    ''' </summary>
    Private Sub AddButtonColumn()
        Dim btn As New DataGridViewButtonColumn()

        With btn
            .HeaderText = ""
            .Text = "Delete"
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = Windows.Forms.FlatStyle.Standard
            .CellTemplate.Style.BackColor = Color.Honeydew
            .DisplayIndex = 0
        End With
    End Sub


    ''' <summary>
    ''' Fills the currency panel from GP. The check boxes are chained by their state at opening
    ''' time: box 2 is usable only when multiplier 1 is on, and box 1 is locked while multiplier 2
    ''' is on. Because of this chain, the second multiplier is never switched on without the first.
    ''' </summary>
    Private Sub CurrencyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrencyToolStripMenuItem.Click
        Currency_TextBox.Text = GP.Currency
        Spicial_CheckBox1.Checked = GP.SpecialMulti.Enabled_1
        Spicial_TextBox1.Text = GP.SpecialMulti.Name_1
        Spicial_TextBox2.Text = GP.SpecialMulti.Value_1
        Spicial_CheckBox2.Checked = GP.SpecialMulti.Enabled_2
        Spicial_TextBox11.Text = GP.SpecialMulti.Name_2
        Spicial_TextBox12.Text = GP.SpecialMulti.Value_2
        Spicial_CheckBox1.Enabled = Not GP.SpecialMulti.Enabled_2
        Spicial_CheckBox2.Enabled = GP.SpecialMulti.Enabled_1
        Currency_Panel.Location = SettingLocation
        Currency_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the panel back to GP, parsing both multiplier values with EuroVal, and then
    ''' normalises the names of the enabled multipliers.
    ''' </summary>
    Private Sub Currency_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Currency_ok.Click
        GP.Currency = Currency_TextBox.Text
        GP.SpecialMulti.Enabled_1 = Spicial_CheckBox1.Checked
        GP.SpecialMulti.Name_1 = Spicial_TextBox1.Text
        GP.SpecialMulti.Value_1 = EuroVal(Spicial_TextBox2.Text)
        GP.SpecialMulti.Enabled_2 = Spicial_CheckBox2.Checked
        GP.SpecialMulti.Name_2 = Spicial_TextBox11.Text
        GP.SpecialMulti.Value_2 = EuroVal(Spicial_TextBox12.Text)

        ' The Trim tests also match padded input such as " k ". An empty name becomes "*", "k"
        ' becomes "*k" and "M" becomes "*M". Labels built as name plus currency therefore never
        ' read the same as the built-in k and M options. For example, a name of "k" with currency
        ' "EUR" gives "*kEUR", not "kEUR".
        If GP.SpecialMulti.Enabled_1 And Trim(GP.SpecialMulti.Name_1) = "" Then
            GP.SpecialMulti.Name_1 = "*"
        End If
        If GP.SpecialMulti.Enabled_1 And Trim(GP.SpecialMulti.Name_1) = "k" Then
            GP.SpecialMulti.Name_1 = "*k"
        End If
        If GP.SpecialMulti.Enabled_1 And Trim(GP.SpecialMulti.Name_1) = "M" Then
            GP.SpecialMulti.Name_1 = "*M"
        End If
        If GP.SpecialMulti.Enabled_2 And Trim(GP.SpecialMulti.Name_2) = "" Then
            GP.SpecialMulti.Name_2 = "*"
        End If
        If GP.SpecialMulti.Enabled_2 And Trim(GP.SpecialMulti.Name_2) = "k" Then
            GP.SpecialMulti.Name_2 = "*k"
        End If
        If GP.SpecialMulti.Enabled_2 And Trim(GP.SpecialMulti.Name_2) = "M" Then
            GP.SpecialMulti.Name_2 = "*M"
        End If
        ' Headers are rebuilt at once so that the new currency and names show up. ChangedData
        ' flags the settings as modified.
        PrintHeader()
        ChangedData = True

        Currency_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Hiding the panel without writing anything leaves GP unchanged; the next opening reloads from
    ''' GP.
    ''' </summary>
    Private Sub Currency_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Currency_cancel.Click
        Currency_Panel.Visible = False
    End Sub

    Private Sub InvestmentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvestmentToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Opens the unit panel in Mode 1 (investment) or Mode 2 (saving cost). It first sets up the
    ''' special-multiplier options 5 to 8 from the current multiplier settings, then preselects
    ''' options, stores Mode for Multiplikator_Ok_Click, and finally positions and shows
    ''' Multiplikator_Panel.
    ''' </summary>
    Public Sub Select_Multiplikator(ByVal Mode As Integer)
        If GP.SpecialMulti.Enabled_1 Then
            Multiplikator_E_Value_5.Visible = True
            Multiplikator_E_Value_5.Text = GP.SpecialMulti.Name_1 & "Wh"
            Multiplikator_E_Value_6.Visible = True
            Multiplikator_E_Value_6.Text = GP.SpecialMulti.Name_1 & "Wh/m²"
        Else
            Multiplikator_E_Value_5.Visible = False
            Multiplikator_E_Value_6.Visible = False
            ' Switching multiplier 1 off also writes Enabled_2 = False into GP, so opening the
            ' panel keeps the rule that multiplier 2 needs multiplier 1.
            GP.SpecialMulti.Enabled_2 = False
        End If
        If GP.SpecialMulti.Enabled_2 Then
            Multiplikator_E_Value_7.Visible = True
            Multiplikator_E_Value_7.Text = GP.SpecialMulti.Name_2 & "Wh"
            Multiplikator_E_Value_8.Visible = True
            Multiplikator_E_Value_8.Text = GP.SpecialMulti.Name_2 & "Wh/m²"
        Else
            Multiplikator_E_Value_7.Visible = False
            Multiplikator_E_Value_8.Visible = False
        End If
        Multiplikator_E_Cancel.Visible = True
        ' Indexes 5 to 8 that point at a disabled multiplier fall back to option 1 and hide
        ' Cancel. Any value outside 1 to 8, 0 included, shows the message and returns before Mode
        ' is stored or the panel is shown.
        Select Case GP.SpecialMulti.Sort_Investment_Index
            Case Is = 1
                Multiplikator_E_Value_1.Checked = True
            Case Is = 2
                Multiplikator_E_Value_2.Checked = True
            Case Is = 3
                Multiplikator_E_Value_3.Checked = True
            Case Is = 4
                Multiplikator_E_Value_4.Checked = True
            Case Is = 5
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_5.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Is = 6
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_6.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Is = 7
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_7.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Is = 8
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_8.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Else
                MsgBox("Wrong index in set investment sort!")
                Exit Sub
        End Select

        ' Saved here, after the first check has passed, because Multiplikator_Ok_Click uses it to
        ' decide which GP index it writes.
        Multiplikator_Mode = Mode

        ' Only indexes 0 to 4 have an option in this group. Any other value shows the message and
        ' returns with the panel still hidden.
        Select Case GP.SpecialMulti.Sort_Investment_Index
            Case Is = 0
                Multiplikator_Value_0.Checked = True
            Case Is = 1
                Multiplikator_Value_1.Checked = True
            Case Is = 2
                Multiplikator_Value_2.Checked = True
            Case Is = 3
                Multiplikator_Value_3.Checked = True
            Case Is = 4
                Multiplikator_Value_4.Checked = True
            Case Else
                MsgBox("Wrong index in set investment sort!")
                Exit Sub
        End Select

        Multiplikator_Panel.Location = SettingLocation
        Multiplikator_Panel.Visible = True

        Select Case Mode
            Case Is = 1
                Multiplikator_Label.Text = "Sort for investment"
            Case Is = 2
                Multiplikator_Label.Text = "Sort for saving"
        End Select

        ' The option labels are rebuilt from GP.Currency each time, so a changed currency shows up
        ' on the next opening.
        Multiplikator_Value_0.Text = GP.Currency
        Multiplikator_Value_1.Text = "k" & GP.Currency
        Multiplikator_Value_2.Text = "M" & GP.Currency
        Multiplikator_Value_3.Text = GP.Currency & " / m²"
        Multiplikator_Value_4.Text = "k" & GP.Currency & " / m²"
    End Sub

    ''' <summary>
    ''' Writes the checked option back as a number from 0 to 8. Mode 1 writes the investment unit,
    ''' and any other mode writes the saving-cost unit. The tests run in order, so if none is
    ''' checked the stored index keeps its old value.
    ''' </summary>
    Private Sub Multiplikator_Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Multiplikator_Ok.Click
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
        ' ChangedData is set and the headers are rebuilt with the new unit; the values in GP are
        ' not rescaled here.
        ChangedData = True
        PrintHeader()
        Multiplikator_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Leaves both sort indexes as they were.
    ''' </summary>
    Private Sub Multiplikator_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Multiplikator_Cancel.Click
        Multiplikator_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Turns the three stored unit indexes into unit text in GP.SpecialMulti and rewrites the grid
    ''' headers. All three follow one scheme: 0 is the plain unit, 1 adds "k", 2 adds "M", 3 is per
    ''' m², 4 is k per m². Indexes 5 and 6 put Name_1 in front and 7 and 8 put Name_2 in front,
    ''' plain and per m². For example, currency "EUR", Name_2 "*M" and index 8 give "*MEUR/m²".
    ''' </summary>
    Public Sub PrintHeader()

        ' Set before any grid change, and cleared only after TabellWidth, so every
        ' CellValueChanged raised in between returns at once.
        TableDrawingStatus = True

        Select Case GP.SpecialMulti.Sort_Investment_Index
            Case Is = 0
                GP.SpecialMulti.Sort_Investment = GP.Currency
            Case Is = 1
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency
            Case Is = 2
                GP.SpecialMulti.Sort_Investment = "M" & GP.Currency
            Case Is = 3
                GP.SpecialMulti.Sort_Investment = GP.Currency & "/m²"
            Case Is = 4
                GP.SpecialMulti.Sort_Investment = "k" & GP.Currency & "/m²"
            Case Is = 5
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency
            Case Is = 6
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_1 & GP.Currency & "/m²"
            Case Is = 7
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency
            Case Is = 8
                GP.SpecialMulti.Sort_Investment = GP.SpecialMulti.Name_2 & GP.Currency & "/m²"
            ' An index with no defined unit still gives a visible label, "?(n)", instead of an
            ' empty one.
            Case Else
                GP.SpecialMulti.Sort_Investment = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select
        Select Case GP.SpecialMulti.Sort_Savingcost_Index
            Case Is = 0
                GP.SpecialMulti.Sort_Savingcost = GP.Currency
            Case Is = 1
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency
            Case Is = 2
                GP.SpecialMulti.Sort_Savingcost = "M" & GP.Currency
            Case Is = 3
                GP.SpecialMulti.Sort_Savingcost = GP.Currency & "/m²"
            Case Is = 4
                GP.SpecialMulti.Sort_Savingcost = "k" & GP.Currency & "/m²"
            Case Is = 5
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency
            Case Is = 6
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_1 & GP.Currency & "/m²"
            Case Is = 7
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency
            Case Is = 8
                GP.SpecialMulti.Sort_Savingcost = GP.SpecialMulti.Name_2 & GP.Currency & "/m²"
            Case Else
                GP.SpecialMulti.Sort_Savingcost = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select
        ' Energy uses the same 0 to 8 scheme as the money units, with "Wh" in place of the
        ' currency. For example, index 4 gives "kWh/m²".
        Select Case GP.SpecialMulti.Sort_Energy_Index
            Case Is = 0
                GP.SpecialMulti.Sort_Energy = "Wh"
            Case Is = 1
                GP.SpecialMulti.Sort_Energy = "kWh"
            Case Is = 2
                GP.SpecialMulti.Sort_Energy = "MWh"
            Case Is = 3
                GP.SpecialMulti.Sort_Energy = "Wh/m²"
            Case Is = 4
                GP.SpecialMulti.Sort_Energy = "kWh/m²"
            Case Is = 5
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh"
            Case Is = 6
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_1 & "Wh/m²"
            Case Is = 7
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh"
            Case Is = 8
                GP.SpecialMulti.Sort_Energy = GP.SpecialMulti.Name_2 & "Wh/m²"
            Case Else
                GP.SpecialMulti.Sort_Energy = "?(" & GP.SpecialMulti.Sort_Investment_Index & ")"
        End Select

        ' Cooling columns are hidden together when GP.CoolEnabled is off. In the measure grid
        ' these are columns 9 and 10; in the summary and break grids they are columns 7 and 8.
        Data_Grid.Columns(9).Visible = GP.CoolEnabled
        Data_Grid.Columns(10).Visible = GP.CoolEnabled
        Data_Grid_Summa.Columns(7).Visible = GP.CoolEnabled
        Data_Grid_Summa.Columns(8).Visible = GP.CoolEnabled
        Data_Grid_Break.Columns(7).Visible = GP.CoolEnabled
        Data_Grid_Break.Columns(8).Visible = GP.CoolEnabled

        Data_Grid.Columns(0).HeaderText = "Enabled"
        Data_Grid.Columns(1).HeaderText = "No"
        Data_Grid.Columns(2).HeaderText = "Name"
        ' GetSort_with_BRACKET receives a column kind together with that kind's stored index.
        ' Every energy column shares Sort_Energy_Index, and every saved-cost column shares
        ' Sort_Savingcost_Index.
        Data_Grid.Columns(3).HeaderText = "Life length" & SortBracket(P.Year)
        Data_Grid.Columns(4).HeaderText = "Investment " & GetSort_with_BRACKET(EDTColumn.Investment, GP.SpecialMulti.Sort_Investment_Index)
        Data_Grid.Columns(5).HeaderText = "Saved heat " & GetSort_with_BRACKET(EDTColumn.Saved_Energy, GP.SpecialMulti.Sort_Energy_Index)
        Data_Grid.Columns(6).HeaderText = "Saved cost for heat " & GetSort_with_BRACKET(EDTColumn.Saved_Cost, GP.SpecialMulti.Sort_Savingcost_Index)
        Data_Grid.Columns(7).HeaderText = "Saved electical " & GetSort_with_BRACKET(EDTColumn.Saved_Energy, GP.SpecialMulti.Sort_Energy_Index)
        Data_Grid.Columns(8).HeaderText = "Saved cost for electical " & GetSort_with_BRACKET(EDTColumn.Saved_Cost, GP.SpecialMulti.Sort_Savingcost_Index)
        Data_Grid.Columns(9).HeaderText = "Saved cool " & GetSort_with_BRACKET(EDTColumn.Saved_Energy, GP.SpecialMulti.Sort_Energy_Index)
        Data_Grid.Columns(10).HeaderText = "Saved cost for cool " & GetSort_with_BRACKET(EDTColumn.Saved_Cost, GP.SpecialMulti.Sort_Savingcost_Index)
        Data_Grid.Columns(11).HeaderText = "Saved cost for other " & GetSort_with_BRACKET(EDTColumn.Saved_Cost, GP.SpecialMulti.Sort_Savingcost_Index)
        Data_Grid.Columns(12).HeaderText = "Saved total cost " & GetSort_with_BRACKET(EDTColumn.Saved_Cost, GP.SpecialMulti.Sort_Savingcost_Index)
        Data_Grid.Columns(14).HeaderText = "Rent [%]"
        Data_Grid.Columns(15).HeaderText = "Acumulated rent [%]"

        ' Column widths are set last, once the header texts that they depend on are final.
        TabellWidth()

        TableDrawingStatus = False
    End Sub

    ''' <summary>
    ''' Mode 1 makes Multiplikator_Ok_Click write Sort_Investment_Index.
    ''' </summary>
    Private Sub InvestmentToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvestmentToolStripMenuItem1.Click

        Select_Multiplikator(1)

    End Sub

    ''' <summary>
    ''' Mode 2 makes Multiplikator_Ok_Click write Sort_Savingcost_Index.
    ''' </summary>
    Private Sub CostSavingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostSavingToolStripMenuItem.Click

        Select_Multiplikator(2)
    End Sub

    ''' <summary>
    ''' Opens the energy unit panel; the mode only chooses the label text.
    ''' </summary>
    Private Sub EnergyToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnergyToolStripMenuItem1.Click
        Select_Multiplikator_E(1)
    End Sub

    ''' <summary>
    ''' Sets up and shows the energy unit panel, preselecting from Sort_Energy_Index. The special
    ''' options show their multiplier value in brackets. For example, Name_1 "*k" with Value_1 1000
    ''' gives "*kWh (1000)". Mode only picks the caption. The panel is shown where it already is,
    ''' without being moved to SettingLocation.
    ''' </summary>
    Public Sub Select_Multiplikator_E(ByVal Mode As Integer)
        If GP.SpecialMulti.Enabled_1 Then
            Multiplikator_E_Value_5.Visible = True
            Multiplikator_E_Value_5.Text = GP.SpecialMulti.Name_1 & "Wh" & " (" & GP.SpecialMulti.Value_1 & ")"
            Multiplikator_E_Value_6.Visible = True
            Multiplikator_E_Value_6.Text = GP.SpecialMulti.Name_1 & "Wh/m²" & " (" & GP.SpecialMulti.Value_1 & ")"
        Else
            Multiplikator_E_Value_5.Visible = False
            Multiplikator_E_Value_6.Visible = False
            ' As in Select_Multiplikator, opening this panel with multiplier 1 off also switches
            ' multiplier 2 off in GP.
            GP.SpecialMulti.Enabled_2 = False
        End If
        If GP.SpecialMulti.Enabled_2 Then
            Multiplikator_E_Value_7.Visible = True
            Multiplikator_E_Value_7.Text = GP.SpecialMulti.Name_2 & "Wh" & " (" & GP.SpecialMulti.Value_2 & ")"
            Multiplikator_E_Value_8.Visible = True
            Multiplikator_E_Value_8.Text = GP.SpecialMulti.Name_2 & "Wh/m²" & " (" & GP.SpecialMulti.Value_2 & ")"
        Else
            Multiplikator_E_Value_7.Visible = False
            Multiplikator_E_Value_8.Visible = False
        End If
        ' Cancel starts out visible and is hidden only when the stored index refers to a disabled
        ' multiplier and option 1 has been checked in its place.
        Multiplikator_E_Cancel.Visible = True
        ' Index 0 has no option here, so it shows the message and returns with the panel still
        ' hidden, as does any value above 8.
        Select Case GP.SpecialMulti.Sort_Energy_Index
            Case 1
                Multiplikator_E_Value_1.Checked = True
            Case 2
                Multiplikator_E_Value_2.Checked = True
            Case 3
                Multiplikator_E_Value_3.Checked = True
            Case 4
                Multiplikator_E_Value_4.Checked = True
            Case 5
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_5.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 6
                If GP.SpecialMulti.Enabled_1 Then
                    Multiplikator_E_Value_6.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 7
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_7.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case 8
                If GP.SpecialMulti.Enabled_2 Then
                    Multiplikator_E_Value_8.Checked = True
                Else
                    Multiplikator_E_Value_1.Checked = True
                    Multiplikator_E_Cancel.Visible = False
                End If
            Case Else
                MsgBox("Wrong index in set investment sort!")
                Exit Sub
        End Select

        Multiplikator_E_Panel.Visible = True
        ' The caption goes to Multiplikator_Label, the same label that Select_Multiplikator sets.
        Select Case Mode
            Case 1
                Multiplikator_Label.Text = "Sort for energy"
            Case 2
                Multiplikator_Label.Text = "Sort for cost"
        End Select
    End Sub
End Class
