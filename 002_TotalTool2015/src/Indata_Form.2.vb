' Shows the measures in GP as an editable table: one grid row per measure plus a trailing blank
' row, with two one-row grids below it for the grand total and for a partial sum up to the
' selected row. User actions write to GP and then call DrawData to rebuild all three grids. These
' actions are numeric column sorting, clipboard copy and paste, delete and undo, moving rows and
' the general settings panel. TableDrawingStatus is raised while grid cells are filled and lowered
' afterwards. After a sort, a timer first stores the new row order with FeedAllData and then
' redraws, so the sort event has finished before the grid is rebuilt.
Imports System.Math
Imports System.Object
Imports System.EventArgs

Partial Public Class Indata_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the most recent right-click menu so it can be disposed before a new one is built,
    ''' which keeps at most one such menu alive.
    ''' </summary>
    Private LastContextMenu As ContextMenuStrip

    Private Sub Data_Grid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles Data_Grid.DataBindingComplete
        SortingComplete = True
    End Sub

    ''' <summary>
    ''' Runs for every row state change, but only acts when a row has become selected. It recomputes
    ''' the partial-sum row for the first selected row and shows the move buttons that make sense
    ''' for that row's position.
    ''' </summary>
    Private Sub Data_Grid_RowStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowStateChangedEventArgs) Handles Data_Grid.RowStateChanged
        If e.Row.Selected Then
            Dim Index As Integer
            Dim Break As Integer
            ' RowCount works as a "not found" marker, because any real row index is smaller than
            ' it.
            Break = Data_Grid.RowCount
            For Index = 0 To Data_Grid.RowCount - 1
                If Data_Grid.Rows(Index).Selected Then Break = Index : Exit For
            Next Index
            Up_Button.Visible = False
            Down_Button.Visible = False
            ' Up is offered only below the first row and Down only above the last one. With five
            ' rows, selecting row 2 shows both buttons, while selecting row 0 shows only Down.
            If Break < Data_Grid.RowCount Then
                If Break > 0 Then Up_Button.Visible = True
                If Break < (Data_Grid.RowCount - 1) Then Down_Button.Visible = True
            Else
                ' If no selected row was found, the partial sum falls back to the last grid row.
                Break = Data_Grid.RowCount - 1
            End If
            ' NoMeasures_Part is 1-based. Selecting grid row 2 gives 3 and the label "Summa to row
            ' 3".
            GP.NoMeasures_Part = Break + 1
            ' RowCount - 1 leaves out the trailing blank row that DrawData always adds, so the
            ' count passed is the number of measures.
            GP.SetNumber(Data_Grid.RowCount - 1)
            TableDrawingStatus = True
            ' The partial-sum grid is drawn from GP index 999 with Adjust 2, and the grand-total
            ' grid is drawn from index 1000.
            Call DrawRow(Data_Grid_Break, 0, 999, "Summa to row " & GP.NoMeasures_Part, 0, 2)
            TableDrawingStatus = False
        End If
    End Sub


    ''' <summary>
    ''' Sorts every sortable column numerically instead of as text. A cell that is empty or not a
    ''' number counts as 0.
    ''' </summary>
    Private Sub Data_Grid_SortCompare1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles Data_Grid.SortCompare
        Dim STR1, STR2 As String
        If IsNothing(e.CellValue1) Then
            STR1 = ""
        Else
            ' A decimal comma is turned into a point so that Val, which reads only a point, parses
            ' "1,5" as 1.5.
            STR1 = Replace(e.CellValue1.ToString, ",", ".")
        End If
        If IsNothing(e.CellValue2) Then
            STR2 = ""
        Else
            STR2 = Replace(e.CellValue2.ToString, ",", ".")
        End If

        Dim CellV1, CellV2 As Double
        If IsNumeric(STR1) Then
            CellV1 = Val(STR1)
        Else
            CellV1 = 0
        End If
        If IsNumeric(STR2) Then
            CellV2 = Val(STR2)
        Else
            CellV2 = 0
        End If
        If e.SortResult = 0 Then    ' Only handle the sort if it has not already been specified.
            Dim SRslt As Integer = String.Compare("B", "A")


            ' Values compare in ascending order only when the column's ListDirection is not
            ' Descending and the grid is sorting ascending. Otherwise the result is reversed, so
            ' columns marked Descending by SetReadOnlyColumns put the largest values first. For
            ' example, 1.5 against 12 gives -1 in the first case and 1 in the second. Equal values
            ' keep SortResult 0.
            If ListDirection(e.Column.Index) <> SortOrder.Descending And Data_Grid.SortOrder = SortOrder.Ascending Then
                If CellV1 > CellV2 Then
                    e.SortResult = 1
                ElseIf CellV1 < CellV2 Then
                    e.SortResult = -1
                End If
            Else
                If CellV1 < CellV2 Then
                    e.SortResult = 1
                ElseIf CellV1 > CellV2 Then
                    e.SortResult = -1
                End If
            End If
            ' Records the column last compared, for use elsewhere in the class.
            SortingColumn = e.Column.Index
        End If
        ' Setting Handled on every comparison stops the grid from falling back to its own text
        ' comparison.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The grid contents have been reordered but GP has not. The timer defers storing and redrawing
    ''' until this event has returned.
    ''' </summary>
    Private Sub Data_Grid_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Data_Grid.Sorted
        SortingComplete = False
        SortCompleteTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer turns itself off first, so each sort gives exactly one FeedAllData and DrawData
    ''' pass.
    ''' </summary>
    Private Sub SortCompleteTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortCompleteTimer.Tick
        SortCompleteTimer.Enabled = False
        FeedAllData()               'Store sorted data
        DrawData()                  'Draw sorted data
    End Sub

    ''' <summary>
    ''' The Tag set on each menu item (1 = copy, 2 = paste) selects the action.
    ''' </summary>
    Private Sub menuChoice(ByVal sender As Object, ByVal e As EventArgs)
        Dim menuItem As ToolStripMenuItem = sender
        Call Do_menuChoice(menuItem.Tag)
    End Sub
    ''' <summary>
    ''' Shared by the context menu and by Ctrl+C and Ctrl+V. Other index values do nothing.
    ''' </summary>
    Private Sub Do_menuChoice(ByVal Index As Integer)
        Dim Index_Col, Index_Row As Integer
        Dim Text As String
        Dim Word As Double
        Select Case Index
            Case 1      'Copy
                ' Cells are visited column by column and every match replaces the clipboard. With
                ' several selected cells, the clipboard ends up holding the last one in
                ' column-major order.
                For Index_Col = 0 To Data_Grid.ColumnCount - 1
                    For Index_Row = 0 To Data_Grid.RowCount - 1
                        If Data_Grid.Rows(Index_Row).Cells(Index_Col).Selected Then
                            Text = Data_Grid.Rows(Index_Row).Cells(Index_Col).Value.ToString
                            ' A ticked check box cell reads "True" and is not copied.
                            If Text <> "True" Then
                                Clipboard.Clear()
                                Clipboard.SetText(Text)
                            End If
                        End If
                    Next Index_Row
                Next Index_Col
            Case 2      'Insert
                If Clipboard.ContainsText Then
                    Text = Clipboard.GetText
                    ' The clipboard text is parsed once, and the same number is then written into
                    ' every selected cell.
                    Word = EuroVal_dbl(Text)    'Save string in dbl value.
                    For Index_Col = 0 To Data_Grid.ColumnCount - 1
                        For Index_Row = 0 To Data_Grid.RowCount - 1
                            If Data_Grid.Rows(Index_Row).Cells(Index_Col).Selected Then
                                If Clipboard.ContainsText Then
                                    Data_Grid.Rows(Index_Row).Cells(Index_Col).Value = Word
                                End If
                            End If
                        Next Index_Row
                    Next Index_Col
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Opens a copy/paste menu on right-click, but only when at least one selected cell lies
    ''' outside column 0, the enabled check box column.
    ''' </summary>
    Private Sub Data_Grid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Data_Grid.MouseDown
        'Pop up of contextmenu is only for right mouse button (e.Button = Windows.Forms.MouseButtons.Right)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim OK_To_Copy As Boolean = False
            Dim Index_Col, Index_Row As Integer
            For Index_Col = 1 To Data_Grid.ColumnCount - 1
                For Index_Row = 0 To Data_Grid.RowCount - 1
                    If Data_Grid.Rows(Index_Row).Cells(Index_Col).Selected Then
                        OK_To_Copy = True
                    End If
                Next Index_Row
            Next Index_Col
            If OK_To_Copy Then
                Dim X As Integer = e.X
                Dim Y As Integer = e.Y
                'Change the location to be relative to the current form, instead of the datagridview.
                X += Data_Grid.Location.X + Me.Left
                Y += Data_Grid.Location.Y + Me.Top
                ' The point is the click position offset by the grid's location and the form's
                ' Left and Top. A click at X 40 in a grid at X 10 on a form at Left 200 gives 250.
                ' The menu is moved there after it is shown.
                Dim menuÅtgärd As New Point(X, Y)

                ' The old menu is disposed before a new one replaces it, so repeated right-clicks
                ' do not pile up menus.
                If LastContextMenu IsNot Nothing Then LastContextMenu.Dispose()
                Dim contextMenuStrip1 As New ContextMenuStrip()
                LastContextMenu = contextMenuStrip1
                Dim item As ToolStripItem
                Dim item2 As ToolStripItem
                item = contextMenuStrip1.Items.Add("Kopiera")
                item.Tag = 1
                AddHandler item.Click, AddressOf menuChoice
                item2 = contextMenuStrip1.Items.Add("Klistra in")
                ' The paste item shows the clipboard text it would insert, and it is disabled when
                ' the clipboard holds no text.
                If Clipboard.ContainsText Then
                    item2.Text = "Klistra in värdet " & Clipboard.GetText
                End If
                item2.Enabled = Clipboard.ContainsText
                item2.Tag = 2
                AddHandler item2.Click, AddressOf menuChoice
                contextMenuStrip1.Show(Me.Data_Grid, e.Location)
                contextMenuStrip1.Location = menuÅtgärd
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Ctrl shortcuts run the same copy and paste code as the context menu.
    ''' </summary>
    Private Sub Data_Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Data_Grid.KeyDown
        If e.Control And e.KeyCode = Keys.C Then Do_menuChoice(1)      'Copy
        If e.Control And e.KeyCode = Keys.V Then Do_menuChoice(2)      'Insert
    End Sub

    Private Sub Data_Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Data_Grid.CellContentClick
        ' Column 17 holds the Delete buttons. GP numbers measures from 1, so grid row n is measure
        ' n + 1.
        If e.ColumnIndex = 17 Then

            Dim Answer As Integer
            Answer = MsgBox("Do you want to delete row no " & e.RowIndex + 1, MsgBoxStyle.YesNo)
            If Answer = MsgBoxResult.Yes Then
                ' GP is updated first, then the grid row is removed, and DrawData refreshes the
                ' sums and colours.
                GP.DeleteMeasure(e.RowIndex + 1)
                Data_Grid.Rows.Remove(Data_Grid.Rows(e.RowIndex))
                DrawData()
            End If
        End If
        ' Column 0 is the enabled check box. Committing on click stores the tick at once instead
        ' of waiting until the cell loses focus.
        If e.ColumnIndex = 0 Then Data_Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' ReDeleteMeasure reports whether a deleted measure was restored, and the table is redrawn
    ''' only in that case. DrawData shows this button only while GP allows an undo.
    ''' </summary>
    Private Sub Regret_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Regret_Button.Click
        If GP.ReDeleteMeasure Then DrawData()
    End Sub

    Private Sub Indata_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim DeleteButton As New DataGridViewButtonColumn
        Dim InsertButton As New DataGridViewButtonColumn

        TextBox3.Text = EQ.CalculateFactor(2, 22)

        L.RenameForm(Me)
        TableDrawingStatus = True
        With DeleteButton
            .HeaderText = ""
            .Text = "Delete"
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate.Style.BackColor = Color.Honeydew
            .DisplayIndex = 17
        End With

        Call PrintHeader()
        ' SettingLocation is where the general settings panel is placed when it opens.
        SettingLocation.X = 51
        SettingLocation.Y = 27
        Call DrawData()
    End Sub

    ''' <summary>
    ''' Rebuilds the main grid and both summary grids from GP. It only adds rows and never removes
    ''' them, so the grid has at least NoMeasures + 1 rows, the last one blank.
    ''' </summary>
    Sub DrawData()
        Dim Index, No As Integer
        Dim Text As String

        TableDrawingStatus = True

        ' Grows the grid until it holds one row per measure plus the trailing blank row.
        For Index = 1 To GP.NoMeasures + 1
            If Data_Grid.RowCount < Index Then
                Data_Grid.Rows.Add()
            End If
        Next Index

        For Index = 1 To GP.NoMeasures
            No = Index - 1
            Call DrawRow(Data_Grid, No, Index, GP.MeasureName(Index), Format$(GP.LifeTime(Index), ""), 0)
            ' Cells 0 and 1 are overwritten with GP's raw values, replacing the text that DrawRow
            ' wrote there.
            Data_Grid.Rows(No).Cells(0).Value = GP.Enabled(Index)
            Data_Grid.Rows(No).Cells(1).Value = GP.MeasureNo(Index)
        Next

        ' The blank row sits at index NoMeasures, just after the last measure.
        Call DrawBlankRow(Data_Grid, GP.NoMeasures, 0)

        Call DrawRow(Data_Grid_Summa, 0, 1000, "S U M M A", "", 2)
        Data_Grid_Summa.Rows(0).Cells(12).Value = "-"
        ' The rent column holds an accumulated value, so the last measure's value is the total. With
        ' no measures, a dash is shown instead.
        If GP.NoMeasures > 0 Then
            Data_Grid_Summa.Rows(0).Cells(13).Value = Data_Grid.Rows(GP.NoMeasures - 1).Cells(15).Value
        Else
            Data_Grid_Summa.Rows(0).Cells(13).Value = "-"
        End If


        ' A NoMeasures_Part of 0 means no row has been chosen yet, so the partial-sum grid shows a
        ' hint and dashes. Otherwise it copies column 15 of that row. With NoMeasures_Part 3, this
        ' is the accumulated rent of grid row 2.
        If GP.NoMeasures_Part = 0 Then
            Text = "If you select a row above, you can here se the sum to that row."
            Call DrawRow(Data_Grid_Break, 0, 999, Text, "", 2)
            Data_Grid_Break.Rows(0).Cells(13).Value = "-"
        Else
            Text = "Summa to row " & GP.NoMeasures_Part
            Call DrawRow(Data_Grid_Break, 0, 999, Text, "", 2)
            Data_Grid_Break.Rows(0).Cells(13).Value = Data_Grid.Rows(GP.NoMeasures_Part - 1).Cells(15).Value
        End If

        ' Column colours must be set before CheckDemandRent, because the red highlighting tests
        ' for the AntiqueWhite column colour.
        Call SetReadOnlyColumns()

        Data_Grid_Summa.Rows(0).ReadOnly = True
        Data_Grid_Break.Rows(0).ReadOnly = True
        Call TabellWidth()
        Regret_Button.Visible = GP.ReDeleteMeasure_Possible
        ' Index 0 of GP's arrays supplies the totals shown in the text boxes.
        TextBox1.Text = GP.Saving_Total(0).Cost.Text
        TextBox2.Text = GP.Investment(0).Text

        Call CheckDemandRent()
        If UpdateGraph_CheckBox.Checked Then STform.DiagramTimer.Enabled = True
        TableDrawingStatus = False
    End Sub

    ''' <summary>
    ''' Fills one row of any of the three grids. Adjust is 0 for the main grid and 2 for the summary
    ''' grids, which have no check box or number columns, so each value moves two columns left. With
    ''' Adjust 2, the investment that sits in main-grid column 4 lands in summary column 2.
    ''' </summary>
    Sub DrawRow(ByVal Grid As DataGridView, ByVal No As Integer, ByVal DataIndex As Integer, ByVal Text As String, ByVal LifeTime As String, ByVal Adjust As Integer)
        Dim CHButtonCell As DataGridViewButtonCell

        If Grid.RowCount < No + 1 Then Grid.Rows.Add()
        ' This always uses the main grid's row No, whatever Grid is passed.
        CHButtonCell = Data_Grid.Rows(No).Cells(17)
        CHButtonCell.Value = "Delete"
        ' Only main-grid rows get the enabled flag, the number, the profit and the rent for the
        ' measure. Summary rows show dashes in those two result columns, which are cells 11 and 12
        ' when Adjust is 2.
        If Adjust = 0 Then
            Grid.Rows(No).Cells(1).Value = LocalTXT(Format$(GP.MeasureNo(DataIndex), ""))
            Grid.Rows(No).Cells(0).Value = GP.Enabled(DataIndex)
            Grid.Rows(No).Cells(14).Value = LocalTXT(GP.Result(DataIndex).Rent_Measure.Text)
            Grid.Rows(No).Cells(13).Value = LocalTXT(Format$(GP.Result(DataIndex).Profit.Result, "0.00"))

        Else
            Grid.Rows(No).Cells(14 - Adjust).Value = "-"
            Grid.Rows(No).Cells(13 - Adjust).Value = "-"
        End If
        Grid.Rows(No).Cells(2 - Adjust).Value = Text
        Grid.Rows(No).Cells(3 - Adjust).Value = LifeTime
        Grid.Rows(No).Cells(4 - Adjust).Value = LocalTXT(GP.Investment(DataIndex).Text)
        Grid.Rows(No).Cells(5 - Adjust).Value = LocalTXT(GP.Saving_Heat(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(6 - Adjust).Value = LocalTXT(GP.Saving_Heat(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(7 - Adjust).Value = LocalTXT(GP.Saving_El(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(8 - Adjust).Value = LocalTXT(GP.Saving_El(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(9 - Adjust).Value = LocalTXT(GP.Saving_Cool(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(10 - Adjust).Value = LocalTXT(GP.Saving_Cool(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(11 - Adjust).Value = LocalTXT(GP.Saving_Aux_Cost(DataIndex).Text)
        Grid.Rows(No).Cells(12 - Adjust).Value = LocalTXT(GP.Saving_Total(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(15 - Adjust).Value = LocalTXT(GP.Result(DataIndex).Rent_Acc.Text)
        Grid.Rows(No).Cells(16 - Adjust).Value = LocalTXT(GP.LCC(DataIndex).Total.Text)
        ' LCC = Life Cycle Cost

    End Sub

    ''' <summary>
    ''' Clears every value cell in row No and makes the row read-only, leaving an empty line after
    ''' the last measure.
    ''' </summary>
    Sub DrawBlankRow(ByVal Grid As DataGridView, ByVal No As Integer, ByVal Adjust As Integer)
        If Grid.RowCount < No Then Grid.Rows.Add()
        Dim CHButtonCell As DataGridViewButtonCell
        CHButtonCell = Data_Grid.Rows(No).Cells(17)
        ' An empty button value hides the Delete label on the blank row.
        CHButtonCell.Value = ""
        If Adjust = 0 Then
            Grid.Rows(No).Cells(1).Value = ""
            ' On the main grid the blank row gets a ticked enabled box.
            Grid.Rows(No).Cells(0).Value = True
        End If

        Grid.Rows(No).Cells(2 - Adjust).Value = ""  ' Text
        Grid.Rows(No).Cells(3 - Adjust).Value = ""  ' Lifetime
        Grid.Rows(No).Cells(4 - Adjust).Value = ""  ' Investment
        Grid.Rows(No).Cells(5 - Adjust).Value = ""  ' Heat saving
        Grid.Rows(No).Cells(6 - Adjust).Value = ""  ' Heat cost
        Grid.Rows(No).Cells(7 - Adjust).Value = ""  ' el saving
        Grid.Rows(No).Cells(8 - Adjust).Value = ""  ' el cost
        Grid.Rows(No).Cells(9 - Adjust).Value = ""  ' cool saving
        Grid.Rows(No).Cells(10 - Adjust).Value = "" ' cool cost
        Grid.Rows(No).Cells(11 - Adjust).Value = "" ' extra cost
        Grid.Rows(No).Cells(12 - Adjust).Value = "" ' Sum saving
        Grid.Rows(No).Cells(13 - Adjust).Value = "" ' Profit
        Grid.Rows(No).Cells(14 - Adjust).Value = "" ' Rent of measure
        Grid.Rows(No).Cells(15 - Adjust).Value = "" ' Rent computed
        Grid.Rows(No).Cells(16 - Adjust).Value = "" ' LCC
        Grid.Rows(No).ReadOnly = True

    End Sub

    ''' <summary>
    ''' Sets which energy and cost columns can be edited, gives each column its colour, and loads
    ''' ListDirection, which SortCompare uses to decide which columns sort largest first.
    ''' </summary>
    Sub SetReadOnlyColumns()
        Dim Index As Integer

        ' Every column first defaults to ascending, and the real direction is read back from the
        ' header glyphs further down.
        For Index = 0 To 17
            ListDirection(Index) = SortOrder.Ascending
        Next Index

        ' Energy columns 5, 7 and 9 and cost columns 6, 8 and 10 are paired: only one of each pair
        ' is editable, chosen by Energy_As_Input.
        Data_Grid.Columns(5).ReadOnly = (GP.Energy_As_Input = False)
        Data_Grid.Columns(5).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(6).ReadOnly = GP.Energy_As_Input
        Data_Grid.Columns(6).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(7).ReadOnly = (GP.Energy_As_Input = False)
        Data_Grid.Columns(7).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(8).ReadOnly = GP.Energy_As_Input
        Data_Grid.Columns(8).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(9).ReadOnly = (GP.Energy_As_Input = False)
        Data_Grid.Columns(9).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(10).ReadOnly = GP.Energy_As_Input
        Data_Grid.Columns(10).HeaderCell.SortGlyphDirection = SortOrder.Descending

        ' Columns 0, 15 and 17 cannot be sorted. These are the check box, the accumulated rent
        ' that depends on row order, and the Delete buttons.
        Data_Grid.Columns(0).DefaultCellStyle.BackColor = Color.Beige
        Data_Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

        Data_Grid.Columns(1).DefaultCellStyle.BackColor = Color.White
        Data_Grid.Columns(2).DefaultCellStyle.BackColor = Color.White
        Data_Grid.Columns(3).DefaultCellStyle.BackColor = Color.White
        Data_Grid.Columns(4).DefaultCellStyle.BackColor = Color.White

        Data_Grid.Columns(11).DefaultCellStyle.BackColor = Color.White
        Data_Grid.Columns(11).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(12).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid.Columns(12).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(13).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid.Columns(13).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(14).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid.Columns(14).HeaderCell.SortGlyphDirection = SortOrder.Descending
        Data_Grid.Columns(15).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid.Columns(15).SortMode = DataGridViewColumnSortMode.NotSortable
        Data_Grid.Columns(16).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid.Columns(16).HeaderCell.SortGlyphDirection = SortOrder.Ascending
        Data_Grid.Columns(17).DefaultCellStyle.BackColor = Color.Black
        Data_Grid.Columns(17).SortMode = DataGridViewColumnSortMode.NotSortable

        Data_Grid_Summa.Rows(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Data_Grid_Break.Rows(0).DefaultCellStyle.BackColor = Color.AntiqueWhite

        ' ListDirection takes its values from the glyphs. Columns marked Descending, such as
        ' savings and profit, therefore sort largest first, while LCC in column 16 sorts smallest
        ' first.
        For Index = 0 To 17
            ListDirection(Index) = Data_Grid.Columns(Index).HeaderCell.SortGlyphDirection
        Next Index

        ' AntiqueWhite marks the columns that are not typed in for the current input mode.
        ' ChangeColor relies on this colour when it highlights rows.
        If GP.Energy_As_Input = False Then      'Change of Backcolor of summa between E unit and kr unit row
            Data_Grid.Columns(5).DefaultCellStyle.BackColor = Color.AntiqueWhite
            Data_Grid.Columns(7).DefaultCellStyle.BackColor = Color.AntiqueWhite
            Data_Grid.Columns(9).DefaultCellStyle.BackColor = Color.AntiqueWhite
            Data_Grid.Columns(6).DefaultCellStyle.BackColor = Color.White
            Data_Grid.Columns(8).DefaultCellStyle.BackColor = Color.White
            Data_Grid.Columns(10).DefaultCellStyle.BackColor = Color.White
        Else
            Data_Grid.Columns(5).DefaultCellStyle.BackColor = Color.White
            Data_Grid.Columns(7).DefaultCellStyle.BackColor = Color.White
            Data_Grid.Columns(9).DefaultCellStyle.BackColor = Color.White
            Data_Grid.Columns(6).DefaultCellStyle.BackColor = Color.AntiqueWhite
            Data_Grid.Columns(8).DefaultCellStyle.BackColor = Color.AntiqueWhite
            Data_Grid.Columns(10).DefaultCellStyle.BackColor = Color.AntiqueWhite
        End If
    End Sub

    ''' <summary>
    ''' Marks each measure whose accumulated rent is below the demand rent, or that is disabled.
    ''' With DemandRent 6, a measure whose Rent_Acc is 4.5 is marked. The trailing blank row is
    ''' always marked.
    ''' </summary>
    Sub CheckDemandRent()
        Dim Measure As Integer
        Dim DoUse As Boolean
        For Measure = 1 To GP.NoMeasures
            DoUse = CBool(GP.Enabled(Measure))
            ChangeColor(Measure - 1, (GP.Result(Measure).Rent_Acc.Result < GP.DemandRent) Or (Not (DoUse)))
        Next Measure
        ' The blank row is passed True, so its AntiqueWhite cells are also painted red.
        ChangeColor(GP.NoMeasures, True)
    End Sub
    ''' <summary>
    ''' When Change is True, only cells in AntiqueWhite columns turn red and other cells keep their
    ''' current style. When it is False, every cell goes back to its column's default colour.
    ''' </summary>
    Sub ChangeColor(ByVal Row As Integer, ByVal Change As Boolean)
        Dim index As Integer
        For index = 0 To Data_Grid.ColumnCount - 1
            If Change Then
                If Data_Grid.Columns(index).DefaultCellStyle.BackColor = Color.AntiqueWhite Then Data_Grid.Rows(Row).Cells(index).Style.BackColor = Color.Red
            Else
                Data_Grid.Rows(Row).Cells(index).Style.BackColor = Data_Grid.Columns(index).DefaultCellStyle.BackColor
            End If
        Next index
    End Sub

    Private Sub Indata_Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call TabellWidth()

    End Sub

    ''' <summary>
    ''' Stacks the main grid, FirstPanel, the partial-sum grid and the total grid from top to
    ''' bottom, with a 10-pixel left margin and a 25-pixel top offset.
    ''' </summary>
    Sub TabellWidth()
        Dim Size As New SizeF
        Dim ThePoint As New Point
        ThePoint.X = 10
        ThePoint.Y = 25
        Data_Grid.Location = ThePoint
        ' The main grid gets whatever height is left after the other three parts. MaxOf receives
        ' VariantType.Empty, whose value is 0, as its second operand. With a client height of 600
        ' and both summary grids 40 high, the result is 600 - 25 - 40 - 40 - 100 = 395.
        Data_Grid.Height = MaxOf(Me.ClientRectangle.Height - 25 - Data_Grid_Break.Height - Data_Grid_Summa.Height - 100, VariantType.Empty)
        FirstPanel.Height = 100
        ThePoint.X = 10
        ' Each part starts where the one above ends. Continuing the example, the panel starts at
        ' 420, the partial-sum grid at 520 and the total grid at 560.
        ThePoint.Y = 25 + Data_Grid.Height
        FirstPanel.Location = ThePoint
        ThePoint.X = 10
        ThePoint.Y = 25 + Data_Grid.Height + FirstPanel.Height
        Data_Grid_Break.Location = ThePoint
        ThePoint.X = 10
        ThePoint.Y = 25 + Data_Grid.Height + Data_Grid_Break.Height + FirstPanel.Height
        Data_Grid_Summa.Location = ThePoint

        ' All four parts share one width, the client width less 20, which leaves 10 pixels on each
        ' side.
        Data_Grid.Width = MaxOf(Me.ClientRectangle.Width - 20, VariantType.Empty)
        Data_Grid_Summa.Width = Data_Grid.Width
        Data_Grid_Break.Width = Data_Grid.Width
        FirstPanel.Width = Data_Grid.Width

        ' The summary grids are resized after the main grid, because their columns copy its column
        ' widths.
        Call SetTableWidth(Data_Grid_Summa)
        Call SetTableWidth(Data_Grid_Break)

    End Sub

    ''' <summary>
    ''' Lines up a summary grid's columns under the main grid's columns. Summary column 0 spans main
    ''' columns 0 to 2, and every later summary column k takes the width of main column k + 2.
    ''' </summary>
    Sub SetTableWidth(ByVal Grid As DataGridView)
        Grid.Columns(0).Width = Data_Grid.Columns(0).Width + Data_Grid.Columns(1).Width + Data_Grid.Columns(2).Width
        Grid.Columns(1).Width = Data_Grid.Columns(3).Width
        Grid.Columns(2).Width = Data_Grid.Columns(4).Width
        Grid.Columns(3).Width = Data_Grid.Columns(5).Width
        Grid.Columns(4).Width = Data_Grid.Columns(6).Width
        Grid.Columns(5).Width = Data_Grid.Columns(7).Width
        Grid.Columns(6).Width = Data_Grid.Columns(8).Width
        Grid.Columns(7).Width = Data_Grid.Columns(9).Width
        Grid.Columns(8).Width = Data_Grid.Columns(10).Width
        Grid.Columns(9).Width = Data_Grid.Columns(11).Width
        Grid.Columns(10).Width = Data_Grid.Columns(12).Width
        Grid.Columns(11).Width = Data_Grid.Columns(13).Width
        Grid.Columns(12).Width = Data_Grid.Columns(14).Width
        Grid.Columns(13).Width = Data_Grid.Columns(15).Width
        Grid.Columns(14).Width = Data_Grid.Columns(16).Width
        ' The last summary column is made 5 pixels narrower than the Delete column above it.
        Grid.Columns(15).Width = Data_Grid.Columns(17).Width - 5

    End Sub


    ''' <summary>
    ''' Settings > General settings: loads the current settings into the panel, so Cancel leaves GP
    ''' unchanged.
    ''' </summary>
    Private Sub SavingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SavingToolStripMenuItem.Click
        General_Rent_TextBox.Text = GP.SpecialMulti.Calc_Rent
        General_Period_TextBox.Text = GP.SpecialMulti.Calc_Time
        General_InfaltionRate_TextBox.Text = GP.InflationRate
        General_DemandRent_TextBox.Text = GP.DemandRent
        General_DemandRent_CheckBox.Checked = GP.DemandRentAuto
        Rental_increase_TextBox.Text = GP.EnergyPriceIncrease
        ' The building value is shown in millions and the prices are shown multiplied by 1000.
        ' General__Ok reverses these scalings.
        PropertyValue_TextBox.Text = GP.BuildingValue / 1000000
        Type_Of_Indata_RadioButton_1.Checked = GP.Energy_As_Input
        Type_Of_Indata_RadioButton_2.Checked = Not GP.Energy_As_Input
        Price_Heat_TextBox.Text = GP.Price_Heat * 1000
        Price_El_TextBox.Text = GP.Price_El * 1000
        Price_Cool_TextBox.Text = GP.Price_Cool * 1000
        General_CheckBox_1.Checked = GP.CoolEnabled
        ' Called directly because setting Checked to its current value raises no event. Without
        ' this call, the cool price fields could show the wrong visibility.
        General_CheckBox_1_CheckedChanged(sender, e)
        General_Panel.Location = SettingLocation
        General_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' The district cool price is asked for only while district cool is enabled.
    ''' </summary>
    Private Sub General_CheckBox_1_CheckedChanged(sender As Object, e As EventArgs) Handles General_CheckBox_1.CheckedChanged
        Price_Cool_Label.Visible = General_CheckBox_1.Checked
        Price_Cool_TextBox.Visible = General_CheckBox_1.Checked
        Price_Cool_Sort_Label.Visible = General_CheckBox_1.Checked
    End Sub

    ''' <summary>
    ''' While the check box is ticked the demand rent is the calculation rent.
    ''' </summary>
    Private Sub General_DemandRent_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles General_DemandRent_CheckBox.CheckedChanged
        ' Copies the calculation rent into the demand rent as soon as the box is ticked, not only
        ' on the next text change.
        General_Rent_TextBox_TextChanged(sender, e)
    End Sub

    Private Sub General_Rent_TextBox_TextChanged(sender As Object, e As EventArgs) Handles General_Rent_TextBox.TextChanged
        If General_DemandRent_CheckBox.Checked Then General_DemandRent_TextBox.Text = General_Rent_TextBox.Text
    End Sub

    ''' <summary>
    ''' Saves the panel in GP and recalculates, as EconomyData's Ok does. Text that is not a number
    ''' counts as 0.
    ''' </summary>
    Private Sub General__Ok_Click(sender As Object, e As EventArgs) Handles General__Ok.Click
        ' ChangedData marks the data as changed.
        ChangedData = True
        GP.SpecialMulti.Calc_Rent = EuroVal_dbl(General_Rent_TextBox.Text)
        GP.SpecialMulti.Calc_Time = EuroVal_dbl(General_Period_TextBox.Text)
        GP.InflationRate = EuroVal_dbl(General_InfaltionRate_TextBox.Text)
        GP.DemandRentAuto = General_DemandRent_CheckBox.Checked
        GP.DemandRent = EuroVal_dbl(General_DemandRent_TextBox.Text)
        GP.EnergyPriceIncrease = EuroVal_dbl(Rental_increase_TextBox.Text)
        ' Reverses the display scaling. Typing 25 stores 25,000,000.
        GP.BuildingValue = EuroVal_dbl(PropertyValue_TextBox.Text) * 1000000.0
        GP.Energy_As_Input = Type_Of_Indata_RadioButton_1.Checked
        GP.CoolEnabled = General_CheckBox_1.Checked
        ' SetPrice receives all four prices on the display scale. This is why the water price,
        ' which the panel does not show, is multiplied by 1000 before being passed.
        GP.SetPrice(EuroVal_dbl(Price_Heat_TextBox.Text), EuroVal_dbl(Price_El_TextBox.Text), GP.Price_Water * 1000, EuroVal_dbl(Price_Cool_TextBox.Text))
        GP.SetPresentEnergy(GP.Saving_Heat(0).Energy_After.Text, GP.Saving_El(0).Energy_After.Text, GP.Saving_El_Int(0).Energy_After.Text, GP.Saving_Water(0).Energy_After.Text, GP.Saving_Cool(0).Energy_After.Text)
        ' The energy baseline and the measure count are set before PrintHeader and DrawData, so
        ' the redrawn table uses the new settings.
        GP.SetNumber(GP.NoMeasures)
        PrintHeader()
        DrawData()
        General_Panel.Visible = False
    End Sub

    Private Sub General_Cancel_Click(sender As Object, e As EventArgs) Handles General_Cancel.Click
        General_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' One handler serves both boxes. Box 2 can be ticked only while box 1 is ticked, and box 1 is
    ''' locked while box 2 is ticked.
    ''' </summary>
    Private Sub Spicial_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Spicial_CheckBox1.CheckedChanged, Spicial_CheckBox2.CheckedChanged
        Spicial_CheckBox1.Enabled = Not (Spicial_CheckBox2.Checked)
        Spicial_CheckBox2.Enabled = Spicial_CheckBox1.Checked
    End Sub

    Private Sub Multiplikator_E_Ok_Click(sender As Object, e As EventArgs) Handles Multiplikator_E_Ok.Click
        ' Each checked option sets the index from 1 to 8. If none is checked, the previous index
        ' is kept.
        If Multiplikator_E_Value_1.Checked Then GP.SpecialMulti.Sort_Energy_Index = 1
        If Multiplikator_E_Value_2.Checked Then GP.SpecialMulti.Sort_Energy_Index = 2
        If Multiplikator_E_Value_3.Checked Then GP.SpecialMulti.Sort_Energy_Index = 3
        If Multiplikator_E_Value_4.Checked Then GP.SpecialMulti.Sort_Energy_Index = 4
        If Multiplikator_E_Value_5.Checked Then GP.SpecialMulti.Sort_Energy_Index = 5
        If Multiplikator_E_Value_6.Checked Then GP.SpecialMulti.Sort_Energy_Index = 6
        If Multiplikator_E_Value_7.Checked Then GP.SpecialMulti.Sort_Energy_Index = 7
        If Multiplikator_E_Value_8.Checked Then GP.SpecialMulti.Sort_Energy_Index = 8
        ' Set_Text runs before the header and table are redrawn, so they use the newly chosen
        ' index.
        ChangedData = True
        GP.Set_Text()
        PrintHeader()
        DrawData()
        Multiplikator_E_Panel.Visible = False
    End Sub

    Private Sub Multiplikator_E_Cancel_Click(sender As Object, e As EventArgs) Handles Multiplikator_E_Cancel.Click
        Multiplikator_E_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' A drag fires many width events; the timer makes SetReadOnlyColumns run once after it ticks.
    ''' </summary>
    Private Sub Data_Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Data_Grid.ColumnWidthChanged
        ColumnWidthChanged_Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer turns itself off after one pass, so a finished drag causes a single
    ''' SetReadOnlyColumns call.
    ''' </summary>
    Private Sub ColumnWidthChanged_Timer_Tick(sender As Object, e As EventArgs) Handles ColumnWidthChanged_Timer.Tick
        SetReadOnlyColumns()
        ColumnWidthChanged_Timer.Enabled = False
    End Sub

    ''' <summary>
    ''' Ticking the box starts the diagram timer on STform. Unticking it does nothing here.
    ''' </summary>
    Private Sub UpdateGraph_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UpdateGraph_CheckBox.CheckedChanged
        If UpdateGraph_CheckBox.Checked Then STform.DiagramTimer.Enabled = True
    End Sub

    Private Sub EndToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EndToolStripMenuItem.Click
        Global_End()
    End Sub

    ''' <summary>
    ''' A loaded file replaces GP's data, so the header and the table are rebuilt afterwards.
    ''' </summary>
    Private Sub LoadFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadFileToolStripMenuItem.Click
        STform.LoadToolStripMenuItem_Click(sender, e)
        PrintHeader()
        DrawData()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        STform.SaveAsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        STform.SaveToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        STform.PrintToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub Up_Button_Click(sender As Object, e As EventArgs) Handles Up_Button.Click
        ' The move and add helpers receive DrawData as a callback, which they use to redraw the
        ' table.
        Up_Button_Do(Data_Grid, AddressOf DrawData)
    End Sub

    Private Sub Down_Button_Click(sender As Object, e As EventArgs) Handles Down_Button.Click
        Down_Button_Do(Data_Grid, AddressOf DrawData)
    End Sub

    Private Sub AddRow_Button_Click(sender As Object, e As EventArgs) Handles AddRow_Button.Click
        AddRow_Button_Do(Me, AddressOf DrawData)
    End Sub

    Private Sub Export_DataSheet_Excel_Click(sender As Object, e As EventArgs) Handles Export_DataSheet_Excel.Click
        Export_DataSheet_Excel_Do(Me, Data_Grid)
    End Sub
End Class
