' Draws the stacked before-and-after staple diagram of running costs or energy use into a
' PictureBox, using the shared drawing helpers and the Global_Scal_X/Global_Scal_Y scale.
' SetStaples fills StaplesIndex and NoOfStaples, and SX, StapleName and the drawing loop then read
' them. NewDrawing must run before any SX, SY or SYD call, because it sets the global scale those
' functions divide by. DrawBox and DrawBoxCost each add one coloured box on top of a running
' Level. BeforeAfter_Result is reset at the start of each drawing and set when a box is too tall
' to draw.
#Region "Option"
Option Explicit On
#End Region

Imports System.Drawing
Imports System.Drawing.Drawing2D.DashStyle
Imports System.Math


Module DrawDiagram_BeforeAfter
    Friend BeforeAfter_Result As Integer

    Friend Function CPoint(ByVal X As Object, ByVal y As Object) As Point
        Dim P As Point
        P.X = CInt(X)
        P.Y = CInt(y)
        Return P
    End Function

    ''' <summary>
    ''' Splits the width into NoOfStaples + 1 slots so staple K is centred at K. With 3 staples,
    ''' staple 2 sits at half the width.
    ''' </summary>
    Private Function SX(ByVal XValue As Single) As Single
        Return CSng(XValue / (NoOfStaples + 1) * Global_Scal_X)
    End Function

    ''' <summary>
    ''' Measures downward from the bottom edge, so a value of 0 lands on Global_Scal_Y. It uses the
    ''' energy scale or the cost scale depending on ShowEnergy.
    ''' </summary>
    Private Function SY(ByVal YValue As Single) As Single
        If GP.View.BeforeAfter.ShowEnergy Then
            Return CSng((1 - YValue / GP.View.BeforeAfter.ScaleMax) * Global_Scal_Y)
        End If
        Return CSng((1 - YValue / GP.View.BeforeAfterCost.ScaleMax) * Global_Scal_Y)
    End Function

    ''' <summary>
    ''' Converts a height without inverting it, which is why box heights use this and not SY.
    ''' </summary>
    Private Function SYD(ByVal YValue As Single) As Single
        If GP.View.BeforeAfter.ShowEnergy Then
            Return CSng(YValue / GP.View.BeforeAfter.ScaleMax * Global_Scal_Y)
        End If
        Return CSng(YValue / GP.View.BeforeAfterCost.ScaleMax * Global_Scal_Y)
    End Function

    Private Function NVal(ByVal Text As String) As Double
        ' Turns a comma decimal into a dot before Val, so "1,5" reads as 1.5 and not as 1.
        Return Val(Replace(Text, ",", "."))
    End Function

    ''' <summary>
    ''' Level is ByRef, so each call raises the caller's stack top. Rectangle_ is a structure passed
    ''' ByVal, so the caller's Box keeps height 0 between calls.
    ''' </summary>
    Friend Sub DrawBox(ByVal G As Graphics, ByVal SO As Object, ByVal Brushes As Brush, ByRef Level As Single, ByVal Rectangle_ As Rectangle)
        Dim GetLevel As Single, bindex As Integer, Pen As Pen
        bindex = GP.ScaleOf_BeforeAfter.Cost.IndexMode
        Pen = New Pen(System.Drawing.Color.Black)
        Pen.Width = 2
        If GP.View.BeforeAfter.ShowEnergy Then
            GetLevel = GetValueOfSort_BFAFEnergy(SO.Energy_After_Value)
        Else
            GetLevel = GetValueOfSort_BFAFCost(SO.Cost_After_Value)
        End If
        ' A box whose height reaches 1E10 world units adds nothing to Level and raises the flag.
        ' It is still drawn, with the caller's height of 0, at the current level.
        If SYD(GetLevel) < 10000000000.0# Then
            Rectangle_.Height = SYD(GetLevel)
            Level = Level + GetLevel
        Else
            BeforeAfter_Result = 1
        End If
        ' Y is set from the level after the addition, so the box's top is the new stack top and it
        ' reaches down to the previous one.
        Rectangle_.Y = CInt(SY(Level))
        G.FillRectangle(Brushes, Rectangle_)
        G.DrawRectangle(Pen, Rectangle_)
        Pen.Dispose()
    End Sub

    ''' <summary>
    ''' F scales the cost before stacking. There is no size check here, unlike DrawBox.
    ''' </summary>
    Friend Sub DrawBoxCost(ByVal G As Graphics, ByVal SO As Object, ByVal Brushes As Brush, ByRef Level As Single, ByVal Rectangle_ As Rectangle, Optional ByVal F As Double = 1)
        Dim GetLevel As Single, bindex As Integer, Pen As Pen
        bindex = GP.ScaleOf_BeforeAfter.Cost.IndexMode
        Pen = New Pen(System.Drawing.Color.Black)
        Pen.Width = 2
        GetLevel = GetValueOfSort_BFAFCost(SO.Cost_After_Value) * F
        Rectangle_.Height = CInt(SYD(GetLevel))
        Level = Level + GetLevel
        Rectangle_.Y = CInt(SY(Level))
        G.FillRectangle(Brushes, Rectangle_)
        G.DrawRectangle(Pen, Rectangle_)
        Pen.Dispose()
    End Sub
    Private Property BrukTider_Antal As Integer
    Private ThingsToMove_Antal(10) As Integer, ThingsToMove(10, 1000, 2) As Single
    Friend Class Unit_Class
        Public V(1, 1000) As Double
    End Class
    Friend Height_C(54) As Unit_Class
    Friend StaplesIndex(1001) As Integer
    Friend NoOfStaples As Integer

    ''' <summary>
    ''' Sets the staples and their slots: before (0), then each enabled measure when ShowAll, or else
    ''' the implemented part (GP.NoMeasures_Part, when Three and it lies before the last measure) and
    ''' after (1000).
    ''' </summary>
    Friend Sub SetStaples(ByVal ShowAll As Boolean, ByVal Three As Boolean)
        NoOfStaples = 1
        StaplesIndex(1) = 0
        For A As Integer = 1 To GP.NoMeasures
            ' Slot 0 (before) always comes first. For example, with ShowAll False, Three True,
            ' NoMeasures 5 and NoMeasures_Part 3, the slots become 0, 3, 1000 and NoOfStaples is
            ' 3.
            If (ShowAll And GP.Enabled(A)) Or (Not ShowAll And Three And A = GP.NoMeasures_Part And A < GP.NoMeasures) Then
                NoOfStaples = NoOfStaples + 1
                StaplesIndex(NoOfStaples) = A
            End If
        Next A
        If Not ShowAll Then
            NoOfStaples = NoOfStaples + 1
            StaplesIndex(NoOfStaples) = 1000
        End If
    End Sub

    ''' <summary>
    ''' The name under staple K: before, after, the implemented part or the measure's name.
    ''' </summary>
    Friend Function StapleName(ByVal K As Integer) As String
        Select Case StaplesIndex(K)
            Case 0 : Return L.UText(STform, "Before")
            Case 1000 : Return L.UText(STform, "After")
            ' When the last slot is 1000, the only middle staple is the implemented part, so it is
            ' labelled as such rather than with a measure name.
            Case Else : Return If(StaplesIndex(NoOfStaples) = 1000, L.UText(STform, "Implemented measures"), GP.MeasureName(StaplesIndex(K)))
        End Select
    End Function

    ''' <summary>
    ''' Draws the running costs (GP.View.BeforeAfter.ShowEnergy False, on GP.View.BeforeAfterCost's
    ''' scale) or the energy consumption (True, on GP.View.BeforeAfter's scale) before and after the
    ''' measures in PB: a staple per category (SetStaples, from GP.View.BeforeAfterCat and
    ''' GP.BeforeAfter_Three), stacked with DrawBox from the slot's after-values of heat,
    ''' electricity, tenant electricity, cooling and water as the project has them, and with
    ''' DrawBoxCost from its aux cost when costs are shown, with its total over it. A total too high
    ''' to draw is reported through STform.Show_Error. Mode (1 from GraphPrint, 2 elsewhere) draws
    ''' alike.
    ''' </summary>
    Public Sub DrawDiag_BeforeAfter(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal BackColor As Color)
        Dim G As Graphics, Bmp As Bitmap, K As Integer, J As Integer, S As Integer, Level As Single, Box As Rectangle, R As RectangleF
        Dim Energy As Boolean = GP.View.BeforeAfter.ShowEnergy
        Dim View As VALVIREX.SubViewClass = If(Energy, GP.View.BeforeAfter, GP.View.BeforeAfterCost)
        ' Names, Colors and Shown are parallel arrays indexed 0 to 5; entries 0 to 4 match SO and
        ' entry 5 is the aux cost.
        Dim Names() As String = {"Heat", If(GP.SplitElEnabled, "Building electricity", "Electricity"), "Tenant electricity", "Cooling", "Water", "Aux cost"}
        Dim Colors() As Brush = {Brushes.OrangeRed, Brushes.Gold, Brushes.Khaki, Brushes.LightSkyBlue, Brushes.RoyalBlue, Brushes.Silver}
        ' Water and aux cost appear only in the cost view.
        Dim Shown() As Boolean = {True, True, GP.SplitElEnabled, GP.CoolEnabled, GP.WaterEnabled And Not Energy, Not Energy}
        Try
            BeforeAfter_Result = 0
            GO.GetMax_BeforeAfter_Diagram(GP, If(Energy, 1, 2), 0)
            SetStaples(GP.View.BeforeAfterCat.AutoScale, GP.BeforeAfter_Three)
            ' This call must come before DrawScale and any SX or SY call, since it sets the global
            ' scale they use.
            Bmp = NewDrawing(PB, BackColor, G)
            DrawScale(G, View, "[" & If(Energy, GP.GetSortOfEnergy(GP.ScaleOf_BeforeAfter.Energy.IndexMode), GP.GetSortOfCost(GP.ScaleOf_BeforeAfter.Cost.IndexMode)) & "/" & L.Text(STform, "peryear") & "]", False)
            G.DrawLine(Pens.Black, 0, CSng(Global_Scal_Y), CSng(Global_Scal_X), CSng(Global_Scal_Y))
            DrawGraphTexts(G, STform.GeneralHeader(If(Energy, 3, 2)), 2)
            For K = 1 To NoOfStaples
                S = StaplesIndex(K)
                Level = 0
                ' The box is 0.6 slot wide and centred on K. Its height and Y are left to DrawBox.
                Box = New Rectangle(SX(K - 0.3), 0, SX(0.6), 0)
                ' S is 0, a measure number or 1000, and it picks the slot's after-values.
                Dim SO() As Object = {GP.Saving_Heat(S), GP.Saving_El(S), GP.Saving_El_Int(S), GP.Saving_Cool(S), GP.Saving_Water(S)}
                For J = 0 To 4
                    If Shown(J) Then DrawBox(G, SO(J), Colors(J), Level, Box)
                Next J
                If Shown(5) Then DrawBoxCost(G, GP.Saving_Aux_Cost_After(S), Colors(5), Level, Box)
                ' Level now holds the staple's total, which is written just over its top.
                WText(G, Strings.Format(Level, "0.###"), View.font, View.font.Color, SX(K), SY(Level) - 2 * WY, 0.5, 1)
                WText(G, StapleName(K), GP.View.BeforeAfterCat.font, GP.View.BeforeAfterCat.font.Color, SX(K), Global_Scal_Y + 3 * WY, 0.5, 0)
            Next K
            ' The legend, at the upper right.
            R.Y = 3 * WY
            ' Each legend line starts at the previous rectangle's bottom, beginning 3 pixels down.
            ' Its swatch is 10 pixels square, right of the text and vertically centred on it.
            For J = 0 To 5
                If Shown(J) Then
                    R = WText(G, L.UText(STform, Names(J)), View.font, View.font.Color, Global_Scal_X - 16 * WX, R.Bottom, 1, 0)
                    G.FillRectangle(Colors(J), CSng(Global_Scal_X - 13 * WX), R.Top + (R.Height - 10 * WY) / 2, 10 * WX, 10 * WY)
                End If
            Next J
            ShowDrawing(PB, Bmp, G)
            ' The error is shown after the image, so the partial diagram stays visible.
            If BeforeAfter_Result = 1 Then STform.Show_Error(True, L.UText(STform, "The values are too large to draw"))
        Catch ex As Exception
            STform.Show_Error(True, ex.Message)
        End Try
    End Sub
End Module
