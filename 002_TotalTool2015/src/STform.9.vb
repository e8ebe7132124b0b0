' Drives the diagram and measure-table side of the form. Menu handlers pick a diagram kind and a
' finance method, restyle the menu items, and enable DiagramTimer; its tick draws the chosen
' diagram into PB once and then turns itself off. Data_Grid gets copy and paste through a
' right-click menu that is rebuilt on each use or through Ctrl+C and Ctrl+V. It also sorts
' numerically, and after each sort SortCompleteTimer calls FeedAllData. DrawData orders GP's
' measures: fixed-place measures go to their stored places, then enabled, unfixed ones are swapped
' into falling rent result, and all are renumbered. State is shared through form fields such as
' DiagramType, Style, TableDrawingStatus and SortingComplete, and through GP.
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class STform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built lazily by GetMenuFont from ScalesToolStripMenuItem's font and then reused for every
    ''' menu highlight, so a click does not create new Font objects.
    ''' </summary>
    Private CachedMenuBoldFont As Drawing.Font
    Private CachedMenuRegularFont As Drawing.Font
    ''' <summary>
    ''' Holds the last right-click menu built by Data_Grid_MouseDown; it is disposed before a new
    ''' one is made, so at most one such menu is kept by the form.
    ''' </summary>
    Private GridContextMenu As ContextMenuStrip

    ''' <summary>
    ''' Both fonts are made on the first call, whichever one is asked for, from
    ''' ScalesToolStripMenuItem.Font as it is then; later changes to that item's font are not picked
    ''' up.
    ''' </summary>
    Private Function GetMenuFont(ByVal Bold As Boolean) As Drawing.Font
        If CachedMenuBoldFont Is Nothing Then CachedMenuBoldFont = New Drawing.Font(ScalesToolStripMenuItem.Font, FontStyle.Bold)
        If CachedMenuRegularFont Is Nothing Then CachedMenuRegularFont = New Drawing.Font(ScalesToolStripMenuItem.Font, FontStyle.Regular)
        If Bold Then Return CachedMenuBoldFont Else Return CachedMenuRegularFont
    End Function

    ''' <summary>
    ''' DiagramType is set to 3 here, but SetBeforeAfter below overwrites it with 2, so the timer
    ''' tick draws the before/after diagram with ShowEnergy set to True.
    ''' </summary>
    Private Sub EnergyConsumptionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnergyConsumptionToolStripMenuItem.Click
        DiagramType = 3
        Energy_Costs = 0
        EnergyAsInputToolStripMenuItem.Visible = False
        UseAdvancedMenuForInputToolStripMenuItem.Visible = False
        SetActMenu(EnergyConsumptionToolStripMenuItem)
        GP.VIEW.BeforeAfter.ShowEnergy = True
        SetBeforeAfter(sender, e, 1)
        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.BringToFront()
        PrintGraph_Panel.Tag = "Energy"
    End Sub
    ''' <summary>
    ''' Resets the five diagram items (total concept, running costs, energy, property value and
    ''' indata) to the regular font, no check mark and the back colour of ScalesToolStripMenuItem.
    ''' It then marks the passed item checked, bold and Bisque. An item outside those five is
    ''' highlighted without its earlier state being cleared.
    ''' </summary>
    Public Sub SetActMenu(ByVal menu As ToolStripMenuItem)
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        ' The advanced-input item is hidden on every diagram switch, not only for the diagrams
        ' that hide it themselves.
        UseAdvancedMenuForInputToolStripMenuItem.Visible = False

        TotalConceptToolStripMenuItem1.Font = Regular_
        TotalConceptToolStripMenuItem1.BackColor = ScalesToolStripMenuItem.BackColor
        TotalConceptToolStripMenuItem1.Checked = False
        RunningCostsToolStripMenuItem1.Checked = False
        RunningCostsToolStripMenuItem1.BackColor = ScalesToolStripMenuItem.BackColor
        RunningCostsToolStripMenuItem1.Font = Regular_
        EnergyConsumptionToolStripMenuItem.Font = Regular_
        EnergyConsumptionToolStripMenuItem.BackColor = ScalesToolStripMenuItem.BackColor
        EnergyConsumptionToolStripMenuItem.Checked = False
        PropertyValueToolStripMenuItem.Font = Regular_
        PropertyValueToolStripMenuItem.Checked = False
        PropertyValueToolStripMenuItem.BackColor = ScalesToolStripMenuItem.BackColor

        IndataToolStripMenuItem.Font = Regular_
        IndataToolStripMenuItem.Checked = False
        IndataToolStripMenuItem.BackColor = ScalesToolStripMenuItem.BackColor

        menu.Checked = True
        menu.Font = Bold
        menu.BackColor = Drawing.Color.Bisque
    End Sub
    ''' <summary>
    ''' Switches to the before/after diagram (DiagramType 2, Style 0) and enables DiagramTimer, so
    ''' the drawing happens on the next tick rather than here.
    ''' </summary>
    Public Sub SetBeforeAfter(ByVal sender As Object, ByVal e As System.EventArgs, ByVal Type As Integer)
        Style = 0
        DiagramType = 2
        DiagramTimer.Enabled = True
        RentLinesToolStripMenuItem.Visible = False
        CurveToolStripMenuItem.Visible = False
        ScalesToolStripMenuItem.Visible = True
        ' Runs the form's resize handler with the same sender and arguments, as every diagram and
        ' method handler here does after changing the diagram state.
        STform_Resize(sender, e)
    End Sub
    ''' <summary>
    ''' Both branches select the property value diagram (DiagramType 3, Style 0) and start the
    ''' timer. In advanced mode SetActMenu is not called, so only the total concept, running costs
    ''' and property value items are restyled, and check marks stay as they were.
    ''' </summary>
    Private Sub PropertyValueToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PropertyValueToolStripMenuItem2.Click
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        EnergyAsInputToolStripMenuItem.Visible = False
        UseAdvancedMenuForInputToolStripMenuItem.Visible = False

        If Not P.ProgramAdvanced_Mode Then
            SetActMenu(PropertyValueToolStripMenuItem)
            DiagramType = 3
            Style = 0

            DiagramTimer.Enabled = True
            RentLinesToolStripMenuItem.Visible = False
            CurveToolStripMenuItem.Visible = False
            ScalesToolStripMenuItem.Visible = True

            DiagramTimer.Enabled = True
            STform_Resize(sender, e)

        Else
            DiagramType = 3
            Style = 0

            TotalConceptToolStripMenuItem1.BackColor = ScalesToolStripMenuItem.BackColor
            RunningCostsToolStripMenuItem1.BackColor = ScalesToolStripMenuItem.BackColor
            PropertyValueToolStripMenuItem.BackColor = Drawing.Color.Bisque

            TotalConceptToolStripMenuItem1.Font = Regular_
            RunningCostsToolStripMenuItem1.Font = Regular_
            PropertyValueToolStripMenuItem.Font = Bold

            DiagramTimer.Enabled = True

            RentLinesToolStripMenuItem.Visible = False
            CurveToolStripMenuItem.Visible = False
            ScalesToolStripMenuItem.Visible = True

            STform_Resize(sender, e)
        End If

        ' The Tag records which diagram the print panel belongs to, "Property" here and "Energy"
        ' in the energy handler.
        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.Tag = "Property"
        PrintGraph_Panel.BringToFront()
    End Sub
    ''' <summary>
    ''' Lays the error panel exactly over PB, the box the diagrams are drawn in, and brings it to
    ''' the front so it covers the diagram. The label text is set even when Value is False.
    ''' </summary>
    Public Sub Show_Error(ByVal Value As Boolean, ByVal Text As String)
        ERTEX_Panel.Visible = Value
        ERTEX_Panel.Top = PB.Top
        ERTEX_Panel.Left = PB.Left
        ERTEX_Panel.Height = PB.Height
        ERTEX_Panel.Width = PB.Width
        ERTEX_Panel.BringToFront()

        ERTEX_Label.Text = Text
    End Sub
    ''' <summary>
    ''' Runs once per enable, because it disables itself first. It draws by DiagramType: 1 draws
    ''' DrawDiag_24N, 2 draws before/after, and 3 draws property value with GP.Finance.Method; any
    ''' other value draws nothing. Several handlers enabling the timer before it fires still give
    ''' one drawing.
    ''' </summary>
    Private Sub DiagramTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagramTimer.Tick
        Dim Text As String
        Dim ColorCount As Integer

        ' Passing the label's current text hides the error panel without changing its message.
        Show_Error(False, ERTEX_Label.Text)
        DiagramTimer.Enabled = False

        ColorCount = 3

        Select Case DiagramType

            Case 1
                DrawDiagram_24N.DrawDiag_24N(PB, 2, Drawing.Color.White)

            Case 2
                DrawDiagram_BeforeAfter.DrawDiag_BeforeAfter(PB, 2, Drawing.Color.AntiqueWhite)
            Case 3
                DrawDiagramProperty_Value.DrawDiag_Property(PB, 2, GP.Finance.Method)

        End Select
        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.BringToFront()
    End Sub

    ''' <summary>
    ''' Sets finance method 1, then bolds only the one of the four method items whose number equals
    ''' GP.Finance.Method (0 AllThree, 1 this item, 2 net capitalization, 3 cash flow). The three
    ''' handlers below repeat this with 2, 3 and 0.
    ''' </summary>
    Private Sub AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AToolStripMenuItem.Click
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        Style = 0
        GP.Finance.Method = 1
        If GP.Finance.Method = 0 Then
            AllThreeToolStripMenuItem.Font = Bold
        Else : AllThreeToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 1 Then
            AToolStripMenuItem.Font = Bold
        Else : AToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 2 Then
            NetCapitalizationMethodToolStripMenuItem.Font = Bold
        Else : NetCapitalizationMethodToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 3 Then
            CashFlowMethodToolStripMenuItem.Font = Bold
        Else : CashFlowMethodToolStripMenuItem.Font = Regular_
        End If
        ' The redraw comes on the timer tick, where DiagramType 3 passes the new method to
        ' DrawDiag_Property.
        DiagramTimer.Enabled = True
        STform_Resize(sender, e)
    End Sub

    ''' <summary>
    ''' Same steps as AToolStripMenuItem_Click with method 2, so only the net capitalization item
    ''' ends up bold.
    ''' </summary>
    Private Sub NetCapitalizationMethodToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetCapitalizationMethodToolStripMenuItem.Click
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        Style = 0
        GP.Finance.Method = 2
        If GP.Finance.Method = 0 Then
            AllThreeToolStripMenuItem.Font = Bold
        Else : AllThreeToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 1 Then
            AToolStripMenuItem.Font = Bold
        Else : AToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 2 Then
            NetCapitalizationMethodToolStripMenuItem.Font = Bold
        Else : NetCapitalizationMethodToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 3 Then
            CashFlowMethodToolStripMenuItem.Font = Bold
        Else : CashFlowMethodToolStripMenuItem.Font = Regular_
        End If
        DiagramTimer.Enabled = True
        STform_Resize(sender, e)
    End Sub

    ''' <summary>
    ''' Same steps with method 3, so only the cash flow item ends up bold.
    ''' </summary>
    Private Sub CashFlowMethodToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashFlowMethodToolStripMenuItem.Click
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        Style = 0
        GP.Finance.Method = 3
        If GP.Finance.Method = 0 Then
            AllThreeToolStripMenuItem.Font = Bold
        Else : AllThreeToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 1 Then
            AToolStripMenuItem.Font = Bold
        Else : AToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 2 Then
            NetCapitalizationMethodToolStripMenuItem.Font = Bold
        Else : NetCapitalizationMethodToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 3 Then
            CashFlowMethodToolStripMenuItem.Font = Bold
        Else : CashFlowMethodToolStripMenuItem.Font = Regular_
        End If
        DiagramTimer.Enabled = True
        STform_Resize(sender, e)

    End Sub

    ''' <summary>
    ''' Same steps with method 0, so only the AllThree item ends up bold.
    ''' </summary>
    Private Sub AllThreeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllThreeToolStripMenuItem.Click
        Dim Bold As Drawing.Font = GetMenuFont(True)
        Dim Regular_ As Drawing.Font = GetMenuFont(False)

        Style = 0
        GP.Finance.Method = 0
        If GP.Finance.Method = 0 Then
            AllThreeToolStripMenuItem.Font = Bold
        Else : AllThreeToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 1 Then
            AToolStripMenuItem.Font = Bold
        Else : AToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 2 Then
            NetCapitalizationMethodToolStripMenuItem.Font = Bold
        Else : NetCapitalizationMethodToolStripMenuItem.Font = Regular_
        End If
        If GP.Finance.Method = 3 Then
            CashFlowMethodToolStripMenuItem.Font = Bold
        Else : CashFlowMethodToolStripMenuItem.Font = Regular_
        End If
        DiagramTimer.Enabled = True
        STform_Resize(sender, e)

    End Sub

    Private Sub IndataToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndataToolStripMenuItem1.Click
        IndataPrint.Show()
    End Sub
    Private Sub TotalConceptGraphToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TotalConceptGraphToolStripMenuItem.Click
        GraphPrint.Show()
    End Sub
    Private Sub PrintFormToFileToolStripMenuItem_Click(sender As Object, e As EventArgs)
        L.PrintForm(Me)

    End Sub
    Private Sub PB_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Refills Sort_of_Savingscale_ComboBox with setcomboenergy or setcombocost, then restores the
    ''' index stored for that scale in GP.ScaleOf_BeforeAfter, so the energy and cost scales each
    ''' keep their own choice. The refill comes first so that the index is applied to the matching
    ''' list of items.
    ''' </summary>
    Private Sub ShowEnergy_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ShowEnergy_CheckBox.CheckedChanged
        If ShowEnergy_CheckBox.Checked Then
            setcomboenergy()
            Sort_of_Savingscale_ComboBox.SelectedIndex = GP.ScaleOf_BeforeAfter.Energy.IndexMode
        Else
            setcombocost()
            Sort_of_Savingscale_ComboBox.SelectedIndex = GP.ScaleOf_BeforeAfter.Cost.IndexMode
        End If
    End Sub
    Private Sub AdvancedSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Closing the panel also re-enables the form's menus through SetEnableOfMenu.
    ''' </summary>
    Private Sub PropertyValue_AdvancedSettings_Cancel_Button_Click(sender As Object, e As EventArgs) Handles PropertyValue_AdvancedSettings_Cancel_Button.Click
        PropertyValue_AdvancedSettings_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub


    ''' <summary>
    ''' Shows HelpText only for the row index tested below. It goes one row height below the grid
    ''' top, and its Left adds the widths of every column up to and including the hovered one, so it
    ''' starts at that cell's right edge. Example: hovering column 1 with columns 40 and 60 wide
    ''' puts Left at Data_Grid.Left + 100.
    ''' </summary>
    Private Sub Data_Grid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Grid.CellMouseEnter
        Dim ColumnIndex As Integer = e.ColumnIndex
        Dim Columni As Integer
        Dim RowIndex As Integer = e.RowIndex
        If RowIndex = 9999 Then  'Helptext header
            HelpText.Visible = True
            Helptext_Label.Text = Data_Grid.Rows(RowIndex).Cells(ColumnIndex).Value
            HelpText.Top = Data_Grid.Top + Data_Grid.Rows(RowIndex).Height
            HelpText.Left = Data_Grid.Left
            For Columni = 0 To ColumnIndex
                HelpText.Left += Data_Grid.Columns(Columni).Width
            Next
        End If
    End Sub
    Private Sub Data_Grid_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Grid.CellMouseLeave
        HelpText.Visible = False
    End Sub
    ''' <summary>
    ''' Any pointer move inside a cell hides the help box again, so it shows only until the mouse
    ''' moves.
    ''' </summary>
    Private Sub Data_Grid_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Data_Grid.CellMouseMove
        HelpText.Visible = False
    End Sub
    ''' <summary>
    ''' SortingComplete is set here when binding finishes and cleared again in Data_Grid_Sorted.
    ''' </summary>
    Private Sub Data_Grid_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles Data_Grid.DataBindingComplete
        SortingComplete = True
    End Sub
    ''' <summary>
    ''' Acts only when a row becomes selected. It finds the first selected row, stores its 1-based
    ''' place in ActiveRow, and shows the delete button only for a real row. It then gives
    ''' GP.NoMeasures_Part and GP.SetNumber the new values and refreshes read-only columns while
    ''' TableDrawingStatus is True.
    ''' </summary>
    Private Sub Data_Grid_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs) Handles Data_Grid.RowStateChanged
        Dim str As String
        Dim ActRow As Integer
        Dim Rowi As Integer

        If e.Row.Selected Then
            ' RowCount serves as the not-found value. Example: with 5 rows and none selected,
            ' ActRow is 5, the delete button is hidden, Delete_measure_value is 6, ActRow is
            ' clamped to 4, and NoMeasures_Part becomes 5.
            ActRow = Data_Grid.RowCount
            For Rowi = 0 To Data_Grid.RowCount - 1
                If Data_Grid.Rows(Rowi).Selected Then
                    ActRow = Rowi
                    ActiveRow = ActRow + 1
                    Exit For
                End If
            Next

            Delete_measure_button.Visible = (ActRow < Data_Grid.RowCount) And (ActRow >= 0)
            Delete_measure_value = ActRow + 1

            Up_Button.Visible = False
            Down_Button.Visible = False
            If ActRow >= Data_Grid.RowCount Then
                ActRow = Data_Grid.RowCount - 1
            End If
            GP.NoMeasures_Part = ActRow + 1
            GP.SetNumber(Data_Grid.RowCount)
            TableDrawingStatus = True
            SetReadOnlyColumns()
            TableDrawingStatus = False
        End If
    End Sub
    ''' <summary>
    ''' Compares cells as numbers. A comma decimal separator becomes a point, and empty or
    ''' non-numeric text counts as 0.0, so "1,5" sorts as 1.5 and "abc" sorts with 0. The result is
    ''' set only while SortResult is still 0, the column is recorded in SortingColumn, and e.Handled
    ''' makes the grid use this result.
    ''' </summary>
    Private Sub Data_Grid_SortCompare1(sender As Object, e As DataGridViewSortCompareEventArgs) Handles Data_Grid.SortCompare
        Dim val1 As Integer
        Dim str1, str2 As String
        Dim val11, val21 As Double
        If IsNothing(e.CellValue1) Then
            str1 = ""
        Else
            str1 = Replace(e.CellValue1.ToString, ",", ".")
        End If
        If IsNothing(e.CellValue2) Then
            str2 = ""
        Else
            str2 = Replace(e.CellValue2.ToString, ",", ".")
        End If
        If IsNumeric(str1) Then val11 = Val(str1) Else val11 = 0.0
        If IsNumeric(str2) Then val21 = Val(str2) Else val21 = 0.0
        ' Equal values give 0 in both directions.
        If e.SortResult = 0 Then
            val1 = String.Compare("B", "A")
            ' Ascending order needs both the grid to sort ascending and ListDirection not marking
            ' the column descending. Example: values 2 and 10 then give -1, so 2 comes first; any
            ' other combination gives 1, so 10 comes first.
            If Not (ListDirection(e.Column.Index) = SortOrder.Descending) And Data_Grid.SortOrder = SortOrder.Ascending Then
                e.SortResult = val11.CompareTo(val21)
            Else
                e.SortResult = val21.CompareTo(val11)
            End If
            SortingColumn = e.Column.Index
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' FeedAllData is deferred to SortCompleteTimer, so it runs after the sort event has returned
    ''' rather than inside it.
    ''' </summary>
    Private Sub Data_Grid_Sorted(sender As Object, e As EventArgs) Handles Data_Grid.Sorted
        SortingComplete = False
        SortCompleteTimer.Enabled = True
    End Sub


    Private Sub SortCompleteTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortCompleteTimer.Tick
        SortCompleteTimer.Enabled = False
        FeedAllData()
    End Sub
    ''' <summary>
    ''' Shared click handler for the context menu items; the Tag set in Data_Grid_MouseDown (1 copy,
    ''' 2 paste) picks the action.
    ''' </summary>
    Private Sub menuChoice(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SelectedItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Do_menuChoice(SelectedItem.Tag)
    End Sub
    ''' <summary>
    ''' Copy walks columns, then rows, and sets the clipboard for each selected cell whose text is
    ''' neither empty nor "True". With several cells selected, the last such cell in column order
    ''' stays on the clipboard.
    ''' </summary>
    Private Sub Do_menuChoice(ByVal Index As Integer)
        Dim str As String
        Dim Val As Double
        Dim i, r, c As Integer

        Select Case Index
            Case 1
                For c = 0 To Data_Grid.ColumnCount - 1
                    For r = 0 To Data_Grid.RowCount - 1
                        If Data_Grid.Rows(r).Cells(c).Selected Then
                            str = Convert.ToString(Data_Grid.Rows(r).Cells(c).Value)
                            ' The "True" check leaves a checked cell's Boolean value off the
                            ' clipboard.
                            If str <> "True" AndAlso str <> "" Then
                                Clipboard.Clear()
                                System.Windows.Forms.Clipboard.SetText(str)
                            End If
                        End If
                    Next
                Next c
            ' Paste parses the clipboard text once with EuroVal_dbl and writes that Double into
            ' every selected cell, whatever its column.
            Case 2
                If System.Windows.Forms.Clipboard.ContainsText Then
                    str = System.Windows.Forms.Clipboard.GetText
                    Val = EuroVal_dbl(str)

                    For c = 0 To Data_Grid.ColumnCount - 1
                        For r = 0 To Data_Grid.RowCount - 1
                            If Data_Grid.Rows(r).Cells(c).Selected Then
                                If Clipboard.ContainsText Then
                                    Data_Grid.Rows(r).Cells(c).Value = Val
                                End If
                            End If
                        Next
                    Next

                End If
        End Select

    End Sub
    ''' <summary>
    ''' On a right click below the header, when P.Indata_in_menu is False and a cell outside column
    ''' 0 is selected, builds a new menu. It holds Copy and a Paste item that shows the clipboard
    ''' text and is disabled when the clipboard holds no text.
    ''' </summary>
    Private Sub Data_Grid_MouseDown(sender As Object, e As MouseEventArgs) Handles Data_Grid.MouseDown
        Dim x, y As Integer
        Dim cmi, cmi2 As Windows.Forms.ToolStripItem
        Dim cms As ContextMenuStrip
        Dim Cell As DataGridViewCell
        Dim row, c As Integer
        Dim Cellselected As Boolean
        Dim pos As Point

        ' Clicks in the column header band are ignored for every mouse button.
        If e.Y <= Data_Grid.ColumnHeadersHeight Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If P.Indata_in_menu Then Exit Sub
            Cellselected = False
            ' Column 0 is skipped, so a selection only in that column opens no menu.
            For c = 1 To Data_Grid.ColumnCount - 1
                For row = 0 To Data_Grid.RowCount - 1
                    If Data_Grid.Rows(row).Cells(c).Selected Then
                        Cellselected = True
                    End If
                Next
            Next
            If Cellselected Then
                x = e.X
                y = e.Y
                ' The menu is first shown relative to Data_Grid at the click point, then moved to
                ' pos, which adds the grid's location and the form's Left and Top to that point.
                x = x + Data_Grid.Location.X + Me.Left
                y = y + Data_Grid.Location.Y + Me.Top
                pos = New Point(x, y)
                ' The previous menu is disposed together with the handlers attached to its items,
                ' so menus do not pile up across right clicks.
                If GridContextMenu IsNot Nothing Then GridContextMenu.Dispose()
                cms = New ContextMenuStrip
                GridContextMenu = cms
                cmi = cms.Items.Add(L.UText(Me, "Copy"))
                cmi.Tag = 1
                AddHandler cmi.Click, AddressOf menuChoice
                cmi2 = cms.Items.Add(L.UText(Me, "Paste"))
                If System.Windows.Forms.Clipboard.ContainsText Then
                    cmi2.Text = L.UText(Me, "Paste in value") & " " & System.Windows.Forms.Clipboard.GetText
                End If
                cmi2.Enabled = System.Windows.Forms.Clipboard.ContainsText
                cmi2.Tag = 2
                AddHandler cmi2.Click, AddressOf menuChoice
                cms.Show(Data_Grid, e.Location)
                cms.Location = pos
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ctrl+C and Ctrl+V run the same copy and paste as the context menu; each comparison is
    ''' evaluated before the Boolean And.
    ''' </summary>
    Private Sub Data_Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Data_Grid.KeyDown
        If e.Control And e.KeyCode = Keys.C Then
            Do_menuChoice(1)
        End If
        If e.Control And e.KeyCode = Keys.V Then
            Do_menuChoice(2)
        End If
    End Sub

    ''' <summary>
    ''' Header clicks are ignored. A click in the last column selects the row, stores its 1-based
    ''' number in ActualRowToEdit, and then opens MeasurEdit_Form when P.Indata_in_menu is set or
    ''' calls IndataMenu_DeleteButton_Do otherwise. A click in column 0 toggles the measure's
    ''' enabled state.
    ''' </summary>
    Private Sub Data_Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Grid.CellContentClick
        Dim i As Integer
        Dim str As String
        Dim row, c As Integer
        i = 0

        If e.RowIndex = -1 Then Exit Sub

        If Data_Grid.ColumnCount >= 2 Then
            For c = 1 To Data_Grid.ColumnCount - 1
                If e.ColumnIndex = c Then

                End If
            Next
        End If
        If e.ColumnIndex = Data_Grid.ColumnCount - 1 Then
            ActualRowToEdit = e.RowIndex + 1
            Data_Grid.Rows(e.RowIndex).Selected = True
            If P.Indata_in_menu Then
                ActualRowToEdit = e.RowIndex + 1
                MeasurEdit_Form.Show()
                MeasurEdit_Form.BringToFront()
            Else
                IndataMenu_DeleteButton_Do()
            End If

        Else
            If i = 0 Then
                If e.ColumnIndex = 0 Then
                    row = e.RowIndex + 1
                    ' The cell still holds its value from before the click, so negating it gives
                    ' the new state; a cell showing True disables measure row. The count and
                    ' read-only columns are refreshed afterwards.
                    GP.Enabled(row) = (Not CBool(Data_Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
                    GP.SetNumber(GP.NoMeasures)
                    SetReadOnlyColumns()
                End If
            End If
        End If
    End Sub

    Private Sub Regret_Button_MouseHover(sender As Object, e As EventArgs) Handles Regret_Button.MouseHover
        ToolTip.Show(L.UText(Me, "Regret last edit. OBS not all changes can be regeted"), Regret_Button)
    End Sub
    ''' <summary>
    ''' The table is redrawn only when GP.ReDeleteMeasure returns True.
    ''' </summary>
    Private Sub Regret_Button_Click(sender As Object, e As EventArgs) Handles Regret_Button.Click
        If General.GP.ReDeleteMeasure Then
            DrawData()
        End If
    End Sub
    ''' <summary>
    ''' Makes sure the grid has at least NoMeasures + 1 rows and recalculates each measure's rent
    ''' through GP.CalculateRent_Index. It then orders the measures before renumbering them and
    ''' refreshing read-only columns.
    ''' </summary>
    Public Sub DrawData()
        Dim index, Newindex As Integer
        Dim OldRent, NewRent As Double  'Summan av årshyror
        Dim Temp As String = ""
        Dim col1, col2, c As Integer
        Dim r, o As Integer
        Dim rowcount As Integer

        TableDrawingStatus = True
        OldRent = GP.Result(1).Rent_Measure.Result
        NewRent = GP.Result(1).Rent_Measure.Result
        ' Rows are only added here, never removed, so a grid that held more rows earlier keeps
        ' them.
        For index = 1 To GP.NoMeasures + 1
            If (Data_Grid.RowCount < index) Then
                Data_Grid.Rows.Add()
            End If
        Next
        For index = 1 To GP.NoMeasures
            NewRent = GP.Result(1).Rent_Measure.Result
            GP.CalculateRent_Index(index)
        Next

        ' Fixed measures are first swapped to the place in FixPlaceNr; afterwards FixPlaceNr is
        ' set to each current index, so stored places equal positions.
        For index = 1 To GP.NoMeasures
            If GP.FixPlace(index) Then
                Newindex = GP.FixPlaceNr(index)
                If Newindex <> index Then
                    GP.SwitchMeasure(Newindex, index)
                End If
            End If
        Next index
        ' Fix Numbers
        For index = 1 To GP.NoMeasures
            GP.FixPlaceNr(index) = index
        Next
        NewRent = GP.Result(1).Rent_Measure.Result
' Whenever an enabled, unfixed measure at r has a smaller rent result than a later enabled,
' unfixed one, the two are swapped and the scan restarts from r = 1. Disabled and fixed measures
' keep their places. Example, with SwitchMeasure exchanging two measures: rents 3, 7, 5 become 7,
' 3, 5, then 7, 5, 3.
Loop1:
        r = 1
        Do While r < GP.NoMeasures
            If GP.Enabled(r) And Not GP.FixPlace(r) Then
                For index = r + 1 To GP.NoMeasures
                    If GP.Enabled(index) And Not GP.FixPlace(index) AndAlso GP.Result(r).Rent_Measure.Result < GP.Result(index).Rent_Measure.Result Then
                        GP.SwitchMeasure(r, index)
                        GoTo Loop1
                    End If
                Next
            End If
            r += 1
        Loop
        ' Renumbering and read-only marking run once, after the order is final. The numbers then
        ' equal the places, which delete and regret take them as.
        For index = 1 To GP.NoMeasures
            GP.MeasureNo(index) = index
        Next
        GP.SetNumber(GP.NoMeasures)
        SetReadOnlyColumns()
        ' The regret button shows only while GP reports that a deleted measure can be restored.
        Regret_Button.Visible = GP.ReDeleteMeasure_Possible
    End Sub

    Public Sub DrawRow(ByVal Grid As DataGridView, ByVal No As Integer, ByVal DataIndex As Integer, ByVal Text As String, ByVal LifeTime As String, ByVal Adjust As Integer)
        Dim dgbc As DataGridViewButtonCell

        dgbc = Data_Grid.Rows(0).Cells(0)
    End Sub
    ''' <summary>
    ''' Adds at most one row, so No may be at most one past the last row index. It clears the cell
    ''' in column 17 and columns 2 - Adjust to 16 - Adjust, then makes the row read-only. With
    ''' Adjust 0 it also empties column 1 and sets column 0 to True; with Adjust 1 it clears columns
    ''' 1 to 15.
    ''' </summary>
    Public Sub DrawBlankRow(ByVal Grid As DataGridView, ByVal No As Integer, ByVal Adjust As Integer)
        Dim dgbc As DataGridViewButtonCell
        If Grid.RowCount <= No Then
            Grid.Rows.Add()
        End If

        dgbc = Data_Grid.Rows(No).Cells(17)
        dgbc.Value = ""

        If Adjust = 0 Then
            Grid.Rows(No).Cells(1).Value = ""
            Grid.Rows(No).Cells(0).Value = True
        End If
        Grid.Rows(No).Cells(2 - Adjust).Value = ""
        Grid.Rows(No).Cells(3 - Adjust).Value = ""
        Grid.Rows(No).Cells(4 - Adjust).Value = ""
        Grid.Rows(No).Cells(5 - Adjust).Value = ""
        Grid.Rows(No).Cells(6 - Adjust).Value = ""
        Grid.Rows(No).Cells(7 - Adjust).Value = ""
        Grid.Rows(No).Cells(8 - Adjust).Value = ""
        Grid.Rows(No).Cells(9 - Adjust).Value = ""
        Grid.Rows(No).Cells(10 - Adjust).Value = ""
        Grid.Rows(No).Cells(11 - Adjust).Value = ""
        Grid.Rows(No).Cells(12 - Adjust).Value = ""
        Grid.Rows(No).Cells(13 - Adjust).Value = ""
        Grid.Rows(No).Cells(14 - Adjust).Value = ""
        Grid.Rows(No).Cells(15 - Adjust).Value = ""
        Grid.Rows(No).Cells(16 - Adjust).Value = ""
        Grid.Rows(No).ReadOnly = True
    End Sub
    ''' <summary>
    ''' Renames the form's texts through L.RenameForm, sets up a "..." button column with a Honeydew
    ''' cell background and no sorting, and prints the header. It then sets SettingLocation to (51,
    ''' 27) and fills the table through DrawData.
    ''' </summary>
    Private Sub Indata_TableLoad(sender As Object, e As EventArgs)
        Dim dgbc, dgbc2 As DataGridViewButtonColumn

        dgbc = New DataGridViewButtonColumn
        dgbc2 = New DataGridViewButtonColumn
        L.RenameForm(Me)

        TableDrawingStatus = True

        With dgbc
            .HeaderText = ""
            .Text = "..."
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate.Style.BackColor = Drawing.Color.Honeydew
            .DisplayIndex = 17
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        PrintHeader()

        SettingLocation.X = 51
        SettingLocation.Y = 27
        DrawData()
    End Sub

End Class
