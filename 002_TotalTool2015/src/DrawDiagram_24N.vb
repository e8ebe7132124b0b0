#Region "Option"
Option Explicit On
#End Region

Imports System
Imports System.Drawing.Drawing2D.DashStyle
Imports System.Math
Imports Microsoft.VisualBasic

Module DrawDiagram_24N
#Region "Globala deklareringar"
    Friend Global_Scal_X As Double, Global_Scal_Y As Double 'Globala Värden för skalfaktor för översättning till pixlar som gäller för alla punkter
    Friend LastAction As Integer
    Friend GraphMode As Integer
    Friend KompensateRent As Integer
    Friend DrawDiag_24N_IsBusy As Boolean
    Private DelayToTime As Integer
    Private AntalFelstängar As Integer
    Private TempValues(12, 512) As Single
    Private MSCaX As Single, MSCaY As Single
    Private MSCaPx As Single, MSCaPy As Single
    Private ViewedDiag As Integer
    Private ListIndexs As Integer
    Private Focus As String
    Private PrintText As Boolean
    Friend Pointed_1 As Integer
    Friend Pointed_2 As Integer
    Private Const SHOWTYPE As Boolean = False
    Friend X_ As Single
    Friend Y_ As Single
    Friend FontExample_Activate As Boolean
    Friend FontExample_Index As Integer
    Friend FontExample_Index_2 As Integer
    Private Structure LineType
        Dim Point_1 As Point
        Dim Point_2 As Point
    End Structure
    Private Background_RentLines(25, 1000) As LineType
    Private Nrog As Integer
    Friend EditMode As Boolean, EditChange As Boolean, EditChangeUnload As Boolean
    Private PrintHelp As Boolean
    Private FileNameSaved As String
    Private ThingsToMove_Antal(10) As Integer, ThingsToMove(10, 1000, 2) As Single, Selected(2) As Integer, Selected_Object(2) As Integer
    Private ActIndex As Integer
    Private PerM2 As Boolean
    Friend CalcError As Boolean, OldVPrim As Integer
    Private Felsträngar(100) As String
    Friend LoadedLanguageNr As Integer
    Private RSort(2) As Integer, ESort(2) As Integer, VSort(2) As Integer, OSort(2) As Integer, BrukTider(10) As Single, BrukTider_Antal As Integer
    Private BrukIndex(512) As Integer
    Private Use_Bruktidsfärg As Integer
    Friend TotalMode As Integer
    Friend InputName As String
    Friend InputNameNr As Integer
    Private DontReadMore As Boolean
    Friend CFB As Single
    Friend CFC As Single
    Friend STDEXAMPLE As Boolean
    Friend Movpos_y As Single
    Friend Movpos_x As Single
    Friend Movpos_y_start As Single
    Friend Movpos_x_start As Single
    Friend Distans As Single
    Friend Thisdistance As Single
    ''' <summary>
    ''' Sums the savings of enabled measures 1 to NrIn, with NrIn capped at GP.NoMeasures. An NrIn
    ''' of zero or less gives 0.
    ''' </summary>
    Friend Function GetTotalSaving(ByVal NrIn As Integer) As Double
        Dim A As Integer, B As Integer, C As Integer
        C = NrIn
        If C > GP.NoMeasures Then C = GP.NoMeasures
        GetTotalSaving = 0
        For A = 1 To C
            If GP.Enabled(A) Then
                GetTotalSaving = GetTotalSaving + EuroVal_dbl(GP.Saving_Total(A).Cost.Text)
            End If
        Next A
    End Function
    ''' <summary>
    ''' Follows the same rule as GetTotalSaving, but sums investments.
    ''' </summary>
    Friend Function GetTotalInvestment(ByVal NrIn As Integer) As Double
        Dim A As Integer, B As Integer, C As Integer
        C = NrIn
        If C > GP.NoMeasures Then C = GP.NoMeasures
        GetTotalInvestment = 0
        For A = 1 To C
            If GP.Enabled(A) Then
                GetTotalInvestment = GetTotalInvestment + EuroVal_dbl(GP.Investment(A).Text)
            End If
        Next A
    End Function
    ''' <summary>
    ''' Walks the enabled measures in order, keeping running totals. It interpolates linearly inside
    ''' the measure where the cumulative investment first exceeds Investment. Example:
    ''' investments 100 and 200 with savings 10 and 30 give running totals 100/10 and 300/40, so a
    ''' line at 200 gives 10 + 30 * (1 - 100/200) = 25. If the line reaches the total investment,
    ''' the result stays 0.
    ''' </summary>
    Friend Function GetSavingFromInvestment(ByVal Investment As Double) As Double
        Dim A As Integer
        Dim IB As Double, BS As Double, Graf2SparLast As Double, WorkBS As Double, WorkIB As Double, WorkPrevBS As Double, WorkPrevIB As Double, GraphsSPARBefore As Double
        Dim Procent As Double
        Dim B1 As Double, B2 As Double, B3 As Double
        Dim KompInvLast As Double, KompBSLast As Double
        GetSavingFromInvestment = 0
        Procent = 0
        B1 = 0
        B2 = 0
        B3 = 0
        IB = 0 : BS = 0 : Graf2SparLast = 0
        WorkBS = 0 : WorkIB = 0 : WorkPrevBS = 0
        WorkPrevIB = 0 : GraphsSPARBefore = 0 : KompInvLast = 0
        KompBSLast = 0
        For A = 1 To GP.NoMeasures
            If GP.Enabled(A) Then
                WorkIB = WorkIB + EuroVal_dbl(GP.Investment(A).Text) : WorkBS = WorkBS + EuroVal_dbl(GP.Saving_Total(A).Cost.Text)
                ' The comparison is strict, so a line exactly at a running total counts that
                ' measure as fully covered and moves on to the next.
                If Investment < WorkIB Then
                    ' Zero means no enabled measure lies fully below the line, so interpolation
                    ' starts from the origin. A line at 50 gives 10 * 50/100 = 5.
                    If GraphsSPARBefore = 0 Then
                        Procent = Investment / WorkIB
                        GetSavingFromInvestment = WorkBS * Procent
                        Exit For
                    Else
                        ' B2 is positive here because the line lies at or above KompInvLast and
                        ' below WorkIB.
                        B1 = WorkIB - Investment
                        B2 = WorkIB - KompInvLast
                        B3 = WorkBS - KompBSLast
                        Procent = B1 / B2
                        GetSavingFromInvestment = B3 * (1 - Procent) + KompBSLast
                        Exit For
                    End If
                Else
                    ' Keeps the totals of the last measure lying fully below the line as the lower
                    ' end of the next interpolation.
                    GraphsSPARBefore = A : KompInvLast = WorkIB : KompBSLast = WorkBS
                End If
            End If
        Next A
    End Function
    ''' <summary>
    ''' Mirrors GetSavingFromInvestment with the roles swapped: the line is compared with the
    ''' cumulative saving, and the investment is interpolated.
    ''' </summary>
    Friend Function GetInvestmentFromSaving(ByVal Saving As Double) As Double
        Dim A As Integer
        Dim IB As Double, BS As Double, Graf2SparLast As Double, WorkBS As Double, WorkIB As Double, WorkPrevBS As Double, WorkPrevIB As Double, GraphsSPARBefore As Double
        Dim Procent As Double
        Dim B1 As Double, B2 As Double, B3 As Double
        Dim KompInvLast As Double, KompBSLast As Double
        GetInvestmentFromSaving = 0
        Procent = 0
        B1 = 0
        B2 = 0
        B3 = 0
        IB = 0 : BS = 0 : Graf2SparLast = 0
        WorkBS = 0 : WorkIB = 0 : WorkPrevBS = 0
        WorkPrevIB = 0 : GraphsSPARBefore = 0 : KompInvLast = 0
        KompBSLast = 0
        For A = 1 To GP.NoMeasures
            If GP.Enabled(A) Then
                WorkIB = WorkIB + EuroVal_dbl(GP.Investment(A).Text) : WorkBS = WorkBS + EuroVal_dbl(GP.Saving_Total(A).Cost.Text)
                If Saving < WorkBS Then
                    If GraphsSPARBefore = 0 Then
                        Procent = Saving / WorkBS
                        GetInvestmentFromSaving = WorkIB * Procent
                        Exit For
                    Else
                        B1 = WorkBS - Saving
                        B2 = WorkBS - KompBSLast
                        B3 = WorkIB - KompInvLast
                        Procent = B1 / B2
                        GetInvestmentFromSaving = B3 * (1 - Procent) + KompInvLast
                        Exit For
                    End If
                Else
                    GraphsSPARBefore = A : KompInvLast = WorkIB : KompBSLast = WorkBS
                End If
            End If
        Next A
    End Function
    ''' <param name="A">Linestart</param>
    ''' <param name="B">LineEnd</param>
    ''' <param name="P">Shortest to this copoint</param>
    ''' <returns>Shortest Point</returns>
    Friend Function GetShortestPoint(A As Point, B As Point, P As Point) As Point
        '     y = ax + y1 - ax1
        Dim Ka As Double = 1.0E+25
        ' A vertical segment has no finite slope, so the slope is taken as the Y difference times
        ' a large factor.
        If Math.Abs(B.X - A.X) > 0 Then
            Ka = (B.Y - A.Y) / (B.X - A.X)
        Else
            Ka = (B.Y - A.Y) * 1.0000000000000002E+10
        End If

        Dim Kc As Double = A.Y - Ka * A.X

        '    y = bx + y3 - bx3
        Dim Kd As Double = 1.0E+25
        ' A horizontal segment leaves Kd at 1E+25, which makes the perpendicular through P nearly
        ' vertical.
        If Math.Abs(Ka) > 0 Then Kd = -1 / Ka

        Dim Kf As Double = P.Y - Kd * P.X
        Dim Point As Point
        Dim PX As Double = 0
        If Math.Abs(Ka - Kd) > 0 Then
            ' This is where the segment's line meets the perpendicular through P, which is P
            ' projected onto the line.
            PX = -(Kc - Kf) / (Ka - Kd)
        End If
        Point.X = PX

        ' Point has integer fields, so Y is computed from the unrounded X.
        Point.Y = Ka * PX + Kc

        ' Clamps the projection to the segment's ends, first by the X range and then by the Y
        ' range.
        If A.X > B.X Then
            If Point.X > A.X Then
                Point.X = A.X
                Point.Y = A.Y
            End If
            If Point.X < B.X Then
                Point.X = B.X
                Point.Y = B.Y
            End If
        Else
            If Point.X > B.X Then
                Point.X = B.X
                Point.Y = B.Y
            End If
            If Point.X < A.X Then
                Point.X = A.X
                Point.Y = A.Y
            End If
        End If

        If A.Y > B.Y Then
            If Point.Y > A.Y Then
                Point.X = A.X
                Point.Y = A.Y
            End If
            If Point.Y < B.Y Then
                Point.X = B.X
                Point.Y = B.Y
            End If
        Else
            If Point.Y > B.Y Then
                Point.X = B.X
                Point.Y = B.Y
            End If
            If Point.Y < A.Y Then
                Point.X = A.X
                Point.Y = A.Y
            End If
        End If
        GetShortestPoint = Point
    End Function

    ''' <summary>
    ''' Converts a value to a pixel offset from the left. With ScaleMax 1000 and Global_Scal_X 500,
    ''' a value of 200 becomes 100.
    ''' </summary>
    Private Function SX(ByVal XValue As Single) As Double
        SX = XValue / GP.View.Investment.ScaleMax * Global_Scal_X
    End Function
    ''' <summary>
    ''' Inverse of SX: converts a pixel offset back to a value.
    ''' </summary>
    Friend Function SX_Inv(ByVal XValue As Single) As Double
        SX_Inv = XValue * GP.View.Investment.ScaleMax / Global_Scal_X
    End Function
    Private Function SXD(ByVal XValue As Single) As Double
        SXD = XValue / GP.View.Investment.ScaleMax * Global_Scal_X
    End Function
    ''' <summary>
    ''' Screen Y grows downward, so the value is flipped. With ScaleMax 100 and Global_Scal_Y 400, a
    ''' value of 25 gives 300.
    ''' </summary>
    Private Function SY(ByVal YValue As Single) As Double
        SY = (1 - YValue / GP.View.Saving.ScaleMax) * Global_Scal_Y
    End Function
    ''' <summary>
    ''' Gives a height in pixels, not a position, so there is no flip. SYD_Inv reverses it.
    ''' </summary>
    Private Function SYD(ByVal YValue As Single) As Double
        SYD = (YValue) / GP.View.Saving.ScaleMax * Global_Scal_Y
    End Function
    Friend Function SYD_Inv(ByVal YValue As Single) As Double
        SYD_Inv = (YValue) * GP.View.Saving.ScaleMax / Global_Scal_Y
    End Function
