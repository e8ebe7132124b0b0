Imports System.IO
Imports System.Net

Partial Class STform
    Inherits System.Windows.Forms.Form
#Region "Define"

#End Region
#Region "Edit menuStrip"
    ''' <summary>
    ''' Opens the extra-line panel at 50,50 and fills both halves from GP.Extraline_1 and
    ''' GP.Extraline_2. Each combo box is cleared and refilled before its SelectedIndex is set,
    ''' because the index only means something against the items just listed, and clearing stops
    ''' items from piling up when the menu is chosen again. When a Checked value here changes, the
    ''' CheckedChanged handlers below run and update which dependent controls are visible.
    ''' </summary>
    Private Sub ExtralineToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExtralineToolStripMenuItem1.Click
        ExtraLinePanel.Visible = True
        ExtraLinePanel.Top = 50
        ExtraLinePanel.Left = 50


        ' The five line types are added in a fixed order, and Extraline_1.Type is later used as a
        ' zero-based index into this list, so 0 selects Solid and 4 selects Dash Dot Dot.
        ExtraLine_1_Linetype_ComboBox.Items.Clear()
        ExtraLine_1_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Solid")))
        ExtraLine_1_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash")))
        ExtraLine_1_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dot")))
        ExtraLine_1_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot")))
        ExtraLine_1_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot Dot")))

        ExtraLine_1_Value_ComboBox.Items.Clear()
        ' Each item is the measure number, a dash and the measure's name, so item k-1 holds
        ' measure k. The Value-to-index mapping below relies on that; with NoMeasures = 0 the loop
        ' adds nothing.
        For Lop As Integer = 1 To GP.NoMeasures
            ExtraLine_1_Value_ComboBox.Items.Add(CStr(Lop) + " - " + GP.MeasureName(Lop))
        Next


        ExtraLine_1_Enable_CheckBox.Checked = GP.Extraline_1.Enable
        ExtraLine_1_FullLine_CheckBox.Checked = GP.Extraline_1.Fullline
        ExtraLine_1_Saving_CheckBox.Checked = GP.Extraline_1.Saving
        ExtraLine_1_Investment_CheckBox.Checked = GP.Extraline_1.Investment
        ' Snap values 1 to 4 each check one radio button; any other stored value leaves all four
        ' unchecked.
        ExtraLine_1_Snap_1_RadioButton.Checked = (GP.Extraline_1.Snap = 1)
        ExtraLine_1_Snap_2_RadioButton.Checked = (GP.Extraline_1.Snap = 2)
        ExtraLine_1_Snap_3_RadioButton.Checked = (GP.Extraline_1.Snap = 3)
        ExtraLine_1_Snap_4_RadioButton.Checked = (GP.Extraline_1.Snap = 4)
        ' The raw Value goes into the text box whatever the snap mode, so the same number serves
        ' the investment and saving modes.
        ExtraLine_1_Value_TextBox.Text = CStr(GP.Extraline_1.Value)
        ' Value is turned into a combo index and clamped to the listed measures. With 5 measures,
        ' Value 3 gives index 2 (measure 3), Value 9 gives index 4 (the last measure), and Value 0
        ' or below gives index 0. CInt rounds, so Value 3.6 becomes CInt(2.6) = 3.
        If GP.Extraline_1.Value > 0 Then
            If GP.Extraline_1.Value <= GP.NoMeasures Then
                ExtraLine_1_Value_ComboBox.SelectedIndex = CInt(GP.Extraline_1.Value - 1)
            Else
                ExtraLine_1_Value_ComboBox.SelectedIndex = GP.NoMeasures - 1
            End If
        Else
            ExtraLine_1_Value_ComboBox.SelectedIndex = 0
        End If
        ExtraLine_1_Linewith_TextBox.Text = CStr(GP.Extraline_1.Width)
        ' Type is used directly as the combo index, so it has to lie in 0..4 to match the five
        ' items added above.
        ExtraLine_1_Linetype_ComboBox.SelectedIndex = GP.Extraline_1.Type
        ' Color is held as a packed ARGB integer. The label's back colour serves as the swatch
        ' that the colour click handler reads and changes.
        ExtraLine_1_Color_Label.BackColor = System.Drawing.Color.FromArgb(GP.Extraline_1.Color)

        ' Same setup as for the first line, using the second line's controls and GP.Extraline_2.
        ExtraLine_2_Linetype_ComboBox.Items.Clear()
        ExtraLine_2_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Solid")))
        ExtraLine_2_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash")))
        ExtraLine_2_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dot")))
        ExtraLine_2_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot")))
        ExtraLine_2_Linetype_ComboBox.Items.Add(L.UText(Me, L.UText(Me, "Dash Dot Dot")))

        ExtraLine_2_Value_ComboBox.Items.Clear()
        For Lop As Integer = 1 To GP.NoMeasures
            ExtraLine_2_Value_ComboBox.Items.Add(CStr(Lop) + " - " + GP.MeasureName(Lop))
        Next

        ExtraLine_2_Enable_CheckBox.Checked = GP.Extraline_2.Enable
        ExtraLine_2_FullLine_CheckBox.Checked = GP.Extraline_2.Fullline
        ExtraLine_2_Saving_CheckBox.Checked = GP.Extraline_2.Saving
        ExtraLine_2_Investment_CheckBox.Checked = GP.Extraline_2.Investment
        ExtraLine_2_Snap_1_RadioButton.Checked = (GP.Extraline_2.Snap = 1)
        ExtraLine_2_Snap_2_RadioButton.Checked = (GP.Extraline_2.Snap = 2)
        ExtraLine_2_Snap_3_RadioButton.Checked = (GP.Extraline_2.Snap = 3)
        ExtraLine_2_Snap_4_RadioButton.Checked = (GP.Extraline_2.Snap = 4)
        ExtraLine_2_Value_TextBox.Text = CStr(GP.Extraline_2.Value)
        If GP.Extraline_2.Value > 0 Then
            If GP.Extraline_2.Value <= GP.NoMeasures Then
                ExtraLine_2_Value_ComboBox.SelectedIndex = CInt(GP.Extraline_2.Value - 1)
            Else
                ExtraLine_2_Value_ComboBox.SelectedIndex = GP.NoMeasures - 1
            End If
        Else
            ExtraLine_2_Value_ComboBox.SelectedIndex = 0
        End If
        ExtraLine_2_Linewith_TextBox.Text = CStr(GP.Extraline_2.Width)
        ExtraLine_2_Linetype_ComboBox.SelectedIndex = GP.Extraline_2.Type
        ExtraLine_2_Color_Label.BackColor = System.Drawing.Color.FromArgb(GP.Extraline_2.Color)

        ' Done last, so the panel sits above the other controls of the form once it is filled.
        ExtraLinePanel.BringToFront()
    End Sub

    ''' <summary>
    ''' The caption changes only when this button becomes checked, because CheckedChanged also fires
    ''' on the button that loses its check. Visibility is recomputed every time: the measure combo
    ''' is shown for snap 1, the text box for snap 2 or 3, and both stay hidden while the line is
    ''' disabled.
    ''' </summary>
    Private Sub ExtraLine_1_Snap_1_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_1_Snap_1_RadioButton.CheckedChanged
        If ExtraLine_1_Snap_1_RadioButton.Checked Then
            ExtraLine_1_Value_Label.Text = L.Text(Me, "Mesure to snap to")
        End If
        ' The same two visibility rules appear in the snap 1 to 3 handlers and in the enable
        ' handler of each line, so a change to one rule has to be made in all of them to keep them
        ' in step.
        ExtraLine_1_Value_TextBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And (ExtraLine_1_Snap_2_RadioButton.Checked Or ExtraLine_1_Snap_3_RadioButton.Checked)
        ExtraLine_1_Value_ComboBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And ExtraLine_1_Snap_1_RadioButton.Checked
    End Sub
    Private Sub ExtraLine_1_Snap_2_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_1_Snap_2_RadioButton.CheckedChanged
        If ExtraLine_1_Snap_2_RadioButton.Checked Then ExtraLine_1_Value_Label.Text = L.Text(Me, "Invesment")
        ExtraLine_1_Value_TextBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And (ExtraLine_1_Snap_2_RadioButton.Checked Or ExtraLine_1_Snap_3_RadioButton.Checked)
        ExtraLine_1_Value_ComboBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And ExtraLine_1_Snap_1_RadioButton.Checked
    End Sub

    Private Sub ExtraLine_1_Snap_3_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_1_Snap_3_RadioButton.CheckedChanged
        If ExtraLine_1_Snap_3_RadioButton.Checked Then ExtraLine_1_Value_Label.Text = L.Text(Me, "Saving")
        ExtraLine_1_Value_TextBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And (ExtraLine_1_Snap_2_RadioButton.Checked Or ExtraLine_1_Snap_3_RadioButton.Checked)
        ExtraLine_1_Value_ComboBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And ExtraLine_1_Snap_1_RadioButton.Checked
    End Sub

    ''' <summary>
    ''' Only the caption changes here. When snap 4 takes the check from another button in the same
    ''' group, that button's handler runs, finds none of snap 1, 2 or 3 checked, and hides both
    ''' value inputs.
    ''' </summary>
    Private Sub ExtraLine_1_Snap_4_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_1_Snap_4_RadioButton.CheckedChanged
        If ExtraLine_1_Snap_4_RadioButton.Checked Then ExtraLine_1_Value_Label.Text = L.Text(Me, "Rent")
    End Sub

    ''' <summary>
    ''' Same as the first line's snap 1 handler, applied to the second line's controls.
    ''' </summary>
    Private Sub ExtraLine_2_Snap_1_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_2_Snap_1_RadioButton.CheckedChanged
        If ExtraLine_2_Snap_1_RadioButton.Checked Then ExtraLine_2_Value_Label.Text = L.Text(Me, "Mesure to snap to")
        ExtraLine_2_Value_TextBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And (ExtraLine_2_Snap_2_RadioButton.Checked Or ExtraLine_2_Snap_3_RadioButton.Checked)
        ExtraLine_2_Value_ComboBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And ExtraLine_2_Snap_1_RadioButton.Checked

    End Sub

    Private Sub ExtraLine_2_Snap_2_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_2_Snap_2_RadioButton.CheckedChanged
        If ExtraLine_2_Snap_2_RadioButton.Checked Then ExtraLine_2_Value_Label.Text = L.Text(Me, "Investment")
        ExtraLine_2_Value_TextBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And (ExtraLine_2_Snap_2_RadioButton.Checked Or ExtraLine_2_Snap_3_RadioButton.Checked)
        ExtraLine_2_Value_ComboBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And ExtraLine_2_Snap_1_RadioButton.Checked
    End Sub

    Private Sub ExtraLine_2_Snap_3_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_2_Snap_3_RadioButton.CheckedChanged
        If ExtraLine_2_Snap_3_RadioButton.Checked Then ExtraLine_2_Value_Label.Text = L.Text(Me, "Saving")
        ExtraLine_2_Value_TextBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And (ExtraLine_2_Snap_2_RadioButton.Checked Or ExtraLine_2_Snap_3_RadioButton.Checked)
        ExtraLine_2_Value_ComboBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And ExtraLine_2_Snap_1_RadioButton.Checked
    End Sub

    Private Sub ExtraLine_2_Snap_4_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_2_Snap_4_RadioButton.CheckedChanged
        If ExtraLine_2_Snap_4_RadioButton.Checked Then ExtraLine_2_Value_Label.Text = L.Text(Me, "Rent")
    End Sub


    ''' <summary>
    ''' The shared ColorDialog is seeded with the label's colour, so it opens on the current choice.
    ''' The label then takes back the dialog's Color, which is what the line colour is later read
    ''' from.
    ''' </summary>
    Private Sub ExtraLine_1_Color_Label_Click(sender As Object, e As EventArgs) Handles ExtraLine_1_Color_Label.Click
        ColorDialog.Color = ExtraLine_1_Color_Label.BackColor
        ColorDialog.ShowDialog()
        ExtraLine_1_Color_Label.BackColor = ColorDialog.Color
    End Sub

    Private Sub ExtraLine_2_Color_Label_Click(sender As Object, e As EventArgs) Handles ExtraLine_2_Color_Label.Click
        ColorDialog.Color = ExtraLine_2_Color_Label.BackColor
        ColorDialog.ShowDialog()
        ExtraLine_2_Color_Label.BackColor = ColorDialog.Color
    End Sub


    ''' <summary>
    ''' Shows or hides the first line's options together with its enable box. The value text box and
    ''' combo also depend on the snap buttons and use the same rule as the snap handlers. Controls
    ''' whose names end in L get the same visibility as their counterparts.
    ''' </summary>
    Private Sub ExtraLine_1_Enable_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_1_Enable_CheckBox.CheckedChanged
        ExtraLine_1_FullLine_CheckBox.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Saving_CheckBox.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Investment_CheckBox.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Snap_1_RadioButton.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Snap_2_RadioButton.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Snap_3_RadioButton.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Value_TextBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And (ExtraLine_1_Snap_2_RadioButton.Checked Or ExtraLine_1_Snap_3_RadioButton.Checked)
        ExtraLine_1_Value_ComboBox.Visible = ExtraLine_1_Enable_CheckBox.Checked And ExtraLine_1_Snap_1_RadioButton.Checked
        ExtraLine_1_Value_Label.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Linewith_TextBox.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Linewith_TextBoxL.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Linetype_ComboBox.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Linetype_ComboBoxL.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Color_Label.Visible = ExtraLine_1_Enable_CheckBox.Checked
        ExtraLine_1_Color_LabelL.Visible = ExtraLine_1_Enable_CheckBox.Checked
    End Sub
    ''' <summary>
    ''' Same as the first line's enable handler, applied to the second line's controls.
    ''' </summary>
    Private Sub ExtraLine_2_Enable_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraLine_2_Enable_CheckBox.CheckedChanged
        ExtraLine_2_FullLine_CheckBox.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Saving_CheckBox.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Investment_CheckBox.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Snap_1_RadioButton.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Snap_2_RadioButton.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Snap_3_RadioButton.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Value_TextBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And (ExtraLine_2_Snap_2_RadioButton.Checked Or ExtraLine_2_Snap_3_RadioButton.Checked)
        ExtraLine_2_Value_ComboBox.Visible = ExtraLine_2_Enable_CheckBox.Checked And ExtraLine_2_Snap_1_RadioButton.Checked
        ExtraLine_2_Value_Label.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Linewith_TextBox.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Linewith_TextBoxL.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Linetype_ComboBox.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Linetype_ComboBoxL.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Color_Label.Visible = ExtraLine_2_Enable_CheckBox.Checked
        ExtraLine_2_Color_LabelL.Visible = ExtraLine_2_Enable_CheckBox.Checked
    End Sub
