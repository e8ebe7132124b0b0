' Lays out a DataGridView's cells as positioned text boxes for printing, splitting columns into
' horizontal blocks that fit the page width and marking where each block must break onto a new
' page. SetTable builds TBL, indexed by block, column and row, from the grid and the page margins.
' It then splits off overflowing columns into further blocks that repeat the leading HeaderCol
' columns. Finally it inserts a copy of the header row wherever a row falls below the bottom
' margin. The results stay in the public fields for a caller to read, TablesqrClass1 holds one
' cell, and ColumnOrder walks the visible grid columns.
Imports System.Drawing.Imaging
Imports Microsoft.Office.Interop

Public Class TablesqrClass0

    ''' <summary>
    ''' Row 0 of each block is the column header line and rows 1 onward are grid rows; SetTable
    ''' moves rows down when it inserts header rows at page breaks.
    ''' </summary>
    Public TBL(,,) As TablesqrClass1
    ''' <summary>
    ''' TBLDim_X(b) and TBLDim_Y(b) hold the highest used column and row index of block b.
    ''' </summary>
    Public TBLDim_X() As Integer
    Public TBLDim_Y() As Integer
    Public NrOfBlock As Integer = 0
    Public NrOfPage As Integer = 0
    ''' <summary>
    ''' Header height plus every row height, used as the vertical offset that stacks each new block
    ''' below the previous one.
    ''' </summary>
    Public BlockHeight As Single
    ''' <summary>
    ''' Entry (p,1) is the block and (p,2) the row where page p's header copy was inserted; -99
    ''' marks unused entries.
    ''' </summary>
    Public PageIndex(250, 2) As Integer
    Public ColumnCount(50) As Integer

    ''' <summary>
    ''' ExtraRow and ExtraCol add placeholder cells beyond the grid, and HeaderCol is how many
    ''' leading columns every block repeats.
    ''' </summary>
    Public Sub SetTable(ByVal Data_Grid As DataGridView, ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByVal ExtraRow As Integer = 0, Optional ByVal ExtraCol As Integer = 0, Optional ByVal HeaderCol As Integer = 3)

        NrOfBlock = 0
        NrOfPage = 0
        Dim Stringa_0, Stringa_1 As String
        Dim Terminated As Boolean
        Dim i, Index, NrOfCol, NrOfRow As Integer
        Dim TextFormat As StringFormat
        Dim irow, NewBlock, NewRow As Integer
        Dim ShiftDY As Integer
        Dim MaxDY, My_Y As Single
        Dim Dist_Y As Single
        Dim Riga, Colonna1, Colonna2 As Integer
        Dim Colonna3, Colonna4, x, Colonna5 As Integer
        Dim Colonna6, Colonna7, Colonna8 As Integer
        Dim Colonna9, j, Colonna_From, Colonna_To As Integer
        With Data_Grid
            ' With 6 grid columns and ExtraCol 0, NrOfCol is 5 and the layout loops cover columns
            ' 0 to 4.
            NrOfCol = .ColumnCount - 1 + ExtraCol
            NrOfRow = .RowCount + ExtraRow
            TextFormat = New StringFormat(StringFormatFlags.LineLimit)
            TextFormat.LineAlignment = StringAlignment.Center
            TextFormat.Trimming = StringTrimming.EllipsisCharacter

            MaxDY = 0
            Dist_Y = 0
            ' Rows are sized to twice the row count so rows pushed down by inserted header rows
            ' still fit.
            ReDim TBL(NrOfCol, NrOfCol, NrOfRow * 2)
            ReDim TBLDim_X(NrOfCol)
            ReDim TBLDim_Y(NrOfCol)

            ' ReDim discards old entries, and the loop below resets every used entry to -99 either
            ' way.
            If NrOfRow > PageIndex.GetUpperBound(0) Then ReDim PageIndex(NrOfRow, 2)
            For i = 0 To NrOfRow
                PageIndex(i, 1) = -99
                PageIndex(i, 2) = -99
            Next

            ' Array elements start as Nothing, so every cell object is created before later code
            ' sets fields or calls Copy on it.
            For Colonna1 = 0 To NrOfCol - 1
                For Colonna2 = 0 To NrOfCol - 1
                    For Colonna3 = 0 To NrOfRow * 2
                        TBL(Colonna1, Colonna2, Colonna3) = New TablesqrClass1
                    Next
                Next
            Next

            TBLDim_X(0) = NrOfCol
            TBLDim_Y(0) = NrOfRow
            '..........Header Block 0 -> from column 0 to column MXcolumn - 1
            For Colonna4 = 0 To NrOfCol - 1
                TBL(0, Colonna4, 0).Y = e.MarginBounds.Top
                TBL(0, Colonna4, 0).Text = Data_Grid.Columns(Colonna4).HeaderText
                TBL(0, Colonna4, 0).Height = .ColumnHeadersHeight
                ' Header width comes from the first data row's cell, so the grid needs at least
                ' one row.
                TBL(0, Colonna4, 0).Width = .Rows(0).Cells(Colonna4).Size.Width
            Next
            BlockHeight = .ColumnHeadersHeight

            ' Each later column's X is the previous column's X plus its width, starting at the
            ' left margin.
            TBL(0, 0, 0).X = e.MarginBounds.Left
            '...................locate last column that fits in the Page width...............
            x = -1
            For Colonna5 = 1 To NrOfCol - 1
                TBL(0, Colonna5, 0).X = TBL(0, Colonna5 - 1, 0).X + TBL(0, Colonna5 - 1, 0).Width

                ' With left 100, right 700 and widths of 150, X runs 100, 250, 400, 550, 700, 850.
                ' Column 5 is the first past 700, so x is 4 and block 0 keeps columns 0 to 3.
                If x = -1 Then
                    If TBL(0, Colonna5, 0).X > e.MarginBounds.Right Then
                        x = Colonna5 - 1
                    End If
                End If
            Next
            '.................calculate X and Y and Height and Width of the others................
            For irow = 0 To NrOfRow - 1
                Riga = irow + 1
                For Colonna6 = 0 To NrOfCol - 1
                    TBL(0, Colonna6, Riga).Y = TBL(0, Colonna6, Riga - 1).Y + TBL(0, Colonna6, Riga - 1).Height
                    ' Cells beyond the grid's columns or rows get placeholder text and a fixed 100
                    ' by 25 size.
                    If .ColumnCount > Colonna6 And .RowCount > irow Then
                        TBL(0, Colonna6, Riga).Text = Data_Grid.Rows(irow).Cells(Colonna6).FormattedValue.ToString
                        TBL(0, Colonna6, Riga).Height = .Rows(irow).Cells(Colonna6).Size.Height
                        TBL(0, Colonna6, Riga).Width = .Rows(irow).Cells(Colonna6).Size.Width
                    Else
                        TBL(0, Colonna6, Riga).Text = "Row=" & irow & " Col=" & Colonna6
                        TBL(0, Colonna6, Riga).Height = 25
                        TBL(0, Colonna6, Riga).Width = 100
                    End If
                Next
                TBL(0, 0, Riga).X = e.MarginBounds.Left
                For Colonna7 = 1 To NrOfCol - 1
                    TBL(0, Colonna7, Riga).X = TBL(0, Colonna7 - 1, Riga).X + TBL(0, Colonna7 - 1, Riga).Width
                Next
                ' Rows added by ExtraRow borrow row 1's height, so that case needs at least two
                ' grid rows.
                If .RowCount > irow Then
                    BlockHeight += .Rows(irow).Cells(0).Size.Height
                Else
                    BlockHeight += .Rows(1).Cells(0).Size.Height
                End If
            Next

            TBLDim_X(0) = NrOfCol - 1
            TBLDim_Y(0) = NrOfRow
            '.............Subdivide in blocks of columns that fit in the Page .................
            Index = 0
            ColumnCount(Index) = NrOfCol
            ' ShiftDY counts the columns from x onward that move to the next block.
            ShiftDY = NrOfCol - x
            ' x stays -1 when every column fits, so in that case the loop never runs and there is
            ' one block.
            Do While x > -1
                ' The next block takes the remaining columns plus the HeaderCol repeated leading ones.
                ' For example, 10 columns with x = 4 and three header columns gives 4 in this block
                ' and 9 in the next.
                ColumnCount(Index + 1) = ColumnCount(Index) - x + HeaderCol
                ColumnCount(Index) = x
                For Riga = 0 To NrOfRow
                    ' Header columns keep their X and move down by BlockHeight. Since each block
                    ' copies the one above, block n sits n times BlockHeight below block 0.
                    For Colonna8 = 0 To HeaderCol - 1
                        TBL(Index + 1, Colonna8, Riga).X = TBL(Index, Colonna8, Riga).X
                        TBL(Index + 1, Colonna8, Riga).Copy(TBL(Index, Colonna8, Riga))
                        TBL(Index + 1, Colonna8, Riga).Y = TBL(Index + 1, Colonna8, Riga).Y + BlockHeight
                    Next
                    For Colonna9 = 0 To ShiftDY - 1
                        TBL(Index + 1, HeaderCol + Colonna9, Riga).X = TBL(Index, x + Colonna9, Riga).X
                        TBL(Index + 1, HeaderCol + Colonna9, Riga).Copy(TBL(Index, x + Colonna9, Riga))
                        ' Copy overwrote X, so X is chained again from the column to its left; the
                        ' first moved column follows the last header column, which makes
                        ' left-to-right order necessary.
                        TBL(Index + 1, HeaderCol + Colonna9, Riga).X = TBL(Index + 1, HeaderCol - 1 + Colonna9, Riga).X + TBL(Index + 1, HeaderCol - 1 + Colonna9, Riga).Width
                        TBL(Index + 1, HeaderCol + Colonna9, Riga).Y = TBL(Index + 1, HeaderCol + Colonna9, Riga).Y + BlockHeight
                    Next
                Next
                TBLDim_X(Index) = ColumnCount(Index) - 1
                TBLDim_Y(Index) = NrOfRow
                TBLDim_X(Index + 1) = ColumnCount(Index + 1) - 1
                TBLDim_Y(Index + 1) = NrOfRow
                NrOfBlock = Index + 1
                x = -1

                ' The new block is rescanned, and only its first column past the right margin
                ' counts. That advances Index and sets ShiftDY to the columns still to move; with
                ' no overflow x stays -1 and splitting ends.
                For j = 1 To ShiftDY + HeaderCol
                    If x = -1 Then
                        If TBL(Index + 1, j, 0).X > e.MarginBounds.Right Then
                            x = j - 1
                            Index += 1
                            ShiftDY = ShiftDY - x + HeaderCol
                        End If
                    End If
                Next

            Loop
            '......................... End Subdivision in blocks...............................
            '......................... Verify if Blocks fits in the Height Page................
            Stringa_0 = "Block -> "
            Stringa_1 = "  Row -> "
            Terminated = False
            ' Each pass handles the first row, by block and then row, whose column 0 lies below
            ' the bottom margin, and passes repeat until none does.
            Do While Not (Terminated)
                NewBlock = -1
                NewRow = -1
                For Colonna_From = 0 To NrOfBlock
                    For Riga = 1 To TBLDim_Y(Colonna_From)
                        If NewBlock = -1 Then
                            If TBL(Colonna_From, 0, Riga).Y > e.MarginBounds.Bottom Then
                                NewBlock = Colonna_From
                                NewRow = Riga
                            End If
                        End If
                    Next
                Next

                If NewBlock > -1 Then
                    '........................ Break the Block.........................
                    If NewRow > 0 Then
                        ' Rows are shifted down one place starting from the end, so no row is
                        ' overwritten before it is copied.
                        For Colonna_To = TBLDim_Y(NewBlock) + 1 To NewRow Step -1
                            For Colonna_From = 0 To TBLDim_X(NewBlock)
                                TBL(NewBlock, Colonna_From, Colonna_To + 1).Copy(TBL(NewBlock, Colonna_From, Colonna_To))
                            Next
                        Next
                        For Colonna_From = 0 To TBLDim_X(NewBlock)
                            ' The header row is copied into the freed slot so the new page starts
                            ' with column headings.
                            TBL(NewBlock, Colonna_From, NewRow).Copy(TBL(NewBlock, Colonna_From, 0))
                        Next
                        TBLDim_Y(NewBlock) = TBLDim_Y(NewBlock) + 1
                    End If
                    '............ End Break the Block.........................
                    For Colonna_From = 0 To TBLDim_X(NewBlock)
                        TBL(NewBlock, Colonna_From, NewRow).Y = e.MarginBounds.Top
                        TBL(NewBlock, Colonna_From, NewRow).Height = TBL(NewBlock, 0, 0).Height
                    Next
                    If NewRow < TBLDim_Y(NewBlock) Then My_Y = TBL(NewBlock, 0, NewRow + 1).Y Else My_Y = TBL(NewBlock, 0, NewRow + 1).Y
                    For Colonna_To = NewRow + 1 To TBLDim_Y(NewBlock) + 1
                        For Colonna_From = 0 To TBLDim_X(NewBlock)
                            ' Y is chained again from the inserted header, and every column takes
                            ' column 0's height so each row stays level.
                            TBL(NewBlock, Colonna_From, Colonna_To).Y = TBL(NewBlock, Colonna_From, Colonna_To - 1).Y + TBL(NewBlock, Colonna_From, Colonna_To - 1).Height
                            TBL(NewBlock, Colonna_From, Colonna_To).Height = TBL(NewBlock, 0, Colonna_To).Height
                        Next
                    Next
                    ' My_Y becomes the distance the row after the break moved up. For example,
                    ' with top 100 and header 30, a row at 1010 moves to 130, giving 880, and
                    ' later blocks rise by that amount.
                    If NewRow < TBLDim_Y(NewBlock) Then My_Y = My_Y - TBL(NewBlock, 0, NewRow + 1).Y Else My_Y = My_Y - TBL(NewBlock, 0, NewRow + 1).Y
                    For Colonna_Col = NewBlock + 1 To NrOfBlock
                        For Colonna_To = 0 To TBLDim_Y(Colonna_Col) + 1
                            For Colonna_From = 0 To TBLDim_X(Colonna_Col)
                                TBL(Colonna_Col, Colonna_From, Colonna_To).Y = TBL(Colonna_Col, Colonna_From, Colonna_To).Y - My_Y
                            Next
                        Next
                    Next

                    ' Each break found adds one page entry, so NrOfPage ends as the number of
                    ' inserted breaks.
                    PageIndex(NrOfPage, 1) = NewBlock
                    PageIndex(NrOfPage, 2) = NewRow
                    Stringa_0 = Stringa_0 & ":" & PageIndex(NrOfPage, 1)
                    Stringa_1 = Stringa_1 & ":" & PageIndex(NrOfPage, 2)

                    NrOfPage = NrOfPage + 1
                Else
                    Terminated = True
                End If

            Loop
            '........................End Verify if Blocks fits in the Height Page................
        End With
    End Sub

End Class
''' <summary>
''' Holds one cell's position, size and text in page units.
''' </summary>
Public Class TablesqrClass1
    Public X As Single
    Public Y As Single
    Public Height As Single
    Public Width As Single
    Public Text As String
    ''' <summary>
    ''' Copy overwrites all five fields including X and Y, so callers set X or Y again afterwards
    ''' when the copy must sit elsewhere.
    ''' </summary>
    Public Sub Copy(ByVal Source As TablesqrClass1)
        Me.X = Source.X
        Me.Y = Source.Y
        Me.Height = Source.Height
        Me.Width = Source.Width
        Me.Text = Source.Text
    End Sub
End Class
''' <summary>
''' Mono's DataGridViewColumnCollection.GetFirstColumn and GetNextColumn always return Nothing (and
''' its column State always holds Visible). These give the visible columns in the grid's order.
''' </summary>
Module ColumnOrder
    Function FirstVisibleColumn(ByVal Columns As DataGridViewColumnCollection) As DataGridViewColumn
        Return NextVisibleColumn(Columns, Nothing)
    End Function

    ''' <summary>
    ''' Scans the collection's enumeration order and returns the first visible column whose Index
    ''' exceeds Start's; Start of Nothing yields the first visible column, and Nothing is returned
    ''' when none follows.
    ''' </summary>
    Function NextVisibleColumn(ByVal Columns As DataGridViewColumnCollection, ByVal Start As DataGridViewColumn) As DataGridViewColumn
        For Each Col As DataGridViewColumn In Columns
            If Col.Visible And (Start Is Nothing OrElse Col.Index > Start.Index) Then Return Col
        Next
        Return Nothing
    End Function
End Module
