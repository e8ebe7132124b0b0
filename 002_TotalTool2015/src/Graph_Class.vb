' Works out axis ranges for the diagrams and maps world coordinates onto a drawing surface.
' Graph_Option_Class holds drawing options and a 256-slot RentLines table that starts filled with
' 0 through 6. SetScales rounds a maximum value up to a round axis top and picks two grid steps.
' The GetMax_ routines read the relevant maximum from the project data, only when the view's
' AutoScale flag is True, and write SetScales' results through ByRef into that view's ScaleMax,
' ScaleGrid1 and ScaleGrid2. SetScale then sets a Graphics transform so drawing code can work in
' diagram units.
Imports VALVIREX

Public Class GPint_ElTotal_Class

End Class
'*****************************************************************************
Public Class Graph_Option_Class
    Public PrintText As Boolean
    ''' <summary>
    ''' Indices run 0 to 255 and anything outside throws IndexOutOfRangeException. The default
    ''' property lets an instance be indexed directly, as opt(3); it has no declared type, so it
    ''' takes and returns Object and the stored value is converted to Integer on Set.
    ''' </summary>
    Private RentLines_(255) As Integer
    Default Public Property RentLines(ByVal Index As Integer)
        Get
            Return RentLines_(Index)
        End Get
        Set(ByVal Value)
            RentLines_(Index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Set to 6 by the constructor, the highest index filled there, while seven slots (0 to 6) hold
    ''' values.
    ''' </summary>
    Public RentLines_NoOf As Integer
    Public FontSize As Single
    Public DemandRentDraw As Boolean = True

    Public Sub New()
        RentLines_(0) = 0
        RentLines_(1) = 1
        RentLines_(2) = 2
        RentLines_(3) = 3
        RentLines_(4) = 4
        RentLines_(5) = 5
        RentLines_(6) = 6
        RentLines_NoOf = 6
    End Sub
    '--------------------------------------------------------------------------------
    ' Procedure:   SetScales
    ' Puporse:     Create correct up till Max and grids
    '--------------------------------------------------------------------------------
    Public Sub SetScales(ByVal TestValue As Double, _
                         ByRef ScaleMax As Double, _
                         ByRef ScaleGrid1 As Double, _
                         ByRef ScaleGrid2 As Double)
        Dim Macro As Integer
        Dim PowerValue As Double
        Dim SubMacro As Integer
        ' Default values
        ScaleMax = 10
        ScaleGrid1 = 10
        ScaleGrid2 = 10

        ' Zero and negative inputs land here as well, giving a fixed 0.1 axis with grids of 0.05
        ' and about 0.01.
        If TestValue <= 0.1 Then
            ScaleMax = 0.1
            ScaleGrid1 = 0.05
            ScaleGrid2 = 0.010000000000000004
            Exit Sub
        End If

        ' The first power of ten (10 up to 10^9) at or above TestValue is the decade, and the
        ' value is then placed in one of three bands of it: up to 20%, up to 50%, or above. A
        ' value from just over 0.1 to 1.1 uses decade 10 and gets ScaleMax 1.1 with grids of 0.1.
        For Macro = 1 To 9
            PowerValue = 10 ^ Macro
            If TestValue <= PowerValue Then
                Select Case TestValue
                    ' Lowest band, steps of 1% of the decade from 11% to 19%: 1.25 with decade 10
                    ' gives ScaleMax 1.3 and both grids 0.1. A value above 19% falls through to
                    ' the 20% top, so 1.95 gives ScaleMax 2 with grids of 1 and 0.2.
                    Case Is <= PowerValue * 0.2
                        For SubMacro = 11 To 19
                            If TestValue <= PowerValue * SubMacro / 100 Then
                                ScaleMax = PowerValue * SubMacro / 100
                                ScaleGrid1 = PowerValue * 0.01
                                ScaleGrid2 = PowerValue * 0.01
                                Exit Sub
                            End If
                        Next SubMacro
                        ScaleMax = PowerValue * 0.2
                        ScaleGrid1 = PowerValue * 0.1
                        ScaleGrid2 = PowerValue * 0.020000000000000004
                        Exit Sub
                    ' Middle band, tops of 30%, 40% or 50%: 250 has decade 1000, passes the 50%
                    ' test and stops at 300, with grids of 100 and 50.
                    Case Is <= PowerValue * 0.5
                        For SubMacro = 3 To 4
                            If TestValue <= PowerValue * SubMacro / 10 Then
                                ScaleMax = PowerValue * SubMacro / 10
                                ScaleGrid1 = PowerValue * 0.1
                                ScaleGrid2 = PowerValue * 0.05
                                Exit Sub
                            End If
                        Next SubMacro
                        ScaleMax = PowerValue * 0.5
                        ScaleGrid1 = PowerValue * 0.1
                        ScaleGrid2 = PowerValue * 0.05000000000000001
                        Exit Sub
                    ' Upper band, tops of 60% to 90%, otherwise the full decade: 7200 gives 8000
                    ' with grids of 1000 and 500, and 9500 gives 10000 with grids of 5000 and
                    ' 1000.
                    Case Else
                        For SubMacro = 6 To 9
                            If TestValue <= PowerValue * SubMacro / 10 Then
                                ScaleMax = PowerValue * SubMacro / 10
                                ScaleGrid1 = PowerValue * 0.1
                                ScaleGrid2 = PowerValue * 0.05
                                Exit Sub
                            End If
                        Next SubMacro
                        ScaleMax = PowerValue
                        ScaleGrid1 = PowerValue * 0.5
                        ScaleGrid2 = PowerValue * 0.1
                        Exit Sub
                End Select
            End If ' TestValue <= PowerValue
        Next Macro
    End Sub ' public Sub SetScales
    '------------------------------------------------------------------------------------------------
    ' Procedure:  Get_Min and Max
    '------------------------------------------------------------------------------------------------
    Public Sub GetMax_Total_Diagram(ByVal GP As Project_class)
        Dim Value As Double
        If GP.View.Investment.AutoScale = True Then
            Value = EuroVal_dbl(GP.Investment(1000).Text)
            SetScales(Value, GP.View.Investment.ScaleMax, _
                      GP.View.Investment.ScaleGrid1, GP.View.Investment.ScaleGrid2)
        End If
        '-------------------------------------------------------------------------------------------------
        If GP.View.Saving.AutoScale = True Then
            Value = EuroVal_dbl(GP.Saving_Total(1000).Cost.Text)
            SetScales(Value, GP.View.Saving.ScaleMax, _
                      GP.View.Saving.ScaleGrid1, GP.View.Saving.ScaleGrid2)

        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    ' Procedure: Get_BeforeAfter will give valie from IndexMode
    '
    '------------------------------------------------------------------------------------------------
    Function Get_BeforeAfter(ByVal InValue As Double)
        Dim Temp As Double

        If GP.View.BeforeAfter.ShowEnergy = True Then
            Temp = GP.GetValueWithSort_Ext(GP.ScaleOf_BeforeAfter.Energy.IndexMode, InValue)
        Else
            Temp = GP.GetValueWithSort_Ext(GP.ScaleOf_BeforeAfter.Cost.IndexMode, InValue)
        End If
        Return Temp
    End Function
    Public Sub GetMax_BeforeAfter_Diagram(ByVal GP As Project_class, ByVal EnergyType As Integer, ByVal Part As Integer)
        Dim Value As Double
        ' The highest staple is the largest of the after-values and the present one (slot 0).
        If EnergyType = 1 Then ' kWh
            If GP.View.BeforeAfter.AutoScale = True Then
                Value = GetValueOfSort_BFAFEnergy(Math.Max(GP.Saving_Total_Max.Energy_After, GP.Saving_Total(0).Energy_After_Value))
                SetScales(Value, GP.View.BeforeAfter.ScaleMax, _
                          GP.View.BeforeAfter.ScaleGrid1, GP.View.BeforeAfter.ScaleGrid2)
            End If
        Else
            If GP.View.BeforeAfterCost.AutoScale = True Then
                GP.View.BeforeAfterCost.ScaleMax = 10
                GP.View.BeforeAfterCost.ScaleGrid1 = 10
                GP.View.BeforeAfterCost.ScaleGrid2 = 10
                Value = GetValueOfSort_BFAFCost(Math.Max(GP.Saving_Total_Max.Cost_After, GP.Saving_Total(0).Cost_After_Value))
                SetScales(Value, GP.View.BeforeAfterCost.ScaleMax, _
                          GP.View.BeforeAfterCost.ScaleGrid1, GP.View.BeforeAfterCost.ScaleGrid2)
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------
    ' GetMax_Property_Diagram
    '-------------------------------------------------------------------------------------------------------
    Public Sub GetMax_Property_Diagram(ByVal GP As Project_class, ByVal EnergyType As Integer, _
                                       ByVal Part As Integer, ByVal TypeOfCalcyle As Integer)
        Dim Value As Double
        Dim Temp As Double
        If GP.View.Property.AutoScale = True Then
            GP.View.Property.ScaleMax = 10
            GP.View.Property.ScaleGrid1 = 10
            GP.View.Property.ScaleGrid2 = 10
            ' Cases 1 to 3 each take one result from slot 1000 plus BuildingValue; case 0 keeps
            ' the largest of the three after each has passed through GetValueWithSort_Ext; any
            ' other value starts from a fixed 1000.
            Select Case TypeOfCalcyle
                Case 1
                    Value = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Dividend_Yield + GP.BuildingValue)
                Case 2
                    Value = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Net_Capitalization + GP.BuildingValue)
                Case 3
                    Value = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Cashflow + GP.BuildingValue)
                Case 0 ' all 3 modes
                    Value = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Dividend_Yield + GP.BuildingValue)
                    Temp = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Net_Capitalization + GP.BuildingValue)
                    If Value < Temp Then
                        Value = Temp
                    End If
                    Temp = GP.GetValueWithSort_Ext(GP.ScaleOf_PropertyValue.IndexMode, GP.Result(1000).Cashflow + GP.BuildingValue)
                    If Value < Temp Then
                        Value = Temp
                    End If
                Case Else
                    Value = 1000
            End Select
            ' Every case passes through GetValueOfSort_BFAFPoperty before the scale is worked out.
            Value = GetValueOfSort_BFAFPoperty(Value)
            SetScales(Value, GP.View.Property.ScaleMax, _
                      GP.View.Property.ScaleGrid1, GP.View.Property.ScaleGrid2)
        End If
    End Sub
    ''' <summary>
    ''' This sub is new in v4.5 witch means that gr.sxxx is not used anymore,
    ''' now all is done ONLY with gr.scale and gr.translate
    ''' </summary>
    Public Sub SetScale(ByVal gr As Graphics, ByVal gr_width As Integer, ByVal gr_height As Integer, _
                        ByVal left_x As Single, ByVal right_x As Single, _
                        ByVal top_y As Single, ByVal bottom_y As Single)
        Dim length_x As Double
        Dim length_y As Double
        Dim width As Double, height As Double
        Dim rect As RectangleF

        length_x = right_x - left_x
        length_y = bottom_y - top_y

        width = gr_width
        height = gr_height

        ' avoid degenerate cases.
        If Math.Abs(length_x) = 0 Then length_x = 1
        If Math.Abs(length_y) = 0 Then length_y = 1
        If Math.Abs(width) = 0 Then width = 1
        If Math.Abs(height) = 0 Then height = 1

        '*** NEW in v4.5
        gr.ResetTransform()
        rect = gr.ClipBounds

        ' Both calls use the default prepend order, so the translation added second is applied to
        ' points first: a point becomes ((x - left_x) * width / length_x, (y - top_y) * height /
        ' length_y).
        gr.ScaleTransform(width / length_x, height / length_y)
        gr.TranslateTransform(-left_x, -top_y)
    End Sub
End Class
