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
    ''' the measure where the cumulative investment first exceeds GP.Extraline_1.Value. Example:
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
                If GP.Extraline_1.Value < WorkIB Then
                    ' Zero means no enabled measure lies fully below the line, so interpolation
                    ' starts from the origin. A line at 50 gives 10 * 50/100 = 5.
                    If GraphsSPARBefore = 0 Then
                        Procent = GP.Extraline_1.Value / WorkIB
                        GetSavingFromInvestment = WorkBS * Procent
                        Exit For
                    Else
                        ' B2 is positive here because the line lies at or above KompInvLast and
                        ' below WorkIB.
                        B1 = WorkIB - GP.Extraline_1.Value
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
                If GP.Extraline_1.Value < WorkBS Then
                    If GraphsSPARBefore = 0 Then
                        Procent = GP.Extraline_1.Value / WorkBS
                        GetInvestmentFromSaving = WorkIB * Procent
                        Exit For
                    Else
                        B1 = WorkBS - GP.Extraline_1.Value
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
        Point.X = 0
        If Math.Abs(Ka - Kd) > 0 Then
            ' This is where the segment's line meets the perpendicular through P, which is P
            ' projected onto the line.
            Point.X = -(Kc - Kf) / (Ka - Kd)
        End If

        ' Point has integer fields, so X is already rounded when Y is computed from it.
        Point.Y = Ka * Point.X + Kc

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
    ''' PLACEHOLDER: the total-concept graph ([graphs]).
    ''' </summary>
    Public Sub DrawDiag_24N(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal BackColor As Color)
    End Sub
End Module
