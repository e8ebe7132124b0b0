' Shows a print layout for the measures: a grid of each measure's figures plus two sum rows, the
' building area, the current default printer and a diagram drawn into PB. At load, the grid is
' filled from the GP arrays. The measures use indices 1 to NoMeasures, and the sums use indices
' 1000 and 999. Each Paint redraws the diagram. Both print buttons hide ControlPanel, set
' landscape page settings on PrintForm, print the form's client area and then close the form,
' whether or not anything was printed. The PrintDocument and PrintDialog methods each build a new
' document per call, so event handlers never pile up on a shared one.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Public Class IndataPrint

    Public FormLanguage As String = ""
    Public PrintDocument1 As New PrintDocument
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub

    Private Sub IndataPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, First As Boolean = True
        L.RenameForm(Me)
        ' Label2 keeps its designer text when no file is open.
        If STform.ActualFile <> "" Then
            Label2.Text = STform.ActualFile
        End If

        If L.Language = "Svenska" Then
            ProgramTilel.Text = "Totaltool-2015"
        Else
            ProgramTilel.Text = "Totaltool-2015"
        End If

        Actual_Printer_Label.Text = DefaultPrinterName()
        ' Format "0" rounds the area to whole square metres, so 123.6 shows as 124m².
        AreaOfBuildingLabel.Text = L.UText(About, "Area of building") + " = " + Format(GP.AreaOfBuilding_Get(), "0") + "m²" 'AreaOfBuilding

        ' Makes sure there is one row per measure plus two sum rows, so 5 measures give 7 rows.
        ' Rows already present are reused rather than added again.
        For i = 1 To GP.NoMeasures + 2
            If Data_Grid.RowCount < i Then
                Data_Grid.Rows.Add()
            End If

        Next
        ' GP arrays start at 1 and grid rows at 0, so measure i goes into row i - 1.
        For i = 1 To GP.NoMeasures
            DrawRow(Data_Grid, i - 1, i, GP.MeasureName(i), Format(GP.LifeTime(i), ""), 0)
            ' These overwrite cells 0 and 1 that DrawRow just set, so the number cell holds
            ' MeasureNo as it is rather than through LocalTXT.
            Data_Grid.Rows(i - 1).Cells(0).Value = GP.Enabled(i)
            Data_Grid.Rows(i - 1).Cells(1).Value = GP.MeasureNo(i)
        Next

        ' Columns 9 and 10 hold the cooling energy and cost, and are hidden unless cooling is
        ' enabled.
        Data_Grid.Columns(9).Visible = GP.CoolEnabled  'Cool
        Data_Grid.Columns(10).Visible = GP.CoolEnabled  'Cool

        ' GP index 1000 holds the totals over all measures. They go into the row just after the last
        ' measure. Its Enabled box is set to False so the row does not read as a measure.
        Data_Grid.Rows(GP.NoMeasures).Cells(1).Value = "-"
        Data_Grid.Rows(GP.NoMeasures).Cells(0).Value = False
        Data_Grid.Rows(GP.NoMeasures).Cells(2).Value = L.UText(About, "SUM")
        Data_Grid.Rows(GP.NoMeasures).Cells(3).Value = Format(GP.LifeTime(1000), "")
        Data_Grid.Rows(GP.NoMeasures).Cells(4).Value = LocalTXT(GP.Investment(1000).Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(5).Value = LocalTXT(GP.Saving_Heat(1000).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(6).Value = LocalTXT(GP.Saving_Heat(1000).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(7).Value = LocalTXT(GP.Saving_El(1000).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(8).Value = LocalTXT(GP.Saving_El(1000).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(9).Value = LocalTXT(GP.Saving_Cool(1000).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(10).Value = LocalTXT(GP.Saving_Cool(1000).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(11).Value = LocalTXT(GP.Saving_Aux_Cost(1000).Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(12).Value = LocalTXT(GP.Saving_Total(1000).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(13).Value = "-" ' A sum has no profit or required rent, as in the main table
        Data_Grid.Rows(GP.NoMeasures).Cells(14).Value = "-"
        Data_Grid.Rows(GP.NoMeasures).Cells(15).Value = LocalTXT(GP.Result(1000).Rent_Acc.Text)
        Data_Grid.Rows(GP.NoMeasures).Cells(16).Value = LocalTXT(Format(GP.LCC(1000).Total.Result, "0"))

        ' The next row takes index 999, the sum up to row NoMeasures_Part. Unlike the totals row,
        ' it shows profit and both rent values.
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(1).Value = "-"
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(0).Value = False
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(2).Value = L.UText(About, "Summa to row") + " " + CStr(GP.NoMeasures_Part)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(3).Value = Format(GP.LifeTime(999), "")
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(4).Value = LocalTXT(GP.Investment(999).Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(5).Value = LocalTXT(GP.Saving_Heat(999).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(6).Value = LocalTXT(GP.Saving_Heat(999).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(7).Value = LocalTXT(GP.Saving_El(999).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(8).Value = LocalTXT(GP.Saving_El(999).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(9).Value = LocalTXT(GP.Saving_Cool(999).Energy.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(10).Value = LocalTXT(GP.Saving_Cool(999).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(11).Value = LocalTXT(GP.Saving_Aux_Cost(999).Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(12).Value = LocalTXT(GP.Saving_Total(999).Cost.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(13).Value = LocalTXT(GP.Result(999).Profit.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(14).Value = LocalTXT(GP.Result(999).Rent_Measure.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(15).Value = LocalTXT(GP.Result(999).Rent_Acc.Text)
        Data_Grid.Rows(GP.NoMeasures + 1).Cells(16).Value = LocalTXT(Format(GP.LCC(999).Total.Result, "0"))

    End Sub

    ''' <summary>
    ''' Writes one DataIndex entry into grid row No. Adjust moves every value left by that many
    ''' columns: with 0, the text goes to cell 2 and LCC to 16; with 2, the text goes to cell 0 and
    ''' LCC to 14. The enabled and number cells are only written when Adjust is 0, so that a shift
    ''' does not overwrite them.
    ''' </summary>
    Sub DrawRow(ByVal Grid As System.Windows.Forms.DataGridView, ByVal No As Integer, ByVal DataIndex As Integer, ByVal Text As String, ByVal LifeTime As String, ByVal Adjust As Integer)

        If Adjust = 0 Then
            Grid.Rows(No).Cells(1).Value = LocalTXT(Format(GP.MeasureNo(DataIndex), ""))
            Grid.Rows(No).Cells(0).Value = GP.Enabled(DataIndex)
        End If
        Grid.Rows(No).Cells(2 - Adjust).Value = Text
        Grid.Rows(No).Cells(3 - Adjust).Value = LifeTime
        Grid.Rows(No).Cells(4 - Adjust).Value = LocalTXT(GP.Investment(DataIndex).Text) 'Investment
        Grid.Rows(No).Cells(5 - Adjust).Value = LocalTXT(GP.Saving_Heat(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(6 - Adjust).Value = LocalTXT(GP.Saving_Heat(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(7 - Adjust).Value = LocalTXT(GP.Saving_El(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(8 - Adjust).Value = LocalTXT(GP.Saving_El(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(9 - Adjust).Value = LocalTXT(GP.Saving_Cool(DataIndex).Energy.Text)
        Grid.Rows(No).Cells(10 - Adjust).Value = LocalTXT(GP.Saving_Cool(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(11 - Adjust).Value = LocalTXT(GP.Saving_Aux_Cost(DataIndex).Text)
        Grid.Rows(No).Cells(12 - Adjust).Value = LocalTXT(GP.Saving_Total(DataIndex).Cost.Text)
        Grid.Rows(No).Cells(13 - Adjust).Value = LocalTXT(GP.Result(DataIndex).Profit.Text)
        Grid.Rows(No).Cells(14 - Adjust).Value = LocalTXT(GP.Result(DataIndex).Rent_Measure.Text)
        Grid.Rows(No).Cells(15 - Adjust).Value = LocalTXT(GP.Result(DataIndex).Rent_Acc.Text)
        ' LCC is rounded to a whole number before LocalTXT, so 1234.6 becomes "1235".
        Grid.Rows(No).Cells(16 - Adjust).Value = LocalTXT(Format(GP.LCC(DataIndex).Total.Result, "0"))

    End Sub

    ''' <summary>
    ''' The diagram is redrawn on every paint, so it is back after the window is covered or resized.
    ''' </summary>
    Private Sub IndataPrint_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        DrawDiagram_24N.DrawDiag_24N(PB, 2, Color.White)
    End Sub

    Private Bmp As Bitmap
    ''' <summary>
    ''' WithEvents is needed for the Handles clause on PD_PrintPage to bind to PD.
    ''' </summary>
    Private WithEvents PD As New PrintDocument
    Private Sub xButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub PD_PrintPage(ByVal sender As Object, _
                ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                        Handles PD.PrintPage
        ' The image is drawn unscaled at the top-left corner of the margins, and PB.Image must not
        ' be Nothing when this runs.
        e.Graphics.DrawImage(PB.Image, e.MarginBounds.Left, e.MarginBounds.Top)

    End Sub

    ''' <summary>
    ''' SetResolution changes only the bitmap's dpi, not its pixel count. DrawImage with just a
    ''' position scales by that dpi, so a 1200-pixel-wide PB comes out one inch wide. Printing
    ''' happens only if the dialog returns OK.
    ''' </summary>
    Public Sub test(ByVal e As PaintEventArgs)
        Dim pictureBmp As New Bitmap(PB.Width, PB.Height)
        pictureBmp.SetResolution(1200, 1200)
        PB.DrawToBitmap(pictureBmp, New Rectangle(0, 0, PB.Width, PB.Height))
        e.Graphics.DrawImage(pictureBmp, 0, 0)

        Dim printDoc As New PrintDocument
        Dim printDialog1 As New PrintDialog
        AddHandler printDoc.PrintPage, AddressOf PB_PrintPage
        printDialog1.Document = printDoc
        If printDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printDoc.Print()
        End If
    End Sub
    ''' <summary>
    ''' Calls DrawDiag_24N on PB with the same arguments as the Paint handler. The
    ''' PrintPageEventArgs e is not read.
    ''' </summary>
    Private Sub PB_PrintPage(ByVal sender As Object, _
                ByVal e As PrintPageEventArgs)
        DrawDiagram_24N.DrawDiag_24N(PB, 2, Color.White)
    End Sub
    ''' <summary>
    ''' A new PrintDocument is made on each click, so AddHandler attaches PB_PrintPage once per
    ''' document, not once more on every click.
    ''' </summary>
    Private Sub btnPrintPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim printDoc As New PrintDocument
        Dim printDialog1 As New PrintDialog
        AddHandler printDoc.PrintPage, AddressOf PB_PrintPage
        printDialog1.Document = printDoc
        If printDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printDoc.Print()
        End If
    End Sub
    Sub x()
        Dim printDoc As New PrintDocument
        Dim printDialog1 As New PrintDialog
        AddHandler printDoc.PrintPage, AddressOf PB_PrintPage
        printDialog1.Document = printDoc
        If printDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printDoc.Print()
        End If
    End Sub
    ''' <summary>
    ''' Captures the whole form, title bar included, at its current pixel size. The bitmap is
    ''' disposed after drawing because it is made anew on each page.
    ''' </summary>
    Private Sub myPrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim formBmp As New Bitmap(Me.Width, Me.Height)
        formBmp.SetResolution(1200, 1200)
        Me.DrawToBitmap(formBmp, New Rectangle(0, 0, Me.Width, Me.Height))
        e.Graphics.DrawImage(formBmp, 0, 0)
        formBmp.Dispose()

    End Sub
    Private Sub x2()
    End Sub

    Private Sub Print_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_Button.Click
        ' ControlPanel is hidden first so its buttons are not in the captured client area. The
        ' form then closes, so the panel is never shown again.
        ControlPanel.Visible = False
        ' This sets Kind on the resolution object that the page settings already hold.
        PrintForm.PrinterSettings.DefaultPageSettings.PrinterResolution.Kind() = Drawing.Printing.PrinterResolutionKind.High
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Left = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Landscape = True
        ' When the printer lists a High resolution entry, that entry replaces the resolution
        ' object whose Kind was set above.
        For Each res As PrinterResolution In PrintForm.PrinterSettings.PrinterResolutions
            If res.Kind = PrinterResolutionKind.High Then
                PrintForm.PrinterSettings.DefaultPageSettings.PrinterResolution = res
                Exit For
            End If
        Next
        ' PrintToPrinter sends the capture straight to PrintForm's printer, with no dialog or
        ' preview.
        PrintForm.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
        ' ClientAreaOnly captures the form without its title bar and borders.
        PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        Me.Close()
    End Sub
    ''' <summary>
    ''' The parameterless overload only creates a local PrintDocument.
    ''' </summary>
    Sub test()
        Dim doc As New PrintDocument()

    End Sub
    ''' <summary>
    ''' Unlike Print_Button, this lets the user pick a printer first. It asks for A4 and uses a
    ''' small left margin, and it does not request High resolution.
    ''' </summary>
    Private Sub ChangePrinterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePrinterButton.Click
        ControlPanel.Visible = False
        Dim i1 As System.Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4
        Dim myshort As Int16 = Drawing.Printing.PaperKind.A4
        Dim printdialog1 As New PrintDialog
        Dim paperA4 As New Drawing.Printing.PaperSize(CStr(CInt(i1)), 210, 297)


        ' The printer's A4 entry is used when it lists one. The message box only warns; printing
        ' still goes on if the paper size is not A4.
        For Each ps As PaperSize In PrintForm.PrinterSettings.PaperSizes
            If ps.Kind = PaperKind.A4 Then
                PrintForm.PrinterSettings.DefaultPageSettings.PaperSize = ps
                printdialog1.PrinterSettings.DefaultPageSettings.PaperSize = ps
                Exit For
            End If
        Next
        ' The warning appears when the printer has no A4 entry, and the print settings are left
        ' unchanged.
        If PrintForm.PrinterSettings.DefaultPageSettings.PaperSize.Kind <> Drawing.Printing.PaperKind.A4 Then
            MsgBox("Not A4")
        End If

        ' Margins are in hundredths of an inch, so the left margin is 0.1 inch and the others are
        ' zero.
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Left = 10
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
        If printdialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied back from the dialog. The A4 paper, margins and
            ' landscape set on PrintForm above stay as they are.
            PrintForm.PrinterSettings.PrinterName = printdialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        ' The form closes even when the dialog is cancelled and nothing was printed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Follows the same dialog flow as btnPrintPicture_Click, but hides ControlPanel first and
    ''' closes the form afterwards in every case.
    ''' </summary>
    Private Sub xChangePrinterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim printDoc As New PrintDocument
        Dim printDialog1 As New PrintDialog
        ControlPanel.Visible = False
        AddHandler printDoc.PrintPage, AddressOf PB_PrintPage
        printDialog1.Document = printDoc
        If printDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printDoc.Print()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes the form without printing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
