Imports System.Drawing.Printing

Public Class PrintTests
    ''' <summary>
    ''' Raises Document's PrintPage for an A4 landscape page with margins of one inch, drawn on a
    ''' white bitmap (hundredths of an inch as pixels). PrintDocument.Print needs a printer under
    ''' Mono, this does not.
    ''' </summary>
    Private Shared Function Printed(ByVal Document As PrintDocument) As Bitmap
        Dim Page As New Bitmap(1169, 827)
        Using G = Graphics.FromImage(Page)
            G.Clear(Color.White)
            Dim E As New PrintPageEventArgs(G, New Rectangle(100, 100, 969, 627), New Rectangle(0, 0, Page.Width, Page.Height), Nothing)
            GetType(PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Document, {E})
        End Using
        Return Page
    End Function

    <Fact>
    Public Sub TableCopyPutsTheMeasuresOnTheClipboard()
        Run(Sub()
                Dim F = MainForm()
                F.IndataToolStripMenuItem.PerformClick()
                F.CopyGraph_Button.PerformClick()
                Dim Lines = Clipboard.GetText().Split({Environment.NewLine}, StringSplitOptions.None)
                Assert.StartsWith("Enable" & vbTab & "Number" & vbTab & "Name", Lines(0))
                Assert.StartsWith("True" & vbTab & "6" & vbTab & "Test_Text_7" & vbTab & "40" & vbTab & "3500" & vbTab, Lines(7))
            End Sub)
    End Sub

    <Fact>
    Public Sub GraphPrintPageDrawsOnThePage()
        Run(Sub()
                Dim F = MainForm()
                F.DiagramType = 1
                Dim Page = Printed(F.PrintDocument1)
                Assert.Contains(Enumerable.Range(100, 969), Function(x) Page.GetPixel(x, 300).ToArgb() <> Color.White.ToArgb())
                ' The whole graph (1000 x 667 hundredths of an inch below y = 100) holds the last measure's red point in its right half.
                Assert.Contains(Enumerable.Range(500, 500).SelectMany(Function(x) Enumerable.Range(100, 667).Select(Function(y) Page.GetPixel(x, y))), Function(C) C.R > 200 AndAlso C.G < 50 AndAlso C.B < 50)
            End Sub)
    End Sub

    <Fact>
    Public Sub FilePrintGraphShowsTheChosenDiagram()
        Run(Sub()
                Dim F = MainForm()
                F.RunningCostsToolStripMenuItem1.PerformClick()
                F.TotalConceptGraphToolStripMenuItem.PerformClick()
                Dim G = TotalTool_2015.My.MyProject.Forms.GraphPrint
                G.Refresh()
                ' The running costs' heat bars are orange-red, a colour the total concept graph lacks.
                Dim Image = CType(G.PB.Image, Bitmap)
                G.Close()
                F.TotalConceptToolStripMenuItem1.PerformClick()
                Assert.Contains(Enumerable.Range(0, Image.Width), Function(x) Image.GetPixel(x, Image.Height * 3 \ 4).ToArgb() = Color.OrangeRed.ToArgb())
            End Sub)
    End Sub

    ''' <summary>
    ''' The table is printed in two blocks of columns, one below the other, each closed by the
    ''' bottom line of the last measure's row.
    ''' </summary>
    <Fact>
    Public Sub TablePrintPageDrawsEveryMeasure()
        Run(Sub()
                Dim F = MainForm()
                F.IndataToolStripMenuItem.PerformClick()
                Dim Page = Printed(F.PrintDocument2)
                Dim BlockHeight = F.Data_Grid.ColumnHeadersHeight + F.Data_Grid.Rows.Cast(Of DataGridViewRow).Sum(Function(R) R.Height)
                Dim LastLine = Enumerable.Range(0, Page.Height).Last(Function(y) Enumerable.Range(105, 100).All(Function(x) Page.GetPixel(x, y).R < 128))
                Assert.InRange(LastLine, 100 + 2 * BlockHeight - 2, 100 + 2 * BlockHeight + 2)
            End Sub)
    End Sub

    <Fact>
    Public Sub DataShowsTheResultTableWithItsSumAndCopiesIt()
        Run(Sub()
                Dim F = MainForm()
                F.DataToolStripMenuItem.PerformClick()
                Dim R = TotalTool_2015.My.MyProject.Forms.ResultTableForm
                Assert.Equal(8, R.DG.RowCount)
                Assert.Equal({"6", "Test_Text_7", "60.00"}, {R.DG.Rows(6).Cells(0).Value, R.DG.Rows(6).Cells(1).Value, R.DG.Rows(6).Cells(2).Value})
                Assert.Equal({"Sum", "601.67", "835.11"}, {R.DG.Rows(7).Cells(0).Value, R.DG.Rows(7).Cells(2).Value, R.DG.Rows(7).Cells(9).Value})
                R.CopyGraph_Button.PerformClick()
                Assert.Contains("Sum" & vbTab & "-" & vbTab & "601.67" & vbTab, Clipboard.GetText())
                ' With one measure fewer, a redraw of the open table ends with the sum row.
                GP.DeleteMeasure(6)
                F.DrawData()
                R.Acumulerat.Checked = True
                Assert.Equal({7, "Sum"}, {R.DG.RowCount, R.DG.Rows(6).Cells(0).Value})
                R.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub IndataPrintShowsTheTotalsAndEachProfit()
        Run(Sub()
                Dim F = MainForm()
                F.IndataToolStripMenuItem1.PerformClick()
                Dim P = TotalTool_2015.My.MyProject.Forms.IndataPrint
                Dim Sum = P.Data_Grid.Rows(GP.NoMeasures)
                Assert.Equal({"Sum", "8500.00", "571.10"}, {Sum.Cells(2).Value, Sum.Cells(4).Value, Sum.Cells(12).Value})
                Assert.Equal({"4.36", "2.37", "3.44", "0.75", "0.49", "0.18"}, Enumerable.Range(0, GP.NoMeasures).Select(Function(i) CStr(P.Data_Grid.Rows(i).Cells(13).Value)))
                P.Close()
            End Sub)
    End Sub
End Class
