Partial Class STform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(STform))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManagedLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportOldProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportMeasuresTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMweasuresTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportFileFromVersion1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintIndataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalConceptGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFormToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralSettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NationalSettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvestmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostSavingSortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergySortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyValueToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NationalSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RentLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtralineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EconomiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalConceptToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunningCostsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergyConsumptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyValueToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyValueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetCapitalizationMethodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashFlowMethodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllThreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPrintCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseAdvancedMenuForInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergyAsInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrinttestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RapportdataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetTextpositionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiagramTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.Curve_Panel = New System.Windows.Forms.Panel()
        Me.CurveToTexLine_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TextInAlineDist_Label = New System.Windows.Forms.Label()
        Me.TextInAlineDist_TextBox = New System.Windows.Forms.TextBox()
        Me.TextInAlineDist_CheckBox = New System.Windows.Forms.CheckBox()
        Me.DX_desc = New System.Windows.Forms.Label()
        Me.DY_Label = New System.Windows.Forms.Label()
        Me.DY_TextBox = New System.Windows.Forms.TextBox()
        Me.DX_TextBox = New System.Windows.Forms.TextBox()
        Me.DX_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SameAsStd_Button = New System.Windows.Forms.Button()
        Me.Curve_AllNonUniqe_Button = New System.Windows.Forms.Button()
        Me.Curve_Uniqe_Label = New System.Windows.Forms.Label()
        Me.Curve_Uniqe_Button = New System.Windows.Forms.Button()
        Me.Curve_Uniqe_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Curve_Reset_Button = New System.Windows.Forms.Button()
        Me.Curve_Linetype_Width_Label = New System.Windows.Forms.Label()
        Me.Curve_Point_Width_Label = New System.Windows.Forms.Label()
        Me.Curve_Point_Size_Label = New System.Windows.Forms.Label()
        Me.Curve_Point_Width_TextBox = New System.Windows.Forms.TextBox()
        Me.Curve_Point_Size_TextBox = New System.Windows.Forms.TextBox()
        Me.Curve_Linetype_TextBox = New System.Windows.Forms.TextBox()
        Me.Curve_Label = New System.Windows.Forms.Label()
        Me.Curve_Rent_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Curve_No_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Curve_Point_Area_Button = New System.Windows.Forms.Button()
        Me.Curve_Point_Line_Button = New System.Windows.Forms.Button()
        Me.Curve_Point_Label = New System.Windows.Forms.Label()
        Me.Curve_Point_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Curve_Linetype_Button = New System.Windows.Forms.Button()
        Me.Curve_Label_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Curve_Linetype_Label = New System.Windows.Forms.Label()
        Me.Curve_Linetype_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Curve_Font_Label = New System.Windows.Forms.Label()
        Me.Curve_FontColor_Button = New System.Windows.Forms.Button()
        Me.Curve_ActFont_Label = New System.Windows.Forms.Label()
        Me.Curve_Font_Button = New System.Windows.Forms.Button()
        Me.Curve_Cancel_Button = New System.Windows.Forms.Button()
        Me.Curve_Ok_Button = New System.Windows.Forms.Button()
        Me.Curve_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Curve_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Scale_Panel = New System.Windows.Forms.Panel()
        Me.Header_Label = New System.Windows.Forms.TextBox()
        Me.GeneralHeight_TextBox = New System.Windows.Forms.TextBox()
        Me.GeneralWidth_TextBox = New System.Windows.Forms.TextBox()
        Me.H = New System.Windows.Forms.Label()
        Me.W = New System.Windows.Forms.Label()
        Me.ThreeState = New System.Windows.Forms.CheckBox()
        Me.Sort_of_Savingscale_Label = New System.Windows.Forms.Label()
        Me.Sort_of_Savingscale_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Scale_Label = New System.Windows.Forms.Label()
        Me.ShowEnergy_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Scale_Saving_Standard_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Scale_Investment_Standard_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Header_Standard_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Scale_Saving_Adjustment_Y_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Saving_Adjustment_X_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Saving_Adjustment_Y_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Adjustment_X_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Adjustment_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Font_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_FontColor_Button = New System.Windows.Forms.Button()
        Me.Scale_Saving_Font_Ex_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Font_Button = New System.Windows.Forms.Button()
        Me.Scale_Investment_Adjustment_Y_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Investment_Adjustment_X_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Investment_Adjustment_Y_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Adjustment_X_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Adjustment_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Font_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_FontColor_Button = New System.Windows.Forms.Button()
        Me.Scale_Investment_Font_Ex_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Font_Button = New System.Windows.Forms.Button()
        Me.Header_Adjustment_Y_TextBox = New System.Windows.Forms.TextBox()
        Me.Header_Adjustment_X_TextBox = New System.Windows.Forms.TextBox()
        Me.Header_Adjustment_Y_Label = New System.Windows.Forms.Label()
        Me.Header_Adjustment_X_Label = New System.Windows.Forms.Label()
        Me.Header_Adjustment_Label = New System.Windows.Forms.Label()
        Me.Header_Font_Label = New System.Windows.Forms.Label()
        Me.Header_FontColor_Button = New System.Windows.Forms.Button()
        Me.Header_Font_Ex_Label = New System.Windows.Forms.Label()
        Me.Header_Font_Button = New System.Windows.Forms.Button()
        Me.Scale_Cancel_Button = New System.Windows.Forms.Button()
        Me.Scale_Ok_Button = New System.Windows.Forms.Button()
        Me.Scale_Saving_Grid_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Saving_Grid_2_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Grid_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Saving_Grid_1_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Max_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Saving_Max_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_Label = New System.Windows.Forms.Label()
        Me.Scale_Saving_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Scale_Investment_Grid_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Investment_Grid_2_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Grid_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Investment_Grid_1_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Max_TextBox = New System.Windows.Forms.TextBox()
        Me.Scale_Investment_Max_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_Label = New System.Windows.Forms.Label()
        Me.Scale_Investment_CheckBox = New System.Windows.Forms.CheckBox()
        Me.PropertyValue_AdvancedSettings_Panel = New System.Windows.Forms.Panel()
        Me.PropertyValue_Header_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_SelectMethod_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_SelectMethod_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Building_value_Sort_Label = New System.Windows.Forms.Label()
        Me.Building_value_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_value_Label = New System.Windows.Forms.Label()
        Me.Net_Capitalization_Factor__TextBox = New System.Windows.Forms.TextBox()
        Me.Net_Capitalization_Factor_Label = New System.Windows.Forms.Label()
        Me.Required_rate_of_return_TextBox = New System.Windows.Forms.TextBox()
        Me.Required_rate_of_return_Label = New System.Windows.Forms.Label()
        Me.GrowingCoef_TextBox = New System.Windows.Forms.TextBox()
        Me.GrowingCoef_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_AdvancedSettings_Cancel_Button = New System.Windows.Forms.Button()
        Me.PropertyValue_AdvancedSettings_Ok_Button = New System.Windows.Forms.Button()
        Me.RentLines_Panel = New System.Windows.Forms.Panel()
        Me.Showdemandrentline_CheckBox = New System.Windows.Forms.CheckBox()
        Me.RentLines_Reset_Button = New System.Windows.Forms.Button()
        Me.RentLines_CheckBox = New System.Windows.Forms.CheckBox()
        Me.RentLines_LineType_Label = New System.Windows.Forms.Label()
        Me.RentLines_LineType_ComboBox = New System.Windows.Forms.ComboBox()
        Me.RentLines_LineType_PictureBox = New System.Windows.Forms.PictureBox()
        Me.RentLines_Font_Label_Label = New System.Windows.Forms.Label()
        Me.RentLines_ChangeFontColor_Button = New System.Windows.Forms.Button()
        Me.RentLines_Font_Label = New System.Windows.Forms.Label()
        Me.RentLines_ChangeFont_Button = New System.Windows.Forms.Button()
        Me.RentLines_Draw_Button = New System.Windows.Forms.Button()
        Me.RentLines_Cancel_Button = New System.Windows.Forms.Button()
        Me.RentLines_Ok_Button = New System.Windows.Forms.Button()
        Me.RentLines_Add_Button = New System.Windows.Forms.Button()
        Me.RentLines_Delete_Button = New System.Windows.Forms.Button()
        Me.RentLines_Label = New System.Windows.Forms.Label()
        Me.RentLines_DataGridView = New System.Windows.Forms.DataGridView()
        Me.Rent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LineWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Enable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DrawText = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DemandRent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelCorrection_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelCorrection_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentLines_Panel_Panel = New System.Windows.Forms.Panel()
        Me.RentLines_Panel_Label = New System.Windows.Forms.Label()
        Me.RentLines_DataGridView_ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiplikator_E_Panel = New System.Windows.Forms.Panel()
        Me.Multiplikator_E_Value_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Recalculate_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Multiplikator_E_Value_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Value_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_E_Cancel = New System.Windows.Forms.Button()
        Me.Multiplikator_E_Ok = New System.Windows.Forms.Button()
        Me.Multiplikator_E_Label = New System.Windows.Forms.Label()
        Me.Data_Grid = New System.Windows.Forms.DataGridView()
        Me.NoSort = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Names = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lifelength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Investment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Energy_Heat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Cost_Heat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Energy_Electic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Cost_Electic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Energy_Cool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Cost_Cool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Cost_Aux = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saving_Cost_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Internal_rent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Internal_rent_acumulated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LCC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Delete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Currency_Panel = New System.Windows.Forms.Panel()
        Me.Spicial_TextBox12 = New System.Windows.Forms.TextBox()
        Me.Spicial_Label12 = New System.Windows.Forms.Label()
        Me.Spicial_TextBox11 = New System.Windows.Forms.TextBox()
        Me.Spicial_Label11 = New System.Windows.Forms.Label()
        Me.Spicial_CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Spicial_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Spicial_Label2 = New System.Windows.Forms.Label()
        Me.Spicial_TextBox1 = New System.Windows.Forms.TextBox()
        Me.Spicial_Label1 = New System.Windows.Forms.Label()
        Me.Spicial_CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Spicial_Label = New System.Windows.Forms.Label()
        Me.Currency_cancel = New System.Windows.Forms.Button()
        Me.Currency_ok = New System.Windows.Forms.Button()
        Me.Currency_TextBox = New System.Windows.Forms.TextBox()
        Me.Currency_Label = New System.Windows.Forms.Label()
        Me.Data_Grid_Break = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstPanel = New System.Windows.Forms.Panel()
        Me.PrePB_2 = New System.Windows.Forms.PictureBox()
        Me.PrePB_1 = New System.Windows.Forms.PictureBox()
        Me.UpdateGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Down_Button = New System.Windows.Forms.Button()
        Me.Up_Button = New System.Windows.Forms.Button()
        Me.Export_DataSheet_Excel = New System.Windows.Forms.Button()
        Me.Regret_Button = New System.Windows.Forms.Button()
        Me.AddRow_Button = New System.Windows.Forms.Button()
        Me.Multiplikator_Panel = New System.Windows.Forms.Panel()
        Me.Multiplikator_Value_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Recalculate_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Multiplikator_Value_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Cancel = New System.Windows.Forms.Button()
        Me.Multiplikator_Ok = New System.Windows.Forms.Button()
        Me.Multiplikator_Label = New System.Windows.Forms.Label()
        Me.Data_Grid_Summa = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWidthChanged_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SortCompleteTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Building_Panel = New System.Windows.Forms.Panel()
        Me.PPB_C = New System.Windows.Forms.ComboBox()
        Me.PPB_EI = New System.Windows.Forms.ComboBox()
        Me.PPB_E = New System.Windows.Forms.ComboBox()
        Me.PPB_H = New System.Windows.Forms.ComboBox()
        Me.CPB_W = New System.Windows.Forms.ComboBox()
        Me.CPB_C = New System.Windows.Forms.ComboBox()
        Me.CPB_EI = New System.Windows.Forms.ComboBox()
        Me.CPB_E = New System.Windows.Forms.ComboBox()
        Me.CPB_H = New System.Windows.Forms.ComboBox()
        Me.CPB_A = New System.Windows.Forms.Label()
        Me.Consumption_Aux_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Aux_Label = New System.Windows.Forms.Label()
        Me.Building_Cancel_Button = New System.Windows.Forms.Button()
        Me.Building_Ok_Button = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Power_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Power_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Analyze_Power_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Building_Water_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Building_El_Int_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Consumption_Water_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Water_Label = New System.Windows.Forms.Label()
        Me.Consumption_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_Cool_Label = New System.Windows.Forms.Label()
        Me.Consumption_El_Int_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Consumption_before_measures_Label = New System.Windows.Forms.Label()
        Me.Building_El_Int_Label = New System.Windows.Forms.Label()
        Me.Building_El_Label = New System.Windows.Forms.Label()
        Me.Building_Heat_Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Building_area_TextBox = New System.Windows.Forms.TextBox()
        Me.Building_area_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_Sort_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_TextBox = New System.Windows.Forms.TextBox()
        Me.PropertyValue_Label = New System.Windows.Forms.Label()
        Me.Building_Cool_Enabled_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.QButton_Panel = New System.Windows.Forms.Panel()
        Me.Delete_measure_button = New System.Windows.Forms.Button()
        Me.Select_columns_Button = New System.Windows.Forms.Button()
        Me.ChangeSortOfMeasures_Button = New System.Windows.Forms.Button()
        Me.InputMode_Button = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TooltextPanel = New System.Windows.Forms.Panel()
        Me.TooltextLabel = New System.Windows.Forms.Label()
        Me.PrintGraph_Panel = New System.Windows.Forms.Panel()
        Me.CopyGraph_Button = New System.Windows.Forms.Button()
        Me.PrintGraph_Button = New System.Windows.Forms.Button()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.EU_Picture = New System.Windows.Forms.PictureBox()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.Norvevio_PictureBox = New System.Windows.Forms.PictureBox()
        Me.NewMeasure_Panel = New System.Windows.Forms.Panel()
        Me.NewMeasure_CancelButton = New System.Windows.Forms.Button()
        Me.NewMeasure_OkButton = New System.Windows.Forms.Button()
        Me.Nr_OfNewMeasure = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ExtraLinePanel = New System.Windows.Forms.Panel()
        Me.ExtraLineHead_Label = New System.Windows.Forms.Label()
        Me.ExtraLine_Cancel_Button = New System.Windows.Forms.Button()
        Me.ExtraLine_Ok_Button = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ExtraLine_2_Value_ComboBox = New System.Windows.Forms.ComboBox()
        Me.ExtraLine_2_FullLine_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_2_Color_Label = New System.Windows.Forms.Label()
        Me.ExtraLine_2_Linetype_ComboBox = New System.Windows.Forms.ComboBox()
        Me.ExtraLine_2_Color_LabelL = New System.Windows.Forms.Label()
        Me.ExtraLine_2_Linetype_ComboBoxL = New System.Windows.Forms.Label()
        Me.ExtraLine_2_Linewith_TextBox = New System.Windows.Forms.TextBox()
        Me.ExtraLine_2_Linewith_TextBoxL = New System.Windows.Forms.Label()
        Me.ExtraLine_2_Value_TextBox = New System.Windows.Forms.TextBox()
        Me.ExtraLine_2_Value_Label = New System.Windows.Forms.Label()
        Me.ExtraLine_2_Investment_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_2_Saving_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_2_Snap_4_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_2_Snap_3_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_2_Snap_2_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_2_Snap_1_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_2_Enable_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ExtraLine_1_Value_ComboBox = New System.Windows.Forms.ComboBox()
        Me.ExtraLine_1_FullLine_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_1_Color_Label = New System.Windows.Forms.Label()
        Me.ExtraLine_1_Linetype_ComboBox = New System.Windows.Forms.ComboBox()
        Me.ExtraLine_1_Color_LabelL = New System.Windows.Forms.Label()
        Me.ExtraLine_1_Linetype_ComboBoxL = New System.Windows.Forms.Label()
        Me.ExtraLine_1_Linewith_TextBox = New System.Windows.Forms.TextBox()
        Me.ExtraLine_1_Linewith_TextBoxL = New System.Windows.Forms.Label()
        Me.ExtraLine_1_Value_TextBox = New System.Windows.Forms.TextBox()
        Me.ExtraLine_1_Value_Label = New System.Windows.Forms.Label()
        Me.ExtraLine_1_Investment_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_1_Saving_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ExtraLine_1_Snap_4_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_1_Snap_3_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_1_Snap_2_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_1_Snap_1_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ExtraLine_1_Enable_CheckBox = New System.Windows.Forms.CheckBox()
        Me.NewUpdate_Panel = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UpdateLater_Button = New System.Windows.Forms.Button()
        Me.DownloadInfo_Label = New System.Windows.Forms.Label()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.LatestVersionText = New System.Windows.Forms.Label()
        Me.ThisVersionText = New System.Windows.Forms.Label()
        Me.TurnOfftimer = New System.Windows.Forms.Timer(Me.components)
        Me.UpdatingPanel = New System.Windows.Forms.Panel()
        Me.DownloadCancel_Button = New System.Windows.Forms.Button()
        Me.Updating_ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.UpdatingLabel = New System.Windows.Forms.Label()
        Me.ERTEX_Panel = New System.Windows.Forms.Panel()
        Me.ERTEX_Label = New System.Windows.Forms.Label()
        Me.HelpText = New System.Windows.Forms.Panel()
        Me.Helptext_Label = New System.Windows.Forms.Label()
        Me.ResetInifileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.Curve_Panel.SuspendLayout()
        CType(Me.Curve_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Scale_Panel.SuspendLayout()
        Me.PropertyValue_AdvancedSettings_Panel.SuspendLayout()
        Me.RentLines_Panel.SuspendLayout()
        CType(Me.RentLines_LineType_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RentLines_DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RentLines_Panel_Panel.SuspendLayout()
        Me.RentLines_DataGridView_ContextMenuStrip.SuspendLayout()
        Me.Multiplikator_E_Panel.SuspendLayout()
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Currency_Panel.SuspendLayout()
        CType(Me.Data_Grid_Break, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstPanel.SuspendLayout()
        CType(Me.PrePB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Multiplikator_Panel.SuspendLayout()
        CType(Me.Data_Grid_Summa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Building_Panel.SuspendLayout()
        Me.QButton_Panel.SuspendLayout()
        Me.TooltextPanel.SuspendLayout()
        Me.PrintGraph_Panel.SuspendLayout()
        CType(Me.EU_Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Norvevio_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NewMeasure_Panel.SuspendLayout()
        Me.ExtraLinePanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.NewUpdate_Panel.SuspendLayout()
        Me.UpdatingPanel.SuspendLayout()
        Me.ERTEX_Panel.SuspendLayout()
        Me.HelpText.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EconomiToolStripMenuItem, Me.BuildingToolStripMenuItem, Me.IndataToolStripMenuItem, Me.GraphsToolStripMenuItem, Me.PropertyValueToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ShowPrintCopyToolStripMenuItem, Me.UseAdvancedMenuForInputToolStripMenuItem, Me.EnergyAsInputToolStripMenuItem, Me.PrintReportToolStripMenuItem, Me.PrinttestToolStripMenuItem, Me.CopyToolStripMenuItem, Me.DataToolStripMenuItem, Me.RapportdataToolStripMenuItem, Me.ResetTextpositionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1406, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "STForm_MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ManagedLoadToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ImportOldProjectToolStripMenuItem, Me.ToolStripSeparator2, Me.PrintIndataToolStripMenuItem, Me.ToolStripSeparator3, Me.OptionsToolStripMenuItem, Me.NationalSettingsToolStripMenuItem, Me.GraphicsToolStripMenuItem, Me.ExtralineToolStripMenuItem1, Me.AdvancedModeToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ManagedLoadToolStripMenuItem
        '
        Me.ManagedLoadToolStripMenuItem.Name = "ManagedLoadToolStripMenuItem"
        Me.ManagedLoadToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ManagedLoadToolStripMenuItem.Text = "Manage"
        Me.ManagedLoadToolStripMenuItem.Visible = False
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as ..."
        '
        'ImportOldProjectToolStripMenuItem
        '
        Me.ImportOldProjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportMeasuresTableToolStripMenuItem, Me.ExportMweasuresTableToolStripMenuItem, Me.ToolStripSeparator5, Me.ImportFileFromVersion1ToolStripMenuItem})
        Me.ImportOldProjectToolStripMenuItem.Name = "ImportOldProjectToolStripMenuItem"
        Me.ImportOldProjectToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ImportOldProjectToolStripMenuItem.Text = "Import/Export"
        '
        'ImportMeasuresTableToolStripMenuItem
        '
        Me.ImportMeasuresTableToolStripMenuItem.Name = "ImportMeasuresTableToolStripMenuItem"
        Me.ImportMeasuresTableToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ImportMeasuresTableToolStripMenuItem.Text = "Import measures table"
        '
        'ExportMweasuresTableToolStripMenuItem
        '
        Me.ExportMweasuresTableToolStripMenuItem.Name = "ExportMweasuresTableToolStripMenuItem"
        Me.ExportMweasuresTableToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ExportMweasuresTableToolStripMenuItem.Text = "Export mweasures table"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(205, 6)
        '
        'ImportFileFromVersion1ToolStripMenuItem
        '
        Me.ImportFileFromVersion1ToolStripMenuItem.Name = "ImportFileFromVersion1ToolStripMenuItem"
        Me.ImportFileFromVersion1ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ImportFileFromVersion1ToolStripMenuItem.Text = "Import file from version 1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'PrintIndataToolStripMenuItem
        '
        Me.PrintIndataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalConceptGraphToolStripMenuItem, Me.IndataToolStripMenuItem1, Me.PrintFormToFileToolStripMenuItem})
        Me.PrintIndataToolStripMenuItem.Name = "PrintIndataToolStripMenuItem"
        Me.PrintIndataToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PrintIndataToolStripMenuItem.Text = "Print"
        '
        'TotalConceptGraphToolStripMenuItem
        '
        Me.TotalConceptGraphToolStripMenuItem.Name = "TotalConceptGraphToolStripMenuItem"
        Me.TotalConceptGraphToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.TotalConceptGraphToolStripMenuItem.Text = "Total concept graph"
        '
        'IndataToolStripMenuItem1
        '
        Me.IndataToolStripMenuItem1.Name = "IndataToolStripMenuItem1"
        Me.IndataToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.IndataToolStripMenuItem1.Text = "Indata"
        '
        'PrintFormToFileToolStripMenuItem
        '
        Me.PrintFormToFileToolStripMenuItem.Name = "PrintFormToFileToolStripMenuItem"
        Me.PrintFormToFileToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PrintFormToFileToolStripMenuItem.Text = "PrintForm to file"
        Me.PrintFormToFileToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralSettingsToolStripMenuItem1, Me.NationalSettingsToolStripMenuItem1, Me.InvestmentToolStripMenuItem1, Me.CostSavingSortToolStripMenuItem, Me.EnergySortToolStripMenuItem, Me.PropertyValueToolStripMenuItem1, Me.ExtraLineToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        Me.OptionsToolStripMenuItem.Visible = False
        '
        'GeneralSettingsToolStripMenuItem1
        '
        Me.GeneralSettingsToolStripMenuItem1.Name = "GeneralSettingsToolStripMenuItem1"
        Me.GeneralSettingsToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.GeneralSettingsToolStripMenuItem1.Text = "General settings"
        '
        'NationalSettingsToolStripMenuItem1
        '
        Me.NationalSettingsToolStripMenuItem1.Name = "NationalSettingsToolStripMenuItem1"
        Me.NationalSettingsToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.NationalSettingsToolStripMenuItem1.Text = "National settings"
        '
        'InvestmentToolStripMenuItem1
        '
        Me.InvestmentToolStripMenuItem1.Name = "InvestmentToolStripMenuItem1"
        Me.InvestmentToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.InvestmentToolStripMenuItem1.Text = "Investment sort"
        '
        'CostSavingSortToolStripMenuItem
        '
        Me.CostSavingSortToolStripMenuItem.Name = "CostSavingSortToolStripMenuItem"
        Me.CostSavingSortToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CostSavingSortToolStripMenuItem.Text = "Cost saving sort"
        '
        'EnergySortToolStripMenuItem
        '
        Me.EnergySortToolStripMenuItem.Name = "EnergySortToolStripMenuItem"
        Me.EnergySortToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.EnergySortToolStripMenuItem.Text = "Energy sort"
        '
        'PropertyValueToolStripMenuItem1
        '
        Me.PropertyValueToolStripMenuItem1.Name = "PropertyValueToolStripMenuItem1"
        Me.PropertyValueToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.PropertyValueToolStripMenuItem1.Text = "Property value"
        '
        'ExtraLineToolStripMenuItem
        '
        Me.ExtraLineToolStripMenuItem.Name = "ExtraLineToolStripMenuItem"
        Me.ExtraLineToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExtraLineToolStripMenuItem.Text = "Extra line"
        '
        'NationalSettingsToolStripMenuItem
        '
        Me.NationalSettingsToolStripMenuItem.Name = "NationalSettingsToolStripMenuItem"
        Me.NationalSettingsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NationalSettingsToolStripMenuItem.Text = "National settings"
        '
        'GraphicsToolStripMenuItem
        '
        Me.GraphicsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScalesToolStripMenuItem, Me.RentLinesToolStripMenuItem, Me.CurveToolStripMenuItem})
        Me.GraphicsToolStripMenuItem.Name = "GraphicsToolStripMenuItem"
        Me.GraphicsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.GraphicsToolStripMenuItem.Text = "Graphic settings"
        '
        'ScalesToolStripMenuItem
        '
        Me.ScalesToolStripMenuItem.Name = "ScalesToolStripMenuItem"
        Me.ScalesToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ScalesToolStripMenuItem.Text = "General"
        '
        'RentLinesToolStripMenuItem
        '
        Me.RentLinesToolStripMenuItem.Name = "RentLinesToolStripMenuItem"
        Me.RentLinesToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.RentLinesToolStripMenuItem.Text = "Rent lines"
        '
        'CurveToolStripMenuItem
        '
        Me.CurveToolStripMenuItem.Name = "CurveToolStripMenuItem"
        Me.CurveToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.CurveToolStripMenuItem.Text = "Curve"
        '
        'ExtralineToolStripMenuItem1
        '
        Me.ExtralineToolStripMenuItem1.Name = "ExtralineToolStripMenuItem1"
        Me.ExtralineToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.ExtralineToolStripMenuItem1.Text = "Extraline"
        '
        'AdvancedModeToolStripMenuItem
        '
        Me.AdvancedModeToolStripMenuItem.Checked = True
        Me.AdvancedModeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AdvancedModeToolStripMenuItem.Name = "AdvancedModeToolStripMenuItem"
        Me.AdvancedModeToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AdvancedModeToolStripMenuItem.Text = "Advanced mode"
        Me.AdvancedModeToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EconomiToolStripMenuItem
        '
        Me.EconomiToolStripMenuItem.Name = "EconomiToolStripMenuItem"
        Me.EconomiToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.EconomiToolStripMenuItem.Text = "Economi"
        '
        'BuildingToolStripMenuItem
        '
        Me.BuildingToolStripMenuItem.Name = "BuildingToolStripMenuItem"
        Me.BuildingToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.BuildingToolStripMenuItem.Text = "Building"
        '
        'IndataToolStripMenuItem
        '
        Me.IndataToolStripMenuItem.Name = "IndataToolStripMenuItem"
        Me.IndataToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.IndataToolStripMenuItem.Text = "Measures data"
        '
        'GraphsToolStripMenuItem
        '
        Me.GraphsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalConceptToolStripMenuItem1, Me.RunningCostsToolStripMenuItem1, Me.EnergyConsumptionToolStripMenuItem, Me.PropertyValueToolStripMenuItem2})
        Me.GraphsToolStripMenuItem.Name = "GraphsToolStripMenuItem"
        Me.GraphsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.GraphsToolStripMenuItem.Text = "Graphs"
        '
        'TotalConceptToolStripMenuItem1
        '
        Me.TotalConceptToolStripMenuItem1.Name = "TotalConceptToolStripMenuItem1"
        Me.TotalConceptToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.TotalConceptToolStripMenuItem1.Text = "Total Concept"
        '
        'RunningCostsToolStripMenuItem1
        '
        Me.RunningCostsToolStripMenuItem1.Name = "RunningCostsToolStripMenuItem1"
        Me.RunningCostsToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.RunningCostsToolStripMenuItem1.Text = "Running costs"
        '
        'EnergyConsumptionToolStripMenuItem
        '
        Me.EnergyConsumptionToolStripMenuItem.Name = "EnergyConsumptionToolStripMenuItem"
        Me.EnergyConsumptionToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.EnergyConsumptionToolStripMenuItem.Text = "Energy consumption"
        '
        'PropertyValueToolStripMenuItem2
        '
        Me.PropertyValueToolStripMenuItem2.Name = "PropertyValueToolStripMenuItem2"
        Me.PropertyValueToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.PropertyValueToolStripMenuItem2.Text = "Property Value"
        '
        'PropertyValueToolStripMenuItem
        '
        Me.PropertyValueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem, Me.NetCapitalizationMethodToolStripMenuItem, Me.CashFlowMethodToolStripMenuItem, Me.AllThreeToolStripMenuItem})
        Me.PropertyValueToolStripMenuItem.Name = "PropertyValueToolStripMenuItem"
        Me.PropertyValueToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.PropertyValueToolStripMenuItem.Text = "Property Value"
        Me.PropertyValueToolStripMenuItem.Visible = False
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AToolStripMenuItem.Text = "Dividend Yield Method"
        '
        'NetCapitalizationMethodToolStripMenuItem
        '
        Me.NetCapitalizationMethodToolStripMenuItem.Name = "NetCapitalizationMethodToolStripMenuItem"
        Me.NetCapitalizationMethodToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.NetCapitalizationMethodToolStripMenuItem.Text = "Net Capitalization Method"
        '
        'CashFlowMethodToolStripMenuItem
        '
        Me.CashFlowMethodToolStripMenuItem.Name = "CashFlowMethodToolStripMenuItem"
        Me.CashFlowMethodToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CashFlowMethodToolStripMenuItem.Text = "Cash Flow Method"
        '
        'AllThreeToolStripMenuItem
        '
        Me.AllThreeToolStripMenuItem.Name = "AllThreeToolStripMenuItem"
        Me.AllThreeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AllThreeToolStripMenuItem.Text = "Show all"
        '
        'ShowPrintCopyToolStripMenuItem
        '
        Me.ShowPrintCopyToolStripMenuItem.Checked = True
        Me.ShowPrintCopyToolStripMenuItem.CheckOnClick = True
        Me.ShowPrintCopyToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowPrintCopyToolStripMenuItem.Name = "ShowPrintCopyToolStripMenuItem"
        Me.ShowPrintCopyToolStripMenuItem.Size = New System.Drawing.Size(105, 20)
        Me.ShowPrintCopyToolStripMenuItem.Text = "Hide Print/Copy"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualToolStripMenuItem, Me.ToolStripSeparator6, Me.AboutToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.ResetInifileToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ManualToolStripMenuItem.Text = "Manual"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(149, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About ..."
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'UseAdvancedMenuForInputToolStripMenuItem
        '
        Me.UseAdvancedMenuForInputToolStripMenuItem.BackColor = System.Drawing.Color.SteelBlue
        Me.UseAdvancedMenuForInputToolStripMenuItem.Name = "UseAdvancedMenuForInputToolStripMenuItem"
        Me.UseAdvancedMenuForInputToolStripMenuItem.Size = New System.Drawing.Size(175, 20)
        Me.UseAdvancedMenuForInputToolStripMenuItem.Text = "Use advanced menu for input"
        Me.UseAdvancedMenuForInputToolStripMenuItem.Visible = False
        '
        'EnergyAsInputToolStripMenuItem
        '
        Me.EnergyAsInputToolStripMenuItem.Name = "EnergyAsInputToolStripMenuItem"
        Me.EnergyAsInputToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.EnergyAsInputToolStripMenuItem.Text = "Energy as input"
        Me.EnergyAsInputToolStripMenuItem.Visible = False
        '
        'PrintReportToolStripMenuItem
        '
        Me.PrintReportToolStripMenuItem.Name = "PrintReportToolStripMenuItem"
        Me.PrintReportToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.PrintReportToolStripMenuItem.Text = "Print report"
        Me.PrintReportToolStripMenuItem.Visible = False
        '
        'PrinttestToolStripMenuItem
        '
        Me.PrinttestToolStripMenuItem.Name = "PrinttestToolStripMenuItem"
        Me.PrinttestToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrinttestToolStripMenuItem.Text = "Print"
        Me.PrinttestToolStripMenuItem.Visible = False
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        Me.CopyToolStripMenuItem.Visible = False
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'RapportdataToolStripMenuItem
        '
        Me.RapportdataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Version1ToolStripMenuItem, Me.Version2ToolStripMenuItem})
        Me.RapportdataToolStripMenuItem.Name = "RapportdataToolStripMenuItem"
        Me.RapportdataToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.RapportdataToolStripMenuItem.Text = "Rapport-data"
        '
        'Version1ToolStripMenuItem
        '
        Me.Version1ToolStripMenuItem.Name = "Version1ToolStripMenuItem"
        Me.Version1ToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.Version1ToolStripMenuItem.Text = "Create report"
        '
        'Version2ToolStripMenuItem
        '
        Me.Version2ToolStripMenuItem.Name = "Version2ToolStripMenuItem"
        Me.Version2ToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.Version2ToolStripMenuItem.Text = "Create report old version"
        Me.Version2ToolStripMenuItem.Visible = False
        '
        'ResetTextpositionsToolStripMenuItem
        '
        Me.ResetTextpositionsToolStripMenuItem.BackColor = System.Drawing.Color.OrangeRed
        Me.ResetTextpositionsToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ResetTextpositionsToolStripMenuItem.Name = "ResetTextpositionsToolStripMenuItem"
        Me.ResetTextpositionsToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.ResetTextpositionsToolStripMenuItem.Text = "Reset Textpositions"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
        '
        'Curve_Panel
        '
        Me.Curve_Panel.BackColor = System.Drawing.Color.NavajoWhite
        Me.Curve_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Curve_Panel.Controls.Add(Me.CurveToTexLine_CheckBox)
        Me.Curve_Panel.Controls.Add(Me.TextInAlineDist_Label)
        Me.Curve_Panel.Controls.Add(Me.TextInAlineDist_TextBox)
        Me.Curve_Panel.Controls.Add(Me.TextInAlineDist_CheckBox)
        Me.Curve_Panel.Controls.Add(Me.DX_desc)
        Me.Curve_Panel.Controls.Add(Me.DY_Label)
        Me.Curve_Panel.Controls.Add(Me.DY_TextBox)
        Call Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub

End Class
