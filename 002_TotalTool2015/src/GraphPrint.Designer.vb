<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphPrint
    Inherits System.Windows.Forms.Form

    'Forms overrider dispose for å rense opp komponentlisten.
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

    'Kreves av Windows Form-utformingen
    Private components As System.ComponentModel.IContainer

    'Merk: Den følgende prosedyren er nødvendig for Windows Form-utformingen.
    'Den kan endres i Windows Form-utformingen.  
    'Ikke endre den i kodeeditoren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphPrint))
        Me.Actual_Printer_Label = New System.Windows.Forms.Label()
        Me.ControlPanel = New System.Windows.Forms.Panel()
        Me.ChangePrinterButton = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Print_Button = New System.Windows.Forms.Button()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ControlPanel.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Actual_Printer_Label
        '
        Me.Actual_Printer_Label.Location = New System.Drawing.Point(15, 6)
        Me.Actual_Printer_Label.Name = "Actual_Printer_Label"
        Me.Actual_Printer_Label.Size = New System.Drawing.Size(323, 26)
        Me.Actual_Printer_Label.TabIndex = 12
        Me.Actual_Printer_Label.Text = "Actual Printer"
        Me.Actual_Printer_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ControlPanel
        '
        Me.ControlPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ControlPanel.Controls.Add(Me.Actual_Printer_Label)
        Me.ControlPanel.Controls.Add(Me.ChangePrinterButton)
        Me.ControlPanel.Controls.Add(Me.Cancel_Button)
        Me.ControlPanel.Controls.Add(Me.Print_Button)
        Me.ControlPanel.Location = New System.Drawing.Point(12, 12)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(988, 38)
        Me.ControlPanel.TabIndex = 11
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
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(14, 65)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(985, 676)
        Me.PB.TabIndex = 12
        Me.PB.TabStop = False
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
        '
        'GraphPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 753)
        Me.ControlBox = False
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.ControlPanel)
        Me.Name = "GraphPrint"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ControlPanel.ResumeLayout(False)
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Actual_Printer_Label As System.Windows.Forms.Label
    Friend WithEvents ControlPanel As System.Windows.Forms.Panel
    Friend WithEvents ChangePrinterButton As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Print_Button As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm

End Class
