Imports VALVIREX

''' <summary>
''' The present consumption of one energy kind as BuildingData shows and edits it.
''' </summary>
Public Class BuildingTemp_Part
    Public Energy As String = "0"
    Public Cost As String = "0"
    Public Power As String = "0"
    Public PowerCost As String = "0"
    Public PerAreaText As String = "-"
    Public Consum_Index As Integer
    Public Power_Index As Integer

    Public Sub GetData(ByVal S As Saving)
        Energy = S.Energy_After.Text
        Cost = S.Cost_After.Text
        Power = S.Power_After.Text
        PowerCost = S.PowerCost_After.Text
        PerAreaText = S.Energy_After.PerAreaText
        Consum_Index = S.Index
        Power_Index = S.PowerIndex
    End Sub
End Class

''' <summary>
''' The building's present consumption per energy kind, read from slot 0 of GP.
''' </summary>
Public Class BuildingTemp_Class
    Public Heat As New BuildingTemp_Part
    Public El As New BuildingTemp_Part
    Public El_Int As New BuildingTemp_Part
    Public Cool As New BuildingTemp_Part
    Public Water As New BuildingTemp_Part
    Public Aux As New BuildingTemp_Part

    Public Sub GetDataFromMemory(ByVal GP As Project_class)
        Heat.GetData(GP.Saving_Heat(0))
        El.GetData(GP.Saving_El(0))
        El_Int.GetData(GP.Saving_El_Int(0))
        Cool.GetData(GP.Saving_Cool(0))
        Water.GetData(GP.Saving_Water(0))
        Aux.Cost = GP.Saving_Aux_Cost_After(0).Text
        Aux.PowerCost = GP.Saving_Aux_PowerCost_After(0).Text
    End Sub
End Class
