Imports System.Reflection

''' <summary>
''' The graphs as STform's menu handlers draw them in PB, read back from the image's pixels.
''' </summary>
Public Class GraphsTests
    ' A world point (as the drawers and PB_MouseDown count) as a pixel of PB.
    Private Shared Function Pixel(ByVal F As STform, ByVal X As Double, ByVal Y As Double) As Drawing.Point
        ' This turns world coordinates into PB pixels: x = (X + Width*10)/115 and y = (Y +
        ' Height*10)/120. For example, with Width 800 and X = 0, x is 8000/115 ≈ 69.57, and CInt
        ' makes that 70.
        Return New Drawing.Point(CInt((X + F.PB.Width * 10) / 115), CInt((Y + F.PB.Height * 10) / 120))
    End Function

    ' The value at the top of the bar drawn around world X, found from the axis up to the first
    ' background pixel, on a scale of ScaleMax.
    Private Shared Function BarValue(ByVal F As STform, ByVal X As Double, ByVal ScaleMax As Double, ByVal Back As Color) As Double
        ' The walk starts 300 world units, about 2.5 pixels, above the zero line at Global_Scal_Y,
        ' so it begins inside the bar.
        Dim P = Pixel(F, X, Global_Scal_Y - 300)
        Dim Bmp As Bitmap = F.PB.Image
        ' The scan climbs one pixel row at a time until it meets the background colour. The bar
        ' must therefore end below the image's top row.
        While Bmp.GetPixel(P.X, P.Y).ToArgb <> Back.ToArgb
            P.Y -= 1
        End While
        ' The first background row is mapped back to world Y = P.Y*120 - Height*10, and then to a
        ' value. For example, world Y = Global_Scal_Y/4 gives 0.75*ScaleMax. That row is one pixel
        ' above the bar's top, so the callers' tolerances allow for it.
        Return (1 - (P.Y * 120 - F.PB.Height * 10) / Global_Scal_Y) * ScaleMax
    End Function

    Private Shared Sub Mouse(ByVal F As STform, ByVal Name As String, ByVal P As Drawing.Point)
        ' Control's protected OnMouseDown, OnMouseMove and OnMouseUp are invoked by reflection on
        ' PB. This raises its mouse events at pixel P, as a real left click would.
        GetType(Control).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.PB, {New MouseEventArgs(MouseButtons.Left, 1, P.X, P.Y, 0)})
    End Sub

    <Fact>
    Public Sub TotalConceptCurveEndsAtTheTotalInvestmentAndSaving()
        Run(Sub()
                Dim F = MainForm()
                ' EndPoint is a lambda, so it recomputes after the investment changes. Total
                ' investment is scaled along X. Total saving is scaled along Y, inverted so that a
                ' larger saving lies higher.
                Dim EndPoint = Function() Pixel(F, GetTotalInvestment(GP.NoMeasures) / GP.View.Investment.ScaleMax * Global_Scal_X, (1 - GetTotalSaving(GP.NoMeasures) / GP.View.Saving.ScaleMax) * Global_Scal_Y)
                F.TotalConceptToolStripMenuItem1.PerformClick()
                Pump()
                Dim Before = EndPoint()
                ' The curve's last point must be drawn in red at the computed pixel.
                Assert.Equal(Color.Red.ToArgb, CType(F.PB.Image, Bitmap).GetPixel(Before.X, Before.Y).ToArgb)
                Try
                    GP.Investment(6).SetValueFromText("1000")
                    GP.SetNumber(GP.NoMeasures)
                    F.TotalConceptToolStripMenuItem1.PerformClick()
                    Pump()
                    Dim After = EndPoint()
                    Assert.NotEqual(Before, After)
                    Assert.Equal(Color.Red.ToArgb, CType(F.PB.Image, Bitmap).GetPixel(After.X, After.Y).ToArgb)
                Finally
                    ' This puts measure 6 back to 3500 and recomputes, so later tests see the
                    ' example's numbers.
                    GP.Investment(6).SetValueFromText("3500")
                    GP.SetNumber(GP.NoMeasures)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub RunningCostsBeforeAndAfterDifferByTheTotalSaving()
        Run(Sub()
                Dim F = MainForm()
                F.RunningCostsToolStripMenuItem1.PerformClick()
                Pump()
                Dim Scale = GP.View.BeforeAfterCost.ScaleMax
                ' The bars are sampled at 1/(NoOfStaples + 1) and NoOfStaples/(NoOfStaples + 1) of
                ' the width. With NoOfStaples = 2, that is at 1/3 and 2/3 of Global_Scal_X.
                Dim Before = BarValue(F, Global_Scal_X / (NoOfStaples + 1), Scale, Color.AntiqueWhite)
                Dim After = BarValue(F, Global_Scal_X * NoOfStaples / (NoOfStaples + 1), Scale, Color.AntiqueWhite)
                Assert.Equal(GetValueOfSort_BFAFCost(GP.Saving_Total(0).Cost_After_Value), Before, 0.01)
                ' The drop from the first bar to the last must equal the total saving, in the same
                ' unit.
                Assert.Equal(GetValueOfSort_BFAFCost(GetTotalSaving(GP.NoMeasures)), Before - After, 0.01)
            End Sub)
    End Sub

    <Fact>
    Public Sub PropertyValueIsDrawnPerMethod()
        Run(Sub()
                Dim F = MainForm()
                F.PropertyValueToolStripMenuItem2.PerformClick()
                Try
                    For Each Item In {F.AToolStripMenuItem, F.NetCapitalizationMethodToolStripMenuItem, F.CashFlowMethodToolStripMenuItem}
                        Item.PerformClick()
                        Pump()
                        Dim R = GP.Result(1000)
                        ' Choose is 1-based: Method 1 picks Dividend_Yield, 2 picks
                        ' Net_Capitalization and 3 picks Cashflow.
                        Dim Increase = Choose(GP.Finance.Method, R.Dividend_Yield, R.Net_Capitalization, R.Cashflow)
                        Dim Expected = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.BuildingValue + Increase)
                        Assert.Equal(Expected, BarValue(F, Global_Scal_X * NoOfStaples / (NoOfStaples + 1), GP.View.Property.ScaleMax, Color.White), 0.1)
                        ' The value must rise by more than 0.5 above the building value alone, so
                        ' the increase is really drawn and not lost in the tolerance.
                        Assert.True(Expected > GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.BuildingValue) + 0.5)
                    Next
                Finally
                    ' Method 3 is set back in Finally, whichever item was clicked last.
                    GP.Finance.Method = 3
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ALabelDraggedStaysAndResetPutsItBack()
        Run(Sub()
                Dim F = MainForm()
                F.TotalConceptToolStripMenuItem1.PerformClick()
                Pump()
                Dim Start = F.TextMeasures(1)
                ' The drag starts at the pixel at the centre of the first measure label's box.
                Dim P = Pixel(F, (Start.X1 + Start.X2) / 2, (Start.Y1 + Start.Y2) / 2)
                ' The first drag goes down, moves by (20, -10) and is released at (40, -30).
                Mouse(F, "OnMouseDown", P)
                Mouse(F, "OnMouseMove", P + New Size(20, -10))
                Mouse(F, "OnMouseUp", P + New Size(40, -30))
                ' A second drag moves the label on from where the first left it.
                Mouse(F, "OnMouseDown", P + New Size(40, -30))
                Mouse(F, "OnMouseUp", P + New Size(60, -30))
                ' In total the label moves 60 pixels right and 30 up, which is 60*115 and -30*120
                ' in world units. The ranges allow one pixel of rounding either way.
                Assert.InRange(F.TextMeasures(1).X1 - Start.X1, 59 * 115, 61 * 115)
                Assert.InRange(F.TextMeasures(1).Y1 - Start.Y1, -31 * 120, -29 * 120)
                ' After a drag, the reset item must be visible.
                Assert.True(F.ResetTextpositionsToolStripMenuItem.Visible)
                F.ResetTextpositionsToolStripMenuItem.PerformClick()
                Pump()
                Assert.Equal(Start, F.TextMeasures(1))
            End Sub)
    End Sub
End Class
