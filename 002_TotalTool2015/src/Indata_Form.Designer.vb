Partial Class Indata_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvestmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvestmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostSavingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.Multiplikator_Panel = New System.Windows.Forms.Panel()
        Me.Multiplikator_Value_8 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_7 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_6 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_5 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Recalculate_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Multiplikator_Value_4 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_3 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_2 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_1 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Value_0 = New System.Windows.Forms.RadioButton()
        Me.Multiplikator_Cancel = New System.Windows.Forms.Button()
        Me.Multiplikator_Ok = New System.Windows.Forms.Button()
        Me.Multiplikator_Label = New System.Windows.Forms.Label()
        Me.Multiplikator_E_Panel = New System.Windows.Forms.Panel()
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
        Me.General_Panel = New System.Windows.Forms.Panel()
        Me.Price_Cool_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_Cool_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_Cool_Label = New System.Windows.Forms.Label()
        Me.Price_El_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_El_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_El_Label = New System.Windows.Forms.Label()
        Me.Price_Heat_Sort_Label = New System.Windows.Forms.Label()
        Me.Price_Heat_TextBox = New System.Windows.Forms.TextBox()
        Me.Price_Heat_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Renta_increase_Sort_Label = New System.Windows.Forms.Label()
        Me.Rental_increase_TextBox = New System.Windows.Forms.TextBox()
        Me.Renta_increase_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_Sort_Label = New System.Windows.Forms.Label()
        Me.PropertyValue_TextBox = New System.Windows.Forms.TextBox()
        Me.PropertyValue_Label = New System.Windows.Forms.Label()
        Me.Type_Of_Indata_Recalculate_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Type_Of_input_Label = New System.Windows.Forms.Label()
        Me.Type_Of_Indata_RadioButton_1 = New System.Windows.Forms.RadioButton()
        Me.Type_Of_Indata_RadioButton_2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.General_InfaltionRate_TextBox = New System.Windows.Forms.TextBox()
        Me.General_InfaltionRate_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_Sort_Label = New System.Windows.Forms.Label()
        Me.General_DemandRent_TextBox = New System.Windows.Forms.TextBox()
        Me.General_DemandRent_Label = New System.Windows.Forms.Label()
        Me.General_Rent_Sort_Label = New System.Windows.Forms.Label()
        Me.General_Rent_TextBox = New System.Windows.Forms.TextBox()
        Me.General_Rent_Label = New System.Windows.Forms.Label()
        Me.General_Period_Sort_Label = New System.Windows.Forms.Label()
        Me.General_Period_TextBox = New System.Windows.Forms.TextBox()
        Me.General_Period_Label = New System.Windows.Forms.Label()
        Me.General_Cancel = New System.Windows.Forms.Button()
        Me.General__Ok = New System.Windows.Forms.Button()
        Me.General_CheckBox_1 = New System.Windows.Forms.CheckBox()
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
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.UpdateGraph_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Export_DataSheet_Excel = New System.Windows.Forms.Button()
        Me.Regret_Button = New System.Windows.Forms.Button()
        Me.AddRow_Button = New System.Windows.Forms.Button()
        Me.Down_Button = New System.Windows.Forms.Button()
        Me.Up_Button = New System.Windows.Forms.Button()
        Me.ColumnWidthChanged_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SortCompleteTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Currency_Panel.SuspendLayout()
        Me.Multiplikator_Panel.SuspendLayout()
        Me.Multiplikator_E_Panel.SuspendLayout()
        Me.General_Panel.SuspendLayout()
        CType(Me.Data_Grid_Summa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_Grid_Break, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data_Grid
        '
        Me.Data_Grid.AllowUserToResizeRows = False
        Me.Data_Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Data_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NoSort, Me.Number, Me.Names, Me.Lifelength, Me.Investment, Me.Saving_Energy_Heat, Me.Saving_Cost_Heat, Me.Saving_Energy_Electic, Me.Saving_Cost_Electic, Me.Saving_Energy_Cool, Me.Saving_Cost_Cool, Me.Saving_Cost_Aux, Me.Saving_Cost_Total, Me.Profit, Me.Internal_rent, Me.Internal_rent_acumulated, Me.LCC, Me.Delete})
        Me.Data_Grid.Location = New System.Drawing.Point(10, 25)
        Me.Data_Grid.Name = "Data_Grid"
        Me.Data_Grid.Size = New System.Drawing.Size(1183, 186)
        Me.Data_Grid.TabIndex = 1
        '
        'NoSort
        '
        Me.NoSort.FalseValue = "false"
        Me.NoSort.HeaderText = "Enabled"
        Me.NoSort.Name = "NoSort"
        Me.NoSort.TrueValue = "true"
        '
        'Number
        '
        Me.Number.HeaderText = "No"
        Me.Number.Name = "Number"
        '
        'Names
        '
        Me.Names.HeaderText = "Name"
        Me.Names.Name = "Names"
        '
        'Lifelength
        '
        Me.Lifelength.HeaderText = "Lifelength"
        Me.Lifelength.Name = "Lifelength"
        '
        'Investment
        '
        Me.Investment.HeaderText = "Investment"
        Me.Investment.Name = "Investment"
        '
        'Saving_Energy_Heat
        '
        Me.Saving_Energy_Heat.HeaderText = "Heat Saving"
        Me.Saving_Energy_Heat.Name = "Saving_Energy_Heat"
        '
        'Saving_Cost_Heat
        '
        Me.Saving_Cost_Heat.HeaderText = "Heat Cost Saving"
        Me.Saving_Cost_Heat.Name = "Saving_Cost_Heat"
        '
        'Saving_Energy_Electic
        '
        Me.Saving_Energy_Electic.HeaderText = "Electrical saving"
        Me.Saving_Energy_Electic.Name = "Saving_Energy_Electic"
        '
        'Saving_Cost_Electic
        '
        Me.Saving_Cost_Electic.HeaderText = "Electrical cost saving"
        Me.Saving_Cost_Electic.Name = "Saving_Cost_Electic"
        '
        'Saving_Energy_Cool
        '
        Me.Saving_Energy_Cool.HeaderText = "Cool saving"
        Me.Saving_Energy_Cool.Name = "Saving_Energy_Cool"
        '
        'Saving_Cost_Cool
        '
        Me.Saving_Cost_Cool.HeaderText = "Cool cost saving"
        Me.Saving_Cost_Cool.Name = "Saving_Cost_Cool"
        '
        'Saving_Cost_Aux
        '
        Me.Saving_Cost_Aux.HeaderText = "Aux cost saving"
        Me.Saving_Cost_Aux.Name = "Saving_Cost_Aux"
        '
        'Saving_Cost_Total
        '
        Me.Saving_Cost_Total.HeaderText = "Total saving"
        Me.Saving_Cost_Total.Name = "Saving_Cost_Total"
        '
        'Profit
        '
        Me.Profit.HeaderText = "Profit"
        Me.Profit.Name = "Profit"
        '
        'Internal_rent
        '
        Me.Internal_rent.HeaderText = "Internal rent"
        Me.Internal_rent.Name = "Internal_rent"
        '
        'Internal_rent_acumulated
        '
        Me.Internal_rent_acumulated.HeaderText = "Acumulated rent"
        Me.Internal_rent_acumulated.Name = "Internal_rent_acumulated"
        Me.Internal_rent_acumulated.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LCC
        '
        Me.LCC.HeaderText = "LCC"
        Me.LCC.Name = "LCC"
        Me.LCC.ReadOnly = True
        '
        'Delete
        '
        Me.Delete.HeaderText = ""
        Me.Delete.Name = "Delete"
        Me.Delete.Text = "Delete"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1207, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.LoadFileToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.PrintToolStripMenuItem, Me.ToolStripSeparator2, Me.EndToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'LoadFileToolStripMenuItem
        '
        Me.LoadFileToolStripMenuItem.Name = "LoadFileToolStripMenuItem"
        Me.LoadFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadFileToolStripMenuItem.Text = "Load file"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As ..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(123, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(123, 6)
        '
        'EndToolStripMenuItem
        '
        Me.EndToolStripMenuItem.Name = "EndToolStripMenuItem"
        Me.EndToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.EndToolStripMenuItem.Text = "End"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrencyToolStripMenuItem, Me.SavingToolStripMenuItem, Me.InvestmentToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'CurrencyToolStripMenuItem
        '
        Me.CurrencyToolStripMenuItem.Name = "CurrencyToolStripMenuItem"
        Me.CurrencyToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CurrencyToolStripMenuItem.Text = "National settings"
        '
        'SavingToolStripMenuItem
        '
        Me.SavingToolStripMenuItem.Name = "SavingToolStripMenuItem"
        Me.SavingToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SavingToolStripMenuItem.Text = "General settings"
        '
        'InvestmentToolStripMenuItem
        '
        Me.InvestmentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InvestmentToolStripMenuItem1, Me.CostSavingToolStripMenuItem, Me.EnergyToolStripMenuItem1})
        Me.InvestmentToolStripMenuItem.Name = "InvestmentToolStripMenuItem"
        Me.InvestmentToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.InvestmentToolStripMenuItem.Text = "Sort"
        '
        'InvestmentToolStripMenuItem1
        '
        Me.InvestmentToolStripMenuItem1.Name = "InvestmentToolStripMenuItem1"
        Me.InvestmentToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.InvestmentToolStripMenuItem1.Text = "Investment"
        '
        'CostSavingToolStripMenuItem
        '
        Me.CostSavingToolStripMenuItem.Name = "CostSavingToolStripMenuItem"
        Me.CostSavingToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CostSavingToolStripMenuItem.Text = "Cost saving"
        '
        'EnergyToolStripMenuItem1
        '
        Me.EnergyToolStripMenuItem1.Name = "EnergyToolStripMenuItem1"
        Me.EnergyToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.EnergyToolStripMenuItem1.Text = "Energy"
        '
        'Currency_Panel
        '
        Me.Currency_Panel.BackColor = System.Drawing.Color.Lavender
        Me.Currency_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox12)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label12)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox11)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label11)
        Me.Currency_Panel.Controls.Add(Me.Spicial_CheckBox2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label2)
        Me.Currency_Panel.Controls.Add(Me.Spicial_TextBox1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_CheckBox1)
        Me.Currency_Panel.Controls.Add(Me.Spicial_Label)
        Me.Currency_Panel.Controls.Add(Me.Currency_cancel)
        Me.Currency_Panel.Controls.Add(Me.Currency_ok)
        Me.Currency_Panel.Controls.Add(Me.Currency_TextBox)
        Me.Currency_Panel.Controls.Add(Me.Currency_Label)
        Me.Currency_Panel.Location = New System.Drawing.Point(35, 116)
        Me.Currency_Panel.Name = "Currency_Panel"
        Me.Currency_Panel.Size = New System.Drawing.Size(329, 312)
        Me.Currency_Panel.TabIndex = 8
        Me.Currency_Panel.Visible = False
        '
        'Spicial_TextBox12
        '
        Me.Spicial_TextBox12.Location = New System.Drawing.Point(178, 183)
        Me.Spicial_TextBox12.Name = "Spicial_TextBox12"
        Me.Spicial_TextBox12.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox12.TabIndex = 20
        Me.Spicial_TextBox12.Text = "1000"
        '
        'Spicial_Label12
        '
        Me.Spicial_Label12.AutoSize = True
        Me.Spicial_Label12.Location = New System.Drawing.Point(177, 167)
        Me.Spicial_Label12.Name = "Spicial_Label12"
        Me.Spicial_Label12.Size = New System.Drawing.Size(63, 13)
        Me.Spicial_Label12.TabIndex = 19
        Me.Spicial_Label12.Text = "Multiplikator"
        '
        'Spicial_TextBox11
        '
        Me.Spicial_TextBox11.Location = New System.Drawing.Point(178, 140)
        Me.Spicial_TextBox11.Name = "Spicial_TextBox11"
        Me.Spicial_TextBox11.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox11.TabIndex = 18
        Me.Spicial_TextBox11.Text = "k"
        '
        'Spicial_Label11
        '
        Me.Spicial_Label11.AutoSize = True
        Me.Spicial_Label11.Location = New System.Drawing.Point(175, 124)
        Me.Spicial_Label11.Name = "Spicial_Label11"
        Me.Spicial_Label11.Size = New System.Drawing.Size(35, 13)
        Me.Spicial_Label11.TabIndex = 17
        Me.Spicial_Label11.Text = "Name"
        '
        'Spicial_CheckBox2
        '
        Me.Spicial_CheckBox2.AutoSize = True
        Me.Spicial_CheckBox2.Location = New System.Drawing.Point(178, 101)
        Me.Spicial_CheckBox2.Name = "Spicial_CheckBox2"
        Me.Spicial_CheckBox2.Size = New System.Drawing.Size(91, 17)
        Me.Spicial_CheckBox2.TabIndex = 16
        Me.Spicial_CheckBox2.Text = "Multiplikator 2"
        Me.Spicial_CheckBox2.UseVisualStyleBackColor = True
        '
        'Spicial_TextBox2
        '
        Me.Spicial_TextBox2.Location = New System.Drawing.Point(43, 184)
        Me.Spicial_TextBox2.Name = "Spicial_TextBox2"
        Me.Spicial_TextBox2.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox2.TabIndex = 15
        Me.Spicial_TextBox2.Text = "1000"
        '
        'Spicial_Label2
        '
        Me.Spicial_Label2.AutoSize = True
        Me.Spicial_Label2.Location = New System.Drawing.Point(42, 168)
        Me.Spicial_Label2.Name = "Spicial_Label2"
        Me.Spicial_Label2.Size = New System.Drawing.Size(63, 13)
        Me.Spicial_Label2.TabIndex = 14
        Me.Spicial_Label2.Text = "Multiplikator"
        '
        'Spicial_TextBox1
        '
        Me.Spicial_TextBox1.Location = New System.Drawing.Point(43, 141)
        Me.Spicial_TextBox1.Name = "Spicial_TextBox1"
        Me.Spicial_TextBox1.Size = New System.Drawing.Size(119, 20)
        Me.Spicial_TextBox1.TabIndex = 13
        Me.Spicial_TextBox1.Text = "k"
        '
        'Spicial_Label1
        '
        Me.Spicial_Label1.AutoSize = True
        Me.Spicial_Label1.Location = New System.Drawing.Point(40, 125)
        Me.Spicial_Label1.Name = "Spicial_Label1"
        Me.Spicial_Label1.Size = New System.Drawing.Size(35, 13)
        Me.Spicial_Label1.TabIndex = 12
        Me.Spicial_Label1.Text = "Name"
        '
        'Spicial_CheckBox1
        '
        Me.Spicial_CheckBox1.AutoSize = True
        Me.Spicial_CheckBox1.Location = New System.Drawing.Point(43, 102)
        Me.Spicial_CheckBox1.Name = "Spicial_CheckBox1"
        Me.Spicial_CheckBox1.Size = New System.Drawing.Size(91, 17)
        Me.Spicial_CheckBox1.TabIndex = 11
        Me.Spicial_CheckBox1.Text = "Multiplikator 1"
        Me.Spicial_CheckBox1.UseVisualStyleBackColor = True
        '
        'Spicial_Label
        '
        Me.Spicial_Label.AutoSize = True
        Me.Spicial_Label.Location = New System.Drawing.Point(32, 81)
        Me.Spicial_Label.Name = "Spicial_Label"
        Me.Spicial_Label.Size = New System.Drawing.Size(101, 13)
        Me.Spicial_Label.TabIndex = 10
        Me.Spicial_Label.Text = "Spicial multiplikators"
        '
        'Currency_cancel
        '
        Me.Currency_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Currency_cancel.Location = New System.Drawing.Point(227, 261)
        Me.Currency_cancel.Name = "Currency_cancel"
        Me.Currency_cancel.Size = New System.Drawing.Size(70, 23)
        Me.Currency_cancel.TabIndex = 9
        Me.Currency_cancel.Text = "Cancel"
        Me.Currency_cancel.UseVisualStyleBackColor = True
        '
        'Currency_ok
        '
        Me.Currency_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Currency_ok.Location = New System.Drawing.Point(151, 261)
        Me.Currency_ok.Name = "Currency_ok"
        Me.Currency_ok.Size = New System.Drawing.Size(70, 23)
        Me.Currency_ok.TabIndex = 8
        Me.Currency_ok.Text = "Ok"
        Me.Currency_ok.UseVisualStyleBackColor = True
        '
        'Currency_TextBox
        '
        Me.Currency_TextBox.Location = New System.Drawing.Point(35, 41)
        Me.Currency_TextBox.Name = "Currency_TextBox"
        Me.Currency_TextBox.Size = New System.Drawing.Size(201, 20)
        Me.Currency_TextBox.TabIndex = 7
        Me.Currency_TextBox.Text = "euro"
        '
        'Currency_Label
        '
        Me.Currency_Label.AutoSize = True
        Me.Currency_Label.Location = New System.Drawing.Point(32, 25)
        Me.Currency_Label.Name = "Currency_Label"
        Me.Currency_Label.Size = New System.Drawing.Size(49, 13)
        Me.Currency_Label.TabIndex = 6
        Me.Currency_Label.Text = "Currency"
        '
        'Multiplikator_Panel
        '
        Me.Multiplikator_Panel.BackColor = System.Drawing.Color.Lavender
        Me.Multiplikator_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.General_Panel)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_8)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_7)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_6)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_5)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Recalculate_CheckBox)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_4)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_3)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_2)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_1)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Value_0)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Cancel)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Ok)
        Me.Multiplikator_Panel.Controls.Add(Me.Multiplikator_Label)
        Me.Multiplikator_Panel.Location = New System.Drawing.Point(893, 113)
        Me.Multiplikator_Panel.Name = "Multiplikator_Panel"
        Me.Multiplikator_Panel.Size = New System.Drawing.Size(290, 236)
        Me.Multiplikator_Panel.TabIndex = 9
        Me.Multiplikator_Panel.Visible = False
        '
        'Multiplikator_Value_8
        '
        Me.Multiplikator_Value_8.AutoSize = True
        Me.Multiplikator_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_8.Location = New System.Drawing.Point(165, 142)
        Me.Multiplikator_Value_8.Name = "Multiplikator_Value_8"
        Me.Multiplikator_Value_8.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_8.TabIndex = 24
        Me.Multiplikator_Value_8.TabStop = True
        Me.Multiplikator_Value_8.Text = "Mkr/m²"
        Me.Multiplikator_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_7
        '
        Me.Multiplikator_Value_7.AutoSize = True
        Me.Multiplikator_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_7.Location = New System.Drawing.Point(38, 142)
        Me.Multiplikator_Value_7.Name = "Multiplikator_Value_7"
        Me.Multiplikator_Value_7.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_7.TabIndex = 23
        Me.Multiplikator_Value_7.TabStop = True
        Me.Multiplikator_Value_7.Text = "Mkr"
        Me.Multiplikator_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_6
        '
        Me.Multiplikator_Value_6.AutoSize = True
        Me.Multiplikator_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_6.Location = New System.Drawing.Point(165, 117)
        Me.Multiplikator_Value_6.Name = "Multiplikator_Value_6"
        Me.Multiplikator_Value_6.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_6.TabIndex = 22
        Me.Multiplikator_Value_6.TabStop = True
        Me.Multiplikator_Value_6.Text = "Mkr/m²"
        Me.Multiplikator_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_5
        '
        Me.Multiplikator_Value_5.AutoSize = True
        Me.Multiplikator_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_5.Location = New System.Drawing.Point(37, 117)
        Me.Multiplikator_Value_5.Name = "Multiplikator_Value_5"
        Me.Multiplikator_Value_5.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_5.TabIndex = 21
        Me.Multiplikator_Value_5.TabStop = True
        Me.Multiplikator_Value_5.Text = "Mkr"
        Me.Multiplikator_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_Recalculate_CheckBox
        '
        Me.Multiplikator_Recalculate_CheckBox.AutoSize = True
        Me.Multiplikator_Recalculate_CheckBox.Checked = True
        Me.Multiplikator_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Multiplikator_Recalculate_CheckBox.Location = New System.Drawing.Point(164, 166)
        Me.Multiplikator_Recalculate_CheckBox.Name = "Multiplikator_Recalculate_CheckBox"
        Me.Multiplikator_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Multiplikator_Recalculate_CheckBox.TabIndex = 20
        Me.Multiplikator_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Multiplikator_Recalculate_CheckBox.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_4
        '
        Me.Multiplikator_Value_4.AutoSize = True
        Me.Multiplikator_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_4.Location = New System.Drawing.Point(164, 94)
        Me.Multiplikator_Value_4.Name = "Multiplikator_Value_4"
        Me.Multiplikator_Value_4.Size = New System.Drawing.Size(59, 17)
        Me.Multiplikator_Value_4.TabIndex = 14
        Me.Multiplikator_Value_4.TabStop = True
        Me.Multiplikator_Value_4.Text = "Mkr/m²"
        Me.Multiplikator_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_3
        '
        Me.Multiplikator_Value_3.AutoSize = True
        Me.Multiplikator_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_3.Location = New System.Drawing.Point(164, 71)
        Me.Multiplikator_Value_3.Name = "Multiplikator_Value_3"
        Me.Multiplikator_Value_3.Size = New System.Drawing.Size(56, 17)
        Me.Multiplikator_Value_3.TabIndex = 13
        Me.Multiplikator_Value_3.TabStop = True
        Me.Multiplikator_Value_3.Text = "kkr/m²"
        Me.Multiplikator_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_2
        '
        Me.Multiplikator_Value_2.AutoSize = True
        Me.Multiplikator_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_2.Location = New System.Drawing.Point(37, 94)
        Me.Multiplikator_Value_2.Name = "Multiplikator_Value_2"
        Me.Multiplikator_Value_2.Size = New System.Drawing.Size(43, 17)
        Me.Multiplikator_Value_2.TabIndex = 12
        Me.Multiplikator_Value_2.TabStop = True
        Me.Multiplikator_Value_2.Text = "Mkr"
        Me.Multiplikator_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_1
        '
        Me.Multiplikator_Value_1.AutoSize = True
        Me.Multiplikator_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_1.Location = New System.Drawing.Point(37, 71)
        Me.Multiplikator_Value_1.Name = "Multiplikator_Value_1"
        Me.Multiplikator_Value_1.Size = New System.Drawing.Size(40, 17)
        Me.Multiplikator_Value_1.TabIndex = 11
        Me.Multiplikator_Value_1.TabStop = True
        Me.Multiplikator_Value_1.Text = "kkr"
        Me.Multiplikator_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_Value_0
        '
        Me.Multiplikator_Value_0.AutoSize = True
        Me.Multiplikator_Value_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Value_0.Location = New System.Drawing.Point(37, 48)
        Me.Multiplikator_Value_0.Name = "Multiplikator_Value_0"
        Me.Multiplikator_Value_0.Size = New System.Drawing.Size(34, 17)
        Me.Multiplikator_Value_0.TabIndex = 10
        Me.Multiplikator_Value_0.TabStop = True
        Me.Multiplikator_Value_0.Text = "kr"
        Me.Multiplikator_Value_0.UseVisualStyleBackColor = True
        '
        'Multiplikator_Cancel
        '
        Me.Multiplikator_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Cancel.Location = New System.Drawing.Point(201, 189)
        Me.Multiplikator_Cancel.Name = "Multiplikator_Cancel"
        Me.Multiplikator_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_Cancel.TabIndex = 9
        Me.Multiplikator_Cancel.Text = "Cancel"
        Me.Multiplikator_Cancel.UseVisualStyleBackColor = True
        '
        'Multiplikator_Ok
        '
        Me.Multiplikator_Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_Ok.Location = New System.Drawing.Point(125, 189)
        Me.Multiplikator_Ok.Name = "Multiplikator_Ok"
        Me.Multiplikator_Ok.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_Ok.TabIndex = 8
        Me.Multiplikator_Ok.Text = "Ok"
        Me.Multiplikator_Ok.UseVisualStyleBackColor = True
        '
        'Multiplikator_Label
        '
        Me.Multiplikator_Label.AutoSize = True
        Me.Multiplikator_Label.Location = New System.Drawing.Point(32, 25)
        Me.Multiplikator_Label.Name = "Multiplikator_Label"
        Me.Multiplikator_Label.Size = New System.Drawing.Size(49, 13)
        Me.Multiplikator_Label.TabIndex = 6
        Me.Multiplikator_Label.Text = "Currency"
        '
        'Multiplikator_E_Panel
        '
        Me.Multiplikator_E_Panel.BackColor = System.Drawing.Color.Lavender
        Me.Multiplikator_E_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_8)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_7)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_6)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_5)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Recalculate_CheckBox)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_4)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_3)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_2)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Value_1)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Cancel)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Ok)
        Me.Multiplikator_E_Panel.Controls.Add(Me.Multiplikator_E_Label)
        Me.Multiplikator_E_Panel.Location = New System.Drawing.Point(597, 113)
        Me.Multiplikator_E_Panel.Name = "Multiplikator_E_Panel"
        Me.Multiplikator_E_Panel.Size = New System.Drawing.Size(290, 244)
        Me.Multiplikator_E_Panel.TabIndex = 10
        Me.Multiplikator_E_Panel.Visible = False
        '
        'Multiplikator_E_Value_8
        '
        Me.Multiplikator_E_Value_8.AutoSize = True
        Me.Multiplikator_E_Value_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_8.Location = New System.Drawing.Point(148, 125)
        Me.Multiplikator_E_Value_8.Name = "Multiplikator_E_Value_8"
        Me.Multiplikator_E_Value_8.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_8.TabIndex = 23
        Me.Multiplikator_E_Value_8.TabStop = True
        Me.Multiplikator_E_Value_8.Text = "MWh/m²"
        Me.Multiplikator_E_Value_8.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_7
        '
        Me.Multiplikator_E_Value_7.AutoSize = True
        Me.Multiplikator_E_Value_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_7.Location = New System.Drawing.Point(37, 125)
        Me.Multiplikator_E_Value_7.Name = "Multiplikator_E_Value_7"
        Me.Multiplikator_E_Value_7.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_7.TabIndex = 22
        Me.Multiplikator_E_Value_7.TabStop = True
        Me.Multiplikator_E_Value_7.Text = "MWh"
        Me.Multiplikator_E_Value_7.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_6
        '
        Me.Multiplikator_E_Value_6.AutoSize = True
        Me.Multiplikator_E_Value_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_6.Location = New System.Drawing.Point(148, 102)
        Me.Multiplikator_E_Value_6.Name = "Multiplikator_E_Value_6"
        Me.Multiplikator_E_Value_6.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_6.TabIndex = 21
        Me.Multiplikator_E_Value_6.TabStop = True
        Me.Multiplikator_E_Value_6.Text = "MWh/m²"
        Me.Multiplikator_E_Value_6.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_5
        '
        Me.Multiplikator_E_Value_5.AutoSize = True
        Me.Multiplikator_E_Value_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_5.Location = New System.Drawing.Point(37, 102)
        Me.Multiplikator_E_Value_5.Name = "Multiplikator_E_Value_5"
        Me.Multiplikator_E_Value_5.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_5.TabIndex = 20
        Me.Multiplikator_E_Value_5.TabStop = True
        Me.Multiplikator_E_Value_5.Text = "MWh"
        Me.Multiplikator_E_Value_5.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Recalculate_CheckBox
        '
        Me.Multiplikator_E_Recalculate_CheckBox.AutoSize = True
        Me.Multiplikator_E_Recalculate_CheckBox.Checked = True
        Me.Multiplikator_E_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Multiplikator_E_Recalculate_CheckBox.Location = New System.Drawing.Point(161, 179)
        Me.Multiplikator_E_Recalculate_CheckBox.Name = "Multiplikator_E_Recalculate_CheckBox"
        Me.Multiplikator_E_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Multiplikator_E_Recalculate_CheckBox.TabIndex = 19
        Me.Multiplikator_E_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Multiplikator_E_Recalculate_CheckBox.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_4
        '
        Me.Multiplikator_E_Value_4.AutoSize = True
        Me.Multiplikator_E_Value_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_4.Location = New System.Drawing.Point(148, 71)
        Me.Multiplikator_E_Value_4.Name = "Multiplikator_E_Value_4"
        Me.Multiplikator_E_Value_4.Size = New System.Drawing.Size(67, 17)
        Me.Multiplikator_E_Value_4.TabIndex = 13
        Me.Multiplikator_E_Value_4.TabStop = True
        Me.Multiplikator_E_Value_4.Text = "MWh/m²"
        Me.Multiplikator_E_Value_4.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_3
        '
        Me.Multiplikator_E_Value_3.AutoSize = True
        Me.Multiplikator_E_Value_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_3.Location = New System.Drawing.Point(148, 48)
        Me.Multiplikator_E_Value_3.Name = "Multiplikator_E_Value_3"
        Me.Multiplikator_E_Value_3.Size = New System.Drawing.Size(64, 17)
        Me.Multiplikator_E_Value_3.TabIndex = 12
        Me.Multiplikator_E_Value_3.TabStop = True
        Me.Multiplikator_E_Value_3.Text = "kWh/m²"
        Me.Multiplikator_E_Value_3.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_2
        '
        Me.Multiplikator_E_Value_2.AutoSize = True
        Me.Multiplikator_E_Value_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_2.Location = New System.Drawing.Point(37, 71)
        Me.Multiplikator_E_Value_2.Name = "Multiplikator_E_Value_2"
        Me.Multiplikator_E_Value_2.Size = New System.Drawing.Size(51, 17)
        Me.Multiplikator_E_Value_2.TabIndex = 11
        Me.Multiplikator_E_Value_2.TabStop = True
        Me.Multiplikator_E_Value_2.Text = "MWh"
        Me.Multiplikator_E_Value_2.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Value_1
        '
        Me.Multiplikator_E_Value_1.AutoSize = True
        Me.Multiplikator_E_Value_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Value_1.Location = New System.Drawing.Point(37, 48)
        Me.Multiplikator_E_Value_1.Name = "Multiplikator_E_Value_1"
        Me.Multiplikator_E_Value_1.Size = New System.Drawing.Size(48, 17)
        Me.Multiplikator_E_Value_1.TabIndex = 10
        Me.Multiplikator_E_Value_1.TabStop = True
        Me.Multiplikator_E_Value_1.Text = "kWh"
        Me.Multiplikator_E_Value_1.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Cancel
        '
        Me.Multiplikator_E_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Cancel.Location = New System.Drawing.Point(198, 201)
        Me.Multiplikator_E_Cancel.Name = "Multiplikator_E_Cancel"
        Me.Multiplikator_E_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_E_Cancel.TabIndex = 9
        Me.Multiplikator_E_Cancel.Text = "Cancel"
        Me.Multiplikator_E_Cancel.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Ok
        '
        Me.Multiplikator_E_Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplikator_E_Ok.Location = New System.Drawing.Point(122, 201)
        Me.Multiplikator_E_Ok.Name = "Multiplikator_E_Ok"
        Me.Multiplikator_E_Ok.Size = New System.Drawing.Size(70, 23)
        Me.Multiplikator_E_Ok.TabIndex = 8
        Me.Multiplikator_E_Ok.Text = "Ok"
        Me.Multiplikator_E_Ok.UseVisualStyleBackColor = True
        '
        'Multiplikator_E_Label
        '
        Me.Multiplikator_E_Label.AutoSize = True
        Me.Multiplikator_E_Label.Location = New System.Drawing.Point(32, 25)
        Me.Multiplikator_E_Label.Name = "Multiplikator_E_Label"
        Me.Multiplikator_E_Label.Size = New System.Drawing.Size(40, 13)
        Me.Multiplikator_E_Label.TabIndex = 6
        Me.Multiplikator_E_Label.Text = "Energy"
        '
        'General_Panel
        '
        Me.General_Panel.BackColor = System.Drawing.Color.Lavender
        Me.General_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.General_Panel.Controls.Add(Me.Price_Cool_Sort_Label)
        Me.General_Panel.Controls.Add(Me.Price_Cool_TextBox)
        Me.General_Panel.Controls.Add(Me.Price_Cool_Label)
        Me.General_Panel.Controls.Add(Me.Price_El_Sort_Label)
        Me.General_Panel.Controls.Add(Me.Price_El_TextBox)
        Me.General_Panel.Controls.Add(Me.Price_El_Label)
        Me.General_Panel.Controls.Add(Me.Price_Heat_Sort_Label)
        Me.General_Panel.Controls.Add(Me.Price_Heat_TextBox)
        Me.General_Panel.Controls.Add(Me.Price_Heat_Label)
        Me.General_Panel.Controls.Add(Me.General_DemandRent_CheckBox)
        Me.General_Panel.Controls.Add(Me.Renta_increase_Sort_Label)
        Me.General_Panel.Controls.Add(Me.Rental_increase_TextBox)
        Me.General_Panel.Controls.Add(Me.Renta_increase_Label)
        Me.General_Panel.Controls.Add(Me.PropertyValue_Sort_Label)
        Me.General_Panel.Controls.Add(Me.PropertyValue_TextBox)
        Me.General_Panel.Controls.Add(Me.PropertyValue_Label)
        Me.General_Panel.Controls.Add(Me.Type_Of_Indata_Recalculate_CheckBox)
        Me.General_Panel.Controls.Add(Me.Type_Of_input_Label)
        Me.General_Panel.Controls.Add(Me.Type_Of_Indata_RadioButton_1)
        Me.General_Panel.Controls.Add(Me.Type_Of_Indata_RadioButton_2)
        Me.General_Panel.Controls.Add(Me.Label3)
        Me.General_Panel.Controls.Add(Me.General_InfaltionRate_TextBox)
        Me.General_Panel.Controls.Add(Me.General_InfaltionRate_Label)
        Me.General_Panel.Controls.Add(Me.General_DemandRent_Sort_Label)
        Me.General_Panel.Controls.Add(Me.General_DemandRent_TextBox)
        Me.General_Panel.Controls.Add(Me.General_DemandRent_Label)
        Me.General_Panel.Controls.Add(Me.General_Rent_Sort_Label)
        Me.General_Panel.Controls.Add(Me.General_Rent_TextBox)
        Me.General_Panel.Controls.Add(Me.General_Rent_Label)
        Me.General_Panel.Controls.Add(Me.General_Period_Sort_Label)
        Me.General_Panel.Controls.Add(Me.General_Period_TextBox)
        Me.General_Panel.Controls.Add(Me.General_Period_Label)
        Me.General_Panel.Controls.Add(Me.General_Cancel)
        Me.General_Panel.Controls.Add(Me.General__Ok)
        Me.General_Panel.Controls.Add(Me.General_CheckBox_1)
        Me.General_Panel.Location = New System.Drawing.Point(23, 3)
        Me.General_Panel.Name = "General_Panel"
        Me.General_Panel.Size = New System.Drawing.Size(562, 352)
        Me.General_Panel.TabIndex = 11
        Me.General_Panel.Visible = False
        '
        'Price_Cool_Sort_Label
        '
        Me.Price_Cool_Sort_Label.AutoSize = True
        Me.Price_Cool_Sort_Label.Location = New System.Drawing.Point(259, 312)
        Me.Price_Cool_Sort_Label.Name = "Price_Cool_Sort_Label"
        Me.Price_Cool_Sort_Label.Size = New System.Drawing.Size(115, 13)
        Me.Price_Cool_Sort_Label.TabIndex = 43
        Me.Price_Cool_Sort_Label.Text = "Price_Cool_Sort_Label"
        '
        'Price_Cool_TextBox
        '
        Me.Price_Cool_TextBox.Location = New System.Drawing.Point(162, 312)
        Me.Price_Cool_TextBox.Name = "Price_Cool_TextBox"
        Me.Price_Cool_TextBox.Size = New System.Drawing.Size(78, 20)
        Me.Price_Cool_TextBox.TabIndex = 42
        '
        'Price_Cool_Label
        '
        Me.Price_Cool_Label.AutoSize = True
        Me.Price_Cool_Label.Location = New System.Drawing.Point(45, 312)
        Me.Price_Cool_Label.Name = "Price_Cool_Label"
        Me.Price_Cool_Label.Size = New System.Drawing.Size(66, 13)
        Me.Price_Cool_Label.TabIndex = 41
        Me.Price_Cool_Label.Text = "Price of cool"
        '
        'Price_El_Sort_Label
        '
        Me.Price_El_Sort_Label.AutoSize = True
        Me.Price_El_Sort_Label.Location = New System.Drawing.Point(259, 286)
        Me.Price_El_Sort_Label.Name = "Price_El_Sort_Label"
        Me.Price_El_Sort_Label.Size = New System.Drawing.Size(103, 13)
        Me.Price_El_Sort_Label.TabIndex = 40
        Me.Price_El_Sort_Label.Text = "Price_El_Sort_Label"
        '
        'Price_El_TextBox
        '
        Me.Price_El_TextBox.Location = New System.Drawing.Point(162, 283)
        Me.Price_El_TextBox.Name = "Price_El_TextBox"
        Me.Price_El_TextBox.Size = New System.Drawing.Size(78, 20)
        Me.Price_El_TextBox.TabIndex = 39
        '
        'Price_El_Label
        '
        Me.Price_El_Label.AutoSize = True
        Me.Price_El_Label.Location = New System.Drawing.Point(45, 286)
        Me.Price_El_Label.Name = "Price_El_Label"
        Me.Price_El_Label.Size = New System.Drawing.Size(77, 13)
        Me.Price_El_Label.TabIndex = 38
        Me.Price_El_Label.Text = "Price of electic"
        '
        'Price_Heat_Sort_Label
        '
        Me.Price_Heat_Sort_Label.AutoSize = True
        Me.Price_Heat_Sort_Label.Location = New System.Drawing.Point(259, 258)
        Me.Price_Heat_Sort_Label.Name = "Price_Heat_Sort_Label"
        Me.Price_Heat_Sort_Label.Size = New System.Drawing.Size(117, 13)
        Me.Price_Heat_Sort_Label.TabIndex = 37
        Me.Price_Heat_Sort_Label.Text = "Price_Heat_Sort_Label"
        '
        'Price_Heat_TextBox
        '
        Me.Price_Heat_TextBox.Location = New System.Drawing.Point(161, 255)
        Me.Price_Heat_TextBox.Name = "Price_Heat_TextBox"
        Me.Price_Heat_TextBox.Size = New System.Drawing.Size(78, 20)
        Me.Price_Heat_TextBox.TabIndex = 36
        '
        'Price_Heat_Label
        '
        Me.Price_Heat_Label.AutoSize = True
        Me.Price_Heat_Label.Location = New System.Drawing.Point(44, 258)
        Me.Price_Heat_Label.Name = "Price_Heat_Label"
        Me.Price_Heat_Label.Size = New System.Drawing.Size(67, 13)
        Me.Price_Heat_Label.TabIndex = 35
        Me.Price_Heat_Label.Text = "Price of heat"
        '
        'General_DemandRent_CheckBox
        '
        Me.General_DemandRent_CheckBox.AutoSize = True
        Me.General_DemandRent_CheckBox.Location = New System.Drawing.Point(164, 136)
        Me.General_DemandRent_CheckBox.Name = "General_DemandRent_CheckBox"
        Me.General_DemandRent_CheckBox.Size = New System.Drawing.Size(119, 17)
        Me.General_DemandRent_CheckBox.TabIndex = 34
        Me.General_DemandRent_CheckBox.Text = "Same as Calcyl rent"
        Me.General_DemandRent_CheckBox.UseVisualStyleBackColor = True
        '
        'Renta_increase_Sort_Label
        '
        Me.Renta_increase_Sort_Label.AutoSize = True
        Me.Renta_increase_Sort_Label.Location = New System.Drawing.Point(245, 219)
        Me.Renta_increase_Sort_Label.Name = "Renta_increase_Sort_Label"
        Me.Renta_increase_Sort_Label.Size = New System.Drawing.Size(15, 13)
        Me.Renta_increase_Sort_Label.TabIndex = 33
        Me.Renta_increase_Sort_Label.Text = "%"
        '
        'Rental_increase_TextBox
        '
        Me.Rental_increase_TextBox.Location = New System.Drawing.Point(162, 216)
        Me.Rental_increase_TextBox.Name = "Rental_increase_TextBox"
        Me.Rental_increase_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.Rental_increase_TextBox.TabIndex = 32
        '
        'Renta_increase_Label
        '
        Me.Renta_increase_Label.AutoSize = True
        Me.Renta_increase_Label.Location = New System.Drawing.Point(40, 216)
        Me.Renta_increase_Label.Name = "Renta_increase_Label"
        Me.Renta_increase_Label.Size = New System.Drawing.Size(81, 13)
        Me.Renta_increase_Label.TabIndex = 31
        Me.Renta_increase_Label.Text = "Rental increase"
        '
        'PropertyValue_Sort_Label
        '
        Me.PropertyValue_Sort_Label.AutoSize = True
        Me.PropertyValue_Sort_Label.Location = New System.Drawing.Point(245, 183)
        Me.PropertyValue_Sort_Label.Name = "PropertyValue_Sort_Label"
        Me.PropertyValue_Sort_Label.Size = New System.Drawing.Size(25, 13)
        Me.PropertyValue_Sort_Label.TabIndex = 30
        Me.PropertyValue_Sort_Label.Text = "Mkr"
        '
        'PropertyValue_TextBox
        '
        Me.PropertyValue_TextBox.Location = New System.Drawing.Point(162, 183)
        Me.PropertyValue_TextBox.Name = "PropertyValue_TextBox"
        Me.PropertyValue_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.PropertyValue_TextBox.TabIndex = 29
        '
        'PropertyValue_Label
        '
        Me.PropertyValue_Label.AutoSize = True
        Me.PropertyValue_Label.Location = New System.Drawing.Point(33, 186)
        Me.PropertyValue_Label.Name = "PropertyValue_Label"
        Me.PropertyValue_Label.Size = New System.Drawing.Size(113, 13)
        Me.PropertyValue_Label.TabIndex = 28
        Me.PropertyValue_Label.Text = "Present property value"
        '
        'Type_Of_Indata_Recalculate_CheckBox
        '
        Me.Type_Of_Indata_Recalculate_CheckBox.AutoSize = True
        Me.Type_Of_Indata_Recalculate_CheckBox.Checked = True
        Me.Type_Of_Indata_Recalculate_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Type_Of_Indata_Recalculate_CheckBox.Location = New System.Drawing.Point(380, 279)
        Me.Type_Of_Indata_Recalculate_CheckBox.Name = "Type_Of_Indata_Recalculate_CheckBox"
        Me.Type_Of_Indata_Recalculate_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.Type_Of_Indata_Recalculate_CheckBox.TabIndex = 27
        Me.Type_Of_Indata_Recalculate_CheckBox.Text = "Recalculate data"
        Me.Type_Of_Indata_Recalculate_CheckBox.UseVisualStyleBackColor = True
        '
        'Type_Of_input_Label
        '
        Me.Type_Of_input_Label.AutoSize = True
        Me.Type_Of_input_Label.Location = New System.Drawing.Point(51, 29)
        Me.Type_Of_input_Label.Name = "Type_Of_input_Label"
        Me.Type_Of_input_Label.Size = New System.Drawing.Size(123, 13)
        Me.Type_Of_input_Label.TabIndex = 26
        Me.Type_Of_input_Label.Text = "Type of input for savings"
        '
        'Type_Of_Indata_RadioButton_1
        '
        Me.Type_Of_Indata_RadioButton_1.AutoSize = True
        Me.Type_Of_Indata_RadioButton_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Type_Of_Indata_RadioButton_1.Location = New System.Drawing.Point(236, 31)
        Me.Type_Of_Indata_RadioButton_1.Name = "Type_Of_Indata_RadioButton_1"
        Me.Type_Of_Indata_RadioButton_1.Size = New System.Drawing.Size(131, 17)
        Me.Type_Of_Indata_RadioButton_1.TabIndex = 25
        Me.Type_Of_Indata_RadioButton_1.TabStop = True
        Me.Type_Of_Indata_RadioButton_1.Text = "Energy per year [kWh]"
        Me.Type_Of_Indata_RadioButton_1.UseVisualStyleBackColor = True
        '
        'Type_Of_Indata_RadioButton_2
        '
        Me.Type_Of_Indata_RadioButton_2.AutoSize = True
        Me.Type_Of_Indata_RadioButton_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Type_Of_Indata_RadioButton_2.Location = New System.Drawing.Point(394, 31)
        Me.Type_Of_Indata_RadioButton_2.Name = "Type_Of_Indata_RadioButton_2"
        Me.Type_Of_Indata_RadioButton_2.Size = New System.Drawing.Size(105, 17)
        Me.Type_Of_Indata_RadioButton_2.TabIndex = 24
        Me.Type_Of_Indata_RadioButton_2.TabStop = True
        Me.Type_Of_Indata_RadioButton_2.Text = "Cost per year [kr]"
        Me.Type_Of_Indata_RadioButton_2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "%"
        '
        'General_InfaltionRate_TextBox
        '
        Me.General_InfaltionRate_TextBox.Location = New System.Drawing.Point(162, 157)
        Me.General_InfaltionRate_TextBox.Name = "General_InfaltionRate_TextBox"
        Me.General_InfaltionRate_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.General_InfaltionRate_TextBox.TabIndex = 22
        '
        'General_InfaltionRate_Label
        '
        Me.General_InfaltionRate_Label.AutoSize = True
        Me.General_InfaltionRate_Label.Location = New System.Drawing.Point(53, 164)
        Me.General_InfaltionRate_Label.Name = "General_InfaltionRate_Label"
        Me.General_InfaltionRate_Label.Size = New System.Drawing.Size(44, 13)
        Me.General_InfaltionRate_Label.TabIndex = 21
        Me.General_InfaltionRate_Label.Text = "Inflation"
        '
        'General_DemandRent_Sort_Label
        '
        Me.General_DemandRent_Sort_Label.AutoSize = True
        Me.General_DemandRent_Sort_Label.Location = New System.Drawing.Point(373, 138)
        Me.General_DemandRent_Sort_Label.Name = "General_DemandRent_Sort_Label"
        Me.General_DemandRent_Sort_Label.Size = New System.Drawing.Size(15, 13)
        Me.General_DemandRent_Sort_Label.TabIndex = 20
        Me.General_DemandRent_Sort_Label.Text = "%"
        '
        'General_DemandRent_TextBox
        '
        Me.General_DemandRent_TextBox.Location = New System.Drawing.Point(290, 133)
        Me.General_DemandRent_TextBox.Name = "General_DemandRent_TextBox"
        Me.General_DemandRent_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.General_DemandRent_TextBox.TabIndex = 19
        '
        'General_DemandRent_Label
        '
        Me.General_DemandRent_Label.AutoSize = True
        Me.General_DemandRent_Label.Location = New System.Drawing.Point(53, 138)
        Me.General_DemandRent_Label.Name = "General_DemandRent_Label"
        Me.General_DemandRent_Label.Size = New System.Drawing.Size(68, 13)
        Me.General_DemandRent_Label.TabIndex = 18
        Me.General_DemandRent_Label.Text = "Demand rent"
        '
        'General_Rent_Sort_Label
        '
        Me.General_Rent_Sort_Label.AutoSize = True
        Me.General_Rent_Sort_Label.Location = New System.Drawing.Point(245, 112)
        Me.General_Rent_Sort_Label.Name = "General_Rent_Sort_Label"
        Me.General_Rent_Sort_Label.Size = New System.Drawing.Size(15, 13)
        Me.General_Rent_Sort_Label.TabIndex = 17
        Me.General_Rent_Sort_Label.Text = "%"
        '
        'General_Rent_TextBox
        '
        Me.General_Rent_TextBox.Location = New System.Drawing.Point(161, 109)
        Me.General_Rent_TextBox.Name = "General_Rent_TextBox"
        Me.General_Rent_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.General_Rent_TextBox.TabIndex = 16
        '
        'General_Rent_Label
        '
        Me.General_Rent_Label.AutoSize = True
        Me.General_Rent_Label.Location = New System.Drawing.Point(53, 112)
        Me.General_Rent_Label.Name = "General_Rent_Label"
        Me.General_Rent_Label.Size = New System.Drawing.Size(56, 13)
        Me.General_Rent_Label.TabIndex = 15
        Me.General_Rent_Label.Text = "Calcyl rent"
        '
        'General_Period_Sort_Label
        '
        Me.General_Period_Sort_Label.AutoSize = True
        Me.General_Period_Sort_Label.Location = New System.Drawing.Point(245, 89)
        Me.General_Period_Sort_Label.Name = "General_Period_Sort_Label"
        Me.General_Period_Sort_Label.Size = New System.Drawing.Size(27, 13)
        Me.General_Period_Sort_Label.TabIndex = 14
        Me.General_Period_Sort_Label.Text = "year"
        '
        'General_Period_TextBox
        '
        Me.General_Period_TextBox.Location = New System.Drawing.Point(161, 85)
        Me.General_Period_TextBox.Name = "General_Period_TextBox"
        Me.General_Period_TextBox.Size = New System.Drawing.Size(77, 20)
        Me.General_Period_TextBox.TabIndex = 13
        '
        'General_Period_Label
        '
        Me.General_Period_Label.AutoSize = True
        Me.General_Period_Label.Location = New System.Drawing.Point(53, 88)
        Me.General_Period_Label.Name = "General_Period_Label"
        Me.General_Period_Label.Size = New System.Drawing.Size(67, 13)
        Me.General_Period_Label.TabIndex = 12
        Me.General_Period_Label.Text = "Calcyl period"
        '
        'General_Cancel
        '
        Me.General_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.General_Cancel.Location = New System.Drawing.Point(456, 302)
        Me.General_Cancel.Name = "General_Cancel"
        Me.General_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.General_Cancel.TabIndex = 11
        Me.General_Cancel.Text = "Cancel"
        Me.General_Cancel.UseVisualStyleBackColor = True
        '
        'General__Ok
        '
        Me.General__Ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.General__Ok.Location = New System.Drawing.Point(380, 302)
        Me.General__Ok.Name = "General__Ok"
        Me.General__Ok.Size = New System.Drawing.Size(70, 23)
        Me.General__Ok.TabIndex = 10
        Me.General__Ok.Text = "Ok"
        Me.General__Ok.UseVisualStyleBackColor = True
        '
        'General_CheckBox_1
        '
        Me.General_CheckBox_1.AutoSize = True
        Me.General_CheckBox_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.General_CheckBox_1.Location = New System.Drawing.Point(51, 64)
        Me.General_CheckBox_1.Name = "General_CheckBox_1"
        Me.General_CheckBox_1.Size = New System.Drawing.Size(116, 17)
        Me.General_CheckBox_1.TabIndex = 2
        Me.General_CheckBox_1.Text = "District cool enable"
        Me.General_CheckBox_1.UseVisualStyleBackColor = True
        '
        'Data_Grid_Summa
        '
        Me.Data_Grid_Summa.AllowUserToAddRows = False
        Me.Data_Grid_Summa.AllowUserToDeleteRows = False
        Me.Data_Grid_Summa.AllowUserToResizeColumns = False
        Me.Data_Grid_Summa.AllowUserToResizeRows = False
        Me.Data_Grid_Summa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid_Summa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn31, Me.DataGridViewButtonColumn1})
        Me.Data_Grid_Summa.Location = New System.Drawing.Point(0, 431)
        Me.Data_Grid_Summa.Name = "Data_Grid_Summa"
        Me.Data_Grid_Summa.Size = New System.Drawing.Size(1183, 75)
        Me.Data_Grid_Summa.TabIndex = 13
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 81
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Lifelength"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 82
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Investment"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 81
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Heat Saving"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 82
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Heat Cost Saving"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 81
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Electrical saving"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 82
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Electrical cost saving"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 81
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cool saving"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 81
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cool cost saving"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 82
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Aux cost saving"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 81
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Total saving"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 82
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Profit"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Internal rent"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 81
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Acumulated rent"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 82
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "LCC"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewButtonColumn1.Width = 81
        '
        'Data_Grid_Break
        '
        Me.Data_Grid_Break.AllowUserToAddRows = False
        Me.Data_Grid_Break.AllowUserToDeleteRows = False
        Me.Data_Grid_Break.AllowUserToResizeColumns = False
        Me.Data_Grid_Break.AllowUserToResizeRows = False
        Me.Data_Grid_Break.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid_Break.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn30})
        Me.Data_Grid_Break.Location = New System.Drawing.Point(0, 350)
        Me.Data_Grid_Break.Name = "Data_Grid_Break"
        Me.Data_Grid_Break.Size = New System.Drawing.Size(1183, 75)
        Me.Data_Grid_Break.TabIndex = 14
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 81
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Lifelength"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 82
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Investment"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 81
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Heat Saving"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 82
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Heat Cost Saving"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 81
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Electrical saving"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 82
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Electrical cost saving"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 81
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cool saving"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 81
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Cool cost saving"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 82
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Aux cost saving"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 81
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Total saving"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 82
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Profit"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Internal rent"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 81
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Acumulated rent"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 82
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "LCC"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = ""
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 81
        '
        'FirstPanel
        '
        Me.FirstPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FirstPanel.Controls.Add(Me.TextBox3)
        Me.FirstPanel.Controls.Add(Me.TextBox2)
        Me.FirstPanel.Controls.Add(Me.TextBox1)
        Me.FirstPanel.Controls.Add(Me.UpdateGraph_CheckBox)
        Me.FirstPanel.Controls.Add(Me.Export_DataSheet_Excel)
        Me.FirstPanel.Controls.Add(Me.Regret_Button)
        Me.FirstPanel.Controls.Add(Me.AddRow_Button)
        Me.FirstPanel.Controls.Add(Me.Down_Button)
        Me.FirstPanel.Controls.Add(Me.Up_Button)
        Me.FirstPanel.Location = New System.Drawing.Point(10, 523)
        Me.FirstPanel.Name = "FirstPanel"
        Me.FirstPanel.Size = New System.Drawing.Size(1179, 132)
        Me.FirstPanel.TabIndex = 15
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(203, 9)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 20)
        Me.TextBox3.TabIndex = 8
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(636, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(122, 20)
        Me.TextBox2.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(396, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(122, 20)
        Me.TextBox1.TabIndex = 6
        '
        'UpdateGraph_CheckBox
        '
        Me.UpdateGraph_CheckBox.AutoSize = True
        Me.UpdateGraph_CheckBox.Checked = True
        Me.UpdateGraph_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UpdateGraph_CheckBox.Location = New System.Drawing.Point(86, 39)
        Me.UpdateGraph_CheckBox.Name = "UpdateGraph_CheckBox"
        Me.UpdateGraph_CheckBox.Size = New System.Drawing.Size(164, 17)
        Me.UpdateGraph_CheckBox.TabIndex = 5
        Me.UpdateGraph_CheckBox.Text = "Update Graph in background"
        Me.UpdateGraph_CheckBox.UseVisualStyleBackColor = True
        '
        'Export_DataSheet_Excel
        '
        Me.Export_DataSheet_Excel.Location = New System.Drawing.Point(396, 65)
        Me.Export_DataSheet_Excel.Name = "Export_DataSheet_Excel"
        Me.Export_DataSheet_Excel.Size = New System.Drawing.Size(157, 19)
        Me.Export_DataSheet_Excel.TabIndex = 4
        Me.Export_DataSheet_Excel.Text = "Export DataSheet to Excel"
        Me.Export_DataSheet_Excel.UseVisualStyleBackColor = True
        '
        'Regret_Button
        '
        Me.Regret_Button.Location = New System.Drawing.Point(234, 62)
        Me.Regret_Button.Name = "Regret_Button"
        Me.Regret_Button.Size = New System.Drawing.Size(133, 22)
        Me.Regret_Button.TabIndex = 3
        Me.Regret_Button.Text = "Regret"
        Me.Regret_Button.UseVisualStyleBackColor = True
        Me.Regret_Button.Visible = False
        '
        'AddRow_Button
        '
        Me.AddRow_Button.Location = New System.Drawing.Point(80, 62)
        Me.AddRow_Button.Name = "AddRow_Button"
        Me.AddRow_Button.Size = New System.Drawing.Size(133, 22)
        Me.AddRow_Button.TabIndex = 2
        Me.AddRow_Button.Text = "Add row"
        Me.AddRow_Button.UseVisualStyleBackColor = True
        '
        'Down_Button
        '
        Me.Down_Button.Location = New System.Drawing.Point(967, 62)
        Me.Down_Button.Name = "Down_Button"
        Me.Down_Button.Size = New System.Drawing.Size(107, 23)
        Me.Down_Button.TabIndex = 1
        Me.Down_Button.Text = "Move down"
        Me.Down_Button.UseVisualStyleBackColor = True
        Me.Down_Button.Visible = False
        '
        'Up_Button
        '
        Me.Up_Button.Location = New System.Drawing.Point(853, 62)
        Me.Up_Button.Name = "Up_Button"
        Me.Up_Button.Size = New System.Drawing.Size(107, 23)
        Me.Up_Button.TabIndex = 0
        Me.Up_Button.Text = "Move up"
        Me.Up_Button.UseVisualStyleBackColor = True
        Me.Up_Button.Visible = False
        '
        'SortCompleteTimer
        '
        Me.SortCompleteTimer.Interval = 10
        '
        'Indata_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1207, 654)
        Me.Controls.Add(Me.Currency_Panel)
        Me.Controls.Add(Me.Data_Grid_Break)
        Me.Controls.Add(Me.Data_Grid_Summa)
        Me.Controls.Add(Me.Multiplikator_E_Panel)
        Me.Controls.Add(Me.Multiplikator_Panel)
        Me.Controls.Add(Me.Data_Grid)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.FirstPanel)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Indata_Form"
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Currency_Panel.ResumeLayout(False)
        Me.Currency_Panel.PerformLayout()
        Me.Multiplikator_Panel.ResumeLayout(False)
        Me.Multiplikator_Panel.PerformLayout()
        Me.Multiplikator_E_Panel.ResumeLayout(False)
        Me.Multiplikator_E_Panel.PerformLayout()
        Me.General_Panel.ResumeLayout(False)
        Me.General_Panel.PerformLayout()
        CType(Me.Data_Grid_Summa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_Grid_Break, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstPanel.ResumeLayout(False)
        Me.FirstPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
