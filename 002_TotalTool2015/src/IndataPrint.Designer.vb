<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndataPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndataPrint))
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
        Me.AreaOfBuildingLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ControlPanel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ChangePrinterButton = New System.Windows.Forms.Button()
        Me.Actual_Printer_Label = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Print_Button = New System.Windows.Forms.Button()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.ProgramTilel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ControlPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Data_Grid
        '
        Me.Data_Grid.AllowUserToAddRows = False
        Me.Data_Grid.AllowUserToDeleteRows = False
        Me.Data_Grid.AllowUserToResizeRows = False
        Me.Data_Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Data_Grid.BackgroundColor = System.Drawing.Color.White
        Me.Data_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NoSort, Me.Number, Me.Names, Me.Lifelength, Me.Investment, Me.Saving_Energy_Heat, Me.Saving_Cost_Heat, Me.Saving_Energy_Electic, Me.Saving_Cost_Electic, Me.Saving_Energy_Cool, Me.Saving_Cost_Cool, Me.Saving_Cost_Aux, Me.Saving_Cost_Total, Me.Profit, Me.Internal_rent, Me.Internal_rent_acumulated, Me.LCC})
        Me.Data_Grid.Location = New System.Drawing.Point(12, 446)
        Me.Data_Grid.Name = "Data_Grid"
        Me.Data_Grid.Size = New System.Drawing.Size(988, 318)
        Me.Data_Grid.TabIndex = 2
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
        'AreaOfBuildingLabel
        '
        Me.AreaOfBuildingLabel.AutoSize = True
        Me.AreaOfBuildingLabel.Location = New System.Drawing.Point(25, 153)
        Me.AreaOfBuildingLabel.Name = "AreaOfBuildingLabel"
        Me.AreaOfBuildingLabel.Size = New System.Drawing.Size(103, 13)
        Me.AreaOfBuildingLabel.TabIndex = 4
        Me.AreaOfBuildingLabel.Text = "AreaOfBuildingLabel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'ControlPanel
        '
        Me.ControlPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ControlPanel.Controls.Add(Me.Button1)
        Me.ControlPanel.Controls.Add(Me.ChangePrinterButton)
        Me.ControlPanel.Controls.Add(Me.Actual_Printer_Label)
        Me.ControlPanel.Controls.Add(Me.Cancel_Button)
        Me.ControlPanel.Controls.Add(Me.Print_Button)
        Me.ControlPanel.Location = New System.Drawing.Point(12, 6)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(987, 38)
        Me.ControlPanel.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(698, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 26)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "TEST"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ChangePrinterButton
        '
        Me.ChangePrinterButton.Location = New System.Drawing.Point(456, 6)
        Me.ChangePrinterButton.Name = "ChangePrinterButton"
        Me.ChangePrinterButton.Size = New System.Drawing.Size(139, 26)
        Me.ChangePrinterButton.TabIndex = 13
        Me.ChangePrinterButton.Text = "Change Printer"
        Me.ChangePrinterButton.UseVisualStyleBackColor = True
        '
        'Actual_Printer_Label
        '
        Me.Actual_Printer_Label.Location = New System.Drawing.Point(24, 6)
        Me.Actual_Printer_Label.Name = "Actual_Printer_Label"
        Me.Actual_Printer_Label.Size = New System.Drawing.Size(323, 26)
        Me.Actual_Printer_Label.TabIndex = 12
        Me.Actual_Printer_Label.Text = "Actual Printer"
        Me.Actual_Printer_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(610, 6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(71, 26)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Print_Button
        '
        Me.Print_Button.Location = New System.Drawing.Point(367, 6)
        Me.Print_Button.Name = "Print_Button"
        Me.Print_Button.Size = New System.Drawing.Size(71, 26)
        Me.Print_Button.TabIndex = 10
        Me.Print_Button.Text = "Print"
        Me.Print_Button.UseVisualStyleBackColor = True
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Location = New System.Drawing.Point(26, 118)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(973, 20)
        Me.Panel1.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Norvevio
        Me.PictureBox1.Location = New System.Drawing.Point(813, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(186, 62)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'PB
        '
        Me.PB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Image = My.Resources.Resources.advancedsettings
        Me.PB.Location = New System.Drawing.Point(593, 163)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(407, 261)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB.TabIndex = 3
        Me.PB.TabStop = False
        '
        'ProgramTilel
        '
        Me.ProgramTilel.AutoSize = True
        Me.ProgramTilel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramTilel.Location = New System.Drawing.Point(32, 71)
        Me.ProgramTilel.Name = "ProgramTilel"
        Me.ProgramTilel.Size = New System.Drawing.Size(124, 20)
        Me.ProgramTilel.TabIndex = 13
        Me.ProgramTilel.Text = "Totaltool 2015"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(464, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Mitt projekt"
        '
        'IndataPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 776)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgramTilel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ControlPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AreaOfBuildingLabel)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Data_Grid)
        Me.Name = "IndataPrint"
        CType(Me.Data_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ControlPanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data_Grid As System.Windows.Forms.DataGridView
    Friend WithEvents NoSort As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Names As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lifelength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Investment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Energy_Heat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Cost_Heat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Energy_Electic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Cost_Electic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Energy_Cool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Cost_Cool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Cost_Aux As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saving_Cost_Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Profit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Internal_rent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Internal_rent_acumulated As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LCC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents AreaOfBuildingLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ControlPanel As System.Windows.Forms.Panel
    Friend WithEvents ChangePrinterButton As System.Windows.Forms.Button
    Friend WithEvents Actual_Printer_Label As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Print_Button As System.Windows.Forms.Button
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgramTilel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
