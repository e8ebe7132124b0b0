' Edits and applies curve styles, fonts and colours, loads and saves project files, and switches
' the main diagram view. The curve panel works in two modes, chosen by
' CurvCorrection_Temp_ActIndex: 0 edits the standard style, and any other value edits the unique
' style of one measure. Each style is collected by StoreData into GP.Curvetype.Correction_Temp,
' and the OK handler then copies those working values into the live standard and correction sets.
' Colour and font buttons change only the *_Temp fields and the preview until OK stores them.
' Saving always exports the rent lines into GP before GP.SaveData writes the file, and ChangedData
' is then set to 0.
Imports VALVIREX.General
Imports VALVIREX.General_Calculations
Imports VALVIREX.Language
Imports System.IO, System.Security.Permissions
Imports System.Security
Partial Public Class STform
    Inherits Form

    ''' <summary>
    ''' OK in standard mode (index 0) stores the panel, applies the standard and closes the panel.
    ''' OK in measure mode stores that measure and switches the still-visible panel back to standard
    ''' editing.
    ''' </summary>
    Private Sub Curve_Ok_Button_Click(sender As Object, e As EventArgs) Handles Curve_Ok_Button.Click
        GP.TextInAlineDist = TextInAlineDist_CheckBox.Checked
        GP.TextInAlineDist_Factor = EuroVal_dbl(TextInAlineDist_TextBox.Text)
        GP.CurveToTexLine = CurveToTexLine_CheckBox.Checked

        'Store data
        If CurvCorrection_Temp_ActIndex = 0 Then 'Store Data for standard
            ' StoreData also marks entry 0 as Activated, so the standard's working copy holds
            ' exactly what the panel showed.
            StoreData(0)

            Dim StdWriteRentBefore = GP.Curvetype.Std.WriteRent
            Dim TempWriteRentBefore = GP.Curvetype.Correction_Temp(0).WriteRent

            ' The working copy of the standard becomes the live standard before the loop below,
            ' which falls back to Std for measures without their own style.
            GP.Curvetype.Std.Set(GP.Curvetype.Correction_Temp(0))

            Dim StdWriteRentAfter = GP.Curvetype.Std.WriteRent
            Dim TempWriteRentAfter = GP.Curvetype.Correction_Temp(0).WriteRent
            'Ok button no need for no yes question for setingup standard

            Curve_Panel.Visible = False

            ' Measures 1 to 1000 are swept. Any measure stored with unique settings (Activated)
            ' has its live Correction updated. Every other measure has its working copy reset to
            ' the new standard and left deactivated, so it keeps following the standard.
            For i = 1 To 1000
                If GP.Curvetype.Correction_Temp(i).Activated Then
                    GP.Curvetype.Correction(i).Set(GP.Curvetype.Correction_Temp(i))
                Else
                    GP.Curvetype.Correction_Temp(i).Set(GP.Curvetype.Std)
                    GP.Curvetype.Correction_Temp(i).Activated = 0
                End If
            Next i

            ' The offset boxes are refilled with the standard's offsets, index 0.
            DX_TextBox.Text = GP.Text_dx(0).ToString
            DY_TextBox.Text = GP.Text_dy(0).ToString

        Else
            ' The measure being edited is saved before the mode index is reset to 0, otherwise its
            ' edits would be lost.
            StoreData(CurvCorrection_Temp_ActIndex)
            GP.Curvetype.SetStd_Safe()
            ' Restores the normal background that replaces the khaki marking of measure mode.
            Curve_Panel.BackColor = BackgroundColor

            Curve_Label.Text = L.UText(Me, "Style of standard curve")
            CurvCorrection_Temp_ActIndex = 0
            DrawMenuCurve()
            DX_desc.Text = L.Text(Me, "Figur flyttning")
            DX_TextBox.Visible = True
            DX_TextBox.Text = GP.Text_dx(0).ToString
            DY_TextBox.Visible = True
            DY_TextBox.Text = GP.Text_dy(0).ToString
            DX_Label.Visible = True
            DY_Label.Visible = True
        End If
        ' The reset-text-positions menu item appears only if some entry 0 to NoMeasures has a
        ' nonzero offset. For example, Text_dx(3) = 0.5 makes it visible even when every other
        ' offset is 0.
        ResetTextpositionsToolStripMenuItem.Visible = False
        Dim AutoXY As Boolean
        Dim X As Double
        Dim Y As Double
        For i = 0 To GP.NoMeasures
            AutoXY = GP.Text_dxdy_auto(i)
            X = GP.Text_dx(i)
            Y = GP.Text_dy(i)
            If (X <> 0) Or (Y <> 0) Then
                ResetTextpositionsToolStripMenuItem.Visible = True
            End If
        Next i
        SetEnableOfMenu(Me, True)
        DiagramTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies every control of the curve panel into the working style at Index, 0 for the standard
    ''' or a measure number. Index must lie within Correction_Temp and Text_dx/Text_dy.
    ''' </summary>
    Sub StoreData(Index As Integer)
        ' Setting Activated marks this entry as having its own style, which is what makes the OK
        ' handler copy it into Correction rather than reset it to Std.
        GP.Curvetype.Correction_Temp(Index).Activated = True


        GP.Curvetype.Correction_Temp(Index).Enabled = Curve_CheckBox.Checked
        GP.Curvetype.Correction_Temp(Index).WriteName = Curve_Label_CheckBox.Checked
        GP.Curvetype.Correction_Temp(Index).WriteRent = Curve_Rent_CheckBox.Checked
        GP.Curvetype.Correction_Temp(Index).WriteNo = Curve_No_CheckBox.Checked

        GP.Curvetype.Correction_Temp(Index).LineType = Curve_Linetype_ComboBox.SelectedIndex
        GP.Curvetype.Correction_Temp(Index).LineWidth = EuroVal(Curve_Linetype_TextBox.Text)

        GP.Curvetype.Correction_Temp(Index).PointType = Curve_Point_ComboBox.SelectedIndex
        GP.Curvetype.Correction_Temp(Index).PointSize = EuroVal(Curve_Point_Size_TextBox.Text)
        GP.Curvetype.Correction_Temp(Index).PointLineWidth = EuroVal(Curve_Point_Width_TextBox.Text)

        ' The font and colours come from the *_Temp fields that the dialog buttons fill, not from
        ' the controls.
        StoreNewFont(Curve_Font_Temp, GP.Curvetype.Correction_Temp(Index).Font)
        GP.Curvetype.Correction_Temp(Index).FontColor = Curve_FontColor_Temp.ToArgb
        GP.Curvetype.Correction_Temp(Index).LineColor = Curve_LineColor_Temp.ToArgb
        GP.Curvetype.Correction_Temp(Index).PointColor = Curve_PointColor_Temp.ToArgb
        GP.Curvetype.Correction_Temp(Index).PointLineColor = Curve_PointLineColor_Temp.ToArgb

        ' Offsets are kept per index in GP, beside the style, and not inside Correction_Temp.
        GP.Text_dx(Index) = EuroVal_dbl(DX_TextBox.Text)
        GP.Text_dy(Index) = EuroVal_dbl(DY_TextBox.Text)
    End Sub
    ''' <summary>
    ''' Cancel stores nothing. In measure mode it only returns the panel to standard editing, so the
    ''' measure keeps whatever StoreData last saved for it.
    ''' </summary>
    Private Sub Curve_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Curve_Cancel_Button.Click
        If CurvCorrection_Temp_ActIndex = 0 Then
            '*** Stdvalue
            '*** No saving nessesary for Stdvalue, reset is to be done later
            Curve_Panel.Visible = False
            DiagramTimer.Enabled = True
        Else
            ' The panel stays open here, and the label, background, offset boxes and preview are
            ' switched back to the standard (index 0).
            Curve_Label.Text = L.UText(Me, "Style of standard curve")

            'Display Background in this case it is strangly colord
            Curve_Panel.BackColor = BackgroundColor

            CurvCorrection_Temp_ActIndex = 0

            DX_desc.Text = L.Text(Me, "Figur flyttning")
            DX_TextBox.Visible = True
            DX_TextBox.Text = GP.Text_dx(0).ToString
            DY_TextBox.Visible = True
            DY_TextBox.Text = GP.Text_dy(0).ToString
            DX_Label.Visible = True
            DY_Label.Visible = True
            DrawMenuCurve()

        End If

        ' Menus are re-enabled in both branches, while the diagram timer is restarted only when
        ' the panel closes.
        SetEnableOfMenu(Me, True)
    End Sub

    ''' <summary>
    ''' OK and Cancel are hidden while the modal dialog is open and shown again afterwards. The
    ''' dialog is seeded with the current colour, so cancelling it leaves the temp colour as it was.
    ''' </summary>
    Private Sub Curve_FontColor_Button_Click(sender As Object, e As EventArgs) Handles Curve_FontColor_Button.Click
        Curve_Ok_Button.Visible = False
        Curve_Cancel_Button.Visible = False

        ColorDialog.Color = Curve_FontColor_Temp
        ColorDialog.ShowDialog()
        Curve_FontColor_Temp = ColorDialog.Color

        ' The font colour is shown on the sample label only and is not part of the line preview.
        Curve_ActFont_Label.ForeColor = Curve_FontColor_Temp
        Curve_Ok_Button.Visible = True
        Curve_Cancel_Button.Visible = True

    End Sub

    ''' <summary>
    ''' Picks the line colour, then redraws the preview so the change is visible before OK.
    ''' </summary>
    Private Sub Curve_Linetype_Button_Click(sender As Object, e As EventArgs) Handles Curve_Linetype_Button.Click
        Curve_Ok_Button.Visible = False
        Curve_Cancel_Button.Visible = False
        ColorDialog.Color = Curve_LineColor_Temp
        ColorDialog.ShowDialog()
        Curve_LineColor_Temp = ColorDialog.Color
        DrawOneResultLine()
        Curve_Ok_Button.Visible = True
        Curve_Cancel_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Picks the point fill colour and redraws the preview.
    ''' </summary>
    Private Sub Curve_Point_Area_Button_Click(sender As Object, e As EventArgs) Handles Curve_Point_Area_Button.Click
        Curve_Ok_Button.Visible = False
        Curve_Cancel_Button.Visible = False
        ColorDialog.Color = Curve_PointColor_Temp
        ColorDialog.ShowDialog()
        Curve_PointColor_Temp = ColorDialog.Color
        DrawOneResultLine()
        Curve_Ok_Button.Visible = True
        Curve_Cancel_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Picks the point outline colour and redraws the preview.
    ''' </summary>
    Private Sub Curve_Point_Line_Button_Click(sender As Object, e As EventArgs) Handles Curve_Point_Line_Button.Click
        Curve_Ok_Button.Visible = False
        Curve_Cancel_Button.Visible = False
        ColorDialog.Color = Curve_PointLineColor_Temp
        ColorDialog.ShowDialog()
        Curve_PointLineColor_Temp = ColorDialog.Color
        DrawOneResultLine()
        Curve_Ok_Button.Visible = True
        Curve_Cancel_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Renders a preview of the current, unsaved curve style into Curve_PictureBox: a horizontal
    ''' line across the middle with one point marker at its centre. It reads the combo boxes, text
    ''' boxes and *_Temp colours directly.
    ''' </summary>
    Sub DrawOneResultLine()

        'resize to picturebox size (* or /     C_Print_sizing )

        Dim NewMap As New Bitmap(Curve_PictureBox.Size.Width, Curve_PictureBox.Size.Height)
        ' Drawing goes into a fresh bitmap of the picture box's size, which then replaces the
        ' shown image.
        Dim g As Graphics = Graphics.FromImage(NewMap)

        Dim Pen As Pen
        Dim Brush As Brush
        Dim d As Point


        ' The coordinates below are given in the 0 to 1000 range passed here for both axes.
        GO.SetScale(g, Curve_PictureBox.Size.Width, Curve_PictureBox.Size.Height, 0, 1000, 0, 1000)

        Dim Line As Point        'linjen

        'Line curve
        Pen = New Pen(Curve_LineColor_Temp)
        ' Combo index 1 to 4 gives a dash style, and 0, no selection (-1) or anything else gives a
        ' solid line.
        Select Case Curve_Linetype_ComboBox.SelectedIndex
            Case 1 : Pen.DashStyle = Drawing2D.DashStyle.Dash
            Case 2 : Pen.DashStyle = Drawing2D.DashStyle.Dot
            Case 3 : Pen.DashStyle = Drawing2D.DashStyle.DashDot
            Case 4 : Pen.DashStyle = Drawing2D.DashStyle.DashDotDot
            Case Else : Pen.DashStyle = Drawing2D.DashStyle.Solid
        End Select
        ' The width text is rounded to an integer by CInt (ties to even) and multiplied by 50, so
        ' 2 gives a pen width of 100 and 2.5 also gives 100.
        Pen.Width = 50 * CInt(EuroVal(Curve_Linetype_TextBox.Text))
        ' Round end caps keep wide dashed previews from showing square ends.
        Pen.EndCap = Drawing2D.LineCap.Round

        'Draw Line
        Line.X = 0
        ' The line runs from x 0 to x 1000 at mid-height y 500.
        Line.Y = 500
        d.X = 1000
        d.Y = 500
        g.DrawLine(Pen, Line, d)

        'Draw Point
        ''******** bredde och längd
        Dim x, y As Integer
        ' br and hö are the marker's width and height.
        Dim br, hö As Integer
        ' The marker width is 5 times the rounded size. For example, size 10 gives br = 50.
        br = CInt(EuroVal(Curve_Point_Size_TextBox.Text)) * 5
        ' The height is br scaled by the box's width-to-height ratio. For a 200 by 100 box, br 50
        ' gives hö = 100.
        hö = CInt((br * Curve_PictureBox.Size.Width) / Curve_PictureBox.Size.Height)

        'Brush
        x = 500 - (br / 2)
        ' Centres the marker on (500, 500). With br 50 and hö 100, x = 475 and y = 450.
        y = 500 - (hö / 2)
        Brush = New SolidBrush(Curve_PointColor_Temp)
        g.FillEllipse(Brush, x, y, br, hö)


        ' The same pen is reused for the outline, so it keeps the line's dash style but gets width
        ' 1.
        Pen.Color = Curve_PointLineColor_Temp
        Pen.Width = 1
        g.DrawEllipse(Pen, x, y, br, hö)

        ReplaceImage(Curve_PictureBox, NewMap)

        ' The pen, brush and Graphics are disposed after drawing. The bitmap is handed to
        ' ReplaceImage instead.
        Pen.Dispose()
        Brush.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Picks the label font. A cancelled dialog keeps the seeded font, and the sample label shows
    ''' its name and size.
    ''' </summary>
    Private Sub Curve_Font_Button_Click(sender As Object, e As EventArgs) Handles Curve_Font_Button.Click
        Curve_Ok_Button.Visible = False
        Curve_Cancel_Button.Visible = False
        FontDialog.Font = Curve_Font_Temp
        FontDialog.ShowDialog()
        Curve_Font_Temp = FontDialog.Font
        Curve_ActFont_Label.Text = Curve_Font_Temp.Name & " " & L.Text(Me, "size") & ":" & Curve_Font_Temp.Size
        Curve_Ok_Button.Visible = True
        Curve_Cancel_Button.Visible = True

    End Sub

    ''' <summary>
    ''' Switches the panel to edit the unique style of the measure chosen in the combo box. Nothing
    ''' happens when no item is selected.
    ''' </summary>
    Private Sub Curve_Uniqe_Button_Click(sender As Object, e As EventArgs) Handles Curve_Uniqe_Button.Click
        If Curve_Uniqe_ComboBox.SelectedIndex > -1 Then
            ' The style currently shown, standard or another measure, is stored first so switching
            ' never discards edits.
            StoreData(CurvCorrection_Temp_ActIndex)

            ' The same-as-standard button is offered only if the target measure already has unique
            ' settings.
            SameAsStd_Button.Visible = GP.Curvetype.Correction_Temp(Curve_Uniqe_ComboBox.SelectedIndex + 1).Activated


            ' Combo item n maps to measure n + 1, because index 0 is reserved for the standard.
            ' The first item therefore edits measure 1.
            CurvCorrection_Temp_ActIndex = Curve_Uniqe_ComboBox.SelectedIndex + 1
            'mark background
            Curve_Panel.BackColor = System.Drawing.Color.Khaki
            Curve_Label.Text = L.UText(Me, "Uniqe settings for") & " " & GP.MeasureName(CurvCorrection_Temp_ActIndex)
            ' The form-level CurvCorrection_Temp slot for this measure is refreshed from GP's
            ' working copy before the panel is redrawn.
            CurvCorrection_Temp(CurvCorrection_Temp_ActIndex) = GP.Curvetype.Correction_Temp(CurvCorrection_Temp_ActIndex)

            DX_desc.Text = L.Text(Me, "Figur flyttning")
            DX_TextBox.Visible = True
            DX_TextBox.Text = GP.Text_dx(CurvCorrection_Temp_ActIndex).ToString
            DY_TextBox.Visible = True
            DY_TextBox.Text = GP.Text_dy(CurvCorrection_Temp_ActIndex).ToString
            DX_Label.Visible = True
            DY_Label.Visible = True
            DrawMenuCurve()
        End If
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, GP.Curvetype.Reset_Temp runs. The edit mode and the panel display
    ''' are not changed here.
    ''' </summary>
    Private Sub Curve_AllNonUniqe_Button_Click(sender As Object, e As EventArgs) Handles Curve_AllNonUniqe_Button.Click
        Dim a As Integer
        a = MsgBox(L.UText(Me, "Do you whant to set all part to standard values?"), MsgBoxStyle.YesNo)
        If a = MsgBoxResult.Yes Then
            'Reset all 
            GP.Curvetype.Reset_Temp()

        End If
    End Sub

    ''' <summary>
    ''' After Yes, the working styles are reset, the panel is forced back to standard mode and it is
    ''' redrawn.
    ''' </summary>
    Private Sub Curve_Reset_Button_Click(sender As Object, e As EventArgs) Handles Curve_Reset_Button.Click
        Dim a As Integer
        a = MsgBox(L.UText(Me, "Do you whant to set all part to standard values?"), MsgBoxStyle.YesNo)
        If a = MsgBoxResult.Yes Then
            DrawMenuCurve()
            'Reset all 
            GP.Curvetype.Reset_Temp()
            CurvCorrection_Temp_ActIndex = 0
            ' The form's slot 0 is refreshed from GP's working standard after the reset.
            CurvCorrection_Temp(CurvCorrection_Temp_ActIndex) = GP.Curvetype.Correction_Temp(0)

            DrawMenuCurve()
            ' With no combo selection (-1), this reads entry 0, the standard's Activated flag.
            SameAsStd_Button.Visible = GP.Curvetype.Correction_Temp(Curve_Uniqe_ComboBox.SelectedIndex + 1).Activated
        End If
    End Sub

    Private Sub Curve_No_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Curve_No_CheckBox.CheckedChanged

    End Sub

    ''' <summary>
    ''' Forwards to the delete button's handler, so the menu and the button share one code path.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        RentLines_Delete_Button_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Forwards to the add button's handler.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        RentLines_Add_Button_Click(sender, e)
    End Sub


    ''' <summary>
    ''' The header and scale font pickers follow the curve pattern but hide the Scale panel's OK and
    ''' Cancel buttons during the dialog.
    ''' </summary>
    Private Sub Header_Font_Button_Click(sender As Object, e As EventArgs) Handles Header_Font_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        FontDialog.Font = Header_Font_Temp
        FontDialog.ShowDialog()
        Header_Font_Temp = FontDialog.Font
        Header_Font_Ex_Label.Text = Header_Font_Temp.Name & " " & L.Text(Me, "size") & ":" & Header_Font_Temp.Size
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Header colour is shown on the sample label and kept in Header_FontColor_Temp until the Scale
    ''' panel is confirmed.
    ''' </summary>
    Private Sub Header_FontColor_Button_Click(sender As Object, e As EventArgs) Handles Header_FontColor_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        ColorDialog.Color = Header_FontColor_Temp
        ColorDialog.ShowDialog()
        Header_FontColor_Temp = ColorDialog.Color
        Header_Font_Ex_Label.ForeColor = Header_FontColor_Temp
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Picks the investment scale font into its temp field and shows its name and size.
    ''' </summary>
    Private Sub Scale_Investment_Font_Button_Click(sender As Object, e As EventArgs) Handles Scale_Investment_Font_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        FontDialog.Font = Scale_Investment_Font_Temp
        FontDialog.ShowDialog()
        Scale_Investment_Font_Temp = FontDialog.Font
        Scale_Investment_Font_Ex_Label.Text = Scale_Investment_Font_Temp.Name & " " & L.Text(Me, "size") & ":" & Scale_Investment_Font_Temp.Size
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True

    End Sub

    ''' <summary>
    ''' Picks the investment scale colour into its temp field.
    ''' </summary>
    Private Sub Scale_Investment_FontColor_Button_Click(sender As Object, e As EventArgs) Handles Scale_Investment_FontColor_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        ColorDialog.Color = Scale_Investment_FontColor_Temp
        ColorDialog.ShowDialog()
        Scale_Investment_FontColor_Temp = ColorDialog.Color
        Scale_Investment_Font_Ex_Label.ForeColor = Scale_Investment_FontColor_Temp
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True
    End Sub


    ''' <summary>
    ''' Picks the saving scale font into its temp field.
    ''' </summary>
    Private Sub Scale_Saving_Font_Button_Click(sender As Object, e As EventArgs) Handles Scale_Saving_Font_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        FontDialog.Font = Scale_Saving_Font_Temp
        FontDialog.ShowDialog()
        Scale_Saving_Font_Temp = FontDialog.Font
        Scale_Saving_Font_Ex_Label.Text = Scale_Saving_Font_Temp.Name & " " & L.Text(Me, "size") & ":" & Scale_Saving_Font_Temp.Size
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True

    End Sub

    ''' <summary>
    ''' Picks the saving scale colour into its temp field.
    ''' </summary>
    Private Sub Scale_Saving_FontColor_Button_Click(sender As Object, e As EventArgs) Handles Scale_Saving_FontColor_Button.Click
        Scale_Ok_Button.Visible = False
        Scale_Cancel_Button.Visible = False
        ColorDialog.Color = Scale_Saving_FontColor_Temp
        ColorDialog.ShowDialog()
        Scale_Saving_FontColor_Temp = ColorDialog.Color
        Scale_Saving_Font_Ex_Label.ForeColor = Scale_Saving_FontColor_Temp
        Scale_Ok_Button.Visible = True
        Scale_Cancel_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Checking the box loads the standard header font, colour and zero offsets into the temp
    ''' fields. Unchecking leaves those values in place and only unlocks the controls for editing.
    ''' </summary>
    Private Sub Header_Standard_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Header_Standard_CheckBox.CheckedChanged
        If Header_Standard_CheckBox.Checked Then
            Header_Font_Temp = StoredFont(GP.View.Header.Stdfont, 1)
            Header_Adjustment_X_TextBox.Text = "0"
            Header_Adjustment_Y_TextBox.Text = "0"

            Header_FontColor_Temp = System.Drawing.Color.FromArgb(GP.View.Header.Stdfont.Color)

            Header_Font_Ex_Label.ForeColor = Header_FontColor_Temp
            Header_Font_Ex_Label.Text = Header_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Header_Font_Temp.Size
        End If
        ' The custom controls are enabled exactly when the standard box is unchecked.
        Header_Font_Button.Enabled = Not (Header_Standard_CheckBox.Checked)
        Header_FontColor_Button.Enabled = Not (Header_Standard_CheckBox.Checked)
        Header_Adjustment_X_TextBox.Enabled = Not (Header_Standard_CheckBox.Checked)
        Header_Adjustment_Y_TextBox.Enabled = Not (Header_Standard_CheckBox.Checked)
    End Sub

    ''' <summary>
    ''' The same pattern applies to the investment scale: checked means standard font, colour and
    ''' zero offsets, with the controls locked.
    ''' </summary>
    Private Sub Scale_Investment_Standard_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Scale_Investment_Standard_CheckBox.CheckedChanged
        If Scale_Investment_Standard_CheckBox.Checked Then
            Scale_Investment_Font_Temp = StoredFont(GP.View.Investment.Stdfont, 1)
            Scale_Investment_Adjustment_X_TextBox.Text = "0"
            Scale_Investment_Adjustment_Y_TextBox.Text = "0"
            Scale_Investment_FontColor_Temp = System.Drawing.Color.FromArgb(GP.View.Investment.Stdfont.Color)

            Scale_Investment_Font_Ex_Label.ForeColor = Scale_Investment_FontColor_Temp
            Scale_Investment_Font_Ex_Label.Text = Scale_Investment_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Scale_Investment_Font_Temp.Size
        End If
        Scale_Investment_Font_Button.Enabled = Not (Scale_Investment_Standard_CheckBox.Checked)
        Scale_Investment_FontColor_Button.Enabled = Not (Scale_Investment_Standard_CheckBox.Checked)
        Scale_Investment_Adjustment_X_TextBox.Enabled = Not (Scale_Investment_Standard_CheckBox.Checked)
        Scale_Investment_Adjustment_Y_TextBox.Enabled = Not (Scale_Investment_Standard_CheckBox.Checked)
    End Sub
    ''' <summary>
    ''' The same pattern applies to the saving scale.
    ''' </summary>
    Private Sub Scale_Saving_Standard_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Scale_Saving_Standard_CheckBox.CheckedChanged
        If Scale_Saving_Standard_CheckBox.Checked Then
            Scale_Saving_Font_Temp = StoredFont(GP.View.Saving.Stdfont, 1)
            Scale_Saving_Adjustment_X_TextBox.Text = "0"
            Scale_Saving_Adjustment_Y_TextBox.Text = "0"
            Scale_Saving_FontColor_Temp = System.Drawing.Color.FromArgb(GP.View.Saving.Stdfont.Color)

            Scale_Saving_Font_Ex_Label.ForeColor = Scale_Saving_FontColor_Temp
            Scale_Saving_Font_Ex_Label.Text = Scale_Saving_Font_Temp.Name & " , " & L.Text(Me, "size") & " :" & Scale_Saving_Font_Temp.Size
        End If
        Scale_Saving_Font_Button.Enabled = Not (Scale_Saving_Standard_CheckBox.Checked)
        Scale_Saving_FontColor_Button.Enabled = Not (Scale_Saving_Standard_CheckBox.Checked)
        Scale_Saving_Adjustment_X_TextBox.Enabled = Not (Scale_Saving_Standard_CheckBox.Checked)
        Scale_Saving_Adjustment_Y_TextBox.Enabled = Not (Scale_Saving_Standard_CheckBox.Checked)
    End Sub

    ''' <summary>
    ''' Loads a project chosen by the user, rejects report template files, then rebuilds the rent
    ''' lines, the per-measure rent results and the window title.
    ''' </summary>
    Friend Sub LoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadToolStripMenuItem.Click
        'Load input    
        Dim a As Integer
        a = OpenFileDialog.ShowDialog()


        If a = DialogResult.OK Then
            Dim ReadingText As String = ""
            Dim AutoXY As Boolean
            Dim X As Double
            Dim Y As Double
            ActualFile = OpenFileDialog.FileName
            Try
                ' The whole file is read here only to test for the template marker. GP.ReadData
                ' below reads the file again itself.
                Using streamReader As New System.IO.StreamReader(ActualFile)
                    Dim read_ As String = streamReader.ReadToEnd()
                    ReadingText = read_
                    streamReader.Close()
                End Using

            Catch
                ' Any read error ends the load before GP is touched, so the current project stays
                ' in memory.
                MsgBox("Could not read the file")
                Exit Sub
            End Try
            ' A file containing "<report-text>" is a report template and is refused. The Swedish
            ' message says it cannot be opened here.
            If InStr(ReadingText, "<report-text>") > 0 Then
                MsgBox("Detta är en rapportmallfil kan ej öppnas här!")
                Exit Sub
            End If


            ' Order matters: GP is filled from the file, then SetPriceInt and BlankSavings run,
            ' and the stored rent lines are imported into RentLines before rents are calculated.
            GP.ReadData(ActualFile)
            GP.SetPriceInt()

            BlankSavings()

            RentLines.Import(GP.StoredRenteLines)
            Dim Rent As Double = GP.StoredRenteLines.Line(1).Rent

            ResetTextpositionsToolStripMenuItem.Visible = False

            ' Each measure 1 to NoMeasures gets its rent result recalculated, and the reset menu
            ' item is shown if any of them has a nonzero text offset.
            For i = 1 To GP.NoMeasures
                GP.Result(i).Rent_Measure.Result = GP.CalculateRent_Index(i)
                AutoXY = GP.Text_dxdy_auto(i)
                X = GP.Text_dx(i)
                Y = GP.Text_dy(i)
                If (X <> 0) Or (Y <> 0) Then
                    ResetTextpositionsToolStripMenuItem.Visible = True
                End If
            Next i
            ' The title shows the loaded project's name in brackets.
            Me.Text = "[" & GP.Name & "]"
            DiagramTimer.Enabled = True
            Fresh_up()

        End If
    End Sub
    ''' <summary>
    ''' Returns True when a write permission demand for the path succeeds. A SecurityException is
    ''' shown to the user and gives False, and other exceptions are not caught here.
    ''' </summary>
    Function IHaveRigthsToWriteHere(ByVal FullFileName As String) As Boolean
        Dim fiop As FileIOPermission
        fiop = New FileIOPermission(FileIOPermissionAccess.Write, FullFileName)
        Try
            fiop.Demand()
        Catch ex As SecurityException
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function
    Friend Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim a As Integer
        a = SaveFileDialog.ShowDialog()
        ' 1 is the value of DialogResult.OK.
        If a = 1 Then
            ' ActualFile is updated even if the permission check then fails, so a later Save
            ' targets this path.
            ActualFile = SaveFileDialog.FileName
            If IHaveRigthsToWriteHere(ActualFile) Then
                ' The rent lines are exported into GP first so that SaveData writes them with the
                ' project.
                RentLines.Export(GP.StoredRenteLines)
                GP.SaveData(ActualFile)
                Me.Text = "[" & GP.Name & "]"
                DiagramTimer.Enabled = True
                ' Resets the unsaved-changes marker after a successful save.
                ChangedData = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' With no current file, this behaves like Save As. Otherwise it writes to ActualFile silently,
    ''' without changing the title or the timer.
    ''' </summary>
    Friend Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        If (ActualFile = "") Then
            Dim a As Integer
            a = SaveFileDialog.ShowDialog()
            If a = 1 Then
                ActualFile = SaveFileDialog.FileName
                If IHaveRigthsToWriteHere(ActualFile) Then
                    RentLines.Export(GP.StoredRenteLines)
                    GP.SaveData(ActualFile)
                    Me.Text = "[" & GP.Name & "]"
                    DiagramTimer.Enabled = True
                    ChangedData = 0
                End If
            End If
        Else
            If IHaveRigthsToWriteHere(ActualFile) Then
                RentLines.Export(GP.StoredRenteLines)
                GP.SaveData(ActualFile)
                ChangedData = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the tooltip panel 10 units right of and below Source's Left and Top. Source is used
    ''' late-bound, so it must expose Top and Left members.
    ''' </summary>
    Sub ToolTipM(Text As String, Source As Object)
        TooltextPanel.Top = Source.top + 10
        TooltextPanel.Left = Source.left + 10
        TooltextLabel.Text = Text
        TooltextPanel.Visible = True
        ' Bringing the panel to front keeps it above the diagram and the other panels.
        TooltextPanel.BringToFront()
    End Sub


    Private Sub GraphsToolStripMenuItem_MouseHover(sender As Object, e As EventArgs) Handles GraphsToolStripMenuItem.MouseHover

    End Sub

    Private Sub TotalConceptToolStripMenuItem1_MouseHover(sender As Object, e As EventArgs) Handles TotalConceptToolStripMenuItem1.MouseHover

    End Sub

    ''' <summary>
    ''' Switches the diagram to the total-concept view, with its print panel tagged "Total", and
    ''' shows the rent line, curve and scale menus.
    ''' </summary>
    Private Sub TotalConceptToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TotalConceptToolStripMenuItem1.Click
        If FlagDataShowen Then FlagDataShowen = False
        PB.BringToFront()
        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.Tag = "Total"
        PrintGraph_Panel.BringToFront()
        EnergyAsInputToolStripMenuItem.Visible = False
        UseAdvancedMenuForInputToolStripMenuItem.Visible = False
        SetActMenu(TotalConceptToolStripMenuItem1)
        ' Style and DiagramType select the view drawn when the diagram timer fires.
        Style = 0
        DiagramType = 1
        DiagramTimer.Enabled = True
        RentLinesToolStripMenuItem.Visible = True
        CurveToolStripMenuItem.Visible = True
        ScalesToolStripMenuItem.Visible = True
        ' Calling the resize handler lays out the controls for this view.
        STform_Resize(sender, e)

    End Sub

    ''' <summary>
    ''' Switches to the running-cost (before/after) view. DiagramType 2 with Energy_Costs 1 and
    ''' ShowEnergy False makes SetBeforeAfter draw costs rather than energy.
    ''' </summary>
    Private Sub RunningCostsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RunningCostsToolStripMenuItem1.Click

        If GP.View.BeforeAfter.AutoScale Then
            GP.View.BeforeAfter.ScaleMax = GP.View.BeforeAfter.ScaleMax
            GP.View.BeforeAfter.ScaleGrid1 = GP.View.BeforeAfter.ScaleGrid1
            GP.View.BeforeAfter.ScaleGrid2 = GP.View.BeforeAfter.ScaleGrid2
        End If
        DiagramType = 2
        Energy_Costs = 1
        EnergyAsInputToolStripMenuItem.Visible = False
        UseAdvancedMenuForInputToolStripMenuItem.Visible = False
        SetActMenu(RunningCostsToolStripMenuItem1)
        ' ShowEnergy is cleared before SetBeforeAfter runs, so that call sees cost mode.
        GP.View.BeforeAfter.ShowEnergy = False
        SetBeforeAfter(sender, e, 0)
        PrintGraph_Panel.Visible = Show_Print_Copy
        PrintGraph_Panel.BringToFront()

        ' The "Cost" tag identifies this view to the print panel.
        PrintGraph_Panel.Tag = "Cost"
    End Sub

End Class