#End Region

    ''' <summary>
    ''' Once the user confirms, the updating panel is centred and the setup program is downloaded
    ''' asynchronously into a TotalTool_2 folder under the roaming application data folder.
    ''' DownloadCancel is cleared before the download starts so that Downloaded can tell a user
    ''' cancel from a failure.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Dim Result As MsgBoxResult
        Dim PathName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\TotalTool_2"

        Result = MsgBox(L.Text(Me, "The updating process need...."), MsgBoxStyle.OkCancel)
        If Result = MsgBoxResult.Ok Then
            ' Centres the panel in the client area; with a width of 800 and a panel of 300, Left
            ' becomes 250.
            UpdatingPanel.Left = (Me.ClientRectangle.Width - UpdatingPanel.Width) / 2
            UpdatingPanel.Top = (Me.ClientRectangle.Height - UpdatingPanel.Height) / 2
            DownloadCancel = False
            UpdatingPanel.Visible = True

            ' Any earlier copy is removed first, because Downloaded judges success only from
            ' whether the file exists and how large it is.
            If File.Exists(PathName + "\totaltool_2_setup.exe") Then File.Delete(PathName + "\totaltool_2_setup.exe")
            ' A new WebClient is made for each update. The Handles clause on dpc follows it
            ' through the WithEvents field. Downloaded takes no parameters and is accepted through
            ' relaxed delegate conversion, so it never sees the event's Error or Cancelled values
            ' and must judge the outcome from the file.
            httpclient = New System.Net.WebClient
            AddHandler httpclient.DownloadFileCompleted, AddressOf Downloaded
            httpclient.DownloadFileAsync(New Uri("https://updates.example/totaltool_2_setup.exe"), PathName + "\totaltool_2_setup.exe")
        End If

    End Sub

    ''' <summary>
    ''' The download was started on the UI thread, so WebClient raises this event there and the bar
    ''' can be set directly from ProgressPercentage, which runs from 0 to 100.
    ''' </summary>
    Private Sub dpc(sender As Object, e As DownloadProgressChangedEventArgs) Handles httpclient.DownloadProgressChanged
        Updating_ProgressBar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Decides the outcome from the file on disk. A file of at least 58000000 bytes is taken as a
    ''' complete download and launched; a smaller file or no file counts as not downloaded. For
    ''' example, a download cancelled after 20 MB goes down the smaller branch, and because
    ''' DownloadCancel is True no message is shown.
    ''' </summary>
    Private Sub Downloaded()
        Dim PathName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\TotalTool_2"
        If File.Exists(PathName + "\totaltool_2_setup.exe") Then
            Dim FI As New FileInfo(PathName + "\totaltool_2_setup.exe")
            If FI.Length < 58000000 Then
                ' The empty branch keeps quiet when the user cancelled; the error message appears
                ' only when the download ended without a cancel.
                If DownloadCancel Then
                Else
                    MsgBox(L.UText(Me, "Cant download the new version!"))
                End If
                UpdatingPanel.Visible = False
            Else
                DownloadCancel_Button.Visible = False
                Updating_ProgressBar.Visible = False
                UpdatingLabel.Text = L.UText(Me, "Exiting program and swiching to setup program")
                ' DoEvents lets the panel repaint with the new text and hidden controls before
                ' Process.Start is called.
                System.Windows.Forms.Application.DoEvents()
                System.Diagnostics.Process.Start(PathName + "\totaltool_2_setup.exe")
                ' The program ends on TurnOfftimer's tick instead of inside this completion
                ' handler, so the handler returns normally after starting the setup process.
                TurnOfftimer.Enabled = True
            End If
        Else
            If DownloadCancel Then
            Else
                MsgBox(L.UText(Me, "Cant download the new version!"))
            End If
            UpdatingPanel.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' The timer is switched off first so it cannot tick again. End then stops the process at once,
    ''' without raising the forms' closing events.
    ''' </summary>
    Private Sub TurnOfftimer_Tick(sender As Object, e As EventArgs) Handles TurnOfftimer.Tick
        TurnOfftimer.Enabled = False
        End


    End Sub
    ''' <summary>
    ''' The flag is set before CancelAsync. The completion event that follows a cancel then finds it
    ''' True in Downloaded and shows no error.
    ''' </summary>
    Private Sub DownloadCancel_Button_Click(sender As Object, e As EventArgs) Handles DownloadCancel_Button.Click
        DownloadCancel = True
        httpclient.CancelAsync()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub ThisVersionText_Click(sender As Object, e As EventArgs) Handles ThisVersionText.Click

    End Sub

    Private Sub DownloadInfo_Label_Click(sender As Object, e As EventArgs) Handles DownloadInfo_Label.Click

    End Sub

    Private Sub LatestVersionText_Click(sender As Object, e As EventArgs) Handles LatestVersionText.Click

    End Sub


    ''' <summary>
    ''' Joins Adds onto Orginal with Charac between them and trims the result; an empty Orginal gets
    ''' no separator. For example, ("a", "b", ", ") gives "a, b", ("", " b ", ",") gives "b", and
    ''' ("a", "", ", ") gives "a," because the trailing space is trimmed off.
    ''' </summary>
    Public Function AddAWord(ByVal Orginal As String, ByVal Adds As String, ByVal Charac As String) As String
        Dim Wordadd As String
        If Orginal = "" Then
            Wordadd = Trim(Adds)
        Else
            Wordadd = Trim(Orginal + Charac + Adds)
        End If
        Return Wordadd
    End Function

    Public Function CutTheWord(ByVal Text As String, ByVal MW As Integer, ByVal Font As Font, ByVal G As Graphics) As String
        Dim Re As String
        Dim SF As SizeF
        Dim I As Integer
        For I = 4 To Text.Length
            SF = G.MeasureString(Trim(Microsoft.VisualBasic.Left(Text, I)), Font)
            If SF.Width > MW Then
                Exit For
            End If
        Next
        Re = Trim(Microsoft.VisualBasic.Left(Text, I - 3)) + ".."
        Return Re
    End Function


    Private Sub Sort_of_Savingscale_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Sort_of_Savingscale_ComboBox.SelectedIndexChanged

    End Sub

    Private Sub GraphsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GraphsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The press point is scaled by WX and WY and shifted by ten times the client size, the same
    ''' mapping MouseMove and MouseUp use. The first label from 0 to NoMeasures whose TextMeasures
    ''' box contains the point becomes the drag target. TextMoving_Tot holds its index, or -1 when
    ''' nothing was hit, and the other two handlers do nothing while it is -1.
    ''' </summary>
    Private Sub PB_MouseDown(sender As Object, e As MouseEventArgs) Handles PB.MouseDown
        Dim I As Integer
        Dim X, Y As Long
        TextMoving_Tot = -1
        X = e.X * WX - PB.ClientRectangle.Width * 10
        Y = e.Y * WY - PB.ClientRectangle.Height * 10
        For I = 0 To GP.NoMeasures
            TextMoving(I) = False
            If TextMeasures(I).Inside(CInt(X), CInt(Y)) Then
                ' The start is taken back by the label's present offset, so that a label dragged
                ' before moves on from where it lies.
                TextMoving_dxy(0, 0) = X - GP.Text_dx(I) / SX_Inv(1)
                ' The y offset is added back rather than subtracted because y offsets run opposite
                ' to the screen y. MouseMove matches this by taking TextMoving_dxy(0, 1) - Y, so
                ' moving the pointer up increases Text_dy.
                TextMoving_dxy(0, 1) = Y + GP.Text_dy(I) / SYD_Inv(1)
                TextMoving_Tot = I
                TextMoving(I) = True
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' While a label is held, each move recomputes its offsets and redraws through DrawDiag_24N, so
    ''' the label follows the pointer.
    ''' </summary>
    Private Sub PB_MouseMove(sender As Object, e As MouseEventArgs) Handles PB.MouseMove

        Dim X, Y As Long
        If TextMoving_Tot > -1 Then
            X = e.X * WX - PB.ClientRectangle.Width * 10
            Y = e.Y * WY - PB.ClientRectangle.Height * 10
            TextMoving(TextMoving_Tot) = False
            ' Offsets are measured from the stored start point each time, not added up move by
            ' move, so skipped move events cause no drift.
            GP.Text_dx(TextMoving_Tot) = SX_Inv(CSng(X - TextMoving_dxy(0, 0)))
            GP.Text_dy(TextMoving_Tot) = SYD_Inv(CSng(TextMoving_dxy(0, 1) - Y))
            DrawDiag_24N(PB, 2, System.Drawing.Color.White)
        End If


    End Sub

    ''' <summary>
    ''' Applies the final offsets in the same way as MouseMove and shows the reset menu item so the
    ''' moved labels can be put back. TextMoving_Tot is set to -1 before the redraw, which ends the
    ''' drag.
    ''' </summary>
    Private Sub PB_MouseUp(sender As Object, e As MouseEventArgs) Handles PB.MouseUp
        Dim X, Y As Long
        If TextMoving_Tot > -1 Then

            TextMoving(TextMoving_Tot) = False

            X = e.X * WX - PB.ClientRectangle.Width * 10
            Y = e.Y * WY - PB.ClientRectangle.Height * 10

            GP.Text_dx(TextMoving_Tot) = SX_Inv(CSng(X - TextMoving_dxy(0, 0)))
            GP.Text_dy(TextMoving_Tot) = SYD_Inv(CSng(TextMoving_dxy(0, 1) - Y))
            ResetTextpositionsToolStripMenuItem.Visible = True

            TextMoving_Tot = -1
            DrawDiag_24N(PB, 2, System.Drawing.Color.White)
        End If

    End Sub

    Private Sub Data_Grid_Scroll(sender As Object, e As ScrollEventArgs) Handles Data_Grid.Scroll
        Dim I As Integer
        Dim Row2Del As Integer
        Dim nextdisplayedRow As Integer = Data_Grid.RowCount - Data_Grid.Rows.GetRowCount(DataGridViewElementStates.Displayed)

        If e.ScrollOrientation = ScrollOrientation.HorizontalScroll Then Exit Sub
        If e.NewValue > e.OldValue Then
            For I = 0 To e.NewValue - 1
                If Data_Grid.Rows(I).Selected = True Then Data_Grid.Rows(I).Selected = False
            Next
        Else
            For I = 0 To nextdisplayedRow - e.NewValue
                Row2Del = Data_Grid.RowCount - 1 - I
                ' The two clamps keep Row2Del inside 0..RowCount-1 when the loop runs past the
                ' first row.
                If Row2Del < 0 Then Row2Del = 0
                If Row2Del >= Data_Grid.RowCount Then Row2Del = Data_Grid.RowCount - 1
                If Data_Grid.Rows(Row2Del).Selected = True Then Data_Grid.Rows(Row2Del).Selected = False
            Next
        End If
    End Sub

    Private Sub Data_Grid_SizeChanged(sender As Object, e As EventArgs) Handles Data_Grid.SizeChanged
        Dim I As Integer
        Dim Row2Del As Integer
        Dim nextdisplayedRow As Integer
        If Data_Grid.RowCount <= 0 Then Exit Sub
        nextdisplayedRow = Data_Grid.RowCount - Data_Grid.Rows.GetRowCount(DataGridViewElementStates.Displayed)

        For I = 0 To nextdisplayedRow
            Row2Del = Data_Grid.RowCount - 1 - I
            If Row2Del < 0 Then Row2Del = 0
            If Row2Del >= Data_Grid.RowCount Then Row2Del = Data_Grid.RowCount - 1
            If Data_Grid.Rows(Row2Del).Selected = True Then Data_Grid.Rows(Row2Del).Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Hides the item again, since a finished drag shows it. For every label from 0 to NoMeasures,
    ''' it sets the auto flag and zeroes both offsets, then enables DiagramTimer instead of drawing
    ''' here.
    ''' </summary>
    Private Sub ResetTextpositionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetTextpositionsToolStripMenuItem.Click
        ResetTextpositionsToolStripMenuItem.Visible = False

        For I As Integer = 0 To GP.NoMeasures
            GP.Text_dxdy_auto(I) = True
            GP.Text_dx(I) = 0.0
            GP.Text_dy(I) = 0.0
        Next
        DiagramTimer.Enabled = True
    End Sub

    Private Sub Scale_Panel_Paint(sender As Object, e As PaintEventArgs) Handles Scale_Panel.Paint

    End Sub

    Private Sub W_Click(sender As Object, e As EventArgs) Handles W.Click

    End Sub

    ''' <summary>
    ''' Deletes the ini file in the application folder and restarts the program. Delete errors are
    ''' swallowed, and the File.Exists check afterwards decides between the message and the restart.
    ''' If the file is not there, nothing happens.
    ''' </summary>
    Private Sub ResetInifileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetInifileToolStripMenuItem.Click

        Dim FILENAME As String
        FILENAME = AppPartName + "\Totaltool_2.ini"
        If File.Exists(FILENAME) Then
            Try
                My.Computer.FileSystem.DeleteFile(FILENAME)
            Catch ex As Exception
            End Try
            If File.Exists(FILENAME) Then
                MsgBox("Could not delete file")
            Else
                ' WriteIni is cleared before Application.Exit, so code that reads it while the
                ' forms close finds it False. Application.Exit closes the forms and returns, so
                ' Process.Start still runs and launches a new instance from the same executable
                ' path.
                WriteIni = False
                System.Windows.Forms.Application.Exit()
                Diagnostics.Process.Start(System.Windows.Forms.Application.ExecutablePath)
            End If
        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub
End Class
