' Handles printing, the input-mode toggles, curve-correction buttons and a tab-separated text
' import/export of the measures table for the STform window. Export writes a header line, a
' column-title line, a row 0 of after-measure start values and one row per measure, and import
' reads that same layout back into GP. Both directions rely on a fixed column order: four leading
' fields, five groups of four saving fields built by SetTextForEXport and read by GetFromImport,
' then two placeholder/value pairs. The two toggle handlers keep a flag, a menu check mark and a
' button caption in step through their SetValueOf_ methods before redrawing with DrawData.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports VALVIREX
Imports TotalTool_2015.General
Partial Public Class STform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snapshots the PB control into a temporary bitmap of its own size and draws it unscaled at
    ''' the page's top-left corner; the bitmap is disposed once drawn.
    ''' </summary>
    Private Sub myPrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim bmp As New Bitmap(PB.Width, PB.Height)
        PB.DrawToBitmap(bmp, New Rectangle(0, 0, PB.Width, PB.Height))
        e.Graphics.DrawImage(bmp, 0, 0)
        bmp.Dispose()
    End Sub
    Private Sub btnPrintPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Prints the diagram through PrintDocument1; landscape is set only after the dialog returns
    ''' OK, so it applies to the print job that follows.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrinttestToolStripMenuItem.Click
        Dim PrintOK As New System.Windows.Forms.PrintDialog
        PrintOK.Document = PrintDocument1
        Dim result As DialogResult = PrintOK.ShowDialog()
        If result = DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub InputMode_Button_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputMode_Button.MouseHover
        ToolTip.Show(L.UText(Me, "You can alternative edit measures in the table below or using a menu."), InputMode_Button)
    End Sub

    ''' <summary>
    ''' Flips P.Indata_in_menu and then passes the new value to SetValueOf_UseAdvancedMenuForInput
    ''' so the menu check mark and the button caption follow it.
    ''' </summary>
    Private Sub InputMode_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputMode_Button.Click
        P.Indata_in_menu = Not (P.Indata_in_menu)
        SetValueOf_UseAdvancedMenuForInput(P.Indata_in_menu)
        DrawData()
    End Sub

    Private Sub UseAdvancedMenuForInputToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseAdvancedMenuForInputToolStripMenuItem.Click
        ' The new state is taken as the inverse of the menu's current check mark, and
        ' SetValueOf_UseAdvancedMenuForInput then writes it to P.Indata_in_menu and to the check
        ' mark.
        SetValueOf_UseAdvancedMenuForInput(Not (UseAdvancedMenuForInputToolStripMenuItem.Checked))
        DrawData()
    End Sub

    ''' <summary>
    ''' Keeps P.Indata_in_menu, the menu check mark and the button caption consistent; the caption
    ''' names the mode a click will switch to, so menu input shows "Change to Table".
    ''' </summary>
    Public Sub SetValueOf_UseAdvancedMenuForInput(ByVal Value As Boolean)
        P.Indata_in_menu = Value
        UseAdvancedMenuForInputToolStripMenuItem.Checked = Value
        If Value Then
            InputMode_Button.Text = L.UText(Me, "Change to Table")
        Else
            InputMode_Button.Text = L.UText(Me, "Change to Menu")
        End If
    End Sub

    Private Sub ChangeSortOfMeasures_Button_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeSortOfMeasures_Button.MouseHover
        ToolTip.Show(L.UText(Me, "You can alternative feed the program with figures for costsavings or energysaving."), ChangeSortOfMeasures_Button)
    End Sub

    ''' <summary>
    ''' Marks the data as changed and stamps GP.TIME_1 before flipping between energy and cost as
    ''' the input kind.
    ''' </summary>
    Private Sub ChangeSortOfMeasures_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeSortOfMeasures_Button.Click
        ChangedData = True
        GP.TIME_1 = Format(Now, "yyyy-MM-dd HH:mm:ss")
        GP.Energy_As_Input = Not (GP.Energy_As_Input)
        SetValueOf_EnergyAsInput(GP.Energy_As_Input)
        DrawData()
    End Sub

    Private Sub EnergyAsInputToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnergyAsInputToolStripMenuItem.Click
        GP.TIME_1 = Format(Now, "yyyy-MM-dd HH:mm:ss")
        ChangedData = True
        ' GP.Energy_As_Input must be set here because SetValueOf_EnergyAsInput only updates the
        ' check mark and caption, not the stored flag.
        GP.Energy_As_Input = Not (EnergyAsInputToolStripMenuItem.Checked)
        SetValueOf_EnergyAsInput(Not (EnergyAsInputToolStripMenuItem.Checked))
        DrawData()

    End Sub
    ''' <summary>
    ''' Callers are responsible for GP.Energy_As_Input; this only mirrors Value into the menu check
    ''' mark and into a caption naming the opposite input kind.
    ''' </summary>
    Public Sub SetValueOf_EnergyAsInput(ByVal Value As Boolean)
        EnergyAsInputToolStripMenuItem.Checked = Value
        If Value Then
            ChangeSortOfMeasures_Button.Text = L.UText(Me, "Change to Costs as input")
        Else
            ChangeSortOfMeasures_Button.Text = L.UText(Me, "Change to Energy as input")
        End If

    End Sub

    Private Sub DataToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataToolStripMenuItem.Click
        ResultTableForm.Show()

    End Sub

    Private Sub ImportFileFromVersion1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFileFromVersion1ToolStripMenuItem.Click
        Dim Result As Integer = OpenFileDialog.ShowDialog()
        ' A result of 1 is DialogResult.OK; only then is the chosen file loaded through
        ' LoadData_OldVersion and the window title rebuilt from GP.Name.
        If Result = 1 Then
            ActualFile = OpenFileDialog.FileName
            LoadData_OldVersion(ActualFile)
            Me.Text = "[" & L.UText(Me, "OLDFILEIMPORT") & " - " & GP.Name & "]"
            DiagramTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads one saving group of four columns starting at StartPos: an input-type code, a value
    ''' stored as energy when the code is 1 and as cost otherwise, a power-type code, and a value
    ''' stored as power when that code is 1 and as power cost otherwise. Returns StartPos + 4 so
    ''' calls can be chained, e.g. 4 -&gt; 8 -&gt; 12.
    ''' </summary>
    Public Function GetFromImport(ByVal O As Object, ByVal TextArray() As String, ByVal StartPos As Integer) As Integer
        O.InputType = EuroVal_long(TextArray(StartPos))
        If O.InputType = 1 Then
            O.Set_EnergyValue(EuroVal_dbl(TextArray(StartPos + 1)))
        Else
            O.Set_CostValue(EuroVal_dbl(TextArray(StartPos + 1)))
        End If
        O.PowerInputType = EuroVal_long(TextArray(StartPos + 2))
        If O.PowerInputType = 1 Then
            O.Set_PowerValue(EuroVal_dbl(TextArray(StartPos + 3)))
        Else
            O.Set_PowerCostValue(EuroVal_dbl(TextArray(StartPos + 3)))
        End If
        Return StartPos + 4
    End Function
    ''' <summary>
    ''' Same four-column layout as GetFromImport, but stores into the after-measure setters; used
    ''' only for row 0 of the imported file.
    ''' </summary>
    Public Function GetFromImport_After(ByVal O As Object, ByVal TextArray() As String, ByVal StartPos As Integer) As Integer
        O.InputType = EuroVal_long(TextArray(StartPos))
        If O.InputType = 1 Then
            O.Set_Energy_AfterValue(EuroVal_dbl(TextArray(StartPos + 1)))
        Else
            O.Set_Cost_AfterValue(EuroVal_dbl(TextArray(StartPos + 1)))
        End If
        O.PowerInputType = EuroVal_long(TextArray(StartPos + 2))
        If O.PowerInputType = 1 Then
            O.Set_Power_AfterValue(EuroVal_dbl(TextArray(StartPos + 3)))
        Else
            O.Set_PowerCost_AfterValue(EuroVal_dbl(TextArray(StartPos + 3)))
        End If
        Return StartPos + 4
    End Function

    ''' <summary>
    ''' Reads a file in the layout written by the export handler below: header, column titles, row 0
    ''' start values, then measure rows.
    ''' </summary>
    Private Sub ImportMeasuresTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportMeasuresTableToolStripMenuItem.Click
        OpenFileDialog.DefaultExt = "txt"
        OpenFileDialog.AddExtension = True
        OpenFileDialog.Filter = L.UText(Me, "Text file") & "|*.txt|" & L.UText(Me, "All Files") & "|*.* "
        OpenFileDialog.CheckFileExists = True

        Dim Result As DialogResult = OpenFileDialog.ShowDialog()
        If Result = DialogResult.OK Then
            Dim Row As Integer
            Dim Rows As Integer = 0
            Dim Colum As Integer
            Dim File As String
            ' This default is replaced by the first line read from the file.
            Dim Header As String = "2" & vbTab & "1" & vbTab & "1" & vbTab & Format(Now, "YYYY-MM-DD HH:NN:SS")
            Dim S As Integer
            File = OpenFileDialog.FileName

            Dim Sin As StreamReader = My.Computer.FileSystem.OpenTextFileReader(File)

            Header = Sin.ReadLine 'Read header-line

            ' Character code 50 is "2", the version field the export writes first; any characters
            ' before it are dropped, and the loop stops once one character is left.
            While Asc(Mid(Header, 1, 1)) <> 50 And Header.Length > 1
                Header = Mid(Header, 2)
            End While

            ' A header of one character or less means no "2" was found, so the file is rejected
            ' with a message.
            If Header.Length > 1 Then
                Dim sp() As String = Header.Split(vbTab)
                Dim version As String
                Dim Nr As String
                Dim file_type As String
                Dim D As String
                version = sp(0)
                Nr = sp(1)
                file_type = sp(2)
                D = sp(3)
                ' The first ReadLine skips the column-title line, and the second reads row 0 with
                ' the building value and the after-measure start values.
                Dim s1 As String = Sin.ReadLine 'the column titles written by the export
                s1 = Sin.ReadLine
                'now to read the building information
                Dim sp2() As String = s1.Split(vbTab)
                GP.BuildingValue = EuroVal_dbl(sp2(2))
                GP.AreaOfBuilding_Set(EuroVal_dbl(sp2(3)))

                ' Columns 0 and 1 are the row number and name, 2 and 3 the building value and
                ' area, so the saving groups start at 4; five groups of four end with Colum = 24.
                Colum = 4
                Colum = GetFromImport_After(GP.Saving_Heat(0), sp2, Colum)
                Colum = GetFromImport_After(GP.Saving_El(0), sp2, Colum)
                Colum = GetFromImport_After(GP.Saving_El_Int(0), sp2, Colum)
                Colum = GetFromImport_After(GP.Saving_Cool(0), sp2, Colum)
                Colum = GetFromImport_After(GP.Saving_Water(0), sp2, Colum)

                ' Columns 24 and 26 hold the "0" placeholders written by the export, so the two
                ' auxiliary values are read from 25 and 27.
                GP.Saving_Aux_Cost_After(0).Result = EuroVal_dbl(sp2(Colum + 1))
                GP.Saving_Aux_Cost_After(0).Set_Text()

                GP.Saving_Aux_PowerCost_After(0).Result = EuroVal_dbl(sp2(Colum + 3))
                GP.Saving_Aux_PowerCost_After(0).Set_Text()

                While Not Sin.EndOfStream
                    s1 = Sin.ReadLine
                    ' Lines of length 0 or 1 are skipped so that a trailing empty line does not
                    ' end up as a measure.
                    If s1.Length > 1 Then 'not an empty line in the end of the file
                        Dim sp3() As String = s1.Split(vbTab)
                        ' The row number in column 0 is used directly as the index, so rows may
                        ' come in any order, and Rows becomes the highest number seen rather than
                        ' the count of lines.
                        Row = EuroVal_long(sp3(0))
                        If Rows < Row Then Rows = Row

                        GP.MeasureNo(Row) = Row
                        GP.MeasureName(Row) = sp3(1)
                        GP.Investment(Row).Result = EuroVal_dbl(sp3(2))
                        GP.Investment(Row).Set_Text()
                        GP.LifeTime(Row) = EuroVal_dbl(sp3(3))

                        ' Measure rows use the same column layout as row 0: investment at 2,
                        ' lifetime at 3, groups from 4 to 23, auxiliary values at 25 and 27.
                        Colum = 4
                        Colum = GetFromImport(GP.Saving_Heat(Row), sp3, Colum)
                        Colum = GetFromImport(GP.Saving_El(Row), sp3, Colum)
                        Colum = GetFromImport(GP.Saving_El_Int(Row), sp3, Colum)
                        Colum = GetFromImport(GP.Saving_Cool(Row), sp3, Colum)
                        Colum = GetFromImport(GP.Saving_Water(Row), sp3, Colum)

                        GP.Saving_Aux_Cost(Row).Result = EuroVal_dbl(sp3(Colum + 1))
                        GP.Saving_Aux_Cost(Row).Set_Text()

                        GP.Saving_Aux_PowerCost(Row).Result = EuroVal_dbl(sp3(Colum + 3))
                        GP.Saving_Aux_PowerCost(Row).Set_Text()

                    End If
                End While
                GP.SetNumber(Rows)
                ' The grid is sized to Rows + 1 rows, one more than the measure count. Extra rows
                ' are removed at index 1 so the first row stays; e.g. with 6 grid rows and Rows =
                ' 3, two rows are removed.
                If Data_Grid.Rows.Count > Rows + 1 Then
                    For S = 1 To Data_Grid.Rows.Count - (Rows + 1)
                        Data_Grid.Rows.Remove(Data_Grid.Rows(1))
                    Next
                End If
                If Data_Grid.Rows.Count < Rows + 1 Then
                    For S = 1 To Rows + 1 - Data_Grid.Rows.Count
                        Data_Grid.Rows.Add()
                    Next
                End If
                DrawData()
                Sin.Close()
            Else
                MsgBox(L.UText(Me, "Cant read file") & ":" & File)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds the four tab-separated fields of one saving group, with a leading tab: the input-type
    ''' code, the energy or cost result, the power-type code, and the power or power-cost result,
    ''' each value formatted with two decimals. GetFromImport reads them back in the same order.
    ''' </summary>
    Public Function SetTextForEXport(ByVal O As Object) As String
        Dim S As String = ""
        S += vbTab & O.InputType & vbTab
        If O.InputType = 1 Then
            S += Format(O.Energy.Result, "0.00")
        Else
            S += Format(O.Cost.Result, "0.00")
        End If
        S += vbTab & O.PowerInputType & vbTab
        If O.PowerInputType = 1 Then
            S += Format(O.Power.Result, "0.00")
        Else
            S += Format(O.PowerCost.Result, "0.00")
        End If
        Return S
    End Function
    ''' <summary>
    ''' Same field order as SetTextForEXport, but takes the after-measure results; used only for the
    ''' row 0 start values.
    ''' </summary>
    Public Function SetTextForEXport_After(ByVal O As Object) As String
        Dim S As String = ""
        S += vbTab & O.InputType & vbTab
        If O.InputType = 1 Then
            S += Format(O.Energy_After.Result, "0.00")
        Else
            S += Format(O.Cost_After.Result, "0.00")
        End If
        S += vbTab & O.PowerInputType & vbTab
        If O.PowerInputType = 1 Then
            S += Format(O.Power_After.Result, "0.00")
        Else
            S += Format(O.PowerCost_After.Result, "0.00")
        End If
        Return S
    End Function
    Private Sub ExportMweasuresTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportMweasuresTableToolStripMenuItem.Click
        Dim Row As Integer

        Dim File As String
        Dim S1 As String
        Dim append As Boolean = True
        S1 = ""


        SaveFileDialog.DefaultExt = "txt"
        SaveFileDialog.AddExtension = True
        SaveFileDialog.Filter = L.UText(Me, "Text file") & "|*.txt|" & L.UText(Me, "All Files") & "|*.* "
        SaveFileDialog.CheckFileExists = False

        Dim Result As Integer = SaveFileDialog.ShowDialog()
        ' A result of 1 is DialogResult.OK.
        If Result = 1 Then
            File = SaveFileDialog.FileName

            ' The column titles are only read past on import, so changing their wording does not
            ' affect reading.
            S1 = "Nr" & vbTab & "Namn"

            S1 &= vbTab & "Byggnad" & vbTab & "A-Temp"
            S1 &= vbTab & "Värmebesparing"
            S1 &= vbTab & "Elbesparing"
            S1 &= vbTab & "Fastighetselbesparing"
            S1 &= vbTab & "Kylbesparing"
            S1 &= vbTab & "Vattenbesparing"

            S1 &= vbTab & "-"
            S1 &= vbTab & "Besparing övriga kostnader"

            S1 &= vbTab & "-"
            S1 &= vbTab & "Besparing övriga storlekskostnader"

            'header
            S1 = "2" & vbTab & "1" & vbTab & "1" & vbTab & Format(Now, "yyyy-MM-dd HH:mm:ss") & vbCrLf & S1
            'first line is a ..  line with values after measures (but without measures)
            Dim s2 As String
            ' Row 0 carries the building value and area where measure rows carry investment and
            ' lifetime, which keeps the group columns at 4 to 23 for both kinds of row.
            s2 = "0" & vbTab & "Startvalue"
            s2 &= vbTab & Format(GP.BuildingValue, "0.00")
            s2 &= vbTab & Format(GP.AreaOfBuilding_Get(), "0.00")
            s2 = s2 & SetTextForEXport_After(GP.Saving_Heat(0))
            s2 = s2 & SetTextForEXport_After(GP.Saving_El(0))
            s2 = s2 & SetTextForEXport_After(GP.Saving_El_Int(0))
            s2 = s2 & SetTextForEXport_After(GP.Saving_Cool(0))
            s2 = s2 & SetTextForEXport_After(GP.Saving_Water(0))
            ' The "0" written before each auxiliary value fills the columns that import skips (24
            ' and 26).
            s2 = s2 & vbTab & "0" & vbTab & Format(GP.Saving_Aux_Cost_After(0).Result, "0.00")
            s2 = s2 & vbTab & "0" & vbTab & Format(GP.Saving_Aux_PowerCost_After(0).Result, "0.00")
            S1 = S1 & vbCrLf & s2


            ' Rows are numbered 1 to GP.NoMeasures, and import uses these numbers as indices.
            For Row = 1 To GP.NoMeasures
                s2 = Row & vbTab & GP.MeasureName(Row)

                'text med pris
                s2 &= vbTab & Format(GP.Investment(Row).Result, "0.00")
                s2 &= vbTab & Format(GP.LifeTime(Row), "0.00")
                s2 = s2 & SetTextForEXport(GP.Saving_Heat(Row))
                s2 = s2 & SetTextForEXport(GP.Saving_El(Row))
                s2 = s2 & SetTextForEXport(GP.Saving_El_Int(Row))
                s2 = s2 & SetTextForEXport(GP.Saving_Cool(Row))
                s2 = s2 & SetTextForEXport(GP.Saving_Water(Row))
                s2 = s2 & vbTab & "0" & vbTab & Format(GP.Saving_Aux_Cost(Row).Result, "0.00")
                s2 = s2 & vbTab & "0" & vbTab & Format(GP.Saving_Aux_PowerCost(Row).Result, "0.00")
                S1 = S1 & vbCrLf & s2

            Next
            ' append is True, so Not(append) passes False and any existing file is overwritten
            ' rather than extended.
            My.Computer.FileSystem.WriteAllText(File, S1, Not (append), System.Text.Encoding.UTF8)
        End If
    End Sub

    Private Sub eeSet_Measure_No(ByVal GP As VALVIREX.Project_class, ByVal P2 As Integer, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String, ByVal p9 As String)

    End Sub

    Private Sub Select_columns_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_columns_Button.Click
        SelectColumnsForm.Show()
    End Sub

    Private Sub Data_Grid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Data_Grid.EditingControlShowing

    End Sub

    Private Sub Curve_Uniqe_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Curve_Uniqe_ComboBox.SelectedIndexChanged
        ' Correction_Temp is indexed from 1 while combo indices start at 0, so entry 0 maps to 1;
        ' the button shows only when that entry's correction is activated.
        SameAsStd_Button.Visible = GP.Curvetype.Correction_Temp(Curve_Uniqe_ComboBox.SelectedIndex + 1).Activated
    End Sub


    Private Sub SameAsStd_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameAsStd_Button.Click
        SameAsStd_Button.Visible = False
        ' Deactivating the selected entry's own correction; when Curve_Panel has the Khaki
        ' background, Curve_Ok_Button_Click is then run to apply the change.
        GP.Curvetype.Correction_Temp(Curve_Uniqe_ComboBox.SelectedIndex + 1).Activated = False
        If Curve_Panel.BackColor = System.Drawing.Color.Khaki Then
            Curve_Ok_Button_Click(sender, e)
        End If
    End Sub

    Private Sub PrintGraph_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintGraph_Button.Click
        Dim PrintOK As New System.Windows.Forms.PrintDialog
        ' A panel tagged "Measures" prints the table through PrintDocument2, and anything else
        ' prints the diagram through PrintDocument1.
        If PrintGraph_Panel.Tag = "Measures" Then

            PrintOK.Document = PrintDocument2
            Dim result2 As DialogResult = PrintOK.ShowDialog()

            If result2 = DialogResult.OK Then
                ' The TBL_ paging counters are reset so each new table print starts from the first
                ' page, block and row.
                TBL_StartPage = 0
                TBL_StartBlock = 0
                TBL_StartRow = 0
                PrintDocument2.DefaultPageSettings.Landscape = True
                PrintDocument2.Print()
            End If
        Else
            PrintOK.Document = PrintDocument1
            Dim result As DialogResult = PrintOK.ShowDialog()
            If result = DialogResult.OK Then
                PrintDocument1.DefaultPageSettings.Landscape = True
                PrintDocument1.Print()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Renders the diagram off-screen at 3000 x 2000 pixels on a 300 dpi bitmap, so the page image
    ''' is sharper than the on-screen picture.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Heigth As Integer = 2000
        Dim Width As Integer = 3000
        Dim bmp As New Bitmap(Width, Heigth)
        bmp.SetResolution(300, 300)

        Dim pb2 As New PictureBox
        pb2.Width = Width
        pb2.Height = Heigth


        ' DiagramType 2 and 3 share the same drawing routine; any other value draws nothing, so a
        ' blank bitmap is printed.
        Select Case DiagramType
            Case 1
                DrawDiagram_24N.DrawDiag_24N(pb2, 2, System.Drawing.Color.White)
            Case 2
                DrawDiagram_BeforeAfter. _
                    DrawDiag_BeforeAfter(pb2, 2, System.Drawing.Color.White)
            Case 3
                DrawDiagram_BeforeAfter. _
                    DrawDiag_BeforeAfter(pb2, 2, System.Drawing.Color.White)
        End Select

        pb2.DrawToBitmap(bmp, New Rectangle(0, 0, Width, Heigth))
        ' Printer graphics work in hundredths of an inch by default, so 3000 * 100 / 300 = 1000
        ' units gives 10 inches wide and about 6.67 inches high, placed 1 inch below the top edge.
        e.Graphics.DrawImage(bmp, 0, 100, Width * 100 / bmp.HorizontalResolution, Heigth * 100 / bmp.VerticalResolution)
        bmp.Dispose()
    End Sub

End Class
