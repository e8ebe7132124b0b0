<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RapportDataForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RapportDataForm))
        Me.beskrivning1 = New System.Windows.Forms.RichTextBox()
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Load_1 = New System.Windows.Forms.Button()
        Me.Load_2 = New System.Windows.Forms.Button()
        Me.Termiskt_inneklimat = New System.Windows.Forms.RichTextBox()
        Me.ljud_ljus_och_belysning = New System.Windows.Forms.RichTextBox()
        Me.Print = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.beskrivning2 = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.beskrivning3 = New System.Windows.Forms.RichTextBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.descript = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FileName_1_TextBox = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.FileName_2_TextBox = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.luftkvalitet = New System.Windows.Forms.RichTextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fjärrvärme_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ventilation_2 = New System.Windows.Forms.RichTextBox()
        Me.ventilation_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.kyla_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.markvärme_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Styr_övervakning_1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Styr_övervakning_3 = New System.Windows.Forms.RichTextBox()
        Me.Styr_övervakning_2 = New System.Windows.Forms.RichTextBox()
        Me.Active_Panel = New System.Windows.Forms.Panel()
        Me.Active_Panel_Show_PDF_button = New System.Windows.Forms.Button()
        Me.Active_Panel_Close_button = New System.Windows.Forms.Button()
        Me.IText = New System.Windows.Forms.Label()
        Me.BBR_VE = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BBR_FE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BBR_ALL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BBR_HE = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BBR_CO = New System.Windows.Forms.TextBox()
        Me.BBR_HEL = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.Active_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'beskrivning1
        '
        Me.beskrivning1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.beskrivning1.Location = New System.Drawing.Point(3, 3)
        Me.beskrivning1.Name = "beskrivning1"
        Me.beskrivning1.Size = New System.Drawing.Size(285, 298)
        Me.beskrivning1.TabIndex = 0
        Me.beskrivning1.Text = resources.GetString("beskrivning1.Text")
        '
        'byggår_L
        '
        Me.byggår_L.AutoSize = True
        Me.byggår_L.Location = New System.Drawing.Point(18, 101)
        Me.byggår_L.Name = "byggår_L"
        Me.byggår_L.Size = New System.Drawing.Size(89, 13)
        Me.byggår_L.TabIndex = 1
        Me.byggår_L.Text = "Construction year"
        '
        'byggår
        '
        Me.byggår.Location = New System.Drawing.Point(113, 99)
        Me.byggår.Name = "byggår"
        Me.byggår.Size = New System.Drawing.Size(203, 20)
        Me.byggår.TabIndex = 2
        Me.byggår.Text = "Slutet av 1800-talet"
        '
        'Fastighet
        '
        Me.Fastighet.Location = New System.Drawing.Point(113, 19)
        Me.Fastighet.Name = "Fastighet"
        Me.Fastighet.Size = New System.Drawing.Size(203, 20)
        Me.Fastighet.TabIndex = 4
        Me.Fastighet.Text = "Norrköpings stationshus"
        '
        'Fastighet_L
        '
        Me.Fastighet_L.AutoSize = True
        Me.Fastighet_L.Location = New System.Drawing.Point(14, 22)
        Me.Fastighet_L.Name = "Fastighet_L"
        Me.Fastighet_L.Size = New System.Drawing.Size(44, 13)
        Me.Fastighet_L.TabIndex = 3
        Me.Fastighet_L.Text = "Building"
        '
        'Fastighetsägare
        '
        Me.Fastighetsägare.Location = New System.Drawing.Point(113, 45)
        Me.Fastighetsägare.Name = "Fastighetsägare"
        Me.Fastighetsägare.Size = New System.Drawing.Size(203, 20)
        Me.Fastighetsägare.TabIndex = 6
        Me.Fastighetsägare.Text = "Exempel Fastigheter AB"
        '
        'Fastighetsägare_L
        '
        Me.Fastighetsägare_L.AutoSize = True
        Me.Fastighetsägare_L.Location = New System.Drawing.Point(13, 48)
        Me.Fastighetsägare_L.Name = "Fastighetsägare_L"
        Me.Fastighetsägare_L.Size = New System.Drawing.Size(82, 13)
        Me.Fastighetsägare_L.TabIndex = 5
        Me.Fastighetsägare_L.Text = "Fastighetsägare"
        '
        'Konsulter
        '
        Me.Konsulter.Location = New System.Drawing.Point(113, 71)
        Me.Konsulter.Name = "Konsulter"
        Me.Konsulter.Size = New System.Drawing.Size(203, 20)
        Me.Konsulter.TabIndex = 8
        Me.Konsulter.Text = "Konsultbolaget Nord AB, Energikonsult Syd AB"
        '
        'Konsulter_L
        '
        Me.Konsulter_L.AutoSize = True
        Me.Konsulter_L.Location = New System.Drawing.Point(13, 74)
        Me.Konsulter_L.Name = "Konsulter_L"
        Me.Konsulter_L.Size = New System.Drawing.Size(42, 13)
        Me.Konsulter_L.TabIndex = 7
        Me.Konsulter_L.Text = "Consult"
        '
        'verksamhet
        '
        Me.verksamhet.Location = New System.Drawing.Point(113, 125)
        Me.verksamhet.Name = "verksamhet"
        Me.verksamhet.Size = New System.Drawing.Size(203, 20)
        Me.verksamhet.TabIndex = 12
        Me.verksamhet.Text = "Stationshus"
        '
        'Verksamhet_L
        '
        Me.Verksamhet_L.AutoSize = True
        Me.Verksamhet_L.Location = New System.Drawing.Point(18, 128)
        Me.Verksamhet_L.Name = "Verksamhet_L"
        Me.Verksamhet_L.Size = New System.Drawing.Size(82, 13)
        Me.Verksamhet_L.TabIndex = 11
        Me.Verksamhet_L.Text = "Type of building"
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
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(61, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(408, 281)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'Load_1
        '
        Me.Load_1.Location = New System.Drawing.Point(16, 358)
        Me.Load_1.Name = "Load_1"
        Me.Load_1.Size = New System.Drawing.Size(71, 25)
        Me.Load_1.TabIndex = 29
        Me.Load_1.Text = "Select"
        Me.Load_1.UseVisualStyleBackColor = True
        '
        'Load_2
        '
        Me.Load_2.Location = New System.Drawing.Point(19, 355)
        Me.Load_2.Name = "Load_2"
        Me.Load_2.Size = New System.Drawing.Size(63, 25)
        Me.Load_2.TabIndex = 30
        Me.Load_2.Text = "Select"
        Me.Load_2.UseVisualStyleBackColor = True
        '
        'Termiskt_inneklimat
        '
        Me.Termiskt_inneklimat.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Termiskt_inneklimat.Location = New System.Drawing.Point(3, 3)
        Me.Termiskt_inneklimat.Name = "Termiskt_inneklimat"
        Me.Termiskt_inneklimat.Size = New System.Drawing.Size(285, 275)
        Me.Termiskt_inneklimat.TabIndex = 32
        Me.Termiskt_inneklimat.Text = resources.GetString("Termiskt_inneklimat.Text")
        '
        'ljud_ljus_och_belysning
        '
        Me.ljud_ljus_och_belysning.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.ljud_ljus_och_belysning.Location = New System.Drawing.Point(5, 3)
        Me.ljud_ljus_och_belysning.Name = "ljud_ljus_och_belysning"
        Me.ljud_ljus_och_belysning.Size = New System.Drawing.Size(285, 192)
        Me.ljud_ljus_och_belysning.TabIndex = 36
        Me.ljud_ljus_och_belysning.Text = "Inga andra specifika krav på ljud, ljus och belysning än myndighetskrav." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Print
        '
        Me.Print.Location = New System.Drawing.Point(21, 634)
        Me.Print.Name = "Print"
        Me.Print.Size = New System.Drawing.Size(148, 31)
        Me.Print.TabIndex = 37
        Me.Print.Text = "Create document"
        Me.Print.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage14)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Controls.Add(Me.TabPage6)
        Me.TabControl.Controls.Add(Me.TabPage7)
        Me.TabControl.Controls.Add(Me.TabPage8)
        Me.TabControl.Controls.Add(Me.TabPage9)
        Me.TabControl.Controls.Add(Me.TabPage10)
        Me.TabControl.Controls.Add(Me.TabPage11)
        Me.TabControl.Controls.Add(Me.TabPage12)
        Me.TabControl.Controls.Add(Me.TabPage13)
        Me.TabControl.Controls.Add(Me.TabPage15)
        Me.TabControl.Location = New System.Drawing.Point(12, 161)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(675, 448)
        Me.TabControl.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.beskrivning2)
        Me.TabPage1.Controls.Add(Me.beskrivning1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(667, 404)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Building"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 352)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(508, 36)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Building description"
        '
        'beskrivning2
        '
        Me.beskrivning2.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.beskrivning2.Location = New System.Drawing.Point(310, 3)
        Me.beskrivning2.Name = "beskrivning2"
        Me.beskrivning2.Size = New System.Drawing.Size(285, 298)
        Me.beskrivning2.TabIndex = 53
        Me.beskrivning2.Text = resources.GetString("beskrivning2.Text")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.beskrivning3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(667, 404)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Description diagram"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(94, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(477, 72)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "Description diagram description"
        '
        'beskrivning3
        '
        Me.beskrivning3.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.beskrivning3.Location = New System.Drawing.Point(5, 3)
        Me.beskrivning3.Name = "beskrivning3"
        Me.beskrivning3.Size = New System.Drawing.Size(593, 102)
        Me.beskrivning3.TabIndex = 0
        Me.beskrivning3.Text = "I värmebehovet före åtgärder går 609 MWh/år till markvärme. I värmebehovet efter å" & _
    "tgärder går 409 MWh/år till markvärme."
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage14.Controls.Add(Me.Label12)
        Me.TabPage14.Controls.Add(Me.descript)
        Me.TabPage14.Location = New System.Drawing.Point(4, 40)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(667, 404)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "Description specific energy"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(69, 237)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(477, 72)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Description specific energy description"
        '
        'descript
        '
        Me.descript.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.descript.Location = New System.Drawing.Point(5, 3)
        Me.descript.Name = "descript"
        Me.descript.Size = New System.Drawing.Size(593, 110)
        Me.descript.TabIndex = 50
        Me.descript.Text = "Ovan angivna siffror avser energi för 2012 och är normalårskorrigerade med graddag" & _
    "smetoden. "
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.FileName_1_TextBox)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.Load_1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 40)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(667, 404)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Photo 1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(59, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(313, 31)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Photo 1 description"
        '
        'FileName_1_TextBox
        '
        Me.FileName_1_TextBox.Location = New System.Drawing.Point(93, 362)
        Me.FileName_1_TextBox.Name = "FileName_1_TextBox"
        Me.FileName_1_TextBox.Size = New System.Drawing.Size(514, 20)
        Me.FileName_1_TextBox.TabIndex = 30
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.FileName_2_TextBox)
        Me.TabPage5.Controls.Add(Me.PictureBox2)
        Me.TabPage5.Controls.Add(Me.Load_2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(667, 404)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Photo 2"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(59, 321)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(313, 31)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Photo 2 description"
        '
        'FileName_2_TextBox
        '
        Me.FileName_2_TextBox.Location = New System.Drawing.Point(92, 360)
        Me.FileName_2_TextBox.Name = "FileName_2_TextBox"
        Me.FileName_2_TextBox.Size = New System.Drawing.Size(514, 20)
        Me.FileName_2_TextBox.TabIndex = 31
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.ljud_ljus_och_belysning)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(667, 404)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Sound and Light"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(353, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(205, 72)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Sound and Light description"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage7.Controls.Add(Me.Label8)
        Me.TabPage7.Controls.Add(Me.Termiskt_inneklimat)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(667, 404)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Thermal climate"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(349, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(205, 72)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Thermal climate description"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage8.Controls.Add(Me.Label7)
        Me.TabPage8.Controls.Add(Me.luftkvalitet)
        Me.TabPage8.Location = New System.Drawing.Point(4, 40)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(667, 404)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Air quality"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(337, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(205, 72)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Air quality description"
        '
        'luftkvalitet
        '
        Me.luftkvalitet.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.luftkvalitet.Location = New System.Drawing.Point(5, 3)
        Me.luftkvalitet.Name = "luftkvalitet"
        Me.luftkvalitet.Size = New System.Drawing.Size(285, 261)
        Me.luftkvalitet.TabIndex = 35
        Me.luftkvalitet.Text = resources.GetString("luftkvalitet.Text")
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage9.Controls.Add(Me.Label6)
        Me.TabPage9.Controls.Add(Me.fjärrvärme_1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 40)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(667, 404)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Heating system"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(313, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(285, 146)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Heating system description"
        '
        'fjärrvärme_1
        '
        Me.fjärrvärme_1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.fjärrvärme_1.Location = New System.Drawing.Point(3, 3)
        Me.fjärrvärme_1.Name = "fjärrvärme_1"
        Me.fjärrvärme_1.Size = New System.Drawing.Size(285, 352)
        Me.fjärrvärme_1.TabIndex = 0
        Me.fjärrvärme_1.Text = resources.GetString("fjärrvärme_1.Text")
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage10.Controls.Add(Me.Label20)
        Me.TabPage10.Controls.Add(Me.ventilation_2)
        Me.TabPage10.Controls.Add(Me.ventilation_1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 40)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(667, 404)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Ventilation system"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(337, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(205, 72)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Ventilation system description"
        '
        'ventilation_2
        '
        Me.ventilation_2.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.ventilation_2.Location = New System.Drawing.Point(313, 3)
        Me.ventilation_2.Name = "ventilation_2"
        Me.ventilation_2.Size = New System.Drawing.Size(285, 139)
        Me.ventilation_2.TabIndex = 1
        Me.ventilation_2.Text = "Båda systemen har bra återvinningsgrad, men TA/FA2 har svårt att nå upp till inst" & _
    "ällt börvärde. Flygelbyggnaden ventileras via två tilluftsaggregat samt 3 frånlu" & _
    "ftsfläktar utan återvinning. " & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ventilation_1
        '
        Me.ventilation_1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.ventilation_1.Location = New System.Drawing.Point(5, 3)
        Me.ventilation_1.Name = "ventilation_1"
        Me.ventilation_1.Size = New System.Drawing.Size(285, 361)
        Me.ventilation_1.TabIndex = 0
        Me.ventilation_1.Text = resources.GetString("ventilation_1.Text")
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage11.Controls.Add(Me.Label17)
        Me.TabPage11.Controls.Add(Me.kyla_1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 40)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(667, 404)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "HVAC system"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(351, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(205, 72)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "HVAC system description"
        '
        'kyla_1
        '
        Me.kyla_1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.kyla_1.Location = New System.Drawing.Point(5, 3)
        Me.kyla_1.Name = "kyla_1"
        Me.kyla_1.Size = New System.Drawing.Size(285, 189)
        Me.kyla_1.TabIndex = 0
        Me.kyla_1.Text = "Värmen från kondensorn i kylbatteriet till TA/FA1 återvinns via en frånluftsfläkt." & _
    "  Kontoret i annexet och pressbyrån har även de kyla, men inte via ventilationen u" & _
    "tan via splittar. "
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage12.Controls.Add(Me.Label16)
        Me.TabPage12.Controls.Add(Me.markvärme_1)
        Me.TabPage12.Location = New System.Drawing.Point(4, 40)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(667, 404)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Other system"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(376, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(205, 72)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "Other system description"
        '
        'markvärme_1
        '
        Me.markvärme_1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.markvärme_1.Location = New System.Drawing.Point(3, 3)
        Me.markvärme_1.Name = "markvärme_1"
        Me.markvärme_1.Size = New System.Drawing.Size(285, 280)
        Me.markvärme_1.TabIndex = 0
        Me.markvärme_1.Text = resources.GetString("markvärme_1.Text")
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Styr_övervakning_1)
        Me.TabPage13.Location = New System.Drawing.Point(4, 40)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(667, 404)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "Control system"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(337, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(205, 72)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Control system description"
        '
        'Styr_övervakning_1
        '
        Me.Styr_övervakning_1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Styr_övervakning_1.Location = New System.Drawing.Point(3, 3)
        Me.Styr_övervakning_1.Name = "Styr_övervakning_1"
        Me.Styr_övervakning_1.Size = New System.Drawing.Size(285, 327)
        Me.Styr_övervakning_1.TabIndex = 0
        Me.Styr_övervakning_1.Text = resources.GetString("Styr_övervakning_1.Text")
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage15.Controls.Add(Me.Label18)
        Me.TabPage15.Controls.Add(Me.Styr_övervakning_3)
        Me.TabPage15.Controls.Add(Me.Styr_övervakning_2)
        Me.TabPage15.Location = New System.Drawing.Point(4, 40)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(667, 404)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "Measures"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(17, 368)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(508, 36)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Measures description"
        '
        'Styr_övervakning_3
        '
        Me.Styr_övervakning_3.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Styr_övervakning_3.Location = New System.Drawing.Point(313, 3)
        Me.Styr_övervakning_3.Name = "Styr_övervakning_3"
        Me.Styr_övervakning_3.Size = New System.Drawing.Size(285, 352)
        Me.Styr_övervakning_3.TabIndex = 3
        Me.Styr_övervakning_3.Text = resources.GetString("Styr_övervakning_3.Text")
        '
        'Styr_övervakning_2
        '
        Me.Styr_övervakning_2.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Styr_övervakning_2.Location = New System.Drawing.Point(5, 3)
        Me.Styr_övervakning_2.Name = "Styr_övervakning_2"
        Me.Styr_övervakning_2.Size = New System.Drawing.Size(285, 352)
        Me.Styr_övervakning_2.TabIndex = 2
        Me.Styr_övervakning_2.Text = resources.GetString("Styr_övervakning_2.Text")
        '
        'Active_Panel
        '
        Me.Active_Panel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Active_Panel.Controls.Add(Me.Active_Panel_Show_PDF_button)
        Me.Active_Panel.Controls.Add(Me.Active_Panel_Close_button)
        Me.Active_Panel.Controls.Add(Me.IText)
        Me.Active_Panel.Location = New System.Drawing.Point(84, 135)
        Me.Active_Panel.Name = "Active_Panel"
        Me.Active_Panel.Size = New System.Drawing.Size(560, 488)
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
        Me.IText.Location = New System.Drawing.Point(40, 66)
        Me.IText.Name = "IText"
        Me.IText.Size = New System.Drawing.Size(495, 260)
        Me.IText.TabIndex = 0
        Me.IText.Text = "Document are created"
        Me.IText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BBR_VE
        '
        Me.BBR_VE.Location = New System.Drawing.Point(572, 145)
        Me.BBR_VE.Name = "BBR_VE"
        Me.BBR_VE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_VE.TabIndex = 48
        Me.BBR_VE.Text = "70"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(353, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Tennant energy [kWh/m2, år]"
        '
        'BBR_FE
        '
        Me.BBR_FE.Location = New System.Drawing.Point(608, 45)
        Me.BBR_FE.Name = "BBR_FE"
        Me.BBR_FE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_FE.TabIndex = 44
        Me.BBR_FE.Text = "90"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(410, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Building energy [kWh/m2, år]"
        '
        'BBR_ALL
        '
        Me.BBR_ALL.Location = New System.Drawing.Point(572, 19)
        Me.BBR_ALL.Name = "BBR_ALL"
        Me.BBR_ALL.Size = New System.Drawing.Size(72, 20)
        Me.BBR_ALL.TabIndex = 42
        Me.BBR_ALL.Text = "250"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(353, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 26)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Specific energy use before measure [kWh/m2, år]:"
        '
        'BBR_HE
        '
        Me.BBR_HE.Location = New System.Drawing.Point(608, 68)
        Me.BBR_HE.Name = "BBR_HE"
        Me.BBR_HE.Size = New System.Drawing.Size(72, 20)
        Me.BBR_HE.TabIndex = 40
        Me.BBR_HE.Text = "160"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(408, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Heating energy [kWh/m2, år]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(353, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Where"
        '
        'Example
        '
        Me.Example.Location = New System.Drawing.Point(175, 634)
        Me.Example.Name = "Example"
        Me.Example.Size = New System.Drawing.Size(148, 31)
        Me.Example.TabIndex = 51
        Me.Example.Text = "Get example"
        Me.Example.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 618)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(151, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Informationen are stored in file:"
        '
        'FileName
        '
        Me.FileName.AutoSize = True
        Me.FileName.Location = New System.Drawing.Point(168, 617)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(10, 13)
        Me.FileName.TabIndex = 53
        Me.FileName.Text = "-"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 671)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 27)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Read from file"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(125, 671)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 27)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(228, 671)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 27)
        Me.Button3.TabIndex = 56
        Me.Button3.Text = "Save file as ..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(532, 634)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(148, 31)
        Me.Button4.TabIndex = 58
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(378, 634)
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
        Me.PDF_Enabled.Location = New System.Drawing.Point(346, 673)
        Me.PDF_Enabled.Name = "PDF_Enabled"
        Me.PDF_Enabled.Size = New System.Drawing.Size(184, 17)
        Me.PDF_Enabled.TabIndex = 59
        Me.PDF_Enabled.Text = "PDF creation are possible in word"
        Me.PDF_Enabled.UseVisualStyleBackColor = True
        '
        'WORD2007_Enabled
        '
        Me.WORD2007_Enabled.AutoSize = True
        Me.WORD2007_Enabled.Location = New System.Drawing.Point(536, 673)
        Me.WORD2007_Enabled.Name = "WORD2007_Enabled"
        Me.WORD2007_Enabled.Size = New System.Drawing.Size(144, 17)
        Me.WORD2007_Enabled.TabIndex = 60
        Me.WORD2007_Enabled.Text = "WORD2007 or later exist"
        Me.WORD2007_Enabled.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(408, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(143, 13)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "Cooling energy [kWh/m2, år]"
        '
        'BBR_CO
        '
        Me.BBR_CO.Location = New System.Drawing.Point(608, 119)
        Me.BBR_CO.Name = "BBR_CO"
        Me.BBR_CO.Size = New System.Drawing.Size(72, 20)
        Me.BBR_CO.TabIndex = 63
        Me.BBR_CO.Text = "0"
        '
        'BBR_HEL
        '
        Me.BBR_HEL.Location = New System.Drawing.Point(608, 94)
        Me.BBR_HEL.Name = "BBR_HEL"
        Me.BBR_HEL.Size = New System.Drawing.Size(72, 20)
        Me.BBR_HEL.TabIndex = 64
        Me.BBR_HEL.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(408, 94)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(154, 13)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "Electrical heating [kWh/m2, år]"
        '
        'RapportDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 711)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.BBR_HEL)
        Me.Controls.Add(Me.Active_Panel)
        Me.Controls.Add(Me.BBR_CO)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.WORD2007_Enabled)
        Me.Controls.Add(Me.PDF_Enabled)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Example)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BBR_VE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BBR_FE)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BBR_ALL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BBR_HE)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.Print)
        Me.Controls.Add(Me.verksamhet)
        Me.Controls.Add(Me.Verksamhet_L)
        Me.Controls.Add(Me.Konsulter)
        Me.Controls.Add(Me.Konsulter_L)
        Me.Controls.Add(Me.Fastighetsägare)
        Me.Controls.Add(Me.Fastighetsägare_L)
        Me.Controls.Add(Me.Fastighet)
        Me.Controls.Add(Me.Fastighet_L)
        Me.Controls.Add(Me.byggår)
        Me.Controls.Add(Me.byggår_L)
        Me.Name = "RapportDataForm"
        Me.Text = "Report text"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.Active_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents beskrivning1 As System.Windows.Forms.RichTextBox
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
    Friend WithEvents Termiskt_inneklimat As System.Windows.Forms.RichTextBox
    Friend WithEvents ljud_ljus_och_belysning As System.Windows.Forms.RichTextBox
    Friend WithEvents Print As System.Windows.Forms.Button
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents luftkvalitet As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents fjärrvärme_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents ventilation_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ventilation_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents kyla_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents markvärme_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Styr_övervakning_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents BBR_VE As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BBR_FE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BBR_ALL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BBR_HE As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents beskrivning3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents descript As System.Windows.Forms.RichTextBox
    Friend WithEvents FileName_1_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FileName_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Example As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Styr_övervakning_3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Styr_övervakning_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents beskrivning2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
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
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BBR_CO As System.Windows.Forms.TextBox
    Friend WithEvents BBR_HEL As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
