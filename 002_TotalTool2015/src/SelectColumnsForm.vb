''' <summary>
''' Lets the user choose and order columns with two list boxes: ListBox1 shows the unselected
''' columns and ListBox2 the selected ones, each by FullText. On load it fills the working field CI_
''' through CopyOF(CI), disables STform and builds both boxes from CI_'s pointer arrays. Each
''' select, deselect or move then edits a pointer array and the matching list box, so both keep the
''' same order. CI is touched again only when OK writes CI_ back, calls P.SetColumns and
''' STform.DrawData. Closing by either button re-enables STform.
''' </summary>
Public Class SelectColumnsForm

    Private CI_ As New ColumIndexsClass
    Public FormLanguage As String = ""

    Private Sub SelectColumnsForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the STform.Enabled = False from Load, whether the form closes through OK or
        ' Cancel.
        STform.Enabled = True
    End Sub

    Private Sub SelectColumnsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CI_.CopyOF(CI)
        STform.Enabled = False
        L.RenameForm(Me)
        Me.CenterToScreen()

        Dim i, j As Integer

        'copy list of columns to the ListBoxes
        ListBox1.Items.Clear()
        ' Each pointer is a position in CI_.ColumnList, so list box rows follow pointer order.
        For i = 0 To CI_.UnselectedColumnListPointerNr - 1
            ListBox1.Items.Add(CI_.ColumnList(CI_.UnselectedColumnListPointer(i)).FullText)
        Next

        ListBox2.Items.Clear()
        For j = 0 To CI_.SelectedColumnListPointerNr - 1
            ListBox2.Items.Add(CI_.ColumnList(CI_.SelectedColumnListPointer(j)).FullText)
        Next

        ' Buttons stay hidden until a row is selected; the SelectedIndexChanged handlers show
        ' them.
        Select_Button.Visible = False
        Deselect_Button.Visible = False
        moveup_Button.Visible = False
        movedown_Button.Visible = False
    End Sub

    Private Sub Select_Button_Click(sender As Object, e As EventArgs) Handles Select_Button.Click
        Dim i, j As Integer

        If ListBox1.SelectedIndex < 0 Then Exit Sub

        'select variable
        Dim S As String = ListBox1.SelectedItem

        ' Finds the chosen text in ColumnList by a linear search; the first matching FullText
        ' wins.
        Dim index As Integer = -1
        Dim probe As String = S
        For j = 0 To CI_.ColumnListNr - 1
            If probe = CI_.ColumnList(j).FullText Then
                index = j
                Exit For
            End If
        Next
        If index = -1 Then
            MsgBox("cant find " & probe)
        End If


        'erase entry from unselected list
        For i = 0 To CI_.UnselectedColumnListPointerNr - 1
            If index = CI_.UnselectedColumnListPointer(i) Then
                ' Shifts the later pointers one place left, removing the entry while keeping the
                ' order of the rest.
                For j = i To CI_.UnselectedColumnListPointerNr - 2
                    CI_.UnselectedColumnListPointer(j) = CI_.UnselectedColumnListPointer(j + 1)
                Next
                CI_.UnselectedColumnListPointerNr -= 1
                Exit For
            End If
        Next

        'add entry to end of selected list
        CI_.SelectedColumnListPointer(CI_.SelectedColumnListPointerNr) = index
        CI_.SelectedColumnListPointerNr += 1

        'copy lists and complete columnlist back to ListBoxes
        ListBox1.Items.Remove(S)
        ListBox2.Items.Add(S)

    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Select_Button_Click(sender, e)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Select_Button.Visible = (ListBox1.SelectedIndex > -1)
    End Sub

    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        Deselect_Button_Click(sender, e)
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Rows 0 to 2 of ListBox2 are fixed: they cannot be deselected or moved, and row 3 cannot
        ' move up past them.
        Deselect_Button.Visible = (ListBox2.SelectedIndex > 2)
        moveup_Button.Visible = (ListBox2.SelectedIndex > 3)
        ' With 6 selected rows, Move Down shows only for rows 3 and 4, as row 5 has nothing below
        ' it.
        movedown_Button.Visible = (ListBox2.SelectedIndex > 2) And (ListBox2.SelectedIndex < ListBox2.Items.Count - 1)
    End Sub

    Private Sub Deselect_Button_Click(sender As Object, e As EventArgs) Handles Deselect_Button.Click
        Dim i, j As Integer

        Dim index = ListBox2.SelectedIndex
        ' Same guard as the button visibility, since a double-click also reaches this handler.
        If index > 2 Then

            'select variable
            Dim S As String = ListBox2.SelectedItem

            Dim index_2 As Integer = -1
            Dim probe As String = S
            For i = 0 To CI_.ColumnListNr - 1
                If probe = CI_.ColumnList(i).FullText Then
                    index_2 = i
                    Exit For
                End If
            Next


            'erase entry from selected list
            For j = 0 To CI_.SelectedColumnListPointerNr - 1
                If index_2 = CI_.SelectedColumnListPointer(j) Then
                    For i = j To CI_.SelectedColumnListPointerNr - 2
                        CI_.SelectedColumnListPointer(i) = CI_.SelectedColumnListPointer(i + 1)
                    Next
                    CI_.SelectedColumnListPointerNr -= 1
                    Exit For
                End If
            Next


            'add entry to end of unselected list (when < ColumnListNr)
            If CI_.UnselectedColumnListPointerNr < CI_.ColumnListNr Then
                CI_.UnselectedColumnListPointer(CI_.UnselectedColumnListPointerNr) = index_2
                CI_.UnselectedColumnListPointerNr += 1

                'copy lists and complete columnlist back to ListBoxes
                ListBox2.Items.Remove(S)
                ListBox1.Items.Add(S)
            End If

        End If
    End Sub

    Private Sub moveup_Button_Click(sender As Object, e As EventArgs) Handles moveup_Button.Click
        Dim index As Integer = ListBox2.SelectedIndex
        If index > 2 Then
            ' Swaps the pointer with the one above it; for row 5, pointers 4 and 5 trade places.
            Dim Z1 As Integer = CI_.SelectedColumnListPointer(index - 1)
            CI_.SelectedColumnListPointer(index - 1) = CI_.SelectedColumnListPointer(index)
            CI_.SelectedColumnListPointer(index) = Z1

            ' Rebuilds ListBox2 from the pointers, then reselects the moved row so repeated clicks
            ' keep moving it.
            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To CI_.SelectedColumnListPointerNr - 1
                ListBox2.Items.Add(CI_.ColumnList(CI_.SelectedColumnListPointer(i)).FullText)
            Next
            ListBox2.SelectedIndex = index - 1

        End If
    End Sub

    Private Sub movedown_Button_Click(sender As Object, e As EventArgs) Handles movedown_Button.Click
        Dim index As Integer = ListBox2.SelectedIndex
        ' Mirrors the Move Up guard, adding that the last row cannot move down.
        If (index < ListBox2.Items.Count - 1) And (index > 2) Then
            Dim Z1 As Integer = CI_.SelectedColumnListPointer(index + 1)
            CI_.SelectedColumnListPointer(index + 1) = CI_.SelectedColumnListPointer(index)
            CI_.SelectedColumnListPointer(index) = Z1

            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To CI_.SelectedColumnListPointerNr - 1
                ListBox2.Items.Add(CI_.ColumnList(CI_.SelectedColumnListPointer(i)).FullText)
            Next
            ListBox2.SelectedIndex = index + 1
        End If
    End Sub

    Private Sub ok_Button_Click(sender As Object, e As EventArgs) Handles ok_Button.Click

        'determin pointers: SelectedColumnListPointerNr
        Dim index As Integer

        ' Counts are taken from the list boxes. The loops start at 2, so the pointers at positions
        ' 0 and 1 keep their current values, and every later position is looked up again by its
        ' text through GetIndex.
        CI_.SelectedColumnListPointerNr = ListBox2.Items.Count
        For i = 2 To CI_.SelectedColumnListPointerNr - 1
            index = CI_.GetIndex(ListBox2.Items(i))
            CI_.SelectedColumnListPointer(i) = index
        Next

        CI_.UnselectedColumnListPointerNr = ListBox1.Items.Count
        For i = 2 To CI_.UnselectedColumnListPointerNr - 1
            index = CI_.GetIndex(ListBox1.Items(i))
            CI_.UnselectedColumnListPointer(i) = index
        Next

        'save
        CI.CopyOF(CI_)
        P.SetColumns(CI)

        STform.DrawData()
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Leaves CI unchanged, since all edits were made in CI_.
        Close()
    End Sub
End Class
