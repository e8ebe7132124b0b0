''' <summary>
''' VALVIREX's calculations set up as STform's Form1_Load sets up its example project.
''' </summary>
Public Class LibraryTests
    Friend Shared Function Example(ByVal Investment As String, ByVal LifeTime As String, ByVal ElSaving As String) As Project_class
        Dim P As New Project_class
        P.AreaOfBuilding_Set(8500.0)
        P.SetPrice(0.6, 0.9, 25, 0.7)
        P.SpecialMulti.Sort_Energy_Index = 2
        P.SpecialMulti.Sort_Savingcost_Index = 1
        P.SpecialMulti.Sort_Investment_Index = 1
        P.SetPresentEnergy(935.0, 382.5, 255.0, 0, 0)
        Set_CostMeasure_No(P, 1, "Measure", Investment, LifeTime, "0", ElSaving, "0", "0")
        P.SetPriceInt()
        P.SetNumber(1)
        Return P
    End Function

    <Fact>
    Public Sub MeasureSavingRentProfitAndLcc()
        ' 100 k invested, 10 k saved a year for 10 years: the rent is exactly 0 %.
        Dim P = Example("100", "10", "10")
        Assert.Equal(100000.0, P.Investment(1).Result, 6)
        ' 10000 in electricity at 0.9 per kWh is 11111 kWh, shown as 11.11 MWh.
        Assert.Equal(11.11, Val(Replace(P.Saving_El(1).Energy.Text, ",", ".")), 6)
        Assert.Equal(0.0, P.Result(1).Rent_Measure.Result, 6)
        ' The saving's present value at 5 % over 10 years, 77217.35, over the investment.
        Assert.Equal(0.7721735, P.Result(1).Profit.Result, 5)
        Assert.True(P.LCC(1).Total.Result <> 0)
        ' The cash flow value: the saving, grown by 2 %, over 10 years at 5 %.
        Assert.Equal(77217.35 * 1.02, P.Result(1).Cashflow, 1)
        ' A 4-year life in the 10-year period: bought again at 4 and 8, half of that left at year 10.
        Assert.Equal(50000.0 / 1.05 ^ 10, Example("100", "4", "10").LCC(1).Restvalue.Result, 6)
    End Sub

    <Fact>
    Public Sub ZeroLifeTimeGivesTheErrorRent()
        Assert.Equal(-9999.0, Example("100", "0", "10").Result(1).Rent_Measure.Result, 6)
    End Sub

    <Fact>
    Public Sub ValueTextRoundTripsUnderASortMultiplier()
        Dim P As New Project_class
        P.SpecialMulti.Enabled_1 = True
        P.SpecialMulti.Value_1 = 500
        P.SpecialMulti.Sort_Investment_Index = 5
        P.Investment(1).SetValueFromText("3,5")
        Assert.Equal(1750.0, P.Investment(1).Result, 6)
        P.Investment(1).Set_Text()
        Assert.Equal(3.5, Val(Replace(P.Investment(1).Text, ",", ".")), 6)
        P.SpecialMulti.Sort_Investment_Index = 3
        P.AreaOfBuilding_Set(500)
        P.Investment(1).Set_Text()
        Assert.Equal(3.5, Val(Replace(P.Investment(1).Text, ",", ".")), 6)
    End Sub
End Class
