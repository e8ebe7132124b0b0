' A modal dialog for the economic settings held in GP: calculation rent, period, inflation, demand
' rent, price increases, energy prices, tiered power prices with their limits, the power price
' system and the property value method. Load copies GP into the controls and disables STform. Ok
' parses every box with EuroVal_dbl, writes the values back into GP, has GP and STform recalculate
' and redraw, and then closes. Cancel closes without writing anything. The public power price
' fields act as a staging copy between the slot arrays in GP and the text boxes, and they are
' filled in both directions.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EconomyData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The _23 limit boxes show slot 5 of each GP power price array, and the _12 boxes show slot 4.
    ''' </summary>
    Friend WithEvents PowerPrice_WaterLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_2_Label As System.Windows.Forms.Label
    Friend WithEvents PowerPrice_CoolLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_ElLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_HeatLimit_23_TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tier 2 and tier 3 price boxes for each medium map to slots 2 and 3 of the matching GP array.
    ''' </summary>
    Friend WithEvents PowerPrice_Water_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Cool_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_El_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Heat_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_3_Label As System.Windows.Forms.Label
    Friend WithEvents PowerPrice_Water_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Cool_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_El_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Heat_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Exactly one of these five buttons is checked after Load. Ok maps buttons 1 to 3 to system 0
    ''' with complexity 1 to 3, and buttons 4 and 5 to system 1 with complexity 2 and 3.
    ''' </summary>
    Friend WithEvents PowerpriceSystem_3_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_2_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_1_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_5_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_4_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GrowingCoef_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Required_rate_of_return_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Net_Capitalization_Factor_Label_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each per-medium increase box is saved to the GP increase of the same medium.
    ''' Rental_increase_TextBox holds the general energy increase.
    ''' </summary>
    Friend WithEvents Rental_increase_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_Water_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase As System.Windows.Forms.Label
    Friend WithEvents Rental_increase_Cost_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

    'Power price Heat
    Public PowerPrice_Heat_1 As Double
    Public PowerPrice_Heat_2 As Double
    Public PowerPrice_Heat_3 As Double
    ''' <summary>
    ''' _12 mirrors slot 4 of GP.PowerPrice_Heat and _23 mirrors slot 5. The El, Cool and Water
    ''' groups below follow the same layout.
    ''' </summary>
    Public PowerPriceLimit_Heat_12 As Double
    Public PowerPriceLimit_Heat_23 As Double

    'Power price El
    Public PowerPrice_El_1 As Double
    Public PowerPrice_El_2 As Double
    Public PowerPrice_El_3 As Double
    Public PowerPriceLimit_El_12 As Double
    Public PowerPriceLimit_El_23 As Double

    'Power price Cool
    Public PowerPrice_Cool_1 As Double
    Public PowerPrice_Cool_2 As Double
    Public PowerPrice_Cool_3 As Double
    Public PowerPriceLimit_Cool_12 As Double
    Public PowerPriceLimit_Cool_23 As Double

    'Power price Water
    Public PowerPrice_Water_1 As Double
    Public PowerPrice_Water_2 As Double
    Public PowerPrice_Water_3 As Double
    Public PowerPriceLimit_Water_12 As Double
    Public PowerPriceLimit_Water_23 As Double

    Public FormLanguage As String = ""

    ''' <summary>
    ''' InitializeComponent creates the controls, so it must run before Load or any handler touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the component list throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from GP. The main form stays locked while it is open; FormClosed unlocks it
    ''' however the form is closed.
    ''' </summary>
    Private Sub EconomyData_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.CenterToScreen()
        STform.Enabled = False
        L.RenameForm(Me)

        'Kalkylränta, kalkyltid och inflation
        General_Rent_TextBox.Text = GP.SpecialMulti.Calc_Rent
        ' The doubles become text through implicit conversion, which uses the current culture. Ok
        ' reads them back with EuroVal_dbl.
        General_Period_TextBox.Text = GP.SpecialMulti.Calc_Time
        General_InfaltionRate_TextBox.Text = GP.InflationRate
        ' The demand rent box is filled before the check box, whose change handler copies the rent
        ' into it when the demand rent follows the rent.
        General_DemandRent_TextBox.Text = GP.DemandRent
        ' Checked raises CheckedChanged only when the value actually changes. If DemandRentAuto is
        ' True and the box starts unticked, the handler replaces the loaded demand rent with the
        ' rent text.
        General_DemandRent_CheckBox.Checked = GP.DemandRentAuto

        'Prisökningar
        Rental_increase_TextBox.Text = GP.EnergyPriceIncrease
        Rental_increase_Heat_TextBox.Text = GP.HeatPriceIncrease
        Rental_increase_El_TextBox.Text = GP.ElPriceIncrease
        Rental_increase_Cool_TextBox.Text = GP.CoolPriceIncrease
        Rental_increase_Water_TextBox.Text = GP.WaterPriceIncrease
        Rental_increase_Cost_TextBox.Text = GP.CostPriceIncrease

        ' Both buttons are set, so the right one ends up checked whatever the designer default
        ' was.
        Type_Of_Indata_RadioButton_1.Checked = GP.Energy_As_Input
        Type_Of_Indata_RadioButton_2.Checked = Not GP.Energy_As_Input

        'Energipriser: GP keeps a thousandth of the entered price (GP.SetPrice), so 0.6 per kWh is
        'stored as 0.0006.
        Price_Heat_TextBox.Text = GP.Price_Heat * 1000
        Price_El_TextBox.Text = GP.Price_El * 1000
        Price_Cool_TextBox.Text = GP.Price_Cool * 1000
        Price_Water_TextBox.Text = GP.Price_Water * 1000
        Price_Heat_Sort_Label.Text = GP.Currency & "/kWh"
        Price_El_Sort_Label.Text = GP.Currency & "/kWh"
        Price_Cool_Sort_Label.Text = GP.Currency & "/kWh"
        ' Water is priced per cubic metre, while the other three media are priced per kWh.
        Price_Water_Sort_Label.Text = GP.Currency & "/m³"

        'Effektpriser: slots 1 to 3 of each GP array are the prices, 4 and 5 the two limit levels.
        PowerPrice_Heat_1 = GP.PowerPrice_Heat(1)
        PowerPrice_Heat_2 = GP.PowerPrice_Heat(2)
        PowerPrice_Heat_3 = GP.PowerPrice_Heat(3)
        PowerPriceLimit_Heat_12 = GP.PowerPrice_Heat(4)
        PowerPriceLimit_Heat_23 = GP.PowerPrice_Heat(5)
        PowerPrice_El_1 = GP.PowerPrice_El(1)
        PowerPrice_El_2 = GP.PowerPrice_El(2)
        PowerPrice_El_3 = GP.PowerPrice_El(3)
        PowerPriceLimit_El_12 = GP.PowerPrice_El(4)
        PowerPriceLimit_El_23 = GP.PowerPrice_El(5)
        PowerPrice_Cool_1 = GP.PowerPrice_Cool(1)
        PowerPrice_Cool_2 = GP.PowerPrice_Cool(2)
        PowerPrice_Cool_3 = GP.PowerPrice_Cool(3)
        PowerPriceLimit_Cool_12 = GP.PowerPrice_Cool(4)
        PowerPriceLimit_Cool_23 = GP.PowerPrice_Cool(5)
        PowerPrice_Water_1 = GP.PowerPrice_Water(1)
        PowerPrice_Water_2 = GP.PowerPrice_Water(2)
        PowerPrice_Water_3 = GP.PowerPrice_Water(3)
        PowerPriceLimit_Water_12 = GP.PowerPrice_Water(4)
        PowerPriceLimit_Water_23 = GP.PowerPrice_Water(5)

        ' The boxes are filled from the staging fields rather than straight from GP. Those same
        ' fields are overwritten from the boxes on Ok.
        PowerPrice_Heat_1_TextBox.Text = PowerPrice_Heat_1
        PowerPrice_Heat_2_TextBox.Text = PowerPrice_Heat_2
        PowerPrice_Heat_3_TextBox.Text = PowerPrice_Heat_3
        PowerPrice_HeatLimit_12_TextBox.Text = PowerPriceLimit_Heat_12
        PowerPrice_HeatLimit_23_TextBox.Text = PowerPriceLimit_Heat_23
        PowerPrice_El_1_TextBox.Text = PowerPrice_El_1
        PowerPrice_El_2_TextBox.Text = PowerPrice_El_2
        PowerPrice_El_3_TextBox.Text = PowerPrice_El_3
        PowerPrice_ElLimit_12_TextBox.Text = PowerPriceLimit_El_12
        PowerPrice_ElLimit_23_TextBox.Text = PowerPriceLimit_El_23
        PowerPrice_Cool_1_TextBox.Text = PowerPrice_Cool_1
        PowerPrice_Cool_2_TextBox.Text = PowerPrice_Cool_2
        PowerPrice_Cool_3_TextBox.Text = PowerPrice_Cool_3
        PowerPrice_CoolLimit_12_TextBox.Text = PowerPriceLimit_Cool_12
        PowerPrice_CoolLimit_23_TextBox.Text = PowerPriceLimit_Cool_23
        PowerPrice_Water_1_TextBox.Text = PowerPrice_Water_1
        PowerPrice_Water_2_TextBox.Text = PowerPrice_Water_2
        PowerPrice_Water_3_TextBox.Text = PowerPrice_Water_3
        PowerPrice_WaterLimit_12_TextBox.Text = PowerPriceLimit_Water_12
        PowerPrice_WaterLimit_23_TextBox.Text = PowerPriceLimit_Water_23

        ' PowerPrice_System 0 is the fee system (a price per tier), 1 the fixed charges. Compexity 2
        ' and 3 are two and three tiers; any other value counts as one (GP.CostPerPower).
        If GP.PowerPrice_System = 0 Then
            Select Case GP.PowerPrice_Compexity
                Case 2
                    PowerpriceSystem_2_RadioButton.Checked = True
                Case 3
                    PowerpriceSystem_3_RadioButton.Checked = True
                Case Else
                    PowerpriceSystem_1_RadioButton.Checked = True
            End Select
        ElseIf GP.PowerPrice_Compexity = 3 Then
            PowerpriceSystem_5_RadioButton.Checked = True
        Else
            PowerpriceSystem_4_RadioButton.Checked = True
        End If

        'Fastighetsvärde
        ' The item order must match GP.Finance.Method 0 to 3, as in STform's property value panel.
        PropertyValue_SelectMethod_ComboBox.Items.Clear()
        PropertyValue_SelectMethod_ComboBox.Items.Add(L.UText(Me, "All"))
        PropertyValue_SelectMethod_ComboBox.Items.Add(L.UText(Me, "Dividend Yield Method"))
        PropertyValue_SelectMethod_ComboBox.Items.Add(L.UText(Me, "Net Capitalization Method"))
        PropertyValue_SelectMethod_ComboBox.Items.Add(L.UText(Me, "Cash Flow Method"))
        ' Items.Clear leaves SelectedIndex at -1, so this assignment always raises
        ' SelectedIndexChanged and sets which fields are visible. A Method outside 0 to 3 makes
        ' the assignment throw.
        PropertyValue_SelectMethod_ComboBox.SelectedIndex = GP.Finance.Method
        GrowingCoef_TextBox.Text = GP.Finance.Operating_Net_GrowingCoef
        Net_Capitalization_Factor__TextBox.Text = GP.Finance.Net_Capitalization_Factor
    End Sub

    ''' <summary>
    ''' This handler runs however the form closes: through Ok, Cancel or the window's close box.
    ''' </summary>
    Private Sub EconomyData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        STform.Enabled = True
    End Sub

    ''' <summary>
    ''' While the check box is ticked the demand rent is the calculation rent.
    ''' </summary>
    Private Sub General_DemandRent_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles General_DemandRent_CheckBox.CheckedChanged
        ' Calling the rent handler copies the rent into the demand rent as soon as the box is
        ' ticked. Unticking leaves the copied text in place for editing.
        General_Rent_TextBox_TextChanged(sender, e)
    End Sub

    Private Sub General_Rent_TextBox_TextChanged(sender As Object, e As EventArgs) Handles General_Rent_TextBox.TextChanged
        If General_DemandRent_CheckBox.Checked Then
            General_DemandRent_TextBox.Text = General_Rent_TextBox.Text
        End If
    End Sub

    ''' <summary>
    ''' Shows the parameters the chosen method uses: 0 all, 1 dividend yield (growing coefficient),
    ''' 2 net capitalization (factor), 3 cash flow (growing coefficient). Their rate of return is
    ''' the calculation rent above.
    ''' </summary>
    Private Sub PropertyValue_SelectMethod_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PropertyValue_SelectMethod_ComboBox.SelectedIndexChanged
        ' Method is -1 when nothing is selected. In that case the growing coefficient shows and
        ' the factor hides.
        Dim Method As Integer = PropertyValue_SelectMethod_ComboBox.SelectedIndex
        GrowingCoef_Label.Visible = (Method <> 2)
        GrowingCoef_TextBox.Visible = (Method <> 2)
        GrowingCoef_Label_2.Visible = (Method <> 2)
        ' Example: Method 0 shows both groups, 1 and 3 show only the coefficient, and 2 shows only
        ' the factor.
        Net_Capitalization_Factor_Label.Visible = (Method = 0 Or Method = 2)
        Net_Capitalization_Factor__TextBox.Visible = (Method = 0 Or Method = 2)
        Net_Capitalization_Factor_Label_2.Visible = (Method = 0 Or Method = 2)
    End Sub

    ''' <summary>
    ''' Saves the values in GP and recalculates. Text that is not a number counts as 0 (EuroVal_dbl).
    ''' </summary>
    Private Sub General__Ok_Click(sender As Object, e As EventArgs) Handles General__Ok.Click
        ' ChangedData is set on every Ok, even when no value differs from what was loaded.
        ChangedData = True
        ' The time stamp uses the year-month-day, 24-hour pattern with seconds.
        GP.TIME_1 = Format(Now, "yyyy-MM-dd HH:mm:ss")

        ' Calc_Time is parsed as a double like the other values, so a fractional period is not
        ' rounded here.
        GP.SpecialMulti.Calc_Rent = EuroVal_dbl(General_Rent_TextBox.Text)
        GP.SpecialMulti.Calc_Time = EuroVal_dbl(General_Period_TextBox.Text)
        GP.InflationRate = EuroVal_dbl(General_InfaltionRate_TextBox.Text)
        GP.DemandRentAuto = General_DemandRent_CheckBox.Checked
        ' When the box is ticked, the demand rent text already mirrors the rent text, so
        ' DemandRent equals the parsed rent.
        GP.DemandRent = EuroVal_dbl(General_DemandRent_TextBox.Text)

        GP.EnergyPriceIncrease = EuroVal_dbl(Rental_increase_TextBox.Text)
        GP.HeatPriceIncrease = EuroVal_dbl(Rental_increase_Heat_TextBox.Text)
        GP.ElPriceIncrease = EuroVal_dbl(Rental_increase_El_TextBox.Text)
        GP.CoolPriceIncrease = EuroVal_dbl(Rental_increase_Cool_TextBox.Text)
        GP.WaterPriceIncrease = EuroVal_dbl(Rental_increase_Water_TextBox.Text)
        GP.CostPriceIncrease = EuroVal_dbl(Rental_increase_Cost_TextBox.Text)

        GP.Energy_As_Input = Type_Of_Indata_RadioButton_1.Checked

        ' SetPrice takes its arguments in the order Heat, El, Water, Cool, unlike the Heat, El,
        ' Cool, Water order of the boxes. Keep this order when editing the call. The entered
        ' prices are passed unscaled, matching the multiplication by 1000 in Load.
        GP.SetPrice(EuroVal_dbl(Price_Heat_TextBox.Text), EuroVal_dbl(Price_El_TextBox.Text), EuroVal_dbl(Price_Water_TextBox.Text), EuroVal_dbl(Price_Cool_TextBox.Text))
        ' As after loading a file: the side that is the input stays and the other follows the price.
        BlankSavings()
        ' The building's present energy stays and its cost follows the price, as in Building's Ok.
        GP.SetPresentEnergy(GP.Saving_Heat(0).Energy_After.Text, GP.Saving_El(0).Energy_After.Text, GP.Saving_El_Int(0).Energy_After.Text, GP.Saving_Water(0).Energy_After.Text, GP.Saving_Cool(0).Energy_After.Text)

        ' Text that cannot be parsed makes a price or limit 0 here, and that 0 is then written
        ' into GP.
        PowerPrice_Heat_1 = EuroVal_dbl(PowerPrice_Heat_1_TextBox.Text)
        PowerPrice_Heat_2 = EuroVal_dbl(PowerPrice_Heat_2_TextBox.Text)
        PowerPrice_Heat_3 = EuroVal_dbl(PowerPrice_Heat_3_TextBox.Text)
        PowerPriceLimit_Heat_12 = EuroVal_dbl(PowerPrice_HeatLimit_12_TextBox.Text)
        PowerPriceLimit_Heat_23 = EuroVal_dbl(PowerPrice_HeatLimit_23_TextBox.Text)
        PowerPrice_El_1 = EuroVal_dbl(PowerPrice_El_1_TextBox.Text)
        PowerPrice_El_2 = EuroVal_dbl(PowerPrice_El_2_TextBox.Text)
        PowerPrice_El_3 = EuroVal_dbl(PowerPrice_El_3_TextBox.Text)
        PowerPriceLimit_El_12 = EuroVal_dbl(PowerPrice_ElLimit_12_TextBox.Text)
        PowerPriceLimit_El_23 = EuroVal_dbl(PowerPrice_ElLimit_23_TextBox.Text)
        PowerPrice_Cool_1 = EuroVal_dbl(PowerPrice_Cool_1_TextBox.Text)
        PowerPrice_Cool_2 = EuroVal_dbl(PowerPrice_Cool_2_TextBox.Text)
        PowerPrice_Cool_3 = EuroVal_dbl(PowerPrice_Cool_3_TextBox.Text)
        PowerPriceLimit_Cool_12 = EuroVal_dbl(PowerPrice_CoolLimit_12_TextBox.Text)
        PowerPriceLimit_Cool_23 = EuroVal_dbl(PowerPrice_CoolLimit_23_TextBox.Text)
        PowerPrice_Water_1 = EuroVal_dbl(PowerPrice_Water_1_TextBox.Text)
        PowerPrice_Water_2 = EuroVal_dbl(PowerPrice_Water_2_TextBox.Text)
        PowerPrice_Water_3 = EuroVal_dbl(PowerPrice_Water_3_TextBox.Text)
        PowerPriceLimit_Water_12 = EuroVal_dbl(PowerPrice_WaterLimit_12_TextBox.Text)
        PowerPriceLimit_Water_23 = EuroVal_dbl(PowerPrice_WaterLimit_23_TextBox.Text)

        ' Only slots 1 to 5 are written, so slot 0 of each array keeps whatever GP held before.
        GP.PowerPrice_Heat(1) = PowerPrice_Heat_1
        GP.PowerPrice_Heat(2) = PowerPrice_Heat_2
        GP.PowerPrice_Heat(3) = PowerPrice_Heat_3
        GP.PowerPrice_Heat(4) = PowerPriceLimit_Heat_12
        GP.PowerPrice_Heat(5) = PowerPriceLimit_Heat_23
        GP.PowerPrice_El(1) = PowerPrice_El_1
        GP.PowerPrice_El(2) = PowerPrice_El_2
        GP.PowerPrice_El(3) = PowerPrice_El_3
        GP.PowerPrice_El(4) = PowerPriceLimit_El_12
        GP.PowerPrice_El(5) = PowerPriceLimit_El_23
        GP.PowerPrice_Cool(1) = PowerPrice_Cool_1
        GP.PowerPrice_Cool(2) = PowerPrice_Cool_2
        GP.PowerPrice_Cool(3) = PowerPrice_Cool_3
        GP.PowerPrice_Cool(4) = PowerPriceLimit_Cool_12
        GP.PowerPrice_Cool(5) = PowerPriceLimit_Cool_23
        GP.PowerPrice_Water(1) = PowerPrice_Water_1
        GP.PowerPrice_Water(2) = PowerPrice_Water_2
        GP.PowerPrice_Water(3) = PowerPrice_Water_3
        GP.PowerPrice_Water(4) = PowerPriceLimit_Water_12
        GP.PowerPrice_Water(5) = PowerPriceLimit_Water_23

        ' Only one button in the panel can be checked, so only one of these five lines takes
        ' effect. If none were checked, GP would keep its previous system and complexity.
        If PowerpriceSystem_1_RadioButton.Checked Then GP.PowerPrice_System = 0 : GP.PowerPrice_Compexity = 1
        If PowerpriceSystem_2_RadioButton.Checked Then GP.PowerPrice_System = 0 : GP.PowerPrice_Compexity = 2
        If PowerpriceSystem_3_RadioButton.Checked Then GP.PowerPrice_System = 0 : GP.PowerPrice_Compexity = 3
        If PowerpriceSystem_4_RadioButton.Checked Then GP.PowerPrice_System = 1 : GP.PowerPrice_Compexity = 2
        If PowerpriceSystem_5_RadioButton.Checked Then GP.PowerPrice_System = 1 : GP.PowerPrice_Compexity = 3

        ' The combo box item order matches Method 0 to 3, so the index is stored directly.
        GP.Finance.Method = PropertyValue_SelectMethod_ComboBox.SelectedIndex
        ' Both the coefficient and the factor are saved even when their boxes are hidden. Hidden
        ' boxes keep the values that Load put in them.
        GP.Finance.Operating_Net_GrowingCoef = EuroVal_dbl(GrowingCoef_TextBox.Text)
        GP.Finance.Net_Capitalization_Factor = EuroVal_dbl(Net_Capitalization_Factor__TextBox.Text)

        ' This comes after every GP value has been written, so the recalculation and the STform
        ' refreshes that follow all use the new settings.
        GP.SetNumber(GP.NoMeasures)
        STform.PrintHeader()
        STform.DrawData()
        STform.Fresh_up_PropertyValue()
        ' Enabling DiagramTimer lets STform redraw its diagrams after the dialog closes.
        STform.DiagramTimer.Enabled = True

        ' Closing raises FormClosed, which unlocks the main form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only STform.Enabled changes here, through FormClosed. The staging fields keep their loaded
    ''' values but are reloaded on the next Load.
    ''' </summary>
    Private Sub General_Cancel_Click(sender As Object, e As EventArgs) Handles General_Cancel.Click
        ' GP is left as it was.
        Me.Close()
    End Sub

End Class
