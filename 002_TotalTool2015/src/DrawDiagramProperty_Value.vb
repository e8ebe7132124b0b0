Imports System.Drawing

Module DrawDiagramProperty_Value
    ''' <summary>
    ''' Draws the property value before and after the measures in PB by the finance Method (0 all
    ''' three, 1 dividend yield, 2 net capitalization, 3 cash flow): for each staple (SetStaples, from
    ''' GP.View.PropertyCat and GP.Property_Three) the building's value plus the slot's GP.Result of
    ''' the method, in GP.ScaleOf_PropertyValue's unit on GP.View.Property's scale, as
    ''' GO.GetMax_Property_Diagram scales it; with all three, three bars side by side. Mode
    ''' (1 from GraphPrint, 2 elsewhere) draws alike.
    ''' </summary>
    Public Sub DrawDiag_Property(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal Method As Integer)
        Dim G As Graphics, Bmp As Bitmap, K As Integer, M As Integer, S As Integer, V As Double, X As Single, Y As Single, BW As Single, R As RectangleF
        Dim Names() As String = {"Dividend Yield Method", "Net Capitalization Method", "Cash Flow Method"}
        Dim Colors() As Brush = {Brushes.SteelBlue, Brushes.SeaGreen, Brushes.DarkOrange}
        Dim First As Integer = If(Method = 0, 1, Method), Wide As Single = If(Method = 0, 0.2, 0.6)
        Try
            GO.GetMax_Property_Diagram(GP, 0, 0, Method)
            SetStaples(GP.View.PropertyCat.AutoScale, GP.Property_Three)
            Bmp = NewDrawing(PB, Color.White, G)
            BW = CSng(Wide / (NoOfStaples + 1) * Global_Scal_X)
            DrawScale(G, GP.View.Property, "[" & GP.GetSortOfCost(GP.ScaleOf_PropertyValue.IndexMode) & "]", False)
            G.DrawLine(Pens.Black, 0, CSng(Global_Scal_Y), CSng(Global_Scal_X), CSng(Global_Scal_Y))
            DrawGraphTexts(G, STform.GeneralHeader(4) & If(Method = 0, "", " - " & L.UText(STform, Names(Method - 1))), 3)
            For K = 1 To NoOfStaples
                S = StaplesIndex(K)
                For M = First To If(Method = 0, 3, Method)
                    V = GetValueOfSort_BFAFPoperty(GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.BuildingValue + Choose(M, GP.Result(S).Dividend_Yield, GP.Result(S).Net_Capitalization, GP.Result(S).Cashflow)))
                    X = CSng((K - 0.3 + (M - First) * Wide) / (NoOfStaples + 1) * Global_Scal_X)
                    Y = CSng((1 - V / GP.View.Property.ScaleMax) * Global_Scal_Y)
                    G.FillRectangle(Colors(M - 1), X, Y, BW, CSng(Global_Scal_Y) - Y)
                    G.DrawRectangle(Pens.Black, X, Y, BW, CSng(Global_Scal_Y) - Y)
                    WText(G, Format(V, "0.###"), GP.View.Property.font, GP.View.Property.font.Color, X + BW / 2, Y - 2 * WY, 0.5, 1)
                Next M
                WText(G, StapleName(K), GP.View.PropertyCat.font, GP.View.PropertyCat.font.Color, K / (NoOfStaples + 1) * Global_Scal_X, Global_Scal_Y + 3 * WY, 0.5, 0)
            Next K
            ' The legend, at the upper right.
            R.Y = 3 * WY
            For M = First To If(Method = 0, 3, Method)
                R = WText(G, L.UText(STform, Names(M - 1)), GP.View.Property.font, GP.View.Property.font.Color, Global_Scal_X - 16 * WX, R.Bottom, 1, 0)
                G.FillRectangle(Colors(M - 1), CSng(Global_Scal_X - 13 * WX), R.Top + (R.Height - 10 * WY) / 2, 10 * WX, 10 * WY)
            Next M
            ShowDrawing(PB, Bmp, G)
        Catch ex As Exception
            STform.Show_Error(True, ex.Message)
        End Try
    End Sub
End Module
