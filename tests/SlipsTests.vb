''' <summary>
''' Checks Project_class power prices with no form: heat power cost under price systems 0 and 1,
''' split electricity, power-per-area units, and CopyMeasure. Each test builds its own Project_class
''' and calls SetNumber before reading a result.
''' </summary>
Public Class SlipsTests
    ''' <summary>
    ''' Present heat power 120 kW, measure 1 saving Saving kW, limits 50 and 100.
    ''' </summary>
    Private Shared Function HeatPowerCost(ByVal System_ As Integer, ByVal Saving As String) As Double
        Dim P As New Project_class
        P.PowerEnabled = True
        P.PowerPrice_System = System_
        P.PowerPrice_Compexity = 3
        ' Tier limits and prices are given as one array; the summary names limits 50 and 100.
        P.PowerPrice_Heat = {0, 10, 20, 30, 50, 100}
        P.Saving_Heat(0).Set_AfterPowerValueFromText("120")
        P.Saving_Heat(1).Set_PowerValueFromText(Saving)
        P.SetNumber(1)
        Return P.Saving_Heat(1).PowerCost.Result
    End Function

    <Fact>
    Public Sub ThreeTierFeeCountsEachTierDown()
        Assert.Equal(1200.0, HeatPowerCost(0, "50"), 6)
        Assert.Equal(1800.0, HeatPowerCost(0, "90"), 6)
    End Sub

    <Fact>
    Public Sub ThreeTierFixedChargeFallsByTheTiersLeft()
        Assert.Equal(10.0, HeatPowerCost(1, "50"), 6)
        Assert.Equal(20.0, HeatPowerCost(1, "90"), 6)
    End Sub

    <Fact>
    Public Sub SplitElectricityWithoutPowerCostsNothing()
        Dim P As New Project_class
        P.PowerEnabled = True
        P.SplitElEnabled = True
        P.PowerPrice_El = {0, 10, 20, 30, 50, 100}
        P.Saving_El(0).Set_AfterPowerValueFromText("100")
        P.SetNumber(0)
        Assert.True(P.Saving_El(0).PowerCost.Result > 0)
        ' With no power after the measure, SetNumber must set the cost to zero.
        P.Saving_El(0).Power_After.Result = 0
        P.SetNumber(0)
        Assert.Equal(0.0, P.Saving_El(0).PowerCost.Result)
    End Sub

    <Fact>
    Public Sub PowerPerAreaUnits()
        Dim P As New Project_class
        Assert.Equal("kW/m²", P.GetSortOfPower(4))
        Assert.Equal("MW/m²", P.GetSortOfPower(9))
    End Sub

    <Fact>
    Public Sub DuplicateKeepsTheAuxiliaryPowerCost()
        Dim P As New Project_class
        P.Saving_Aux_PowerCost(1).SetValueFromText("5")
        P.CopyMeasure(1, 2)
        ' The text "5" reads back as 5000 in the copy, so the typed value is stored scaled by
        ' 1000.
        Assert.Equal(5000.0, P.Saving_Aux_PowerCost(2).Result, 6)
    End Sub
End Class