#End Region


    ''' <summary>
    ''' Finds where the curve crosses the rent line of Rent (percent, less the price increases of
    ''' RentLines.CorrRent as SetRentLines takes them off): inside the first enabled measure whose
    ''' running investment passes the running present value of the savings at that rent. Without a
    ''' crossing the point is the curve's end.
    ''' </summary>
    Private Sub GetPointFromRent(ByVal Rent As Double, ByRef Investment As Double, ByRef Saving As Double)
        Dim A As Integer, Last As Integer, D As Double, LastD As Double, IB As Double, PV As Double, T As Double
        Dim Corr As Double = RentLines.CorrRent(GP)
        For A = 1 To GP.NoMeasures
            If GP.Enabled(A) Then
                IB = IB + GP.Investment(A).Result
                PV = PV + GP.Saving_Total(A).Cost.Result * GP.EQU.NowFactor(Rent - Corr, GP.LifeTime(A))
                D = IB - PV
                If D > 0 Then
                    T = -LastD / (D - LastD)
                    Investment = GetTotalInvestment(Last) + T * (GetTotalInvestment(A) - GetTotalInvestment(Last))
                    Saving = GetTotalSaving(Last) + T * (GetTotalSaving(A) - GetTotalSaving(Last))
                    Exit Sub
                End If
                Last = A : LastD = D
            End If
        Next A
        Investment = GetTotalInvestment(GP.NoMeasures) : Saving = GetTotalSaving(GP.NoMeasures)
    End Sub

    ''' <summary>
    ''' World units per pixel, across and down, as PB_MouseDown computes them.
    ''' </summary>
    Friend Const WX As Single = 115, WY As Single = 120

    ''' <summary>
    ''' A new image of PB's size, and in G its Graphics in world coordinates: pixel * 115 - width * 10
    ''' across and pixel * 120 - height * 10 down, as PB_MouseDown computes them. The diagram's area
    ''' is 0..Global_Scal_X by 0..Global_Scal_Y; the margins around it hold the texts.
    ''' </summary>
    Friend Function NewDrawing(ByVal PB As PictureBox, ByVal BackColor As Color, ByRef G As Graphics) As Bitmap
        Dim Bmp As New Bitmap(PB.Width, PB.Height)
        Global_Scal_X = PB.Width * 100
        Global_Scal_Y = PB.Height * 100
        G = Graphics.FromImage(Bmp)
        G.Clear(BackColor)
        G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        GO.SetScale(G, PB.Width, PB.Height, -10 * PB.Width, 105 * PB.Width, -10 * PB.Height, 110 * PB.Height)
        Return Bmp
    End Function

    ''' <summary>
    ''' Shows the finished image in PB and frees the one it replaces.
    ''' </summary>
    Friend Sub ShowDrawing(ByVal PB As PictureBox, ByVal Bmp As Bitmap, ByVal G As Graphics)
        Dim Old As Image = PB.Image
        G.Dispose()
        PB.Image = Bmp
        If Old IsNot Nothing Then Old.Dispose()
    End Sub

    ''' <summary>
    ''' A pen Width pixels wide in an ARGB colour, with line type 0 to 4 (solid, dash, dot, dash dot,
    ''' dash dot dot) as the panels list them.
    ''' </summary>
    Friend Function WPen(ByVal Color As Integer, ByVal Width As Double, ByVal Type As Integer) As Pen
        Dim Pen As New Pen(System.Drawing.Color.FromArgb(Color), CSng(Width * WX))
        If Type > 0 And Type < 5 Then Pen.DashStyle = Type
        Return Pen
    End Function

    ''' <summary>
    ''' Writes Text in a stored font (VALVIREX.FontClass) and an ARGB colour at X, Y (world), less
    ''' the parts AX and AY of its width and height (0.5 centres it, 1 puts its right or lower edge
    ''' there), and gives back the rectangle it takes.
    ''' </summary>
    Friend Function WText(ByVal G As Graphics, ByVal Text As String, ByVal Font As Object, ByVal Color As Integer, ByVal X As Double, ByVal Y As Double, Optional ByVal AX As Single = 0, Optional ByVal AY As Single = 0) As RectangleF
        Dim F As Font = StoredFont(Font, WX)
        Dim S As SizeF = G.MeasureString(Text, F)
        Dim R As New RectangleF(CSng(X - S.Width * AX), CSng(Y - S.Height * AY), S.Width, S.Height)
        G.DrawString(Text, F, New SolidBrush(System.Drawing.Color.FromArgb(Color)), R.Location)
        Return R
    End Function

    ''' <summary>
    ''' Draws a scale from View: its axis, fine grid lines every ScaleGrid2 and grid lines with their
    ''' values every ScaleGrid1 up to ScaleMax, and Title, in View's font and colour moved by its
    ''' adjustment X, Y (pixels). Across, the values go under the diagram and Title at its right end;
    ''' else the values go left of it and Title over it.
    ''' </summary>
    Friend Sub DrawScale(ByVal G As Graphics, ByVal View As VALVIREX.SubViewClass, ByVal Title As String, ByVal Across As Boolean)
        Dim V As Double, Grid As Double, Pass As Integer, R As RectangleF, X As Single, Y As Single
        Dim SW As Single = Global_Scal_X, SH As Single = Global_Scal_Y, DX As Single = View.X * WX, DY As Single = View.Y * WY
        For Pass = 2 To 1 Step -1
            Grid = If(Pass = 1, View.ScaleGrid1, View.ScaleGrid2)
            If Grid > 0 Then
                For V = 0 To View.ScaleMax * 1.000001 Step Grid
                    X = CSng(V / View.ScaleMax * SW)
                    Y = CSng((1 - V / View.ScaleMax) * SH)
                    If Across Then
                        G.DrawLine(If(Pass = 1, Pens.Silver, Pens.Gainsboro), X, 0, X, SH)
                        If Pass = 1 Then R = WText(G, Strings.Format(V, "0.###"), View.font, View.font.Color, X + DX, SH + 3 * WY + DY, 0.5, 0)
                    Else
                        G.DrawLine(If(Pass = 1, Pens.Silver, Pens.Gainsboro), 0, Y, SW, Y)
                        If Pass = 1 Then WText(G, Strings.Format(V, "0.###"), View.font, View.font.Color, DX - 5 * WX, Y + DY, 1, 0.5)
                    End If
                Next V
            End If
        Next Pass
        If Across Then
            G.DrawLine(Pens.Black, 0, SH, SW, SH)
            WText(G, Title, View.font, View.font.Color, SW + DX, SH + 3 * WY + R.Height + DY, 1, 0)
        Else
            G.DrawLine(Pens.Black, 0, 0, 0, SH)
            WText(G, Title, View.font, View.font.Color, DX, DY - 3 * WY, 0, 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the header centred over the diagram in GP.View.Header's font, colour and adjustment
    ''' (pixels) and, where the project asks for them, its file name at the lower left, the date of
    ''' its last change (GP.TIME_1) at the lower right and its text at the upper left, each moved by
    ''' its own offset (pixels) for diagram No: 1 total concept, 2 before and after, 3 property value.
    ''' </summary>
    Friend Sub DrawGraphTexts(ByVal G As Graphics, ByVal Header As String, ByVal No As Integer)
        Dim F As VALVIREX.FontClass = GP.View.Investment.font
        Dim Left As Double = 3 * WX - Global_Scal_X / 10, Top As Double = 3 * WY - Global_Scal_Y / 10, Bottom As Double = Global_Scal_Y * 1.1 - 3 * WY
        WText(G, Header, GP.View.Header.font, GP.View.Header.font.Color, Global_Scal_X / 2 + GP.View.Header.X * WX, Top + GP.View.Header.Y * WY, 0.5, 0)
        If GP.FileNameOnGraph <> 0 Then WText(G, If(GP.FullFileNameOnGraph <> 0, STform.ActualFile, IO.Path.GetFileName(STform.ActualFile)), F, F.Color, Left + Choose(No, GP.FileNameOnGraph_X_1, GP.FileNameOnGraph_X_2, GP.FileNameOnGraph_X_3) * WX, Bottom + Choose(No, GP.FileNameOnGraph_Y_1, GP.FileNameOnGraph_Y_2, GP.FileNameOnGraph_Y_3) * WY, 0, 1)
        If GP.DateOnGraph <> 0 Then WText(G, GP.TIME_1, F, F.Color, Global_Scal_X * 1.05 - 3 * WX + Choose(No, GP.DateOnGraph_X_1, GP.DateOnGraph_X_2, GP.DateOnGraph_X_3) * WX, Bottom + Choose(No, GP.DateOnGraph_Y_1, GP.DateOnGraph_Y_2, GP.DateOnGraph_Y_3) * WY, 1, 1)
        If GP.TextOnGraph <> 0 Then WText(G, GP.TextOnGraph_Text, F, F.Color, Left + Choose(No, GP.TextOnGraph_X_1, GP.TextOnGraph_X_2, GP.TextOnGraph_X_3) * WX, Top + Choose(No, GP.TextOnGraph_Y_1, GP.TextOnGraph_Y_2, GP.TextOnGraph_Y_3) * WY)
    End Sub

    ''' <summary>
    ''' Draws the total-concept graph in PB: the enabled measures in their order as a curve of
    ''' cumulative investment (GP.View.Investment's scale) against cumulative yearly saving
    ''' (GP.View.Saving's scale), each segment, point and label in the measure's own
    ''' GP.Curvetype.Correction where that is activated, else in the standard; under it the rent
    ''' lines of RentLines (line 0 the demand rent line at GP.DemandRent, when RentLines.DemandRent)
    ''' and the extra lines GP.Extraline_1 and _2. A label lies right of and under its point, or in a
    ''' column at the upper left when GP.TextInAlineDist, moved by GP.Text_dx/Text_dy of the standard
    ''' (0) and of the measure; drawn in STform.PB, its rectangle goes to STform.TextMeasures for
    ''' dragging. Mode (1 from the print page, 2 elsewhere) draws alike.
    ''' </summary>
    Public Sub DrawDiag_24N(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal BackColor As Color)
        Dim G As Graphics, Bmp As Bitmap, A As Integer, K As Integer, N As Integer, C As VALVIREX.CorrectionType
        Dim Pt(1000) As Point, Last As Point, Q1 As Point, Q2 As Point, R As RectangleF, Text As String
        Dim X As Double, Y As Double, PW As Single, PH As Single, NextY As Single
        If DrawDiag_24N_IsBusy Then Exit Sub
        DrawDiag_24N_IsBusy = True
        Try
            If PB Is STform.PB Then Array.Clear(STform.TextMeasures, 0, STform.TextMeasures.Length)
            GO.GetMax_Total_Diagram(GP)
            Bmp = NewDrawing(PB, BackColor, G)
            DrawScale(G, GP.View.Investment, L.UText(STform, "Investment") & " " & GetSort_with_BRACKET(3, GP.SpecialMulti.Sort_Investment_Index), True)
            DrawScale(G, GP.View.Saving, L.UText(STform, "Saving") & " " & GetSortPerYear_with_BRACKET(1, GP.SpecialMulti.Sort_Savingcost_Index), False)
            DrawGraphTexts(G, STform.GeneralHeader(1), 1)

            ' The rent lines end at the scales' maxima. A demand line is drawn solid and twice as
            ' wide; a line ending at the right edge (LastPoint modes 1 and 3) is labelled right of
            ' its end, one ending at the top over it.
            RentLines.MaxX = GP.View.Investment.ScaleMax
            RentLines.MaxY = GP.View.Saving.ScaleMax
            RentLines.Line(0).Rent = GP.DemandRent
            For A = 1 To GP.NoMeasures
                If GP.Enabled(A) Then N = N + 1
            Next A
            If RentLines.SetRentLines(GP) Then
                For A = If(RentLines.DemandRent, 0, 1) To RentLines.NoOfRentLines
                    With RentLines.Line(A)
                        If .Enable Then
                            Dim Pts(N) As PointF
                            For K = 0 To N
                                Pts(K) = New PointF(SX(.Part(K).X), SY(.Part(K).Y))
                            Next K
                            G.DrawLines(WPen(.Color, .Width * If(A = 0 Or .Demand, 2, 1), If(A = 0 Or .Demand, 0, RentLines.Style)), Pts)
                            If .DrawText Then
                                X = SX(RentLines.LastPoint(A).X)
                                Y = SY(RentLines.LastPoint(A).Y)
                                If RentLines.Show_LabelCorrection Then X = X + .Label_dX * WX : Y = Y - .Label_dY * WY
                                Text = If(A = 0, L.UText(STform, "Demand rent") & " ", "") & .Rent & " %"
                                If RentLines.LastPoint(A).Mode Mod 2 = 1 Then
                                    WText(G, Text, RentLines.Font, RentLines.Font.Color, X + 3 * WX, Y, 0, 0.5)
                                Else
                                    WText(G, Text, RentLines.Font, RentLines.Font.Color, X, Y - 2 * WY, 0.5, 1)
                                End If
                            End If
                        End If
                    End With
                Next A
            End If

            ' An extra line goes from its point on the curve (Snap 1 a measure, 2 an investment, 3
            ' a saving, 4 a rent) down to the investment axis and across to the saving axis, or
            ' over the whole diagram when Fullline.
            For Each EL As VALVIREX.Extraline In {GP.Extraline_1, GP.Extraline_2}
                If EL.Enable Then
                    Select Case EL.Snap
                        Case 1 : X = GetTotalInvestment(EL.Value) : Y = GetTotalSaving(EL.Value)
                        Case 2 : X = EL.Value : Y = GetSavingFromInvestment(EL.Value)
                        Case 3 : X = GetInvestmentFromSaving(EL.Value) : Y = EL.Value
                        Case Else : GetPointFromRent(EL.Value, X, Y)
                    End Select
                    If EL.Investment Then G.DrawLine(WPen(EL.Color, EL.Width, EL.Type), CSng(SX(X)), CSng(Global_Scal_Y), CSng(SX(X)), If(EL.Fullline, 0, CSng(SY(Y))))
                    If EL.Saving Then G.DrawLine(WPen(EL.Color, EL.Width, EL.Type), 0, CSng(SY(Y)), If(EL.Fullline, CSng(Global_Scal_X), CSng(SX(X))), CSng(SY(Y)))
                End If
            Next

            ' The curve, segment by segment from the origin.
            Last = New Point(0, Global_Scal_Y)
            For A = 1 To GP.NoMeasures
                If GP.Enabled(A) Then
                    C = If(GP.Curvetype.Correction(A).Activated, GP.Curvetype.Correction(A), GP.Curvetype.Std)
                    Pt(A) = New Point(SX(GetTotalInvestment(A)), SY(GetTotalSaving(A)))
                    If C.Enabled Then G.DrawLine(WPen(C.LineColor, C.LineWidth, C.LineType), Last, Pt(A))
                    Last = Pt(A)
                End If
            Next A

            ' The points and their labels: number, name and accumulated rent as the style asks.
            NextY = 5 * WY
            For A = 1 To GP.NoMeasures
                C = If(GP.Curvetype.Correction(A).Activated, GP.Curvetype.Correction(A), GP.Curvetype.Std)
                If GP.Enabled(A) And C.Enabled Then
                    PW = C.PointSize * WX : PH = C.PointSize * WY
                    G.FillEllipse(New SolidBrush(Color.FromArgb(C.PointColor)), Pt(A).X - PW / 2, Pt(A).Y - PH / 2, PW, PH)
                    G.DrawEllipse(WPen(C.PointLineColor, C.PointLineWidth, 0), Pt(A).X - PW / 2, Pt(A).Y - PH / 2, PW, PH)
                    Text = Trim(If(C.WriteNo, GP.MeasureNo(A) & " ", "") & If(C.WriteName, GP.MeasureName(A) & " ", "") & If(C.WriteRent, Strings.Format(GP.Result(A).Rent_Acc.Result + GP.Result(A).Rent_Increase.Result, "0.0") & " %", ""))
                    If Text <> "" Then
                        If GP.TextInAlineDist Then
                            X = 5 * WX : Y = NextY
                        Else
                            X = Pt(A).X + PW / 2 + 2 * WX : Y = Pt(A).Y + PH / 2 + 2 * WY
                        End If
                        R = WText(G, Text, C.Font, C.FontColor, X + SXD(GP.Text_dx(0) + GP.Text_dx(A)), Y - SYD(GP.Text_dy(0) + GP.Text_dy(A)))
                        NextY = Y + R.Height * (1 + GP.TextInAlineDist_Factor)
                        If GP.CurveToTexLine Then
                            Q1 = GetShortestPoint(New Point(R.Left, R.Top), New Point(R.Right, R.Top), Pt(A))
                            Q2 = GetShortestPoint(New Point(R.Left, R.Bottom), New Point(R.Right, R.Bottom), Pt(A))
                            G.DrawLine(WPen(C.LineColor, 0, 0), Pt(A), If(Abs(Q1.Y - Pt(A).Y) < Abs(Q2.Y - Pt(A).Y), Q1, Q2))
                        End If
                        If PB Is STform.PB Then
                            STform.TextMeasures(A).X1 = R.Left : STform.TextMeasures(A).Y1 = R.Top
                            STform.TextMeasures(A).X2 = R.Right : STform.TextMeasures(A).Y2 = R.Bottom
                        End If
                    End If
                End If
            Next A
            ShowDrawing(PB, Bmp, G)
        Catch ex As Exception
            STform.Show_Error(True, ex.Message)
        Finally
            DrawDiag_24N_IsBusy = False
        End Try
    End Sub
End Module
