Partial Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents IndataMenu_Panel As Panel
    Friend WithEvents IndataMenu_PeakCost_Aux_RateLabel As Label
    Friend WithEvents IndataMenu_PeakCost_Aux_ConsLabel As Label
    Friend WithEvents IndataMenu_PeakCost_Aux_TextBox As TextBox
    Friend WithEvents IndataMenu_Cost_Aux_RateLabel As Label
    Friend WithEvents IndataMenu_Cost_Aux_ConsLabel As Label
    Friend WithEvents IndataMenu_Cost_Aux_TextBox As TextBox
    Friend WithEvents IndataMenu_WaterLabel As Label
    Friend WithEvents IndataMenu_Electricity_Int_Label As Label
    Friend WithEvents IndataMenu_DuplicateButton As Button
    Friend WithEvents IndataMenu_AboveButton As Button
    Friend WithEvents IndataMenu_AddButton As Button
    Friend WithEvents IndataMenu_BelowButton As Button
    Friend WithEvents cost_as_menu As Label
    Friend WithEvents IndataMenu_DeleteButton As Button
    Friend WithEvents IndataMenu_Lifetime_TextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents IndataMenu_Investment_TextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents IndataMenu_EnergyPrice_Button As Button
    Friend WithEvents IndataMenu_UseEnergyAsInput_RadioButton As RadioButton
    Friend WithEvents IndataMenu_UseCostAsInput_RadioButton As RadioButton
    Friend WithEvents EnergyPanel As Panel
    Friend WithEvents IndataMenu_PeakPower_Water_RateLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Water_ConsLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Water_TextBox As TextBox
    Friend WithEvents IndataMenu_Energy_Water_RateLabel As Label
    Friend WithEvents IndataMenu_Energy_Water_ConsLabel As Label
    Friend WithEvents IndataMenu_Energy_Water_TextBox As TextBox
    Friend WithEvents IndataMenu_PeakPower_Cool_RateLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Cool_ConsLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Cool_TextBox As TextBox
    Friend WithEvents IndataMenu_Energy_Cool_RateLabel As Label
    Friend WithEvents IndataMenu_Energy_Cool_ConsLabel As Label
    Friend WithEvents IndataMenu_Energy_Cool_TextBox As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Energy_Peak_Head As Label
    Friend WithEvents IndataMenu_PeakPower_El_Int_RateLabel As Label
    Friend WithEvents IndataMenu_PeakPower_El_RateLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Heat_RateLabel As Label
    Friend WithEvents IndataMenu_PeakPower_El_Int_ConsLabel As Label
    Friend WithEvents IndataMenu_PeakPower_El_ConsLabel As Label
    Friend WithEvents IndataMenu_PeakPower_Heat_ConsLabel As Label
    Friend WithEvents PowerLabel_123 As Label
    Friend WithEvents PowerLabel_122 As Label

End Class
