<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapport_2_DataForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.byggår_L = New System.Windows.Forms.Label()
        Me.byggår = New System.Windows.Forms.TextBox()
        Me.Fastighet = New System.Windows.Forms.TextBox()
        Me.Fastighet_L = New System.Windows.Forms.Label()
        Me.Fastighetsägare = New System.Windows.Forms.TextBox()
        Me.Fastighetsägare_L = New System.Windows.Forms.Label()
        Me.Konsulter = New System.Windows.Forms.TextBox()
        Me.Konsulter_L = New System.Windows.Forms.Label()
        Me.verksamhet = New System.Windows.Forms.TextBox()
        Me.Verksamhet_L = New System.Windows.Forms.Label()
        Me.Load_1 = New System.Windows.Forms.Button()
        Me.Load_2 = New System.Windows.Forms.Button()
        Me.Indoor_Climat_1 = New System.Windows.Forms.RichTextBox()
        Me.Building_construction_1 = New System.Windows.Forms.RichTextBox()
        Me.Print = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BBR_HEL = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BBR_CO = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AreaOfBuilding = New System.Windows.Forms.TextBox()
        Me.AreaOfBuilding_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BBR_VE = New System.Windows.Forms.TextBox()
        Me.BBR_ALL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BBR_FE = New System.Windows.Forms.TextBox()
        Me.BBR_HE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage_01 = New System.Windows.Forms.TabPage()
        Me.Building_2L = New System.Windows.Forms.Label()
        Me.Building_1L = New System.Windows.Forms.Label()
        Me.Building_2 = New System.Windows.Forms.RichTextBox()
        Me.Building_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_02 = New System.Windows.Forms.TabPage()
        Me.FileName_1_TextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage_03 = New System.Windows.Forms.TabPage()
        Me.FileName_2_TextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage_04 = New System.Windows.Forms.TabPage()
        Me.Indoor_Climat_2L = New System.Windows.Forms.Label()
        Me.Indoor_Climat_2 = New System.Windows.Forms.RichTextBox()
        Me.Indoor_Climat_1L = New System.Windows.Forms.Label()
        Me.TabPage_05 = New System.Windows.Forms.TabPage()
        Me.Building_construction_1L = New System.Windows.Forms.Label()
        Me.TabPage_06 = New System.Windows.Forms.TabPage()
        Me.Heating_system_1L = New System.Windows.Forms.Label()
        Me.Heating_system_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_07 = New System.Windows.Forms.TabPage()
        Me.Ventilation_system_1L = New System.Windows.Forms.Label()
        Me.Ventilation_system_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_08 = New System.Windows.Forms.TabPage()
        Me.HVAC_system_1L = New System.Windows.Forms.Label()
        Me.HVAC_system_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_09 = New System.Windows.Forms.TabPage()
        Me.Lighting_1L = New System.Windows.Forms.Label()
        Me.Lighting_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_10 = New System.Windows.Forms.TabPage()
        Me.Equipment_1L = New System.Windows.Forms.Label()
        Me.Equipment_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_11 = New System.Windows.Forms.TabPage()
        Me.Control_system_1L = New System.Windows.Forms.Label()
        Me.Control_system_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_12 = New System.Windows.Forms.TabPage()
        Me.Other_system_1L = New System.Windows.Forms.Label()
        Me.Other_system_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_13 = New System.Windows.Forms.TabPage()
        Me.Energy_use_1L = New System.Windows.Forms.Label()
        Me.Energy_use_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_14 = New System.Windows.Forms.TabPage()
        Me.Measures_1L = New System.Windows.Forms.Label()
        Me.Measures_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage_15 = New System.Windows.Forms.TabPage()
        Me.Results_Diagram_1L = New System.Windows.Forms.Label()
        Me.Results_Diagram_1 = New System.Windows.Forms.RichTextBox()
        Me.Active_Panel = New System.Windows.Forms.Panel()
        Me.Active_Panel_Show_PDF_button = New System.Windows.Forms.Button()
        Me.Active_Panel_Close_button = New System.Windows.Forms.Button()
        Me.IText = New System.Windows.Forms.Label()
        Me.Example = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FileName = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PDF_Enabled = New System.Windows.Forms.CheckBox()
        Me.WORD2007_Enabled = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Timer_ofScroll = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage_01.SuspendLayout()
        Me.TabPage_02.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_03.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_04.SuspendLayout()
        Me.TabPage_05.SuspendLayout()
        Me.TabPage_06.SuspendLayout()
        Me.TabPage_07.SuspendLayout()
        Me.TabPage_08.SuspendLayout()
        Me.TabPage_09.SuspendLayout()
        Me.TabPage_10.SuspendLayout()
        Me.TabPage_11.SuspendLayout()
        Me.TabPage_12.SuspendLayout()
        Me.TabPage_13.SuspendLayout()
        Me.TabPage_14.SuspendLayout()
        Me.TabPage_15.SuspendLayout()
        Me.Active_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'byggår_L
        '
        Me.byggår_L.AutoSize = True
        Me.byggår_L.Location = New System.Drawing.Point(19, 101)
        Me.byggår_L.Name = "byggår_L"
        Me.byggår_L.Size = New System.Drawing.Size(89, 13)
        Me.byggår_L.TabIndex = 1
        Me.byggår_L.Text = "Construction year"
        '
        'byggår
        '
        Me.byggår.Location = New System.Drawing.Point(119, 99)
        Me.byggår.Name = "byggår"
        Me.byggår.Size = New System.Drawing.Size(203, 20)
        Me.byggår.TabIndex = 2
        Me.byggår.Text = "Slutet av 1800-talet"
        '
        'Fastighet
        '
        Me.Fastighet.Location = New System.Drawing.Point(119, 19)
        Me.Fastighet.Name = "Fastighet"
        Me.Fastighet.Size = New System.Drawing.Size(203, 20)
        Me.Fastighet.TabIndex = 4
        Me.Fastighet.Text = "Centrumhuset"
        '
        'Fastighet_L
        '
        Me.Fastighet_L.AutoSize = True
        Me.Fastighet_L.Location = New System.Drawing.Point(20, 22)
        Me.Fastighet_L.Name = "Fastighet_L"
        Me.Fastighet_L.Size = New System.Drawing.Size(44, 13)
        Me.Fastighet_L.TabIndex = 3
        Me.Fastighet_L.Text = "Building"
        '
        'Fastighetsägare
        '
        Me.Fastighetsägare.Location = New System.Drawing.Point(119, 45)
        Me.Fastighetsägare.Name = "Fastighetsägare"
        Me.Fastighetsägare.Size = New System.Drawing.Size(203, 20)
        Me.Fastighetsägare.TabIndex = 6
        Me.Fastighetsägare.Text = "Exempelfastigheter"
        '
        'Fastighetsägare_L
        '
        Me.Fastighetsägare_L.AutoSize = True
        Me.Fastighetsägare_L.Location = New System.Drawing.Point(19, 48)
        Me.Fastighetsägare_L.Name = "Fastighetsägare_L"
        Me.Fastighetsägare_L.Size = New System.Drawing.Size(75, 13)
        Me.Fastighetsägare_L.TabIndex = 5
        Me.Fastighetsägare_L.Text = "Propery owner"
        '
        'Konsulter
        '
        Me.Konsulter.Location = New System.Drawing.Point(119, 71)
        Me.Konsulter.Name = "Konsulter"
        Me.Konsulter.Size = New System.Drawing.Size(203, 20)
        Me.Konsulter.TabIndex = 8
        Me.Konsulter.Text = "Konsultfirman Exempel, Energibyrån Exempel"
        '
        'Konsulter_L
        '
        Me.Konsulter_L.AutoSize = True
        Me.Konsulter_L.Location = New System.Drawing.Point(19, 74)
        Me.Konsulter_L.Name = "Konsulter_L"
        Me.Konsulter_L.Size = New System.Drawing.Size(42, 13)
        Me.Konsulter_L.TabIndex = 7
        Me.Konsulter_L.Text = "Consult"
        '
        'verksamhet
        '
        Me.verksamhet.Location = New System.Drawing.Point(119, 159)
        Me.verksamhet.Name = "verksamhet"
        Me.verksamhet.Size = New System.Drawing.Size(203, 20)
        Me.verksamhet.TabIndex = 12
        Me.verksamhet.Text = "Stationshus"
        '
        'Verksamhet_L
        '
        Me.Verksamhet_L.AutoSize = True
        Me.Verksamhet_L.Location = New System.Drawing.Point(19, 162)
        Me.Verksamhet_L.Name = "Verksamhet_L"
        Me.Verksamhet_L.Size = New System.Drawing.Size(82, 13)
        Me.Verksamhet_L.TabIndex = 11
        Me.Verksamhet_L.Text = "Type of building"
        '
        'Load_1
        '
        Me.Load_1.Location = New System.Drawing.Point(17, 330)
        Me.Load_1.Name = "Load_1"
        Me.Load_1.Size = New System.Drawing.Size(71, 25)
        Me.Load_1.TabIndex = 29
        Me.Load_1.Text = "Select"
        Me.Load_1.UseVisualStyleBackColor = True
        '
        'Load_2
        '
        Me.Load_2.Location = New System.Drawing.Point(17, 330)
        Me.Load_2.Name = "Load_2"
        Me.Load_2.Size = New System.Drawing.Size(63, 25)
        Me.Load_2.TabIndex = 30
        Me.Load_2.Text = "Select"
        Me.Load_2.UseVisualStyleBackColor = True
        '
        'Indoor_Climat_1
        '
        Me.Indoor_Climat_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Indoor_Climat_1.Location = New System.Drawing.Point(11, 49)
        Me.Indoor_Climat_1.Name = "Indoor_Climat_1"
        Me.Indoor_Climat_1.Size = New System.Drawing.Size(320, 332)
        Me.Indoor_Climat_1.TabIndex = 32
        Me.Indoor_Climat_1.Text = "Indoor_Climat_1"
        '
        'Building_construction_1
        '
        Me.Building_construction_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Building_construction_1.Location = New System.Drawing.Point(11, 49)
        Me.Building_construction_1.Name = "Building_construction_1"
        Me.Building_construction_1.Size = New System.Drawing.Size(640, 330)
        Me.Building_construction_1.TabIndex = 36
        Me.Building_construction_1.Text = "Building_construction_1"
        '
        'Print
        '
        Me.Print.Location = New System.Drawing.Point(17, 479)
        Me.Print.Name = "Print"
        Me.Print.Size = New System.Drawing.Size(148, 31)
        Me.Print.TabIndex = 37
        Me.Print.Text = "Create document"
        Me.Print.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage_01)
        Me.TabControl.Controls.Add(Me.TabPage_02)
        Me.TabControl.Controls.Add(Me.TabPage_03)
        Me.TabControl.Controls.Add(Me.TabPage_04)
        Me.TabControl.Controls.Add(Me.TabPage_05)
        Me.TabControl.Controls.Add(Me.TabPage_06)
        Me.TabControl.Controls.Add(Me.TabPage_07)
        Me.TabControl.Controls.Add(Me.TabPage_08)
        Me.TabControl.Controls.Add(Me.TabPage_09)
        Me.TabControl.Controls.Add(Me.TabPage_10)
        Me.TabControl.Controls.Add(Me.TabPage_11)
        Me.TabControl.Controls.Add(Me.TabPage_12)
        Me.TabControl.Controls.Add(Me.TabPage_13)
        Me.TabControl.Controls.Add(Me.TabPage_14)
        Me.TabControl.Controls.Add(Me.TabPage_15)
        Me.TabControl.ItemSize = New System.Drawing.Size(49, 21)
        Me.TabControl.Location = New System.Drawing.Point(9, 12)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(675, 448)
        Me.TabControl.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BBR_HEL)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.BBR_CO)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Fastighet)
        Me.TabPage1.Controls.Add(Me.AreaOfBuilding)
        Me.TabPage1.Controls.Add(Me.byggår_L)
        Me.TabPage1.Controls.Add(Me.AreaOfBuilding_Label)
        Me.TabPage1.Controls.Add(Me.byggår)
        Me.TabPage1.Controls.Add(Me.Fastighet_L)
        Me.TabPage1.Controls.Add(Me.Fastighetsägare_L)
        Me.TabPage1.Controls.Add(Me.Fastighetsägare)
        Me.TabPage1.Controls.Add(Me.Konsulter_L)
        Me.TabPage1.Controls.Add(Me.Konsulter)
        Me.TabPage1.Controls.Add(Me.Verksamhet_L)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.verksamhet)
        Me.TabPage1.Controls.Add(Me.BBR_VE)
        Me.TabPage1.Controls.Add(Me.BBR_ALL)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.BBR_FE)
        Me.TabPage1.Controls.Add(Me.BBR_HE)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 49)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(667, 395)
        Me.TabPage1.TabIndex = 16
        Me.TabPage1.Text = "Datas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BBR_HEL
        '
        Me.BBR_HEL.Location = New System.Drawing.Point(289, 263)
        Me.BBR_HEL.Name = "BBR_HEL"
        Me.BBR_HEL.Size = New System.Drawing.Size(72, 20)
        Me.BBR_HEL.TabIndex = 69
        Me.BBR_HEL.Text = "90"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(90, 270)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(154, 13)
        Me.Label22.TabIndex = 68
        Me.Label22.Text = "Electrical heating [kWh/m2, år]"
        '
        'BBR_CO
        '
        Me.BBR_CO.Location = New System.Drawing.Point(289, 315)
        Me.BBR_CO.Name = "BBR_CO"
        Me.BBR_CO.Size = New System.Drawing.Size(72, 20)
        Me.BBR_CO.TabIndex = 67
        Me.BBR_CO.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(90, 318)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Cooling energy [kWh/m2, år]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 370)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Sum electricity are "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "There is also electricity for"
        '
        'AreaOfBuilding
        '
        Me.AreaOfBuilding.Enabled = False
        Me.AreaOfBuilding.Location = New System.Drawing.Point(119, 128)
        Me.AreaOfBuilding.Name = "AreaOfBuilding"
        Me.AreaOfBuilding.Size = New System.Drawing.Size(203, 20)
        Me.AreaOfBuilding.TabIndex = 63
        Me.AreaOfBuilding.Text = "AreaOfBuilding"
        '
        'AreaOfBuilding_Label
        '
        Me.AreaOfBuilding_Label.AutoSize = True
        Me.AreaOfBuilding_Label.Location = New System.Drawing.Point(20, 132)
        Me.AreaOfBuilding_Label.Name = "AreaOfBuilding_Label"
        Me.AreaOfBuilding_Label.Size = New System.Drawing.Size(86, 13)
        Me.AreaOfBuilding_Label.TabIndex = 62
        Me.AreaOfBuilding_Label.Text = "Heated area [m²]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Where"
        '
        'BBR_VE
        '
        Me.BBR_VE.Location = New System.Drawing.Point(250, 350)
        Me.BBR_VE.Name = "BBR_VE"
        Me.BBR_VE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_VE.TabIndex = 48
        Me.BBR_VE.Text = "70"
        '
        'BBR_ALL
        '
        Me.BBR_ALL.Location = New System.Drawing.Point(250, 214)
        Me.BBR_ALL.Name = "BBR_ALL"
        Me.BBR_ALL.Size = New System.Drawing.Size(72, 20)
        Me.BBR_ALL.TabIndex = 42
        Me.BBR_ALL.Text = "250"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 357)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Tennant energy [kWh/m2, år]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(88, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Heating energy [kWh/m2, år]"
        '
        'BBR_FE
        '
        Me.BBR_FE.Location = New System.Drawing.Point(289, 237)
        Me.BBR_FE.Name = "BBR_FE"
        Me.BBR_FE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_FE.TabIndex = 44
        Me.BBR_FE.Text = "90"
        '
        'BBR_HE
        '
        Me.BBR_HE.Location = New System.Drawing.Point(289, 289)
        Me.BBR_HE.Name = "BBR_HE"
        Me.BBR_HE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_HE.TabIndex = 40
        Me.BBR_HE.Text = "160"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Building energy [kWh/m2, år]"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(31, 214)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 26)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Specific energy use before measure [kWh/m2, år]:"
        '
        'TabPage_01
        '
        Me.TabPage_01.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_01.Controls.Add(Me.Building_2L)
        Me.TabPage_01.Controls.Add(Me.Building_1L)
        Me.TabPage_01.Controls.Add(Me.Building_2)
        Me.TabPage_01.Controls.Add(Me.Building_1)
        Me.TabPage_01.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_01.Name = "TabPage_01"
        Me.TabPage_01.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_01.TabIndex = 0
        Me.TabPage_01.Text = "Building"
        '
        'Building_2L
        '
        Me.Building_2L.Location = New System.Drawing.Point(333, 10)
        Me.Building_2L.Name = "Building_2L"
        Me.Building_2L.Size = New System.Drawing.Size(320, 36)
        Me.Building_2L.TabIndex = 55
        Me.Building_2L.Text = "Building_2L"
        '
        'Building_1L
        '
        Me.Building_1L.Location = New System.Drawing.Point(8, 10)
        Me.Building_1L.Name = "Building_1L"
        Me.Building_1L.Size = New System.Drawing.Size(320, 36)
        Me.Building_1L.TabIndex = 54
        Me.Building_1L.Text = "Building_1L"
        '
        'Building_2
        '
        Me.Building_2.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Building_2.Location = New System.Drawing.Point(336, 49)
        Me.Building_2.Name = "Building_2"
        Me.Building_2.Size = New System.Drawing.Size(320, 326)
        Me.Building_2.TabIndex = 53
        Me.Building_2.Text = "Building_2"
        '
        'Building_1
        '
        Me.Building_1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Building_1.Location = New System.Drawing.Point(11, 49)
        Me.Building_1.Name = "Building_1"
        Me.Building_1.Size = New System.Drawing.Size(320, 326)
        Me.Building_1.TabIndex = 0
        Me.Building_1.Text = "Building_1"
        '
        'TabPage_02
        '
        Me.TabPage_02.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_02.Controls.Add(Me.FileName_1_TextBox)
        Me.TabPage_02.Controls.Add(Me.Load_1)
        Me.TabPage_02.Controls.Add(Me.PictureBox1)
        Me.TabPage_02.Controls.Add(Me.Label10)
        Me.TabPage_02.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_02.Name = "TabPage_02"
        Me.TabPage_02.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_02.TabIndex = 3
        Me.TabPage_02.Text = "Photo 1"
        '
        'FileName_1_TextBox
        '
        Me.FileName_1_TextBox.Location = New System.Drawing.Point(94, 330)
        Me.FileName_1_TextBox.Name = "FileName_1_TextBox"
        Me.FileName_1_TextBox.Size = New System.Drawing.Size(514, 20)
        Me.FileName_1_TextBox.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(47, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(422, 267)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(44, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(564, 31)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Photo 1 description"
        '
        'TabPage_03
        '
        Me.TabPage_03.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_03.Controls.Add(Me.FileName_2_TextBox)
        Me.TabPage_03.Controls.Add(Me.Load_2)
        Me.TabPage_03.Controls.Add(Me.PictureBox2)
        Me.TabPage_03.Controls.Add(Me.Label11)
        Me.TabPage_03.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_03.Name = "TabPage_03"
        Me.TabPage_03.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_03.TabIndex = 4
        Me.TabPage_03.Text = "Photo 2"
        '
        'FileName_2_TextBox
        '
        Me.FileName_2_TextBox.Location = New System.Drawing.Point(94, 330)
        Me.FileName_2_TextBox.Name = "FileName_2_TextBox"
        Me.FileName_2_TextBox.Size = New System.Drawing.Size(514, 20)
        Me.FileName_2_TextBox.TabIndex = 31
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(47, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(422, 267)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(44, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(539, 31)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Photo 2 description"
        '
        'TabPage_04
        '
        Me.TabPage_04.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_04.Controls.Add(Me.Indoor_Climat_2L)
        Me.TabPage_04.Controls.Add(Me.Indoor_Climat_2)
        Me.TabPage_04.Controls.Add(Me.Indoor_Climat_1L)
        Me.TabPage_04.Controls.Add(Me.Indoor_Climat_1)
        Me.TabPage_04.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_04.Name = "TabPage_04"
        Me.TabPage_04.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_04.TabIndex = 6
        Me.TabPage_04.Text = "Indoor climate"
        '
        'Indoor_Climat_2L
        '
        Me.Indoor_Climat_2L.Location = New System.Drawing.Point(337, 10)
        Me.Indoor_Climat_2L.Name = "Indoor_Climat_2L"
        Me.Indoor_Climat_2L.Size = New System.Drawing.Size(323, 36)
        Me.Indoor_Climat_2L.TabIndex = 39
        Me.Indoor_Climat_2L.Text = "Indoor_Climat_2L"
        '
        'Indoor_Climat_2
        '
        Me.Indoor_Climat_2.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Indoor_Climat_2.Location = New System.Drawing.Point(337, 49)
        Me.Indoor_Climat_2.Name = "Indoor_Climat_2"
        Me.Indoor_Climat_2.Size = New System.Drawing.Size(320, 332)
        Me.Indoor_Climat_2.TabIndex = 38
        Me.Indoor_Climat_2.Text = "Indoor_Climat_2"
        '
        'Indoor_Climat_1L
        '
        Me.Indoor_Climat_1L.Location = New System.Drawing.Point(8, 10)
        Me.Indoor_Climat_1L.Name = "Indoor_Climat_1L"
        Me.Indoor_Climat_1L.Size = New System.Drawing.Size(323, 36)
        Me.Indoor_Climat_1L.TabIndex = 37
        Me.Indoor_Climat_1L.Text = "Indoor_Climat_1L"
        '
        'TabPage_05
        '
        Me.TabPage_05.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_05.Controls.Add(Me.Building_construction_1L)
        Me.TabPage_05.Controls.Add(Me.Building_construction_1)
        Me.TabPage_05.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_05.Name = "TabPage_05"
        Me.TabPage_05.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_05.TabIndex = 5
        Me.TabPage_05.Text = "Building construction"
        '
        'Building_construction_1L
        '
        Me.Building_construction_1L.Location = New System.Drawing.Point(8, 10)
        Me.Building_construction_1L.Name = "Building_construction_1L"
        Me.Building_construction_1L.Size = New System.Drawing.Size(643, 36)
        Me.Building_construction_1L.TabIndex = 37
        Me.Building_construction_1L.Text = "Building_construction_1L"
        '
        'TabPage_06
        '
        Me.TabPage_06.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_06.Controls.Add(Me.Heating_system_1L)
        Me.TabPage_06.Controls.Add(Me.Heating_system_1)
        Me.TabPage_06.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_06.Name = "TabPage_06"
        Me.TabPage_06.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_06.TabIndex = 8
        Me.TabPage_06.Text = "Heating system"
        '
        'Heating_system_1L
        '
        Me.Heating_system_1L.Location = New System.Drawing.Point(12, 10)
        Me.Heating_system_1L.Name = "Heating_system_1L"
        Me.Heating_system_1L.Size = New System.Drawing.Size(648, 36)
        Me.Heating_system_1L.TabIndex = 1
        Me.Heating_system_1L.Text = "Heating_system_1L"
        '
        'Heating_system_1
        '
        Me.Heating_system_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Heating_system_1.Location = New System.Drawing.Point(15, 49)
        Me.Heating_system_1.Name = "Heating_system_1"
        Me.Heating_system_1.Size = New System.Drawing.Size(645, 331)
        Me.Heating_system_1.TabIndex = 0
        Me.Heating_system_1.Text = "Heating_system_1"
        '
        'TabPage_07
        '
        Me.TabPage_07.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_07.Controls.Add(Me.Ventilation_system_1L)
        Me.TabPage_07.Controls.Add(Me.Ventilation_system_1)
        Me.TabPage_07.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_07.Name = "TabPage_07"
        Me.TabPage_07.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_07.TabIndex = 9
        Me.TabPage_07.Text = "Ventilation system"
        '
        'Ventilation_system_1L
        '
        Me.Ventilation_system_1L.Location = New System.Drawing.Point(8, 7)
        Me.Ventilation_system_1L.Name = "Ventilation_system_1L"
        Me.Ventilation_system_1L.Size = New System.Drawing.Size(643, 39)
        Me.Ventilation_system_1L.TabIndex = 39
        Me.Ventilation_system_1L.Text = "Ventilation_system_1L"
        '
        'Ventilation_system_1
        '
        Me.Ventilation_system_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Ventilation_system_1.Location = New System.Drawing.Point(11, 49)
        Me.Ventilation_system_1.Name = "Ventilation_system_1"
        Me.Ventilation_system_1.Size = New System.Drawing.Size(640, 329)
        Me.Ventilation_system_1.TabIndex = 1
        Me.Ventilation_system_1.Text = "Ventilation_system_1"
        '
        'TabPage_08
        '
        Me.TabPage_08.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_08.Controls.Add(Me.HVAC_system_1L)
        Me.TabPage_08.Controls.Add(Me.HVAC_system_1)
        Me.TabPage_08.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_08.Name = "TabPage_08"
        Me.TabPage_08.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_08.TabIndex = 10
        Me.TabPage_08.Text = "HVAC system"
        '
        'HVAC_system_1L
        '
        Me.HVAC_system_1L.Location = New System.Drawing.Point(8, 12)
        Me.HVAC_system_1L.Name = "HVAC_system_1L"
        Me.HVAC_system_1L.Size = New System.Drawing.Size(641, 34)
        Me.HVAC_system_1L.TabIndex = 39
        Me.HVAC_system_1L.Text = "HVAC_system_1L"
        '
        'HVAC_system_1
        '
        Me.HVAC_system_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.HVAC_system_1.Location = New System.Drawing.Point(11, 49)
        Me.HVAC_system_1.Name = "HVAC_system_1"
        Me.HVAC_system_1.Size = New System.Drawing.Size(638, 333)
        Me.HVAC_system_1.TabIndex = 0
        Me.HVAC_system_1.Text = "HVAC_system_1"
        '
        'TabPage_09
        '
        Me.TabPage_09.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_09.Controls.Add(Me.Lighting_1L)
        Me.TabPage_09.Controls.Add(Me.Lighting_1)
        Me.TabPage_09.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_09.Name = "TabPage_09"
        Me.TabPage_09.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_09.TabIndex = 2
        Me.TabPage_09.Text = "Lighting"
        '
        'Lighting_1L
        '
        Me.Lighting_1L.Location = New System.Drawing.Point(8, 10)
        Me.Lighting_1L.Name = "Lighting_1L"
        Me.Lighting_1L.Size = New System.Drawing.Size(643, 36)
        Me.Lighting_1L.TabIndex = 52
        Me.Lighting_1L.Text = "Lighting_1L"
        '
        'Lighting_1
        '
        Me.Lighting_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Lighting_1.Location = New System.Drawing.Point(11, 49)
        Me.Lighting_1.Name = "Lighting_1"
        Me.Lighting_1.Size = New System.Drawing.Size(640, 326)
        Me.Lighting_1.TabIndex = 0
        Me.Lighting_1.Text = "Lighting_1"
        '
        'TabPage_10
        '
        Me.TabPage_10.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_10.Controls.Add(Me.Equipment_1L)
        Me.TabPage_10.Controls.Add(Me.Equipment_1)
        Me.TabPage_10.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_10.Name = "TabPage_10"
        Me.TabPage_10.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_10.TabIndex = 7
        Me.TabPage_10.Text = "Equipment"
        '
        'Equipment_1L
        '
        Me.Equipment_1L.Location = New System.Drawing.Point(8, 10)
        Me.Equipment_1L.Name = "Equipment_1L"
        Me.Equipment_1L.Size = New System.Drawing.Size(652, 36)
        Me.Equipment_1L.TabIndex = 36
        Me.Equipment_1L.Text = "Equipment_1L"
        '
        'Equipment_1
        '
        Me.Equipment_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Equipment_1.Location = New System.Drawing.Point(11, 49)
        Me.Equipment_1.Name = "Equipment_1"
        Me.Equipment_1.Size = New System.Drawing.Size(649, 334)
        Me.Equipment_1.TabIndex = 35
        Me.Equipment_1.Text = "Equipment_1"
        '
        'TabPage_11
        '
        Me.TabPage_11.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_11.Controls.Add(Me.Control_system_1L)
        Me.TabPage_11.Controls.Add(Me.Control_system_1)
        Me.TabPage_11.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_11.Name = "TabPage_11"
        Me.TabPage_11.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_11.TabIndex = 12
        Me.TabPage_11.Text = "Control system"
        '
        'Control_system_1L
        '
        Me.Control_system_1L.Location = New System.Drawing.Point(8, 9)
        Me.Control_system_1L.Name = "Control_system_1L"
        Me.Control_system_1L.Size = New System.Drawing.Size(642, 37)
        Me.Control_system_1L.TabIndex = 39
        Me.Control_system_1L.Text = "Control_system_1L"
        '
        'Control_system_1
        '
        Me.Control_system_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Control_system_1.Location = New System.Drawing.Point(11, 49)
        Me.Control_system_1.Name = "Control_system_1"
        Me.Control_system_1.Size = New System.Drawing.Size(639, 329)
        Me.Control_system_1.TabIndex = 0
        Me.Control_system_1.Text = "Control_system_1"
        '
        'TabPage_12
        '
        Me.TabPage_12.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_12.Controls.Add(Me.Other_system_1L)
        Me.TabPage_12.Controls.Add(Me.Other_system_1)
        Me.TabPage_12.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_12.Name = "TabPage_12"
        Me.TabPage_12.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_12.TabIndex = 11
        Me.TabPage_12.Text = "Other system"
        '
        'Other_system_1L
        '
        Me.Other_system_1L.Location = New System.Drawing.Point(8, 9)
        Me.Other_system_1L.Name = "Other_system_1L"
        Me.Other_system_1L.Size = New System.Drawing.Size(652, 37)
        Me.Other_system_1L.TabIndex = 38
        Me.Other_system_1L.Text = "Other_system_1L"
        '
        'Other_system_1
        '
        Me.Other_system_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Other_system_1.Location = New System.Drawing.Point(11, 49)
        Me.Other_system_1.Name = "Other_system_1"
        Me.Other_system_1.Size = New System.Drawing.Size(649, 343)
        Me.Other_system_1.TabIndex = 0
        Me.Other_system_1.Text = "Other_system_1"
        '
        'TabPage_13
        '
        Me.TabPage_13.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_13.Controls.Add(Me.Energy_use_1L)
        Me.TabPage_13.Controls.Add(Me.Energy_use_1)
        Me.TabPage_13.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_13.Name = "TabPage_13"
        Me.TabPage_13.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_13.TabIndex = 15
        Me.TabPage_13.Text = "Energy use"
        '
        'Energy_use_1L
        '
        Me.Energy_use_1L.Location = New System.Drawing.Point(7, 6)
        Me.Energy_use_1L.Name = "Energy_use_1L"
        Me.Energy_use_1L.Size = New System.Drawing.Size(637, 37)
        Me.Energy_use_1L.TabIndex = 40
        Me.Energy_use_1L.Text = "Energy_use_1L"
        '
        'Energy_use_1
        '
        Me.Energy_use_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Energy_use_1.Location = New System.Drawing.Point(10, 46)
        Me.Energy_use_1.Name = "Energy_use_1"
        Me.Energy_use_1.Size = New System.Drawing.Size(649, 343)
        Me.Energy_use_1.TabIndex = 39
        Me.Energy_use_1.Text = "Energy_use_1"
        '
        'TabPage_14
        '
        Me.TabPage_14.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_14.Controls.Add(Me.Measures_1L)
        Me.TabPage_14.Controls.Add(Me.Measures_1)
        Me.TabPage_14.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_14.Name = "TabPage_14"
        Me.TabPage_14.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_14.TabIndex = 14
        Me.TabPage_14.Text = "Measures"
        '
        'Measures_1L
        '
        Me.Measures_1L.Location = New System.Drawing.Point(8, 10)
        Me.Measures_1L.Name = "Measures_1L"
        Me.Measures_1L.Size = New System.Drawing.Size(645, 36)
        Me.Measures_1L.TabIndex = 40
        Me.Measures_1L.Text = "Measures_1L"
        '
        'Measures_1
        '
        Me.Measures_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Measures_1.Location = New System.Drawing.Point(11, 49)
        Me.Measures_1.Name = "Measures_1"
        Me.Measures_1.Size = New System.Drawing.Size(642, 332)
        Me.Measures_1.TabIndex = 2
        Me.Measures_1.Text = "Measures_1"
        '
        'TabPage_15
        '
        Me.TabPage_15.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage_15.Controls.Add(Me.Results_Diagram_1L)
        Me.TabPage_15.Controls.Add(Me.Results_Diagram_1)
        Me.TabPage_15.Location = New System.Drawing.Point(4, 49)
        Me.TabPage_15.Name = "TabPage_15"
        Me.TabPage_15.Size = New System.Drawing.Size(667, 395)
        Me.TabPage_15.TabIndex = 13
        Me.TabPage_15.Text = "Results and diagram"
        '
        'Results_Diagram_1L
        '
        Me.Results_Diagram_1L.Location = New System.Drawing.Point(8, 6)
        Me.Results_Diagram_1L.Name = "Results_Diagram_1L"
        Me.Results_Diagram_1L.Size = New System.Drawing.Size(477, 40)
        Me.Results_Diagram_1L.TabIndex = 51
        Me.Results_Diagram_1L.Text = "Results_Diagram_1L"
        '
        'Results_Diagram_1
        '
        Me.Results_Diagram_1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Results_Diagram_1.Location = New System.Drawing.Point(11, 49)
        Me.Results_Diagram_1.Name = "Results_Diagram_1"
        Me.Results_Diagram_1.Size = New System.Drawing.Size(636, 329)
        Me.Results_Diagram_1.TabIndex = 50
        Me.Results_Diagram_1.Text = "Results_Diagram_1"
        '
        'Active_Panel
        '
        Me.Active_Panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Active_Panel.Controls.Add(Me.Active_Panel_Show_PDF_button)
        Me.Active_Panel.Controls.Add(Me.Active_Panel_Close_button)
        Me.Active_Panel.Controls.Add(Me.IText)
        Me.Active_Panel.Location = New System.Drawing.Point(686, 80)
        Me.Active_Panel.Name = "Active_Panel"
        Me.Active_Panel.Size = New System.Drawing.Size(664, 541)
        Me.Active_Panel.TabIndex = 61
        Me.Active_Panel.Visible = False
        '
        'Active_Panel_Show_PDF_button
        '
        Me.Active_Panel_Show_PDF_button.Location = New System.Drawing.Point(57, 431)
        Me.Active_Panel_Show_PDF_button.Name = "Active_Panel_Show_PDF_button"
        Me.Active_Panel_Show_PDF_button.Size = New System.Drawing.Size(280, 32)
        Me.Active_Panel_Show_PDF_button.TabIndex = 2
        Me.Active_Panel_Show_PDF_button.Text = "Show results"
        Me.Active_Panel_Show_PDF_button.UseVisualStyleBackColor = True
        '
        'Active_Panel_Close_button
        '
        Me.Active_Panel_Close_button.Location = New System.Drawing.Point(385, 431)
        Me.Active_Panel_Close_button.Name = "Active_Panel_Close_button"
        Me.Active_Panel_Close_button.Size = New System.Drawing.Size(136, 32)
        Me.Active_Panel_Close_button.TabIndex = 1
        Me.Active_Panel_Close_button.Text = "Close"
        Me.Active_Panel_Close_button.UseVisualStyleBackColor = True
        '
        'IText
        '
        Me.IText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IText.Location = New System.Drawing.Point(45, 72)
        Me.IText.Name = "IText"
        Me.IText.Size = New System.Drawing.Size(495, 260)
        Me.IText.TabIndex = 0
        Me.IText.Text = "Document are created"
        Me.IText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Example
        '
        Me.Example.Location = New System.Drawing.Point(171, 478)
        Me.Example.Name = "Example"
        Me.Example.Size = New System.Drawing.Size(148, 31)
        Me.Example.TabIndex = 51
        Me.Example.Text = "Get example"
        Me.Example.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 463)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(151, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Informationen are stored in file:"
        '
        'FileName
        '
        Me.FileName.AutoSize = True
        Me.FileName.Location = New System.Drawing.Point(164, 462)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(10, 13)
        Me.FileName.TabIndex = 53
        Me.FileName.Text = "-"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 516)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 27)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Read from file"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(121, 516)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 27)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(224, 516)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 27)
        Me.Button3.TabIndex = 56
        Me.Button3.Text = "Save file as ..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(528, 479)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(148, 31)
        Me.Button4.TabIndex = 58
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(374, 479)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(148, 31)
        Me.Button5.TabIndex = 57
        Me.Button5.Text = "Ok"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'PDF_Enabled
        '
        Me.PDF_Enabled.AutoSize = True
        Me.PDF_Enabled.Location = New System.Drawing.Point(342, 518)
        Me.PDF_Enabled.Name = "PDF_Enabled"
        Me.PDF_Enabled.Size = New System.Drawing.Size(184, 17)
        Me.PDF_Enabled.TabIndex = 59
        Me.PDF_Enabled.Text = "PDF creation are possible in word"
        Me.PDF_Enabled.UseVisualStyleBackColor = True
        '
        'WORD2007_Enabled
        '
        Me.WORD2007_Enabled.AutoSize = True
        Me.WORD2007_Enabled.Location = New System.Drawing.Point(528, 518)
        Me.WORD2007_Enabled.Name = "WORD2007_Enabled"
        Me.WORD2007_Enabled.Size = New System.Drawing.Size(144, 17)
        Me.WORD2007_Enabled.TabIndex = 60
        Me.WORD2007_Enabled.Text = "WORD2007 or later exist"
        Me.WORD2007_Enabled.UseVisualStyleBackColor = True
        '
        'Timer_ofScroll
        '
        Me.Timer_ofScroll.Interval = 1000
        '
        'Rapport_2_DataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 552)
        Me.Controls.Add(Me.Active_Panel)
        Me.Controls.Add(Me.WORD2007_Enabled)
        Me.Controls.Add(Me.PDF_Enabled)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Example)
        Me.Controls.Add(Me.Print)
        Me.Name = "Rapport_2_DataForm"
        Me.Text = "Report text"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage_01.ResumeLayout(False)
        Me.TabPage_02.ResumeLayout(False)
        Me.TabPage_02.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_03.ResumeLayout(False)
        Me.TabPage_03.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_04.ResumeLayout(False)
        Me.TabPage_05.ResumeLayout(False)
        Me.TabPage_06.ResumeLayout(False)
        Me.TabPage_07.ResumeLayout(False)
        Me.TabPage_08.ResumeLayout(False)
        Me.TabPage_09.ResumeLayout(False)
        Me.TabPage_10.ResumeLayout(False)
        Me.TabPage_11.ResumeLayout(False)
        Me.TabPage_12.ResumeLayout(False)
        Me.TabPage_13.ResumeLayout(False)
        Me.TabPage_14.ResumeLayout(False)
        Me.TabPage_15.ResumeLayout(False)
        Me.Active_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents byggår_L As System.Windows.Forms.Label
    Friend WithEvents byggår As System.Windows.Forms.TextBox
    Friend WithEvents Fastighet As System.Windows.Forms.TextBox
    Friend WithEvents Fastighet_L As System.Windows.Forms.Label
    Friend WithEvents Fastighetsägare As System.Windows.Forms.TextBox
    Friend WithEvents Fastighetsägare_L As System.Windows.Forms.Label
    Friend WithEvents Konsulter As System.Windows.Forms.TextBox
    Friend WithEvents Konsulter_L As System.Windows.Forms.Label
    Friend WithEvents verksamhet As System.Windows.Forms.TextBox
    Friend WithEvents Verksamhet_L As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Load_1 As System.Windows.Forms.Button
    Friend WithEvents Load_2 As System.Windows.Forms.Button
    Friend WithEvents Indoor_Climat_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Building_construction_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Print As System.Windows.Forms.Button
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_01 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_09 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_02 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_03 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_05 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_04 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_10 As System.Windows.Forms.TabPage
    Friend WithEvents Equipment_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_06 As System.Windows.Forms.TabPage
    Friend WithEvents Heating_system_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_07 As System.Windows.Forms.TabPage
    Friend WithEvents Ventilation_system_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_08 As System.Windows.Forms.TabPage
    Friend WithEvents HVAC_system_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_12 As System.Windows.Forms.TabPage
    Friend WithEvents Other_system_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_11 As System.Windows.Forms.TabPage
    Friend WithEvents Control_system_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents BBR_VE As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BBR_FE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BBR_ALL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BBR_HE As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lighting_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Results_Diagram_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents FileName_1_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FileName_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Example As System.Windows.Forms.Button
    Friend WithEvents Lighting_1L As System.Windows.Forms.Label
    Friend WithEvents TabPage_15 As System.Windows.Forms.TabPage
    Friend WithEvents Results_Diagram_1L As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Building_construction_1L As System.Windows.Forms.Label
    Friend WithEvents Indoor_Climat_1L As System.Windows.Forms.Label
    Friend WithEvents Equipment_1L As System.Windows.Forms.Label
    Friend WithEvents Heating_system_1L As System.Windows.Forms.Label
    Friend WithEvents Ventilation_system_1L As System.Windows.Forms.Label
    Friend WithEvents HVAC_system_1L As System.Windows.Forms.Label
    Friend WithEvents Other_system_1L As System.Windows.Forms.Label
    Friend WithEvents Control_system_1L As System.Windows.Forms.Label
    Friend WithEvents TabPage_14 As System.Windows.Forms.TabPage
    Friend WithEvents Measures_1L As System.Windows.Forms.Label
    Friend WithEvents Measures_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Building_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Building_1L As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents FileName As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PDF_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents WORD2007_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Active_Panel As System.Windows.Forms.Panel
    Friend WithEvents IText As System.Windows.Forms.Label
    Friend WithEvents Active_Panel_Show_PDF_button As System.Windows.Forms.Button
    Friend WithEvents Active_Panel_Close_button As System.Windows.Forms.Button
    Friend WithEvents TabPage_13 As System.Windows.Forms.TabPage
    Friend WithEvents AreaOfBuilding_Label As System.Windows.Forms.Label
    Friend WithEvents AreaOfBuilding As System.Windows.Forms.TextBox
    Friend WithEvents Building_2L As System.Windows.Forms.Label
    Friend WithEvents Energy_use_1L As System.Windows.Forms.Label
    Friend WithEvents Energy_use_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Indoor_Climat_2L As System.Windows.Forms.Label
    Friend WithEvents Indoor_Climat_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Timer_ofScroll As System.Windows.Forms.Timer
    Friend WithEvents Building_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BBR_CO As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BBR_HEL As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
