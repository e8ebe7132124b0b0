' Prints the measures grid over several pages, copies either the grid as tab-separated text or the
' current diagram as a bitmap to the clipboard, and handles the buttons and menu items that delete
' measures, create a blank set of measures, open the manual and report forms, and store two
' extra-line settings in GP. Printing runs one PrintPage call per sheet, and the fields
' TBL_StartPage, TBL_StartBlock and TBL_StartRow keep the resume position between calls. TBL is
' laid out from Data_Grid only while those three fields are all zero. Handlers that change GP then
' call DrawData or enable DiagramTimer.
Imports System.Drawing.Printing


Partial Public Class STform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed sheet. It draws a centred title and then walks TBL's pages, blocks and
    ''' rows from the saved resume position, drawing every cell. When it reaches the row where the
    ''' current page ends, it stores that spot and asks for another page.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, _
       ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
       Handles PrintDocument2.PrintPage

        ' LineLimit shows only whole text lines inside a cell, the text is centred vertically, and
        ' text that does not fit ends in an ellipsis instead of spilling into the next cell.
        Dim PrintFormat As New StringFormat(StringFormatFlags.LineLimit)
        PrintFormat.LineAlignment = StringAlignment.Center
        PrintFormat.Trimming = StringTrimming.EllipsisCharacter
        ' Defaults to this being the last sheet; only reaching a page break below turns this back
        ' to True.
        e.HasMorePages = False

        Dim F As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        Dim X As Single
        Dim TempRectF As RectangleF
        Dim Sz As SizeF
        Sz = Nothing
        ' TBL is laid out from Data_Grid only when all three resume fields are zero. On later
        ' sheets of the same job they hold the resume position, so the stored layout is reused
        ' rather than rebuilt.
        If TBL_StartPage = 0 And TBL_StartBlock = 0 And TBL_StartRow = 0 Then
            TBL.SetTable(Data_Grid, e, 0, 0, 3)
        End If

        ' Centrerar i hela bredden
        Dim PstString As String = L.UText(Me, "measures Data") & " - " & (TBL_StartPage + 1) & " (" & (TBL.NrOfPage + 1) & ")"
        ' The title is centred between the margins. For example, with MarginBounds Left 100 and
        ' Right 750 the midpoint is 425, so a 200-wide title starts at X = 325.
        Sz = e.Graphics.MeasureString(PstString, F)
        X = (((e.MarginBounds.Right + e.MarginBounds.Left) / 2) - (Sz.Width / 2))
        ' The title box sits 50 units above the top margin and is 25 high, so it is printed in the
        ' margin area above the table.
        TempRectF = New RectangleF(X, e.MarginBounds.Top - 50, Sz.Width, 25)
        e.Graphics.DrawString(PstString, F, Brushes.Black, TempRectF, PrintFormat)
        F.Dispose()
        ' The page number shown in the title is TBL_StartPage + 1, and TBL.NrOfPage + 1 is the
        ' total, because pages are counted from zero.
        For Page As Integer = TBL_StartPage To TBL.NrOfPage
            ' Loopa första förekomsten av sidan
            For Block As Integer = TBL_StartBlock To TBL.NrOfBlock
                ' Row 0 is the header, so rows run up to and including TBLDim_Y(Block), the last
                ' row index. Columns run up to and including TBLDim_X(Block), the last column index.
                For Row As Integer = TBL_StartRow To TBL.TBLDim_Y(Block)
                    ' PageIndex(Page, 1) and PageIndex(Page, 2) are the block and row at which
                    ' output for Page stops. That cell is not drawn here; the next call starts at
                    ' it with Page + 1 as its start page.
                    If TBL.PageIndex(Page, 1) = Block And TBL.PageIndex(Page, 2) = Row Then
                        TBL_StartPage = Page + 1
                        TBL_StartBlock = Block
                        TBL_StartRow = Row
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    For Col As Integer = 0 To TBL.TBLDim_X(Block)
                        Dim SQR As TablesqrClass1
                        ' Each cell already carries the printer coordinates set in TBL.SetTable,
                        ' so no positions are computed here. Text uses the grid's own font.
                        SQR = TBL.TBL(Block, Col, Row)
                        Dim RecF As RectangleF = New RectangleF(SQR.X, SQR.Y, SQR.Width, SQR.Height)
                        e.Graphics.DrawRectangle(Pens.Black, RecF.Left, RecF.Top, RecF.Width, RecF.Height)
                        e.Graphics.DrawString(SQR.Text, Data_Grid.Font, Brushes.Black, RecF, PrintFormat)
                    Next Col
                Next Row
                ' Only the first block after a resume starts part way down. Every later block
                ' starts again from row 0, which is its header row.
                TBL_StartRow = 0
            Next Block
            ' In the same way, only the block and row where this sheet resumed are taken from the
            ' stored position; later pages start from block 0.
            TBL_StartBlock = 0
        Next Page

    End Sub
    ''' <summary>
    ''' Builds the whole grid as TablesqrClass1 cells in Sqr(0, block, column, row), with row 0
    ''' holding the headers. It then splits the columns into blocks that repeat the first three
    ''' columns, and draws the headers and rows, moving columns that would pass the right margin
    ''' into a band below.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage_old(ByVal sender As System.Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim PageCount As Integer = 1
        Dim ColCrossPoint(0 To 50) As Integer
        Dim ColCrossIndex As Integer
        Dim Row As Integer = 0
        Dim Col As Integer
        Dim HeightPostion As Single
        Dim MoreColumns As Boolean = True
        Dim Sqr(,,,) As TablesqrClass1
        Dim TempColPosition, TempRowPosition As Single
        Dim h As Integer
        Dim CurrentCell As DataGridViewCell
        Dim tempHeigth As Single
        Dim RowHeigth As Single
        Dim TempRow As DataGridViewRow
        Dim FirstRowHeigth As Single
        Dim CurrentRow As DataGridViewRow
        Dim TempRectF As RectangleF
        Dim RowIndex1 As Integer
        Programrad: With Me.Data_Grid

            ' Centrerar i hela bredden
            Dim PrintFormat As New StringFormat(StringFormatFlags.LineLimit)
            PrintFormat.LineAlignment = StringAlignment.Center
            PrintFormat.Trimming = StringTrimming.EllipsisCharacter
            HeightPostion = 0
            Dim RowTechnVal As Single = 0
            ' Row index 0 holds the headers and index r + 1 holds grid row r, so the last index is
            ' RowCount + 1.
            ReDim Preserve Sqr(0 To 0, 0 To 0, 0 To .ColumnCount, 0 To .RowCount + 1)
            For i = 0 To .ColumnCount - 1
                Sqr(0, 0, i, 0) = New TablesqrClass1
                Sqr(0, 0, i, 0).Y = e.MarginBounds.Top
                Sqr(0, 0, i, 0).Text = Me.Data_Grid.Columns(i).HeaderText
                Sqr(0, 0, i, 0).Height = Data_Grid.ColumnHeadersHeight
                ' Column widths come from the first data row, so the grid must have at least one
                ' row here.
                Sqr(0, 0, i, 0).Width = Data_Grid.Rows(0).Cells(i).Size.Width
            Next i
            Sqr(0, 0, 0, 0).X = e.MarginBounds.Left
            ColCrossIndex = -1
            For j = 1 To .ColumnCount - 1
                ' Each X is the previous X plus the previous width. For example, widths 80 and 120
                ' starting at a left margin of 100 give X positions 100, 180 and 300.
                Sqr(0, 0, j, 0).X = Sqr(0, 0, j - 1, 0).X + Sqr(0, 0, j - 1, 0).Width
                If ColCrossIndex = -1 Then
                    If Sqr(0, 0, j, 0).X < e.MarginBounds.Right Then
                        ColCrossIndex = j - 1
                    End If
                End If
            Next j
            For i = 0 To .RowCount - 1
                RowIndex1 = i + 1
                For j = 0 To .ColumnCount - 1
                    Sqr(0, 0, j, RowIndex1) = New TablesqrClass1
                    Sqr(0, 0, j, RowIndex1).Y = e.MarginBounds.Top
                    Sqr(0, 0, j, RowIndex1).Text = Me.Data_Grid.Rows(i).Cells(j).FormattedValue.ToString
                    Sqr(0, 0, j, RowIndex1).Height = Data_Grid.ColumnHeadersHeight
                    Sqr(0, 0, j, RowIndex1).Width = Data_Grid.Rows(0).Cells(j).Size.Width
                Next j
                Sqr(0, 0, 0, RowIndex1).X = e.MarginBounds.Left
                For j = 1 To .ColumnCount - 1
                    Sqr(0, 0, j, RowIndex1).X = Sqr(0, 0, j - 1, RowIndex1).X + Sqr(0, 0, j - 1, RowIndex1).Width
                Next j

            Next i
            Dim Block As Integer = 0
            Dim ColumnsLeft As Integer = .ColumnCount - ColCrossIndex
            Do While ColCrossIndex > -1
                ' Each pass adds a block. Its first three columns are copies of columns 0 to 2,
                ' and the remaining slots are taken from the columns starting at ColCrossIndex.
                ReDim Preserve Sqr(0 To 0, 0 To Block + 1, 0 To .ColumnCount, 0 To .RowCount + 1)

                ColCrossPoint(Block) = ColCrossIndex
                For i = 0 To .RowCount
                    For j = 0 To 2
                        Sqr(0, Block + 1, j, i).Copy(Sqr(0, Block, j, i))
                    Next
                    For j = 0 To ColumnsLeft
                        Sqr(0, Block + 1, 3 + j, i).Copy(Sqr(0, Block, ColCrossIndex + j, i))
                    Next
                Next

                ColCrossIndex = -1
                For j = 1 To ColumnsLeft + 3
                    If ColCrossIndex = -1 Then
                        If Sqr(0, Block + 1, j, 0).X < e.MarginBounds.Right Then
                            ColCrossIndex = j - 1
                            Block += 1
                            ColumnsLeft -= ColCrossIndex
                        End If
                    End If
                Next
            Loop

            FirstRowHeigth = Data_Grid.ColumnHeadersHeight
            Do While Row < Me.Data_Grid.RowCount
                TempRow = Me.Data_Grid.Rows(Row)
                TempRowPosition = e.MarginBounds.Left
                TempRectF = New RectangleF(TempRowPosition, HeightPostion, TempRow.Cells(1).Size.Width, TempRow.Cells(1).Size.Height)
                FirstRowHeigth += TempRectF.Height
                Row += 1
            Loop
            Row = -1
            Dim ColHeigth(0 To 250) As Single
            Dim ColumnTop(0 To 250) As Single
            RowHeigth = 0

            For j = 0 To .ColumnCount
                ColHeigth(j) = 0
                ColumnTop(j) = 0
            Next
            Do While Row < Me.Data_Grid.RowCount
                If Row = -1 Then
                    Row = 0
                End If
                CurrentRow = Me.Data_Grid.Rows(Row)
                TempColPosition = e.MarginBounds.Left
                RowTechnVal = 0
                Col = -1
                For Each CurrentCell In CurrentRow.Cells
                    Col += 1
                    If Col < .ColumnCount - 1 Then

                        If Row = 0 Then
                            If Col > 0 Then
                                ' When the next column would pass the right margin, a new band is
                                ' started below. The headers and rows of columns 0 to 2 are
                                ' redrawn there, so the wrapped columns still have their leading
                                ' columns beside them.
                                If ColHeigth(Col - 1) + RowHeigth + CurrentCell.Size.Width + 5 > e.MarginBounds.Right Then
                                    ColHeigth(Col) = ColHeigth(3)
                                    ColumnTop(Col) = ColumnTop(Col - 1) + (FirstRowHeigth * 1.2)
                                    tempHeigth = 0
                                    tempHeigth = 0
                                    For h = 0 To 2
                                        TempRectF = New RectangleF(ColHeigth(h), tempHeigth + ColumnTop(Col), .Rows(0).Cells(h).Size.Width, Data_Grid.ColumnHeadersHeight)
                                        e.Graphics.DrawRectangle(Pens.Black, TempRectF.Left, TempRectF.Top, TempRectF.Width, TempRectF.Height)
                                        e.Graphics.DrawString(Me.Data_Grid.Columns(h).HeaderText, .Font, Brushes.Black, TempRectF, PrintFormat)
                                    Next
                                    tempHeigth += Data_Grid.ColumnHeadersHeight
                                    For RowIndex1 = 0 To .RowCount - 2
                                        For h = 0 To 2
                                            TempRectF = New RectangleF(ColHeigth(h), tempHeigth + ColumnTop(Col), .Rows(RowIndex1).Cells(h).Size.Width, .Rows(RowIndex1).Cells(h).Size.Height)
                                            e.Graphics.DrawRectangle(Pens.Black, TempRectF.Left, TempRectF.Top, TempRectF.Width, TempRectF.Height)
                                            e.Graphics.DrawString(Me.Data_Grid.Rows(RowIndex1).Cells(h).FormattedValue.ToString, .Font, Brushes.Black, TempRectF, PrintFormat)
                                        Next
                                        tempHeigth += CurrentRow.Cells(0).Size.Height
                                    Next
                                Else
                                    PageCount += 1
                                    ColHeigth(Col) = ColHeigth(Col - 1) + RowHeigth
                                    ColumnTop(Col) = ColumnTop(Col - 1)
                                End If
                            Else
                                ' The first column fixes the top-left corner of the first band at
                                ' the margins.
                                ColHeigth(Col) = e.MarginBounds.Left
                                ColumnTop(Col) = e.MarginBounds.Top
                            End If
                        End If


                        ' MoreColumns starts True and is cleared after the first cell is drawn, so
                        ' that cell is drawn as a header box and later cells as data.
                        If MoreColumns Then
                            TempRectF = New RectangleF(ColHeigth(Col), ColumnTop(Col), CurrentCell.Size.Width, Data_Grid.ColumnHeadersHeight)
                            e.Graphics.DrawRectangle(Pens.Black, TempRectF.Left, TempRectF.Top, TempRectF.Width, TempRectF.Height)
                            e.Graphics.DrawString(Me.Data_Grid.Columns(CurrentCell.ColumnIndex).HeaderText, .Font, Brushes.Black, TempRectF, PrintFormat)
                            RowHeigth = TempRectF.Width
                            RowTechnVal = Math.Max(RowTechnVal, TempRectF.Height)
                            MoreColumns = False
                        Else
                            TempRectF = New RectangleF(ColHeigth(Col), HeightPostion + ColumnTop(Col), CurrentCell.Size.Width, CurrentCell.Size.Height)
                            e.Graphics.DrawRectangle(Pens.Black, TempRectF.Left, TempRectF.Top, TempRectF.Width, TempRectF.Height)
                            e.Graphics.DrawString(Me.Data_Grid.Rows(CurrentCell.RowIndex).Cells(CurrentCell.ColumnIndex).FormattedValue.ToString, .Font, Brushes.Black, TempRectF, PrintFormat)
                            RowHeigth = TempRectF.Width
                            RowTechnVal = Math.Max(RowTechnVal, TempRectF.Height)
                            Row += 1
                        End If
                    End If
                Next

                ' Stops and asks for another sheet once the tallest cell of the current row would
                ' reach below the bottom margin.
                If HeightPostion + RowTechnVal > e.MarginBounds.Bottom Then
                    e.HasMorePages = True
                    Exit Sub
                End If
            Loop
            Row = 0

        End With
    End Sub

    ''' <summary>
    ''' Builds tab-separated text from the visible columns that have a tooltip. The first two lines
    ''' are each column's tooltip split at its first line break, and after them comes one line per
    ''' grid row holding that column's cell Value. The text is then put on the clipboard.
    ''' </summary>
    Private Sub CopyDataGridViewToClipboard(ByRef dgv As DataGridView)
        'Copies the content of the datagridview to the Clipboard.
        Dim F(0 To 512) As Integer
        Dim CountCol As Integer
        Dim DGVColumn As DataGridViewColumn
        Dim strbackup1, strbackup2, strbackup3 As String
        Dim CopiedContent_build As String = ""
        'Find the columns that will be visible in the datagridview.

        strbackup1 = ""
        strbackup2 = ""
        strbackup3 = ""

        ' The loop runs until NextVisibleColumn returns Nothing. Because the test comes after the
        ' body, the grid needs at least one visible column.
        DGVColumn = FirstVisibleColumn(dgv.Columns)
        CountCol = 0
        Do
            If DGVColumn.ToolTipText <> "" Then
                ' CR and LF each become "|", and "||" is then collapsed so that a CRLF counts as
                ' one break. For example, "Energy" CRLF "MWh" gives "Energy" on the first header
                ' line and "MWh" on the second; a tooltip without a break puts a space on the
                ' second line.
                CopiedContent_build = Replace(DGVColumn.ToolTipText, vbCr, "|")
                CopiedContent_build = Replace(CopiedContent_build, vbLf, "|")
                CopiedContent_build = Replace(CopiedContent_build, "||", "|")
                Dim CopiedText() As String
                CopiedText = Split(CopiedContent_build, "|")
                strbackup2 &= CopiedText(0) & vbTab
                If CopiedText.Length > 1 Then
                    strbackup3 &= CopiedText(1) & vbTab
                Else
                    strbackup3 &= " " & vbTab
                End If
                F(CountCol) = 1
            Else
                F(CountCol) = 0
            End If
            DGVColumn = NextVisibleColumn(dgv.Columns, DGVColumn)
            CountCol = 1
        Loop While Not DGVColumn Is Nothing
        ' Drops the trailing tab from each header line. At least one visible column must have a
        ' tooltip; otherwise the length is 0, the count becomes -1, and Substring throws.
        strbackup1 = strbackup2.Substring(0, strbackup2.Length - 1)
        strbackup1 &= System.Environment.NewLine
        strbackup1 &= strbackup3.Substring(0, strbackup3.Length - 1)
        strbackup1 &= System.Environment.NewLine

        For Each DataRow As DataGridViewRow In dgv.Rows
            DGVColumn = FirstVisibleColumn(dgv.Columns)
            CountCol = 0
            Do
                If DGVColumn.ToolTipText <> "" Then
                    ' A cell whose Value is Nothing gives an empty field. Its tab is still
                    ' written, so later fields stay under the right headers.
                    If DataRow.Cells(DGVColumn.Index).Value IsNot Nothing Then
                        strbackup1 &= DataRow.Cells(DGVColumn.Index).Value.ToString
                    End If
                    ' Only visible columns with a tooltip add a tab, as in the header rows.
                    strbackup1 &= vbTab
                End If
                DGVColumn = NextVisibleColumn(dgv.Columns, DGVColumn)
                CountCol = 1
            Loop While Not DGVColumn Is Nothing
            ' Removes the last character of the text built so far, which is the row's trailing tab
            ' when the row wrote any field.
            strbackup1 = strbackup1.Substring(0, strbackup1.Length - 1)
            strbackup1 &= System.Environment.NewLine
        Next
        Dim objects As New DataObject()
        objects.SetText(strbackup1)
        ' Passing True keeps the text on the clipboard after the application exits.
        Clipboard.SetDataObject(objects, True)

    End Sub

    ''' <summary>
    ''' When PrintGraph_Panel.Tag is "Measures", the grid is copied as text. Otherwise the current
    ''' diagram is drawn into a picture box that is never shown, and that picture is copied to the
    ''' clipboard as a bitmap.
    ''' </summary>
    Private Sub CopyGraph_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyGraph_Button.Click
        Dim TempHV As Integer

        Dim TempH As Integer
        Dim TempW As Integer
        If PrintGraph_Panel.Tag = "Measures" Then
            Try
                CopyDataGridViewToClipboard(Data_Grid)
            Catch ex As System.Runtime.InteropServices.ExternalException
                MsgBox("The Clipboard could not be accessed. Please try again.")
            End Try
            Beep()
        Else
            TempHV = 300
            TempH = Me.GeneralHeight
            TempW = Me.GeneralWidth
            Dim TempBitmap As New System.Drawing.Bitmap(TempW, TempH)
            ' SetResolution only sets the DPI stored in the bitmap. The pixel size stays
            ' GeneralWidth by GeneralHeight.
            TempBitmap.SetResolution(TempHV, TempHV)
            Dim TempPictureBox As New PictureBox
            TempPictureBox.Name = "CopyPicture"
            TempPictureBox.Width = TempW
            TempPictureBox.Height = TempH
            ' Types 2 and 3 use the same before/after drawing. Any other DiagramType leaves the
            ' picture box undrawn, which gives a blank bitmap.
            Select Case Me.DiagramType
                Case 1
                    DrawDiagram_24N.DrawDiag_24N(TempPictureBox, 2, System.Drawing.Color.White)
                Case 2
                    DrawDiagram_BeforeAfter.DrawDiag_BeforeAfter(TempPictureBox, 2, System.Drawing.Color.White)
                Case 3
                    DrawDiagram_BeforeAfter.DrawDiag_BeforeAfter(TempPictureBox, 2, System.Drawing.Color.White)
            End Select
            ' DrawToBitmap renders the control even though it was never added to a form, so
            ' nothing appears on screen.
            TempPictureBox.DrawToBitmap(TempBitmap, New Rectangle(0, 0, TempW, TempH))
            Clipboard.SetImage(TempBitmap)
            TempPictureBox.Dispose()
        End If
        Beep()

    End Sub

    Private Sub GraphicsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As EventArgs) Handles GraphicsToolStripMenuItem.Click

    End Sub


    Private Sub Delete_measure_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_measure_button.Click
        ' Delete_measure_value is the 1-based number of the selected row, which is also the measure
        ' number (DrawData numbers the measures by place). A row deleted already is left to the
        ' check in IndataMenu_DeleteButton_Do.
        ActualRowToEdit = Delete_measure_value
        IndataMenu_DeleteButton_Do()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, deletes the measure from GP and rebuilds the grid with DrawData. A
    ''' number larger than the grid's row count is ignored.
    ''' </summary>
    Private Sub IndataMenu_DeleteButton_Do()
        If ActualRowToEdit > Data_Grid.RowCount Then Exit Sub
        Dim shoose As Integer
        ' MsgBox returns a MsgBoxResult value, which is held as an Integer and compared with Yes.
        shoose = MsgBox(L.Text(Me, "Do you want to delete measure no") & " " & ActualRowToEdit, MsgBoxStyle.YesNo, L.Text(Me, "Delete"))
        If shoose = MsgBoxResult.Yes Then
            GP.DeleteMeasure(ActualRowToEdit)
            DrawData()
        End If
        ' Runs whatever the answer was, so ActualRowToEdit never points past the last measure. For
        ' example, if the last of five measures is deleted and NoMeasures becomes 4,
        ' ActualRowToEdit becomes 4.
        If ActualRowToEdit > GP.NoMeasures Then
            ActualRowToEdit = GP.NoMeasures
        End If
    End Sub


    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewToolStripMenuItem.Click
        NewMeasure_Panel.Visible = True
        NewMeasure_Panel.BringToFront()

    End Sub

    ''' <summary>
    ''' Replaces the current project with NewInput blank measures and fixed default settings, then
    ''' redraws the grid and starts DiagramTimer.
    ''' </summary>
    Private Sub NewMeasure_OkButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewMeasure_OkButton.Click
        ' Val reads only a leading number, so "12abc" gives 12 and text with no number gives 0,
        ' which the range test rejects. A fraction is rounded on conversion to Integer, so "3.7"
        ' gives 4.
        Dim NewInput As Integer = Val(Nr_OfNewMeasure.Text)
        ' Only 1 to 899 measures are accepted; any other input leaves the panel open and GP
        ' unchanged.
        If NewInput < 900 And NewInput > 0 Then
            GP.AreaOfBuilding_Set(10000)
            GP.Energy_As_Input = False
            GP.SetPrice(0.6, 0.9, 25, 0.7)
            GP.SetPowerPrice(0.6, 0.9, 25, 0.7)
            GP.SpecialMulti.Sort_Energy_Index = 2
            GP.SpecialMulti.Sort_Energy = "MWh"
            GP.SpecialMulti.Sort_Savingcost_Index = 1
            GP.SpecialMulti.Sort_Savingcost = L.Text(Me, "kkr")
            GP.SpecialMulti.Sort_Investment_Index = 1
            GP.SpecialMulti.Sort_Investment = L.Text(Me, "kkr")
            GP.SpecialMulti.Sort_Power = "kW"
            GP.SpecialMulti.Sort_Powercost = L.UText(Me, "k") & Currency
            GP.Name = L.Text(Me, "Total concept")

            ' Measures are numbered from 1, and each is named by the localised word for "Measure"
            ' followed by its number. Every saving starts at zero power.
            For i = 1 To NewInput
                Set_CostMeasure_No(GP, i, L.Text(Me, "Measure") & " " & i, "100", "1", "1", "0", "0", "0")
                GP.Saving_Heat(i).Set_PowerValueFromText("0")
                GP.Saving_El(i).Set_PowerValueFromText("0")
                GP.Saving_El_Int(i).Set_PowerValueFromText("0")
                GP.Saving_Cool(i).Set_PowerValueFromText("0")
                GP.Saving_Water(i).Set_PowerValueFromText("0")
                ' A measure disabled in the project before would otherwise stay disabled.
                GP.Enabled(i) = True
            Next
            ' Nor can a measure deleted from the project before be regretted into this one.
            GP.MeasureNo(998) = 0

            ' Sets all six power price entries, indices 0 to 5, of each kind to 1.
            For j = 0 To 5
                GP.PowerPrice_Heat(j) = 1
                GP.PowerPrice_El(j) = 1
                GP.PowerPrice_Cool(j) = 1
                GP.PowerPrice_Water(j) = 1
            Next
            GP.Name = L.Text(Me, "Total concept")

            GP.SetPresentEnergy(1000, 1000, 1000, 0, 0)
            Dim Tempval1 As Double = GP.Saving_Heat(0).Energy_After.Result
            Dim Tempval2 As Double = GP.Saving_Heat(0).Energy_After_Value()
            GP.SetPresentPowerCost_Aux(0)
            GP.SetPresentCost_Aux(0)

            GP.BuildingValue = 1000000
            GP.CoolEnabled = False
            GP.PowerEnabled = False
            GP.SplitElEnabled = True
            GP.WaterEnabled = False
            Tempval1 = GP.Saving_Heat(0).Energy_After.Result
            Tempval2 = GP.Saving_Heat(0).Energy_After_Value()
            ' SetNumber runs only after every measure slot has been filled. DrawData then shows
            ' the new set.
            GP.SetNumber(NewInput)
            DrawData()

            DiagramTimer.Enabled = True
            NewMeasure_Panel.Visible = False

        End If
    End Sub

    Private Sub NewMeasure_CancelButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles NewMeasure_CancelButton.Click
        NewMeasure_Panel.Visible = False

    End Sub

    ''' <summary>
    ''' Each click switches the panel, and the menu text names the action the next click will take.
    ''' </summary>
    Private Sub ShowPrintCopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ShowPrintCopyToolStripMenuItem.Click
        Show_Print_Copy = Not (Show_Print_Copy)
        PrintGraph_Panel.Visible = Show_Print_Copy
        If Show_Print_Copy Then
            ShowPrintCopyToolStripMenuItem.Text = L.Text(Me, "Hide Print/Copy")
        Else
            ShowPrintCopyToolStripMenuItem.Text = L.Text(Me, "Show Print/Copy")
        End If


    End Sub

    Private Sub ManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ManualToolStripMenuItem.Click
        Dim Rapport_Guide As String
        ' The manual file name carries the current Language, so each language needs its own file
        ' in program_directory.
        Rapport_Guide = "Guide_1_" & Language & ".pdf"
        Dim TempString1 As String = program_directory & "\" & Rapport_Guide
        Try
            ' Process.Start opens the file with whatever program is registered for PDF. A missing
            ' file or a missing viewer both end in the same message.
            Process.Start(TempString1)
        Catch ex As Exception
            MsgBox(L.Text(Me, "To be able to view the manual you must have an assosiaded pdfviewer. This can be downloded free from ADOBE's page."))
        End Try

    End Sub

    Private Sub Version1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Version1ToolStripMenuItem.Click
        ' BringToFront raises the report form when it was already open behind this one.
        Rapport_2_DataForm.Show()
        Rapport_2_DataForm.BringToFront()
    End Sub

    Private Sub Version2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Version2ToolStripMenuItem.Click
        RapportDataForm.Show()
        RapportDataForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Copies the two extra-line panels into GP.Extraline_1 and GP.Extraline_2, then hides the
    ''' panel and starts DiagramTimer.
    ''' </summary>
    Private Sub ExtraLine_Ok_Button_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ExtraLine_Ok_Button.Click
        GP.Extraline_1.Enable = ExtraLine_1_Enable_CheckBox.Checked
        GP.Extraline_1.Fullline = ExtraLine_1_FullLine_CheckBox.Checked
        GP.Extraline_1.Saving = ExtraLine_1_Saving_CheckBox.Checked
        GP.Extraline_1.Investment = ExtraLine_1_Investment_CheckBox.Checked
        ' The first snap choice stores the combo's SelectedIndex + 1, so its values start at 1. If
        ' no snap radio button is checked, Snap and Value keep their earlier values.
        If ExtraLine_1_Snap_1_RadioButton.Checked Then
            GP.Extraline_1.Snap = 1
            GP.Extraline_1.Value = ExtraLine_1_Value_ComboBox.SelectedIndex + 1
        End If
        If ExtraLine_1_Snap_2_RadioButton.Checked Then
            GP.Extraline_1.Snap = 2
            ' Fix drops the fraction of what EuroVal returns before CInt. For example, 12.9
            ' becomes 12 and -12.9 becomes -12, so CInt never rounds up.
            GP.Extraline_1.Value = CInt(Fix(EuroVal(ExtraLine_1_Value_TextBox.Text)))
        End If
        If ExtraLine_1_Snap_3_RadioButton.Checked Then
            GP.Extraline_1.Snap = 3
            GP.Extraline_1.Value = CInt(Fix(EuroVal(ExtraLine_1_Value_TextBox.Text)))
        End If
        If ExtraLine_1_Snap_4_RadioButton.Checked Then
            GP.Extraline_1.Snap = 4
            GP.Extraline_1.Value = CInt(Fix(EuroVal(ExtraLine_1_Value_TextBox.Text)))
        End If
        GP.Extraline_1.Width = CInt(Fix(EuroVal(ExtraLine_1_Linewith_TextBox.Text)))
        ' SelectedIndex is -1 when nothing is selected in the combo, and that -1 is stored as is.
        GP.Extraline_1.Type = ExtraLine_1_Linetype_ComboBox.SelectedIndex
        Dim NewColor As Long

        ' ToArgb packs alpha, red, green and blue into one Integer. For example, opaque red is
        ' &HFF0000 with alpha 255, which gives -65536.
        NewColor = ExtraLine_1_Color_Label.BackColor.ToArgb
        GP.Extraline_1.Color = NewColor

        GP.Extraline_2.Enable = ExtraLine_2_Enable_CheckBox.Checked
        GP.Extraline_2.Fullline = ExtraLine_2_FullLine_CheckBox.Checked
        GP.Extraline_2.Saving = ExtraLine_2_Saving_CheckBox.Checked
        GP.Extraline_2.Investment = ExtraLine_2_Investment_CheckBox.Checked
        If ExtraLine_2_Snap_1_RadioButton.Checked Then
            GP.Extraline_2.Snap = 1
            GP.Extraline_2.Value = ExtraLine_2_Value_ComboBox.SelectedIndex + 1
        End If
        If ExtraLine_2_Snap_2_RadioButton.Checked Then
            GP.Extraline_2.Snap = 2
            GP.Extraline_2.Value = CInt(Fix(EuroVal(ExtraLine_2_Value_TextBox.Text)))
        End If
        If ExtraLine_2_Snap_3_RadioButton.Checked Then
            GP.Extraline_2.Snap = 3
            GP.Extraline_2.Value = CInt(Fix(EuroVal(ExtraLine_2_Value_TextBox.Text)))
        End If
        If ExtraLine_2_Snap_4_RadioButton.Checked Then
            GP.Extraline_2.Snap = 4
            GP.Extraline_2.Value = CInt(Fix(EuroVal(ExtraLine_2_Value_TextBox.Text)))
        End If
        GP.Extraline_2.Width = CInt(Fix(EuroVal(ExtraLine_2_Linewith_TextBox.Text)))
        GP.Extraline_2.Type = ExtraLine_2_Linetype_ComboBox.SelectedIndex

        NewColor = ExtraLine_2_Color_Label.BackColor.ToArgb
        GP.Extraline_2.Color = NewColor

        ExtraLinePanel.Visible = False
        DiagramTimer.Enabled = True


    End Sub

    Private Sub ExtraLine_Cancel_Button_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ExtraLine_Cancel_Button.Click
        ' Hides the panel without writing to GP, so the stored extra-line settings stay as they
        ' were.
        ExtraLinePanel.Visible = False


    End Sub

End Class
