' Event handlers for the rent-lines editor grid and its buttons, plus helpers that place floating
' panels under menu items and load the curve settings panel. Moving the mouse over a column header
' shows a hint panel next to that column, and releasing the mouse on a header applies a bulk
' action to every row. Sorting compares cells as numbers, and after a sort, add or delete the row
' headers are renumbered 1..N. While a color dialog is open the OK and Cancel buttons are hidden.
' SetPlaceOfMenu positions a panel with GetPlaceOfMenu and disables the form's menus. Those menus
' stay disabled until SetEnableOfMenu is called again with True.
Imports System.Drawing.Drawing2D
Imports TotalTool_2015.General

Partial Public Class STform

#Region "GridView"


    ''' <summary>
    ''' Shows a hint panel above the header of the column under the mouse and hides it when the
    ''' mouse is over a data row. Cases 0–3 put the panel's left edge at the hovered column's left
    ''' edge. Cases 4–7 put the panel's right edge there, so it opens to the left.
    ''' </summary>
    Private Sub RentLines_DataGridView_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RentLines_DataGridView.CellMouseMove

        Dim DistArray(10) As Double

        ' DistArray(k) is the x position, inside the grid, of the left edge of column k-1. It
        ' starts from the negative hidden width of the first scrolled column, then adds the
        ' row-header width and each column width in turn. Example: no scroll, row headers 40 and
        ' every column 60 wide gives DistArray(1)=40 and DistArray(2)=100.
        DistArray(0) = -RentLines_DataGridView.FirstDisplayedScrollingColumnHiddenWidth
        DistArray(1) = DistArray(0) + RentLines_DataGridView.RowHeadersWidth
        DistArray(2) = DistArray(1) + RentLines_DataGridView.Columns(0).Width
        DistArray(3) = DistArray(2) + RentLines_DataGridView.Columns(1).Width
        DistArray(4) = DistArray(3) + RentLines_DataGridView.Columns(2).Width
        DistArray(5) = DistArray(4) + RentLines_DataGridView.Columns(3).Width
        DistArray(6) = DistArray(5) + RentLines_DataGridView.Columns(4).Width
        DistArray(7) = DistArray(6) + RentLines_DataGridView.Columns(5).Width
        DistArray(8) = DistArray(7) + RentLines_DataGridView.Columns(6).Width
        DistArray(9) = DistArray(8) + RentLines_DataGridView.Columns(7).Width

        If e.RowIndex = -1 Then
            Select Case e.ColumnIndex
                Case 0 ' SortColumn_3
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to sort by rent.")
                    ' Adding the grid's Left and RentLines_Panel's Left turns the grid x into the
                    ' coordinates that RentLines_Panel itself is placed in.
                    RentLines_Panel_Panel.Left = DistArray(1) + RentLines_DataGridView.Left + RentLines_Panel.Left
                Case 1 'Width
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to copy first row value to the rest rows.")
                    RentLines_Panel_Panel.Left = DistArray(2) + RentLines_DataGridView.Left + RentLines_Panel.Left

                Case 2 'DrawLine
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to set or reset hole column.")
                    RentLines_Panel_Panel.Left = DistArray(3) + RentLines_DataGridView.Left + RentLines_Panel.Left

                Case 3 'DrawText
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to set or reset hole column.")
                    RentLines_Panel_Panel.Left = DistArray(4) + RentLines_DataGridView.Left + RentLines_Panel.Left

                Case 4 'Rent
                    RentLines_Panel_Label.Text = L.UText(Me, "Select demand rent.")
                    ' Subtracting the panel width right-aligns the hint panel to DistArray(5),
                    ' which is the left edge of column 4.
                    RentLines_Panel_Panel.Left = DistArray(5) - RentLines_Panel_Panel.Width + RentLines_DataGridView.Left + RentLines_Panel.Left

                Case 5 'Color
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to select system.drawing.color for hole column.")
                    RentLines_Panel_Panel.Left = DistArray(6) - RentLines_Panel_Panel.Width + RentLines_DataGridView.Left + RentLines_Panel.Left

                Case 6
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to zero all Correction X.")
                    RentLines_Panel_Panel.Left = DistArray(7) - RentLines_Panel_Panel.Width + RentLines_DataGridView.Left + RentLines_Panel.Left
                Case 7
                    RentLines_Panel_Label.Text = L.UText(Me, "Click on header to zero all Correction Y.")
                    RentLines_Panel_Panel.Left = DistArray(8) - RentLines_Panel_Panel.Width + RentLines_DataGridView.Left + RentLines_Panel.Left
                ' Other header cells, including the row-header corner at index -1, keep the
                ' previous text and position but are still shown.
                Case Else
            End Select
            ' Lifts the panel so that 80 percent of its height sits above the grid's top and the
            ' rest overlaps the header row.
            RentLines_Panel_Panel.Top = RentLines_Panel.Top + RentLines_DataGridView.Top - RentLines_Panel_Panel.Height * 0.8
            RentLines_Panel_Panel.BringToFront()
            RentLines_Panel_Panel.Visible = True
        Else
            RentLines_Panel_Panel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid's text ordering with a numeric ordering. Setting e.Handled makes the grid
    ''' use e.SortResult as computed here.
    ''' </summary>
    Private Sub RentLines_DataGridView_SortCompare1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles RentLines_DataGridView.SortCompare
        Dim CompNr As Integer
        Dim CellValue1 As String
        Dim CellValue2 As String
        Dim Value1, Value2 As Double

        If IsNothing(e.CellValue1) Then
            CellValue1 = ""
        Else
            ' Commas become dots because Val reads only a dot as the decimal separator, so "2,5"
            ' is compared as 2.5.
            CellValue1 = Replace(e.CellValue1.ToString, ",", ".")
        End If
        If IsNothing(e.CellValue2) Then
            CellValue2 = ""
        Else
            CellValue2 = Replace(e.CellValue2.ToString, ",", ".")
        End If

        ' Empty, missing and non-numeric cells all count as 0, so they sort together with real
        ' zeros.
        If IsNumeric(CellValue1) Then
            Value1 = Val(CellValue1)
        Else
            Value1 = 0
        End If
        If IsNumeric(CellValue2) Then
            Value2 = Val(CellValue2)
        Else
            Value2 = 0
        End If

        ' Ties are broken by the parsed numbers, and equal values leave 0.
        If e.SortResult = 0 Then
            CompNr = String.Compare("B", "A")
            ' Example: "10" against "9" gives 10 > 9, so the result is 1 and "9" comes first in
            ' ascending order, unlike a text comparison.
            If Value1 > Value2 Then
                e.SortResult = 1
            ElseIf Value1 < Value2 Then
                e.SortResult = -1
            End If

        Else
            ' de to verdier er forskjellig så sorter som normalt
        End If
        e.Handled = True


    End Sub
    ''' <summary>
    ''' After a sort the header cells still hold the numbers from before it. This loop rewrites them
    ''' 1..N in display order.
    ''' </summary>
    Private Sub RentLines_DataGridView_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_DataGridView.Sorted
        Dim i As Integer
        For i = 1 To RentLines_DataGridView.RowCount
            RentLines_DataGridView.Rows(i - 1).HeaderCell.Value = CStr(i)
        Next
    End Sub

    ''' <summary>
    ''' Releasing the mouse on a column header (row -1) applies that column's action to all rows.
    ''' Only the color column also responds to a click on a data cell.
    ''' </summary>
    Private Sub RentLines_DataGridView_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RentLines_DataGridView.CellMouseUp
        Dim MsgYesNo As Integer
        Dim ForceBacklineRectangle As Boolean
        Dim i As Integer
        Dim StringValue As String

        ' Every header action reads or writes Rows(0), so a header click on an empty grid returns
        ' here.
        If e.RowIndex = -1 AndAlso RentLines_DataGridView.RowCount = 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case 1
                If e.RowIndex = -1 Then
                    ' Copies the first row's value in this column to every row, including row 0
                    ' itself.
                    StringValue = RentLines_DataGridView.Rows(0).Cells(e.ColumnIndex).Value
                    For i = 0 To RentLines_DataGridView.RowCount - 1
                        RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Value = StringValue
                    Next
                Else
                End If
                'Width
            Case 2
                If e.RowIndex = -1 Then
                    ' Toggles the whole column from row 0's state. If row 0 is True, every row
                    ' becomes False, whatever each row held before.
                    ForceBacklineRectangle = RentLines_DataGridView.Rows(0).Cells(e.ColumnIndex).Value
                    For i = 0 To RentLines_DataGridView.RowCount - 1
                        RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Value = Not ForceBacklineRectangle
                    Next
                Else
                End If
            Case 3
                If e.RowIndex = -1 Then
                    ForceBacklineRectangle = RentLines_DataGridView.Rows(0).Cells(e.ColumnIndex).Value
                    For i = 0 To RentLines_DataGridView.RowCount - 1
                        RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Value = Not ForceBacklineRectangle
                    Next
                Else
                End If
            Case 4 'Rent
            Case 5 'Color
                ' OK and Cancel are hidden while the color dialog is open and shown again after
                ' the grid has been cleared.
                RentLines_Ok_Button.Visible = False
                RentLines_Cancel_Button.Visible = False
                If e.RowIndex = -1 Then
                    ColorDialog.Color = RentLines_DataGridView.Rows(0).Cells(e.ColumnIndex).Style.BackColor
                    ' For a header click, all rows are recolored only when the dialog returns OK.
                    If ColorDialog.ShowDialog() = DialogResult.OK Then
                        For i = 0 To RentLines_DataGridView.RowCount - 1
                            RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Style.BackColor = ColorDialog.Color
                        Next
                    End If
                Else
                    ColorDialog.Color = RentLines_DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    ColorDialog.ShowDialog()
                    ' The dialog result is not checked here. After Cancel, ColorDialog.Color still
                    ' holds the color preloaded from the cell, so the cell keeps its color.
                    RentLines_DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = ColorDialog.Color
                End If
                ' Clears the selection and the current cell so the new back color is not covered
                ' by the selection highlight. DoEvents then processes pending messages before the
                ' buttons return.
                RentLines_DataGridView.ClearSelection()
                RentLines_DataGridView.CurrentCell = Nothing
                Application.DoEvents()
                RentLines_Ok_Button.Visible = True
                RentLines_Cancel_Button.Visible = True
            Case 6
                If e.RowIndex = -1 Then
                    ' Columns 6 and 7 are set to 0 only after a Yes answer. A click on a data cell
                    ' in these columns does nothing.
                    MsgYesNo = MsgBox(L.UText(Me, "Do you whant to delete all correction X"), MsgBoxStyle.YesNo)
                    If MsgYesNo = MsgBoxResult.Yes Then
                        For i = 0 To RentLines_DataGridView.RowCount - 1
                            RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Value = 0
                        Next
                    End If
                End If
            Case 7
                If e.RowIndex = -1 Then
                    MsgYesNo = MsgBox(L.UText(Me, "Do you whant to delete all correction Y"), MsgBoxStyle.YesNo)
                    If MsgYesNo = MsgBoxResult.Yes Then
                        For i = 0 To RentLines_DataGridView.RowCount - 1
                            RentLines_DataGridView.Rows(i).Cells(e.ColumnIndex).Value = 0
                        Next
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Adds at most 25 rows. Clicks beyond that are ignored without a message.
    ''' </summary>
    Private Sub RentLines_Add_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_Add_Button.Click
        If RentLines_DataGridView.RowCount < 25 Then
            RentLines_DataGridView.Rows.Add()
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).HeaderCell.Value = CStr(RentLines_DataGridView.RowCount)
            ' New rows take their rent, width and color from RentLines.Line at index
            ' NoOfRentLines. The checkbox columns start as 2 and 3 checked and 4 unchecked.
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(0).Value = RentLines.Line(RentLines.NoOfRentLines).Rent
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(1).Value = RentLines.Line(RentLines.NoOfRentLines).Width
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(2).Value = True
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(3).Value = True
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(4).Value = False
            ' The stored color is an ARGB integer, which is turned into a Color for the cell's
            ' back color.
            RentLines_DataGridView.Rows(RentLines_DataGridView.RowCount - 1).Cells(5).Style.BackColor = Drawing.Color.FromArgb(RentLines.Line(RentLines.NoOfRentLines).Color)
        End If
    End Sub

    ''' <summary>
    ''' Lists the 1-based numbers of the selected rows, such as "1, 3", asks once for confirmation,
    ''' then removes those rows and renumbers the headers.
    ''' </summary>
    Private Sub RentLines_Delete_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_Delete_Button.Click
        Dim s As String
        Dim i As Integer
        Dim MsgYesNo As Integer


        s = ""
        For i = 1 To RentLines_DataGridView.RowCount
            If RentLines_DataGridView.Rows(i - 1).Selected Then
                ' Nothing is asked when no row is selected, because s stays empty.
                If s <> "" Then s = s & ", "
                s = s & CStr(i)
            End If
        Next
        If s <> "" Then
            MsgYesNo = MsgBox(L.UText(Me, "Do you want to delete row") & " " & s, MsgBoxStyle.YesNo)
            If MsgYesNo = MsgBoxResult.Yes Then
                ' Rows are removed from the bottom up. Removing a row shifts the rows below it, so
                ' a forward loop would skip rows.
                For i = RentLines_DataGridView.RowCount To 1 Step -1
                    If RentLines_DataGridView.Rows(i - 1).Selected Then
                        RentLines_DataGridView.Rows.Remove(RentLines_DataGridView.Rows(i - 1))
                    End If
                Next
                For i = 1 To RentLines_DataGridView.RowCount
                    RentLines_DataGridView.Rows(i - 1).HeaderCell.Value = CStr(i)
                Next
            Else
                'nothing
            End If
        End If
    End Sub

    Private Sub RentLines_DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RentLines_DataGridView.CellContentClick

    End Sub


    Private Sub RentLines_ChangeFont_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_ChangeFont_Button.Click
        ' The dialog result is not checked. After Cancel, FontDialog.Font is still the preloaded
        ' RentFont_Temp, so the font stays the same.
        FontDialog.Font = RentFont_Temp
        FontDialog.ShowDialog()
        RentFont_Temp = FontDialog.Font
        ' The label shows the font name and point size, such as "Arial , size :10".
        RentLines_Font_Label.Text = RentFont_Temp.Name & " , " & L.Text(Me, "size") & " :" & RentFont_Temp.Size
    End Sub

    ''' <summary>
    ''' The chosen color goes into RentFontColor_Temp and is previewed as the font label's text
    ''' color. OK and Cancel are hidden while the dialog is open.
    ''' </summary>
    Private Sub RentLines_ChangeFontColor_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_ChangeFontColor_Button.Click
        RentLines_Ok_Button.Visible = False
        RentLines_Cancel_Button.Visible = False
        ColorDialog.Color = RentFontColor_Temp
        ColorDialog.ShowDialog()
        RentFontColor_Temp = ColorDialog.Color
        RentLines_Font_Label.ForeColor = RentFontColor_Temp
        RentLines_Ok_Button.Visible = True
        RentLines_Cancel_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Draws a preview of the selected dash style into a new bitmap the size of the picture box.
    ''' The preview is a horizontal line, 50 units wide with round end caps, from x 0 to 1000 at y
    ''' 500.
    ''' </summary>
    Sub DrawOneLine()

        Dim i As Integer
        Dim p1, p2 As Point
        Dim myImage As New Bitmap(RentLines_LineType_PictureBox.Size.Width, RentLines_LineType_PictureBox.Size.Height)
        Dim Draw As Graphics = Graphics.FromImage(myImage)
        GO.SetScale(Draw, RentLines_LineType_PictureBox.Size.Width, RentLines_LineType_PictureBox.Size.Height, 0, 1000, 0, 1000)
        Dim MyPen1 As New System.Drawing.Pen(Drawing.Color.Black)

        ' Index order is Solid, Dash, Dot, DashDot, DashDotDot, the same order DrawMenuCurve loads
        ' into its line-type list. Index 0, -1 (nothing selected) and any other value draw Solid.
        Select Case RentLines_LineType_ComboBox.SelectedIndex
            Case 1
                MyPen1.DashStyle = DashStyle.Dash
            Case 2
                MyPen1.DashStyle = DashStyle.Dot
            Case 3
                MyPen1.DashStyle = DashStyle.DashDot
            Case 4
                MyPen1.DashStyle = DashStyle.DashDotDot
            Case Else
                MyPen1.DashStyle = DashStyle.Solid
        End Select
        MyPen1.Width = 50
        MyPen1.EndCap = Drawing2D.LineCap.Round
        p1.X = 0 : p1.Y = 500
        p2.X = 1000 : p2.Y = 500
        Draw.DrawLine(MyPen1, p1, p2)
        MyPen1.Dispose()
        ReplaceImage(RentLines_LineType_PictureBox, myImage)
        ' The Graphics object, the pen and the replaced image are disposed. The new bitmap stays in use as the picture box image.
        Draw.Dispose()
    End Sub


    Private Sub RentLines_LineType_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentLines_LineType_ComboBox.SelectedIndexChanged
        DrawOneLine()
    End Sub


    ''' <summary>
    ''' Columns 6 and 7 hold correction X and Y and are visible only while the checkbox is checked.
    ''' </summary>
    Private Sub RentLines_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentLines_CheckBox.CheckedChanged
        ShowOrHide_Correction(RentLines_CheckBox.Checked)
    End Sub

    Sub ShowOrHide_Correction(ByVal Value As Boolean)
        RentLines_DataGridView.Columns(6).Visible = Value
        RentLines_DataGridView.Columns(7).Visible = Value
    End Sub


    Private Sub RentLines_Reset_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RentLines_Reset_Button.Click
        Dim MsgYesNo As Integer
        ' After Yes, RentLines is reset and the menu handler is re-run with the same sender and
        ' arguments, so the editor is filled again from the reset data.
        MsgYesNo = MsgBox(L.UText(Me, "Do you whant to set all values for rent lines to default value?"), MsgBoxStyle.YesNo)
        If MsgYesNo = MsgBoxResult.Yes Then
            RentLines.Reset()
            RentLinesToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables every ToolStrip (MenuStrip included) that is a direct child of Form.
    ''' Toolstrips nested inside other containers are not touched. The assignment to c is
    ''' late-bound.
    ''' </summary>
    Sub SetEnableOfMenu(ByVal Form As Form, ByVal Value As Boolean)
        Dim NextCol As Double = 0
        Dim WidthCol As Double = 0
        For Each c As Object In Form.Controls
            If TypeOf c Is ToolStrip Then
                c.enabled = Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the visible top-level menu items left to right, adding up their widths, and stops at
    ''' the first first-level dropdown item whose Name matches MenuItem.Name. Items are matched by
    ''' name only, so names must be unique across menus. An item of such an item's own submenu
    ''' (File > Graphic settings > Curve) is found at that first-level item.
    ''' </summary>
    Function GetPlaceOfMenu(ByVal Form As Form, ByVal MenuItem As ToolStripMenuItem, ByVal Dropdown As Boolean) As Point
        ' Height restarts at each top-level item, so only the heights of the matched item's own
        ' dropdown are added up.
        Dim NextCol As Double = 0
        Dim WidthCol As Double = 0
        Dim str As String
        Dim Height As Double = 0
        Dim DropDownItemHeigth As Double = 0

        For Each c As Object In Form.Controls
            If TypeOf c Is ToolStrip Then
                Dim s As ToolStrip = c
                str = s.Name
                For Each c2 As Object In s.Items
                    If c2.Visible And TypeOf c2 Is ToolStripMenuItem Then
                        Dim ms As ToolStripMenuItem = c2
                        str = ms.Name
                        DropDownItemHeigth = c2.Height
                        Height = c2.Height
                        NextCol = NextCol + c2.Width
                        WidthCol = c2.Width
                        If ms.HasDropDownItems Then
                            For Each item As Object In ms.DropDownItems
                                Height += item.Height
                                ' The Height of the matched item is added before the test, so Y
                                ' ends at that item's bottom edge. When nothing matches, the loops
                                ' run to the end and the values of the last visible top-level item
                                ' are returned.
                                If item.Name = MenuItem.Name OrElse (TypeOf item Is ToolStripMenuItem AndAlso item.DropDownItems.Contains(MenuItem)) Then
                                    GoTo Found

                                End If
                            Next
                        End If
                    End If
                Next
            End If
        Next
Found:
        ' X is the left edge of the matched top-level item. Example: visible items 37, 45 and 60
        ' wide with a match under the second give NextCol 82, WidthCol 45 and X 37.
        GetPlaceOfMenu.X = NextCol - WidthCol
        If Dropdown Then
            GetPlaceOfMenu.Y = Height
        Else
            ' Without Dropdown, Y is just the height of the top-level item, which puts the panel
            ' directly under the menu bar.
            GetPlaceOfMenu.Y = DropDownItemHeigth
        End If

    End Function

    ''' <summary>
    ''' The menus stay disabled after the panel is placed. This method always disables the menus of
    ''' Me, not those of the Form passed in.
    ''' </summary>
    Sub SetPlaceOfMenu(ByVal Panel As Panel, ByVal Form As Form, ByVal MenuItem As ToolStripMenuItem, Optional ByVal Dropdown As Boolean = True)
        Dim P As Point = GetPlaceOfMenu(Form, MenuItem, Dropdown)
        Panel.Left = P.X
        Panel.Top = P.Y
        Panel.BringToFront()
        SetEnableOfMenu(Me, False)
    End Sub

    ''' <summary>
    ''' Loads the settings of curve entry CurvCorrection_Temp_ActIndex into the panel controls and
    ''' into the Curve_*_Temp font and color fields, then draws the preview and shows the panel.
    ''' </summary>
    Sub DrawMenuCurve()
        Curve_CheckBox.Checked = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).Enabled
        Curve_Label_CheckBox.Checked = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).WriteName
        Curve_Rent_CheckBox.Checked = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).WriteRent
        Curve_No_CheckBox.Checked = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).WriteNo
        Curve_ActFont_Label.Text = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).Font.FontName & " " & L.Text(Me, "size") & ":" & CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).Font.Size
        Curve_ActFont_Label.ForeColor = Drawing.Color.FromArgb(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).FontColor)
        ' The list is rebuilt before SelectedIndex is set, and LineType must be 0–4 to fit its
        ' five entries. The order matches the dash-style cases in DrawOneLine.
        Curve_Linetype_ComboBox.Items.Clear()
        Curve_Linetype_ComboBox.Items.Add(L.UText(Me, "Solid"))
        Curve_Linetype_ComboBox.Items.Add(L.UText(Me, "Dash"))
        Curve_Linetype_ComboBox.Items.Add(L.UText(Me, "Dot"))
        Curve_Linetype_ComboBox.Items.Add(L.UText(Me, "Dash Dot"))
        Curve_Linetype_ComboBox.Items.Add(L.UText(Me, "Dash Dot Dot"))
        Curve_Linetype_ComboBox.SelectedIndex = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).LineType
        Curve_Linetype_TextBox.Text = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).LineWidth
        Curve_Point_ComboBox.Items.Clear()
        Curve_Point_ComboBox.Items.Add(L.UText(Me, "Circle"))
        ' The point list holds only "Circle", so PointType must be 0. Any other value throws when
        ' it is assigned to SelectedIndex.
        Curve_Point_ComboBox.SelectedIndex = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).PointType
        Curve_Point_Size_TextBox.Text = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).PointSize
        Curve_Point_Width_TextBox.Text = CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).PointLineWidth

        Curve_Font_Temp = StoredFont(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).Font, 1)
        ' The colors are stored as ARGB integers and are converted once here into the temporary
        ' Color fields that the panel's buttons edit.
        Curve_FontColor_Temp = Drawing.Color.FromArgb(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).FontColor)
        Curve_LineColor_Temp = Drawing.Color.FromArgb(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).LineColor)
        Curve_PointColor_Temp = Drawing.Color.FromArgb(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).PointColor)
        Curve_PointLineColor_Temp = Drawing.Color.FromArgb(CurvCorrection_Temp(CurvCorrection_Temp_ActIndex).PointLineColor)

        If CurvCorrection_Temp_ActIndex = 0 Then

            Curve_Uniqe_ComboBox.Visible = True
            Curve_Uniqe_ComboBox.Items.Clear()
            ' Only entry 0 gets the measure list, filled from GP.MeasureName at indices 1 through
            ' GP.NoMeasures. Selecting index 0 requires at least one measure.
            For i As Integer = 1 To GP.NoMeasures
                Curve_Uniqe_ComboBox.Items.Add(GP.MeasureName(i))
            Next
            Curve_Uniqe_ComboBox.SelectedIndex = 0
        End If
        ' The label, list and button for this choice are shown for entry 0 and hidden for every
        ' other entry.
        Curve_Uniqe_Label.Visible = CurvCorrection_Temp_ActIndex = 0
        Curve_Uniqe_ComboBox.Visible = CurvCorrection_Temp_ActIndex = 0
        Curve_Uniqe_Button.Visible = CurvCorrection_Temp_ActIndex = 0
        DrawOneResultLine()
        Curve_Panel.Visible = True
    End Sub

#End Region


End Class
