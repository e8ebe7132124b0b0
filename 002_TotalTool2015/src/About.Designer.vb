<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Utgåva = New System.Windows.Forms.Label()
        Me.Finans = New System.Windows.Forms.Label()
        Me.FinansLink = New System.Windows.Forms.LinkLabel()
        Me.CopyRight = New System.Windows.Forms.Label()
        Me.Creater = New System.Windows.Forms.Label()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Date_ = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Text_2 = New System.Windows.Forms.Label()
        Me.Text_3 = New System.Windows.Forms.Label()
        Me.Text_4 = New System.Windows.Forms.Label()
        Me.Text_5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ThisVersionText = New System.Windows.Forms.Label()
        Me.LatestVersionText = New System.Windows.Forms.Label()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.DownloadInfo_Label = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Totaltool Version 2"
        '
        'Utgåva
        '
        Me.Utgåva.AutoSize = True
        Me.Utgåva.Location = New System.Drawing.Point(1022, 254)
        Me.Utgåva.Name = "Utgåva"
        Me.Utgåva.Size = New System.Drawing.Size(42, 13)
        Me.Utgåva.TabIndex = 2
        Me.Utgåva.Text = "Utgåva"
        '
        'Finans
        '
        Me.Finans.Location = New System.Drawing.Point(1022, 214)
        Me.Finans.Name = "Finans"
        Me.Finans.Size = New System.Drawing.Size(179, 53)
        Me.Finans.TabIndex = 3
        Me.Finans.Text = "Finans"
        '
        'FinansLink
        '
        Me.FinansLink.AutoSize = True
        Me.FinansLink.Location = New System.Drawing.Point(44, 367)
        Me.FinansLink.Name = "FinansLink"
        Me.FinansLink.Size = New System.Drawing.Size(58, 13)
        Me.FinansLink.TabIndex = 4
        Me.FinansLink.TabStop = True
        Me.FinansLink.Text = "FinansLink"
        '
        'CopyRight
        '
        Me.CopyRight.AutoSize = True
        Me.CopyRight.Location = New System.Drawing.Point(1024, 326)
        Me.CopyRight.Name = "CopyRight"
        Me.CopyRight.Size = New System.Drawing.Size(56, 13)
        Me.CopyRight.TabIndex = 5
        Me.CopyRight.Text = "CopyRight"
        '
        'Creater
        '
        Me.Creater.AutoSize = True
        Me.Creater.Location = New System.Drawing.Point(1023, 294)
        Me.Creater.Name = "Creater"
        Me.Creater.Size = New System.Drawing.Size(41, 13)
        Me.Creater.TabIndex = 6
        Me.Creater.Text = "Creater"
        '
        'Text_1
        '
        Me.Text_1.Location = New System.Drawing.Point(44, 247)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Size = New System.Drawing.Size(693, 80)
        Me.Text_1.TabIndex = 7
        Me.Text_1.Text = "Text_1"
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(746, 525)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(87, 28)
        Me.Cancel.TabIndex = 8
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Date_
        '
        Me.Date_.AutoSize = True
        Me.Date_.Location = New System.Drawing.Point(1022, 241)
        Me.Date_.Name = "Date_"
        Me.Date_.Size = New System.Drawing.Size(30, 13)
        Me.Date_.TabIndex = 9
        Me.Date_.Text = "Date"
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Location = New System.Drawing.Point(1022, 267)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(42, 13)
        Me.Version.TabIndex = 10
        Me.Version.Text = "Version"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.IEE_Logo_neu_horiz
        Me.PictureBox2.Location = New System.Drawing.Point(47, 436)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(285, 72)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Norvevio
        Me.PictureBox1.Location = New System.Drawing.Point(118, 147)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 72)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.logo_small
        Me.PictureBox3.Location = New System.Drawing.Point(474, 70)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(200, 149)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'Text_2
        '
        Me.Text_2.Location = New System.Drawing.Point(44, 287)
        Me.Text_2.Name = "Text_2"
        Me.Text_2.Size = New System.Drawing.Size(693, 40)
        Me.Text_2.TabIndex = 13
        Me.Text_2.Text = "Text_2"
        '
        'Text_3
        '
        Me.Text_3.Location = New System.Drawing.Point(44, 327)
        Me.Text_3.Name = "Text_3"
        Me.Text_3.Size = New System.Drawing.Size(693, 40)
        Me.Text_3.TabIndex = 14
        Me.Text_3.Text = "Text_3"
        '
        'Text_4
        '
        Me.Text_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_4.Location = New System.Drawing.Point(44, 525)
        Me.Text_4.Name = "Text_4"
        Me.Text_4.Size = New System.Drawing.Size(693, 18)
        Me.Text_4.TabIndex = 15
        Me.Text_4.Text = "Text_4"
        '
        'Text_5
        '
        Me.Text_5.Location = New System.Drawing.Point(44, 543)
        Me.Text_5.Name = "Text_5"
        Me.Text_5.Size = New System.Drawing.Size(693, 49)
        Me.Text_5.TabIndex = 16
        Me.Text_5.Text = "Text_5"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(44, 394)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(693, 18)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Copyright@EXAMPLE ORG 2008-2014"
        '
        'ThisVersionText
        '
        Me.ThisVersionText.AutoSize = True
        Me.ThisVersionText.Location = New System.Drawing.Point(537, 604)
        Me.ThisVersionText.Name = "ThisVersionText"
        Me.ThisVersionText.Size = New System.Drawing.Size(171, 13)
        Me.ThisVersionText.TabIndex = 19
        Me.ThisVersionText.Text = "VERSION 2.2.3 DATE 2014-12-02"
        '
        'LatestVersionText
        '
        Me.LatestVersionText.AutoSize = True
        Me.LatestVersionText.Location = New System.Drawing.Point(44, 604)
        Me.LatestVersionText.Name = "LatestVersionText"
        Me.LatestVersionText.Size = New System.Drawing.Size(171, 13)
        Me.LatestVersionText.TabIndex = 20
        Me.LatestVersionText.Text = "VERSION 2.2.3 DATE 2014-12-02"
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(47, 719)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(205, 22)
        Me.Update_Button.TabIndex = 21
        Me.Update_Button.Text = "Go to download page"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'DownloadInfo_Label
        '
        Me.DownloadInfo_Label.Location = New System.Drawing.Point(46, 625)
        Me.DownloadInfo_Label.Name = "DownloadInfo_Label"
        Me.DownloadInfo_Label.Size = New System.Drawing.Size(661, 91)
        Me.DownloadInfo_Label.TabIndex = 22
        Me.DownloadInfo_Label.Text = "DownloadInfo_Label"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 763)
        Me.Controls.Add(Me.DownloadInfo_Label)
        Me.Controls.Add(Me.Update_Button)
        Me.Controls.Add(Me.LatestVersionText)
        Me.Controls.Add(Me.ThisVersionText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Text_5)
        Me.Controls.Add(Me.Text_4)
        Me.Controls.Add(Me.Text_3)
        Me.Controls.Add(Me.Text_2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Date_)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Text_1)
        Me.Controls.Add(Me.Creater)
        Me.Controls.Add(Me.CopyRight)
        Me.Controls.Add(Me.FinansLink)
        Me.Controls.Add(Me.Finans)
        Me.Controls.Add(Me.Utgåva)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "About"
        Me.Text = "Om TotalKoncept ..."
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Utgåva As System.Windows.Forms.Label
    Friend WithEvents Finans As System.Windows.Forms.Label
    Friend WithEvents FinansLink As System.Windows.Forms.LinkLabel
    Friend WithEvents CopyRight As System.Windows.Forms.Label
    Friend WithEvents Creater As System.Windows.Forms.Label
    Friend WithEvents Text_1 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Date_ As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Text_2 As System.Windows.Forms.Label
    Friend WithEvents Text_3 As System.Windows.Forms.Label
    Friend WithEvents Text_4 As System.Windows.Forms.Label
    Friend WithEvents Text_5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ThisVersionText As System.Windows.Forms.Label
    Friend WithEvents LatestVersionText As System.Windows.Forms.Label
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents DownloadInfo_Label As System.Windows.Forms.Label
End Class
