' Implements several handlers of the main form. It imports an old-format project file, and it
' edits diagram scale, header and font settings in a scale panel. It also fills the saving-scale
' combo box, reports which clipboard formats exist after drawing the diagram, starts print jobs,
' and loads and stores rent lines through a grid. The scale and rent-line panels follow one
' pattern: the Ok handler copies control values into the GP view objects or RentLines and then
' hides the panel. Ok and Cancel both re-enable the menus, and every Ok and the scale Cancel turn
' DiagramTimer back on.
Partial Public Class STform
    Inherits System.Windows.Forms.Form

    Private Sub TotalProjektVersion1ToolStripMenuItem_Click(sender As Object, e As EventArgs) ' Lesen alte Projekt File
        Dim Input As Integer

        OpenFileDialog.DefaultExt = "txt"
        OpenFileDialog.DefaultExt = "txt"
        OpenFileDialog.FileName = "*.txt"
        OpenFileDialog.DefaultExt = "txt"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.Title = L.UText(Me, "Import old file")
        Input = OpenFileDialog.ShowDialog
        ' ShowDialog returns a DialogResult, and 1 is DialogResult.OK, so cancelling the dialog
        ' skips the import.
        If Input = 1 Then
            Dim FileName As String = OpenFileDialog.FileName
            ' InStr returns 0 when there is no asterisk, and 0 compares equal to False, so this
            ' passes only for a concrete file name and not the "*.txt" pattern. Because of the
            ' And, both sides are always evaluated.
            If FileName <> "" And InStr(FileName, "*") = False Then
                ' FreeFile supplies an unused legacy file number, and LoadData_OldVersion reads
                ' through that same number before it is closed.
                Dim i As Integer = FreeFile()
                FileOpen(i, FileName, OpenMode.Input)
                LoadData_OldVersion(i)
                FileClose(i)
            End If
        End If
    End Sub
    ' Function for Scale;
    Private Sub Scale_Investment_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Scale_Investment_CheckBox.CheckedChanged
        ' A fresh Graph_Option_Class is created for each toggle, so no state carries over between
        ' calls through GV itself.
        Dim GV As New Graph_Option_Class

        ' When auto-scaling is checked, the manual maximum and grid inputs are disabled, and they
        ' are enabled again when it is unchecked.
        Scale_Investment_Max_Label.Enabled = Not Scale_Investment_CheckBox.Checked
        Scale_Investment_Max_TextBox.Enabled = Not Scale_Investment_CheckBox.Checked
        Scale_Investment_Grid_1_Label.Enabled = Not Scale_Investment_CheckBox.Checked
        Scale_Investment_Grid_1_TextBox.Enabled = Not Scale_Investment_CheckBox.Checked
        Scale_Investment_Grid_2_Label.Enabled = Not Scale_Investment_CheckBox.Checked
        Scale_Investment_Grid_2_TextBox.Enabled = Not Scale_Investment_CheckBox.Checked

        If Scale_Investment_CheckBox.Checked Then
            ' The maximum is recalculated before the text boxes are filled, so the boxes show the
            ' ScaleMax and grid values that StoreingObject_Investment holds after this call.
            GV.GetMax_Total_Diagram(GP)
            Scale_Investment_Max_TextBox.Text = StoreingObject_Investment.ScaleMax
            Scale_Investment_Grid_1_TextBox.Text = StoreingObject_Investment.ScaleGrid1
            Scale_Investment_Grid_2_TextBox.Text = StoreingObject_Investment.ScaleGrid2
        End If
    End Sub
    Private Sub Scale_Saving_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Scale_Saving_CheckBox.CheckedChanged
        Dim GV As New Graph_Option_Class

        Scale_Saving_Max_Label.Enabled = Not Scale_Saving_CheckBox.Checked
        Scale_Saving_Max_TextBox.Enabled = Not Scale_Saving_CheckBox.Checked
        Scale_Saving_Grid_1_Label.Enabled = Not Scale_Saving_CheckBox.Checked
        Scale_Saving_Grid_1_TextBox.Enabled = Not Scale_Saving_CheckBox.Checked
        Scale_Saving_Grid_2_Label.Enabled = Not Scale_Saving_CheckBox.Checked
        Scale_Saving_Grid_2_TextBox.Enabled = Not Scale_Saving_CheckBox.Checked

        ' Mirrors the investment handler for the saving axis: recalculate first, then display the
        ' saving object's scale values.
        If Scale_Saving_CheckBox.Checked Then
            GV.GetMax_Total_Diagram(GP)
            Scale_Saving_Max_TextBox.Text = StoreingObject_Saving.ScaleMax
            Scale_Saving_Grid_1_TextBox.Text = StoreingObject_Saving.ScaleGrid1
            Scale_Saving_Grid_2_TextBox.Text = StoreingObject_Saving.ScaleGrid2
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch, so each call shows only the currently enabled cost sorts.
    ''' Sorts 0 to 4 are always listed, 5 and 6 only with Enabled_1, and 7 and 8 only with
    ''' Enabled_2.
    ''' </summary>
    Public Sub setcombocost()
        Sort_of_Savingscale_Label.Visible = True
        Sort_of_Savingscale_ComboBox.Visible = True
        Sort_of_Savingscale_ComboBox.Items.Clear()
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(0))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(1))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(2))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(3))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(4))

        ' List positions follow the order of the Add calls. With Enabled_1 off and Enabled_2 on,
        ' position 5 holds GetSortOfCost(7), and Scale_Ok_Click stores that position, 5, as
        ' IndexMode.
        If GP.SpecialMulti.Enabled_1 Then
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(5))
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(6))
        End If
        If GP.SpecialMulti.Enabled_2 Then
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(7))
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfCost(8))
        End If
    End Sub
    Public Sub setcomboenergy()
        Sort_of_Savingscale_Label.Visible = True
        Sort_of_Savingscale_ComboBox.Visible = True
        Sort_of_Savingscale_ComboBox.Items.Clear()
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(0))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(1))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(2))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(3))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(4))
        ' Sorts 9 and 10 sit at list positions 5 and 6, ahead of the optional 5 to 8. With
        ' Enabled_1 on, GetSortOfEnergy(5) therefore lands at position 7.
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(9))
        Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(10))
        If GP.SpecialMulti.Enabled_1 Then
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(5))
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(6))
        End If
        If GP.SpecialMulti.Enabled_2 Then
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(7))
            Sort_of_Savingscale_ComboBox.Items.Add(GP.GetSortOfEnergy(8))
        End If
    End Sub
    ''' <summary>
    ''' Commits the whole scale panel. It first chooses which view objects StoreingObject_Investment
    ''' and StoreingObject_Saving refer to for the current DiagramType, then writes the header, the
    ''' two axes and the scale values, and finally returns control to the diagram.
    ''' </summary>
    Private Sub Scale_Ok_Click(sender As Object, e As EventArgs) Handles Scale_Ok_Button.Click
        GeneralWidth = EuroVal(GeneralWidth_TextBox.Text)
        GeneralHeight = EuroVal(GeneralHeight_TextBox.Text)
        GeneralHeader(DiagramType) = Header_Label.Text

        ' DiagramType 2 is before/after, where the saving axis depends on ShowEnergy_CheckBox.
        ' Type 3 is property value. Any other type uses the plain Investment and Saving views and
        ' stores no IndexMode.
        Select Case DiagramType
            Case 2
                GP.BeforeAfter_Three = ThreeState.Checked
                StoreingObject_Investment = GP.View.BeforeAfterCat
                If ShowEnergy_CheckBox.Checked Then
                    StoreingObject_Saving = GP.View.BeforeAfter
                    ' IndexMode receives the combo list position, not the argument that was passed
                    ' to GetSortOfEnergy or GetSortOfCost. Both lists must therefore be built in
                    ' the same order when this is read back.
                    GP.ScaleOf_BeforeAfter.Energy.IndexMode = Sort_of_Savingscale_ComboBox.SelectedIndex
                Else
                    StoreingObject_Saving = GP.View.BeforeAfterCost
                    GP.ScaleOf_BeforeAfter.Cost.IndexMode = Sort_of_Savingscale_ComboBox.SelectedIndex
                End If
            Case 3
                GP.Property_Three = ThreeState.Checked
                StoreingObject_Investment = GP.View.PropertyCat
                StoreingObject_Saving = GP.View.Property
                GP.ScaleOf_PropertyValue.IndexMode = Sort_of_Savingscale_ComboBox.SelectedIndex
            Case Else
                StoreingObject_Investment = GP.View.Investment
                StoreingObject_Saving = GP.View.Saving
        End Select

        ' HEADER
        With StoreingObject_Saving
            ' This is set after the Select Case, so it applies to whichever saving object was
            ' chosen above.
            .ShowEnergy = ShowEnergy_CheckBox.Checked
        End With
        GP.View.Header.Standard = Header_Standard_CheckBox.Checked
        ' With the standard option on, SetStandard supplies the settings and the temporary font,
        ' color and offset fields are ignored.
        If GP.View.Header.Standard Then
            GP.View.Header.SetStandard()
        Else
            ' Header_Font_Temp and Header_FontColor_Temp hold the choices made in the panel. They
            ' are copied here only when the panel is confirmed.
            StoreNewFont(Header_Font_Temp, GP.View.Header.font)
            GP.View.Header.font.Color = Header_FontColor_Temp.ToArgb
            GP.View.Header.X = EuroVal_dbl(Header_Adjustment_X_TextBox.Text)
            GP.View.Header.Y = EuroVal_dbl(Header_Adjustment_Y_TextBox.Text)
        End If
        ' INVESTMENT
        StoreingObject_Investment.Standard = Scale_Investment_Standard_CheckBox.Checked
        If StoreingObject_Investment.Standard Then
            StoreingObject_Investment.SetStandard()
        Else
            StoreNewFont(Scale_Investment_Font_Temp, StoreingObject_Investment.font)
            StoreingObject_Investment.font.Color = Scale_Investment_FontColor_Temp.ToArgb
            StoreingObject_Investment.X = EuroVal_dbl(Scale_Investment_Adjustment_X_TextBox.Text)
            StoreingObject_Investment.Y = EuroVal_dbl(Scale_Investment_Adjustment_Y_TextBox.Text)
        End If
        ' SAVING 
        StoreingObject_Saving.Standard = Scale_Saving_Standard_CheckBox.Checked
        If StoreingObject_Saving.Standard Then
            StoreingObject_Saving.SetStandard()
        Else
            StoreNewFont(Scale_Saving_Font_Temp, StoreingObject_Saving.font)
            StoreingObject_Saving.font.Color = Scale_Saving_FontColor_Temp.ToArgb
            StoreingObject_Saving.X = EuroVal_dbl(Scale_Saving_Adjustment_X_TextBox.Text)
            StoreingObject_Saving.Y = EuroVal_dbl(Scale_Saving_Adjustment_Y_TextBox.Text)
        End If
        ' SCALE
        StoreingObject_Investment.AutoScale = Scale_Investment_CheckBox.Checked
        StoreingObject_Saving.AutoScale = Scale_Saving_CheckBox.Checked
        ' The maximum is recalculated once if either axis auto-scales. The text boxes are still
        ' read afterwards for both axes, so what the boxes show is what gets stored.
        If StoreingObject_Investment.AutoScale Or StoreingObject_Saving.AutoScale Then
            GO.GetMax_Total_Diagram(GP)
        End If
        StoreingObject_Investment.ScaleMax = EuroVal_dbl(Scale_Investment_Max_TextBox.Text)
        StoreingObject_Investment.ScaleGrid1 = EuroVal_dbl(Scale_Investment_Grid_1_TextBox.Text)
        StoreingObject_Investment.ScaleGrid2 = EuroVal_dbl(Scale_Investment_Grid_2_TextBox.Text)
        StoreingObject_Saving.scalemax = EuroVal_dbl(Scale_Saving_Max_TextBox.Text)
        StoreingObject_Saving.scalegrid1 = EuroVal_dbl(Scale_Saving_Grid_1_TextBox.Text)
        StoreingObject_Saving.scalegrid2 = EuroVal_dbl(Scale_Saving_Grid_2_TextBox.Text)

        ' Hiding the panel, restarting DiagramTimer and re-enabling the menus return the form to
        ' its normal drawing state. The Cancel handler below does the same without storing
        ' anything.
        Scale_Panel.Visible = False
        DiagramTimer.Enabled = True
        SetEnableOfMenu(Me, True)

    End Sub
    Private Sub Scale_Cancel_Click(sender As Object, e As EventArgs) Handles Scale_Cancel_Button.Click
        Scale_Panel.Visible = False
        DiagramTimer.Enabled = True
        SetEnableOfMenu(Me, True)
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim atextt As String
        ' Draws the diagram with mode 2 and an AntiqueWhite color and then inspects the clipboard.
        ' The message lists each detected format, for example "Image: Text: ".
        DrawDiagram_24N.DrawDiag_24N(PB, 2, System.Drawing.Color.AntiqueWhite)
        atextt = L.UText(Me, "Cliboard contains : ")
        If Clipboard.ContainsImage Then
            atextt = atextt + "Image: "
        End If
        If Clipboard.ContainsData(DataFormats.EnhancedMetafile) Then
            atextt = atextt + "EnhancedMetafile: "
        End If
        If Clipboard.ContainsData(DataFormats.MetafilePict) Then
            atextt = atextt + "MetafilePict: "
        End If
        If Clipboard.ContainsData(DataFormats.Text) Then
            atextt = atextt + "Text: "
        End If
        MsgBox(atextt)
    End Sub
    Private Sub PrintTimer_Tick(sender As Object, e As EventArgs) Handles PrintTimer.Tick
        ' The timer disables itself first, so each enable produces exactly one print preview.
        PrintTimer.Enabled = False
        PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        ' Only the client area of GraphPrint goes to the preview, not its window frame.
        PrintForm.Print(GraphPrint, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Sub Printing()
        Dim filePath As String
        filePath = "C:\x.x"
        Try
            ' The job runs only if this StreamReader opens. Any failure, including a failed open
            ' or a printer error, ends in the Catch and is shown as a message box.
            Dim file As New System.IO.StreamReader(filePath)
            Try
                Dim pd As System.Drawing.Printing.PrintDocument
                Dim drawFont As New Font("Arial", 10)
                ' Create the printer document. 
                pd = New System.Drawing.Printing.PrintDocument()
                ' Connect to the PrintPage event whitch is fired  
                ' When a page needs to be printed. 
                AddHandler pd.PrintPage, AddressOf PD_PrintPage
                ' The printer is selected by the fixed name "printer", and the page is set to
                ' landscape before Print raises PD_PrintPage.
                pd.PrinterSettings.PrinterName = "printer"
                pd.DefaultPageSettings.Landscape = True
                pd.Print()
            Finally
                ' Finally closes the reader after Print returns or throws, before the outer Catch
                ' reports the error.
                file.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the grid row count equal NoOfRentLines and then copies each 1-based RentLines.Line(i)
    ''' into row i-1.
    ''' </summary>
    Private Sub RentLines_Draw_Button_Click(sender As Object, e As EventArgs) Handles RentLines_Draw_Button.Click
        Dim i As Integer
        If RentLines_DataGridView.RowCount < RentLines.NoOfRentLines Then
            For i = RentLines_DataGridView.RowCount To RentLines.NoOfRentLines - 1
                RentLines_DataGridView.Rows.Add()
            Next i
        End If
        If RentLines_DataGridView.RowCount > RentLines.NoOfRentLines Then
            ' Rows are removed from the end backwards so the remaining indexes stay valid. With 5
            ' rows and NoOfRentLines = 3, rows 4 and then 3 are removed, leaving rows 0 to 2.
            For i = RentLines_DataGridView.RowCount - 1 To RentLines.NoOfRentLines Step -1
                RentLines_DataGridView.Rows.Remove(RentLines_DataGridView.Rows(i))
            Next i
        End If
        For i = 1 To RentLines.NoOfRentLines
            RentLines_DataGridView.Rows(i - 1).HeaderCell.Value = CStr(i)
            RentLines_DataGridView.Rows(i - 1).Cells(0).Value = RentLines.Line(i).Rent
            RentLines_DataGridView.Rows(i - 1).Cells(1).Value = RentLines.Line(i).Width
            RentLines_DataGridView.Rows(i - 1).Cells(2).Value = RentLines.Line(i).Enable
            RentLines_DataGridView.Rows(i - 1).Cells(3).Value = RentLines.Line(i).DrawText
            RentLines_DataGridView.Rows(i - 1).Cells(4).Value = RentLines.Line(i).Demand
            ' The color has no cell value. It is carried as the cell's back color, and
            ' RentLines_Ok_Button_Click reads that color back.
            RentLines_DataGridView.Rows(i - 1).Cells(5).Style.BackColor = System.Drawing.Color.FromArgb(RentLines.Line(i).Color)
            RentLines_DataGridView.Rows(i - 1).Cells(6).Value = RentLines.Line(i).Label_dX
            RentLines_DataGridView.Rows(i - 1).Cells(7).Value = RentLines.Line(i).Label_dY
        Next i
        RentLines_Font_Label.Text = RentLines.Font.FontName & " , " & L.Text(Me, "size") & " :" & RentLines.Font.Size
        RentLines_Font_Label.ForeColor = System.Drawing.Color.FromArgb(RentLines.Font.Color)
    End Sub

    ''' <summary>
    ''' Writes the grid back into RentLines. The grid's row count becomes NoOfRentLines, so rows
    ''' added or removed by the user change the number of rent lines.
    ''' </summary>
    Private Sub RentLines_Ok_Button_Click(sender As Object, e As EventArgs) Handles RentLines_Ok_Button.Click
        Dim LC As Integer
        GO.DemandRentDraw = Showdemandrentline_CheckBox.Checked
        RentLines.DemandRent = GO.DemandRentDraw
        RentLines.NoOfRentLines = RentLines_DataGridView.RowCount
        For LC = 1 To RentLines.NoOfRentLines
            ' Val reads only the leading number with a period as the decimal separator. "1,5"
            ' becomes 1, and non-numeric text becomes 0 instead of failing.
            RentLines.Line(LC).Rent = Val(RentLines_DataGridView.Rows(LC - 1).Cells(0).Value)
            RentLines.Line(LC).Width = CInt(Val(RentLines_DataGridView.Rows(LC - 1).Cells(1).Value))
            ' The flag columns become True for any nonzero numeric value.
            RentLines.Line(LC).Enable = Val(RentLines_DataGridView.Rows(LC - 1).Cells(2).Value) <> 0
            RentLines.Line(LC).DrawText = Val(RentLines_DataGridView.Rows(LC - 1).Cells(3).Value) <> 0
            RentLines.Line(LC).Demand = Val(RentLines_DataGridView.Rows(LC - 1).Cells(4).Value) <> 0
            RentLines.Line(LC).Color = RentLines_DataGridView.Rows(LC - 1).Cells(5).Style.BackColor.ToArgb
            ' Unlike the Val calls above, CDbl raises an exception for non-numeric text, which
            ' leaves any later lines and the font settings unchanged.
            RentLines.Line(LC).Label_dX = CDbl(RentLines_DataGridView.Rows(LC - 1).Cells(6).Value)
            RentLines.Line(LC).Label_dY = CDbl(RentLines_DataGridView.Rows(LC - 1).Cells(7).Value)
        Next LC

        ' The font and color chosen in the panel are taken from the temporary fields only on Ok.
        StoreNewFont(RentFont_Temp, RentLines.Font)
        RentLines.Font.Color = RentFontColor_Temp.ToArgb
        RentLines.Style = RentLines_LineType_ComboBox.SelectedIndex
        RentLines.Show_LabelCorrection = RentLines_CheckBox.Checked
        RentLines_Panel_Panel.Visible = False
        RentLines_Panel.Visible = False
        DiagramTimer.Enabled = True
        SetEnableOfMenu(Me, True)
    End Sub
    ''' <summary>
    ''' Hides both panels and re-enables the menus without writing the grid values back into
    ''' RentLines.
    ''' </summary>
    Private Sub RentLines_Cancel_Button_Click(sender As Object, e As EventArgs) Handles RentLines_Cancel_Button.Click
        RentLines_Panel.Visible = False
        RentLines_Panel_Panel.Visible = False
        SetEnableOfMenu(Me, True)
    End Sub

    Private Sub RentLines_DataGridView_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles RentLines_DataGridView.CellMouseClick
        'Check for clicking on CELL with Right Mouse Button
        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            ' A failure to show the context menu is reported in a message box and otherwise
            ' ignored.
            Try
                Dim mp As Point = e.Location
                RentLines_DataGridView_ContextMenuStrip.Show(RentLines_DataGridView, e.Location)
            Catch ex As Exception
                Dim meds As String
                meds = ex.Message
                MsgBox(meds)
            End Try

        End If
    End Sub

    Private Sub RentLines_DataGridView_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles RentLines_DataGridView.CellMouseDown

    End Sub
End Class
