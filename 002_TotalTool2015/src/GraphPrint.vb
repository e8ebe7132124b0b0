''' <summary>
''' Shows one of three diagrams and sends the form's client area to a printer, then closes itself.
''' On load the default printer name goes into Actual_Printer_Label and the form is passed to
''' L.RenameForm. Every Paint redraws into PB according to My.Forms.STform.DiagramType. Print_Button
''' and ChangePrinterButton first hide ControlPanel, then set zero-ish margins and landscape on
''' PrintForm and print the client area, the second only after a printer dialog returns OK. Several
''' other routines build their own PrintDocument, show a PrintDialog and hook PB_PrintPage as the
''' page handler.
''' </summary>
Public Class GraphPrint
    Public FormLanguage As String = ""
    Private WithEvents PD As New System.Drawing.Printing.PrintDocument

    Private Sub GraphPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Actual_Printer_Label.Text = DefaultPrinterName()
        L.RenameForm(Me)
    End Sub
    ''' <summary>
    ''' DiagramType picks the drawing: 1 draws the 24N diagram, 2 the before/after diagram, 3 the
    ''' property diagram using GP.Finance.Method; any other value leaves PB as it is. Because this
    ''' runs on every Paint, PB is refreshed whenever the form is redrawn.
    ''' </summary>
    Private Sub IndataPrint_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Select Case My.Forms.STform.DiagramType
            Case 1
                DrawDiagram_24N.DrawDiag_24N(PB, 2, Color.White)
            Case 2
                DrawDiagram_BeforeAfter.DrawDiag_BeforeAfter(PB, 1, Color.AntiqueWhite)
            Case 3
                DrawDiagramProperty_Value.DrawDiag_Property(PB, 1, GP.Finance.Method)
        End Select
    End Sub
    '-------------------------------------------------------------------------
    Private Sub xButton1_Click(sender As System.Object, e As System.EventArgs)
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub PD_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        ' PB.Image is drawn unscaled with its top-left corner at the top-left of the page margins,
        ' so an image larger than the printable area is cut off at the right and bottom.
        e.Graphics.DrawImage(PB.Image, e.MarginBounds.Left, e.MarginBounds.Top)
    End Sub
    ''' <summary>
    ''' PB is copied into a bitmap of its own size and painted at the origin of the given Graphics,
    ''' and then the user is asked for a printer before printing through PB_PrintPage.
    ''' </summary>
    Sub test(ByVal e As PaintEventArgs)
        Dim bmp As New Bitmap(PB.Width, PB.Height)
        PB.DrawToBitmap(bmp, New Rectangle(0, 0, PB.Width, PB.Height))
        e.Graphics.DrawImage(bmp, 0, 0)
        Dim pd As New Printing.PrintDocument
        ' Below chomes up a dialog to choose py this print
        Dim pdlg As New PrintDialog
        AddHandler pd.PrintPage, AddressOf PB_PrintPage
        pdlg.Document = pd
        If pdlg.ShowDialog = Windows.Forms.DialogResult.OK Then pd.Print()
    End Sub

    ''' <summary>
    ''' Redraws the 24N diagram into PB with the same arguments the Paint handler uses for diagram
    ''' type 1; the page's e.Graphics is not used.
    ''' </summary>
    Private Sub PB_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        DrawDiagram_24N.DrawDiag_24N(PB, 2, Color.White)
    End Sub

    Private Sub btnPrintPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pd As New Printing.PrintDocument
        Dim pdlg As New PrintDialog
        AddHandler pd.PrintPage, AddressOf PB_PrintPage
        pdlg.Document = pd
        ' Print runs only when the dialog returns OK; on Cancel the PrintDocument is left without
        ' printing.
        If pdlg.ShowDialog = Windows.Forms.DialogResult.OK Then pd.Print()
    End Sub

    Sub x()
        Dim pd As New Printing.PrintDocument
        ' Below chomes up a dialog to choose py this print
        Dim pdlg As New PrintDialog
        AddHandler pd.PrintPage, AddressOf PB_PrintPage
        pdlg.Document = pd
        If pdlg.ShowDialog = Windows.Forms.DialogResult.OK Then pd.Print()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------
    Private Sub myPrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' The bitmap covers the whole form (Width and Height include borders and title bar), not
        ' just the client area, and is disposed once DrawImage has copied it onto the page.
        Dim bmp As _
                   New Bitmap(Me.Width, Me.Height)
        Me.DrawToBitmap(bmp, _
                   New Rectangle(0, 0, Me.Width, Me.Height))

        e.Graphics.DrawImage(bmp, 0, 0)
        bmp.Dispose()
    End Sub

    Private Sub Print_Button_Click(sender As System.Object, e As System.EventArgs) Handles Print_Button.Click
        ' Hiding ControlPanel first keeps the buttons out of the captured client area; the form
        ' closes afterwards, so the panel is never shown again.
        ControlPanel.Visible = False
        ' Margins are in hundredths of an inch; all four are zero here, and landscape is set
        ' before Print so the capture is laid out across the wide side.
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Left = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Landscape = True

        PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        Me.Close()
    End Sub

    Private Sub ChangePrinterButton_Click(sender As System.Object, e As System.EventArgs) Handles ChangePrinterButton.Click
        ControlPanel.Visible = False

        Dim pkSize As System.Drawing.Printing.PaperKind = Printing.PaperKind.A4
        Dim PaperSize As Short = 9

        Dim PrintDialog1 As New PrintDialog

        Dim psize As New Drawing.Printing.PaperSize(pkSize, 210, 297)
        ' The A4 entry is taken from the paper list of the printer currently in
        ' PrintForm.PrinterSettings, not the one picked below, when that list holds one.
        For Each ps As Printing.PaperSize In PrintForm.PrinterSettings.PaperSizes
            ' When the current printer offers no A4 entry, neither PrintForm nor the dialog has
            ' its paper size changed.
            If ps.Kind = Printing.PaperKind.A4 Then
                PrintForm.PrinterSettings.DefaultPageSettings.PaperSize = ps
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = ps
                Exit For
            End If
        Next
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        ' Unlike Print_Button_Click, the left margin here is 10, a tenth of an inch.
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Left = 10
        PrintForm.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintForm.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        ' Only the printer name is copied from the dialog to PrintForm; other choices made in the
        ' dialog are not applied. On Cancel nothing prints, but the form still closes below.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
        Me.Close()
    End Sub

    Private Sub xChangePrinterButton_Click(sender As System.Object, e As System.EventArgs)
        ' Below chomes up a dialog to choose py this print
        Dim pd As New Printing.PrintDocument
        Dim pdlg As New PrintDialog

        ' The panel is hidden before the dialog, and the form closes whatever the dialog result.
        ControlPanel.Visible = False
        AddHandler pd.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf PB_PrintPage)

        pdlg.Document = pd
        If pdlg.ShowDialog = Windows.Forms.DialogResult.OK Then pd.Print()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without printing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
