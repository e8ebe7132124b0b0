<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectColumnsForm
    Inherits System.Windows.Forms.Form

    'Formularüberschreibungen bereinigen die Komponentenliste.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Select_Button = New System.Windows.Forms.Button()
        Me.Deselect_Button = New System.Windows.Forms.Button()
        Me.moveup_Button = New System.Windows.Forms.Button()
        Me.movedown_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ok_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(33, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(226, 238)
        Me.ListBox1.TabIndex = 0
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(366, 40)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(226, 238)
        Me.ListBox2.TabIndex = 1
        '
        'Select_Button
        '
        Me.Select_Button.Location = New System.Drawing.Point(283, 101)
        Me.Select_Button.Name = "Select_Button"
        Me.Select_Button.Size = New System.Drawing.Size(55, 31)
        Me.Select_Button.TabIndex = 2
        Me.Select_Button.Text = ">>"
        Me.Select_Button.UseVisualStyleBackColor = True
        '
        'Deselect_Button
        '
        Me.Deselect_Button.Location = New System.Drawing.Point(283, 172)
        Me.Deselect_Button.Name = "Deselect_Button"
        Me.Deselect_Button.Size = New System.Drawing.Size(55, 31)
        Me.Deselect_Button.TabIndex = 3
        Me.Deselect_Button.Text = "<<"
        Me.Deselect_Button.UseVisualStyleBackColor = True
        '
        'moveup_Button
        '
        Me.moveup_Button.Location = New System.Drawing.Point(624, 101)
        Me.moveup_Button.Name = "moveup_Button"
        Me.moveup_Button.Size = New System.Drawing.Size(55, 31)
        Me.moveup_Button.TabIndex = 4
        Me.moveup_Button.Text = "^"
        Me.moveup_Button.UseVisualStyleBackColor = True
        '
        'movedown_Button
        '
        Me.movedown_Button.Location = New System.Drawing.Point(624, 172)
        Me.movedown_Button.Name = "movedown_Button"
        Me.movedown_Button.Size = New System.Drawing.Size(55, 31)
        Me.movedown_Button.TabIndex = 5
        Me.movedown_Button.Text = "v"
        Me.movedown_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(568, 322)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(111, 31)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'ok_Button
        '
        Me.ok_Button.Location = New System.Drawing.Point(451, 322)
        Me.ok_Button.Name = "ok_Button"
        Me.ok_Button.Size = New System.Drawing.Size(111, 31)
        Me.ok_Button.TabIndex = 7
        Me.ok_Button.Text = "ok"
        Me.ok_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Variables to select"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(366, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Selected"
        '
        'SelectColumnsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 384)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ok_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.movedown_Button)
        Me.Controls.Add(Me.moveup_Button)
        Me.Controls.Add(Me.Deselect_Button)
        Me.Controls.Add(Me.Select_Button)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Name = "SelectColumnsForm"
        Me.Text = "Select Columns"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Select_Button As System.Windows.Forms.Button
    Friend WithEvents Deselect_Button As System.Windows.Forms.Button
    Friend WithEvents moveup_Button As System.Windows.Forms.Button
    Friend WithEvents movedown_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ok_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
