<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultTableForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasureName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Heat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.El = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.El_Int = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ElTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aux = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Water = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Cost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeOfData_ComboBox = New System.Windows.Forms.ComboBox()
        Me.TypeOfsort = New System.Windows.Forms.Label()
        Me.Acumulerat = New System.Windows.Forms.CheckBox()
        Me.PrintGraph_Panel = New System.Windows.Forms.Panel()
        Me.CopyGraph_Button = New System.Windows.Forms.Button()
        Me.PrintGraph_Button = New System.Windows.Forms.Button()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrintGraph_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nr, Me.MeasureName, Me.Heat, Me.El, Me.El_Int, Me.ElTotal, Me.Cool, Me.Aux, Me.Water, Me.Total, Me.Total_Cost})
        Me.DG.Location = New System.Drawing.Point(12, 69)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(1192, 483)
        Me.DG.TabIndex = 0
        '
        'Nr
        '
        Me.Nr.HeaderText = "Nr"
        Me.Nr.Name = "Nr"
        Me.Nr.Width = 50
        '
        'MeasureName
        '
        Me.MeasureName.HeaderText = "Name"
        Me.MeasureName.Name = "MeasureName"
        '
        'Heat
        '
        Me.Heat.HeaderText = "Heat"
        Me.Heat.Name = "Heat"
        '
        'El
        '
        Me.El.HeaderText = "El"
        Me.El.Name = "El"
        '
        'El_Int
        '
        Me.El_Int.HeaderText = "El_Int"
        Me.El_Int.Name = "El_Int"
        '
        'ElTotal
        '
        Me.ElTotal.HeaderText = "El Total"
        Me.ElTotal.Name = "ElTotal"
        '
        'Cool
        '
        Me.Cool.HeaderText = "Cool"
        Me.Cool.Name = "Cool"
        '
        'Aux
        '
        Me.Aux.HeaderText = "Aux"
        Me.Aux.Name = "Aux"
        '
        'Water
        '
        Me.Water.HeaderText = "Water"
        Me.Water.Name = "Water"
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        '
        'Total_Cost
        '
        Me.Total_Cost.HeaderText = "Total cost"
        Me.Total_Cost.Name = "Total_Cost"
        '
        'TypeOfData_ComboBox
        '
        Me.TypeOfData_ComboBox.FormattingEnabled = True
        Me.TypeOfData_ComboBox.Location = New System.Drawing.Point(31, 42)
        Me.TypeOfData_ComboBox.Name = "TypeOfData_ComboBox"
        Me.TypeOfData_ComboBox.Size = New System.Drawing.Size(397, 21)
        Me.TypeOfData_ComboBox.TabIndex = 1
        '
        'TypeOfsort
        '
        Me.TypeOfsort.AutoSize = True
        Me.TypeOfsort.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeOfsort.Location = New System.Drawing.Point(26, 9)
        Me.TypeOfsort.Name = "TypeOfsort"
        Me.TypeOfsort.Size = New System.Drawing.Size(143, 29)
        Me.TypeOfsort.TabIndex = 2
        Me.TypeOfsort.Text = "TypeOfsort"
        '
        'Acumulerat
        '
        Me.Acumulerat.AutoSize = True
        Me.Acumulerat.Location = New System.Drawing.Point(467, 42)
        Me.Acumulerat.Name = "Acumulerat"
        Me.Acumulerat.Size = New System.Drawing.Size(82, 17)
        Me.Acumulerat.TabIndex = 3
        Me.Acumulerat.Text = "Acumulated"
        Me.Acumulerat.UseVisualStyleBackColor = True
        '
        'PrintGraph_Panel
        '
        Me.PrintGraph_Panel.BackColor = System.Drawing.Color.RosyBrown
        Me.PrintGraph_Panel.Controls.Add(Me.CopyGraph_Button)
        Me.PrintGraph_Panel.Controls.Add(Me.PrintGraph_Button)
        Me.PrintGraph_Panel.Location = New System.Drawing.Point(1055, 9)
        Me.PrintGraph_Panel.Name = "PrintGraph_Panel"
        Me.PrintGraph_Panel.Size = New System.Drawing.Size(149, 35)
        Me.PrintGraph_Panel.TabIndex = 33
        Me.PrintGraph_Panel.Tag = "Nothing"
        '
        'CopyGraph_Button
        '
        Me.CopyGraph_Button.Location = New System.Drawing.Point(76, 3)
        Me.CopyGraph_Button.Name = "CopyGraph_Button"
        Me.CopyGraph_Button.Size = New System.Drawing.Size(70, 29)
        Me.CopyGraph_Button.TabIndex = 1
        Me.CopyGraph_Button.Text = "Copy"
        Me.CopyGraph_Button.UseVisualStyleBackColor = True
        '
        'PrintGraph_Button
        '
        Me.PrintGraph_Button.Location = New System.Drawing.Point(4, 3)
        Me.PrintGraph_Button.Name = "PrintGraph_Button"
        Me.PrintGraph_Button.Size = New System.Drawing.Size(70, 29)
        Me.PrintGraph_Button.TabIndex = 0
        Me.PrintGraph_Button.Text = "Print"
        Me.PrintGraph_Button.UseVisualStyleBackColor = True
        '
        'PrintDocument2
        '
        '
        'PrintDocument1
        '
        '
        'ResultTableForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1238, 578)
        Me.Controls.Add(Me.PrintGraph_Panel)
        Me.Controls.Add(Me.Acumulerat)
        Me.Controls.Add(Me.TypeOfsort)
        Me.Controls.Add(Me.TypeOfData_ComboBox)
        Me.Controls.Add(Me.DG)
        Me.Name = "ResultTableForm"
        Me.Text = "ResultTableForm"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrintGraph_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents TypeOfData_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TypeOfsort As System.Windows.Forms.Label
    Friend WithEvents Acumulerat As System.Windows.Forms.CheckBox
    Friend WithEvents Nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasureName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Heat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents El As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents El_Int As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ElTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Aux As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Water As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintGraph_Panel As System.Windows.Forms.Panel
    Friend WithEvents CopyGraph_Button As System.Windows.Forms.Button
    Friend WithEvents PrintGraph_Button As System.Windows.Forms.Button
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
