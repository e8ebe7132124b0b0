#Region "Option"
Option Explicit On
#End Region

Imports System.Drawing
Imports System.Drawing.Drawing2D.DashStyle
Imports System.Math


Module DrawDiagram_BeforeAfter
    Friend BeforeAfter_Result As Integer

    ''' <summary>
    ''' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend Function CPoint(ByVal X As Object, ByVal y As Object) As Point
        Dim P As Point
        P.X = CInt(X)
        P.Y = CInt(y)
        Return P
    End Function

    ''' <summary>
    ''' Splits the width into NoOfStaples + 1 slots, leaving a margin on both sides. Zero staples
    ''' still divides by 1.
    ''' </summary>
    Private Function SX(ByVal XValue As Single) As Single
        Return CSng(XValue / (NoOfStaples + 1) * Global_Scal_X)
    End Function

    ''' <summary>
    ''' The scale depends on whether energy or cost is shown.
    ''' </summary>
    Private Function SY(ByVal YValue As Single) As Single
        If GP.View.BeforeAfter.ShowEnergy Then
            Return CSng((1 - YValue / GP.View.BeforeAfter.ScaleMax) * Global_Scal_Y)
        End If
        Return CSng((1 - YValue / GP.View.BeforeAfterCost.ScaleMax) * Global_Scal_Y)
    End Function

    Private Function SYD(ByVal YValue As Single) As Single
        If GP.View.BeforeAfter.ShowEnergy Then
            Return CSng(YValue / GP.View.BeforeAfter.ScaleMax * Global_Scal_Y)
        End If
        Return CSng(YValue / GP.View.BeforeAfterCost.ScaleMax * Global_Scal_Y)
    End Function

    ''' <summary>
    ''' Val accepts only a point as the decimal sign, so "12,5" becomes 12.5 instead of 12.
    ''' </summary>
    Private Function NVal(ByVal Text As String) As Double
        Return Val(Replace(Text, ",", "."))
    End Function

    ''' <summary>
    ''' Stacks a box on those already drawn. Level is the running top and is passed ByRef, so the
    ''' next box starts there. Rectangle_ is a structure passed ByVal, so the caller's copy keeps
    ''' its own Y and Height.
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
        ' An oversized height leaves the box size and Level unchanged and sets BeforeAfter_Result
        ' to 1.
        If SYD(GetLevel) < 10000000000.0# Then
            Rectangle_.Height = SYD(GetLevel)
            Level = Level + GetLevel
        Else
            BeforeAfter_Result = 1
        End If
        ' Y is the top edge, taken after Level has been raised by this box.
        Rectangle_.Y = CInt(SY(Level))
        G.FillRectangle(Brushes, Rectangle_)
        G.DrawRectangle(Pen, Rectangle_)
    End Sub

    ''' <summary>
    ''' Stacks like DrawBox, but always uses the cost value multiplied by F.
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
    End Sub
    Private Property BrukTider_Antal As Integer
    Private ThingsToMove_Antal(10) As Integer, ThingsToMove(10, 1000, 2) As Single
    Friend Class Unit_Class
        Public V(1, 1000) As Double
    End Class
    Friend Height_C(54) As Unit_Class
    Private StaplesIndex(1001) As Integer
    Private NoOfStaples As Integer
    Public Sub DrawDiag_BeforeAfter(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal BackColor As Color)
        ' PLACEHOLDER ([graphs])
    End Sub
End Module
