<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_PPCChartResult
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem_Close = New System.Windows.Forms.MenuItem
        Me.Label_PersonName = New System.Windows.Forms.Label
        Me.Label_DOB = New System.Windows.Forms.Label
        Me.H_Time_PicBox = New System.Windows.Forms.PictureBox
        Me.H_Day_PicBox = New System.Windows.Forms.PictureBox
        Me.H_Month_PicBox = New System.Windows.Forms.PictureBox
        Me.H_Year_PicBox = New System.Windows.Forms.PictureBox
        Me.E_Time_PicBox = New System.Windows.Forms.PictureBox
        Me.E_Day_PicBox = New System.Windows.Forms.PictureBox
        Me.E_Month_PicBox = New System.Windows.Forms.PictureBox
        Me.E_Year_PicBox = New System.Windows.Forms.PictureBox
        Me.Hid_Day_PicBox2 = New System.Windows.Forms.PictureBox
        Me.Hid_Day_PicBox1 = New System.Windows.Forms.PictureBox
        Me.Hid_Day_PicBox3 = New System.Windows.Forms.PictureBox
        Me.Hid_Time_PicBox3 = New System.Windows.Forms.PictureBox
        Me.Hid_Time_PicBox1 = New System.Windows.Forms.PictureBox
        Me.Hid_Time_PicBox2 = New System.Windows.Forms.PictureBox
        Me.Hid_Month_PicBox3 = New System.Windows.Forms.PictureBox
        Me.Hid_Month_PicBox1 = New System.Windows.Forms.PictureBox
        Me.Hid_Month_PicBox2 = New System.Windows.Forms.PictureBox
        Me.Hid_Year_PicBox3 = New System.Windows.Forms.PictureBox
        Me.Hid_Year_PicBox1 = New System.Windows.Forms.PictureBox
        Me.Hid_Year_PicBox2 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TenYr_Age_Values_1 = New System.Windows.Forms.TextBox
        Me.TenYr_E_PicBox1 = New System.Windows.Forms.PictureBox
        Me.TenYr_H_PicBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox3 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox3 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_3 = New System.Windows.Forms.TextBox
        Me.TenYr_Age_Values_2 = New System.Windows.Forms.TextBox
        Me.TenYr_E_PicBox2 = New System.Windows.Forms.PictureBox
        Me.TenYr_H_PicBox2 = New System.Windows.Forms.PictureBox
        Me.TenYr_H_PicBox4 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox4 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_4 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox5 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox5 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_5 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox6 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox6 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_6 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox7 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox7 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_7 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox8 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox8 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_8 = New System.Windows.Forms.TextBox
        Me.TenYr_H_PicBox9 = New System.Windows.Forms.PictureBox
        Me.TenYr_E_PicBox9 = New System.Windows.Forms.PictureBox
        Me.TenYr_Age_Values_9 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem_Close)
        '
        'MenuItem_Close
        '
        Me.MenuItem_Close.Text = "Close"
        '
        'Label_PersonName
        '
        Me.Label_PersonName.Location = New System.Drawing.Point(4, 0)
        Me.Label_PersonName.Name = "Label_PersonName"
        Me.Label_PersonName.Size = New System.Drawing.Size(229, 20)
        Me.Label_PersonName.Text = "Label_PersonName"
        '
        'Label_DOB
        '
        Me.Label_DOB.Location = New System.Drawing.Point(4, 14)
        Me.Label_DOB.Name = "Label_DOB"
        Me.Label_DOB.Size = New System.Drawing.Size(229, 20)
        Me.Label_DOB.Text = "Label_DOB"
        '
        'H_Time_PicBox
        '
        Me.H_Time_PicBox.Location = New System.Drawing.Point(4, 37)
        Me.H_Time_PicBox.Name = "H_Time_PicBox"
        Me.H_Time_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'H_Day_PicBox
        '
        Me.H_Day_PicBox.Location = New System.Drawing.Point(61, 37)
        Me.H_Day_PicBox.Name = "H_Day_PicBox"
        Me.H_Day_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'H_Month_PicBox
        '
        Me.H_Month_PicBox.Location = New System.Drawing.Point(121, 37)
        Me.H_Month_PicBox.Name = "H_Month_PicBox"
        Me.H_Month_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'H_Year_PicBox
        '
        Me.H_Year_PicBox.Location = New System.Drawing.Point(180, 37)
        Me.H_Year_PicBox.Name = "H_Year_PicBox"
        Me.H_Year_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'E_Time_PicBox
        '
        Me.E_Time_PicBox.Location = New System.Drawing.Point(4, 89)
        Me.E_Time_PicBox.Name = "E_Time_PicBox"
        Me.E_Time_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'E_Day_PicBox
        '
        Me.E_Day_PicBox.Location = New System.Drawing.Point(61, 89)
        Me.E_Day_PicBox.Name = "E_Day_PicBox"
        Me.E_Day_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'E_Month_PicBox
        '
        Me.E_Month_PicBox.Location = New System.Drawing.Point(121, 89)
        Me.E_Month_PicBox.Name = "E_Month_PicBox"
        Me.E_Month_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'E_Year_PicBox
        '
        Me.E_Year_PicBox.Location = New System.Drawing.Point(180, 89)
        Me.E_Year_PicBox.Name = "E_Year_PicBox"
        Me.E_Year_PicBox.Size = New System.Drawing.Size(53, 51)
        '
        'Hid_Day_PicBox2
        '
        Me.Hid_Day_PicBox2.Location = New System.Drawing.Point(61, 154)
        Me.Hid_Day_PicBox2.Name = "Hid_Day_PicBox2"
        Me.Hid_Day_PicBox2.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Day_PicBox1
        '
        Me.Hid_Day_PicBox1.Location = New System.Drawing.Point(78, 142)
        Me.Hid_Day_PicBox1.Name = "Hid_Day_PicBox1"
        Me.Hid_Day_PicBox1.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Day_PicBox3
        '
        Me.Hid_Day_PicBox3.Location = New System.Drawing.Point(96, 154)
        Me.Hid_Day_PicBox3.Name = "Hid_Day_PicBox3"
        Me.Hid_Day_PicBox3.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Time_PicBox3
        '
        Me.Hid_Time_PicBox3.Location = New System.Drawing.Point(38, 154)
        Me.Hid_Time_PicBox3.Name = "Hid_Time_PicBox3"
        Me.Hid_Time_PicBox3.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Time_PicBox1
        '
        Me.Hid_Time_PicBox1.Location = New System.Drawing.Point(21, 143)
        Me.Hid_Time_PicBox1.Name = "Hid_Time_PicBox1"
        Me.Hid_Time_PicBox1.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Time_PicBox2
        '
        Me.Hid_Time_PicBox2.Location = New System.Drawing.Point(4, 154)
        Me.Hid_Time_PicBox2.Name = "Hid_Time_PicBox2"
        Me.Hid_Time_PicBox2.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Month_PicBox3
        '
        Me.Hid_Month_PicBox3.Location = New System.Drawing.Point(156, 154)
        Me.Hid_Month_PicBox3.Name = "Hid_Month_PicBox3"
        Me.Hid_Month_PicBox3.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Month_PicBox1
        '
        Me.Hid_Month_PicBox1.Location = New System.Drawing.Point(138, 143)
        Me.Hid_Month_PicBox1.Name = "Hid_Month_PicBox1"
        Me.Hid_Month_PicBox1.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Month_PicBox2
        '
        Me.Hid_Month_PicBox2.Location = New System.Drawing.Point(121, 154)
        Me.Hid_Month_PicBox2.Name = "Hid_Month_PicBox2"
        Me.Hid_Month_PicBox2.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Year_PicBox3
        '
        Me.Hid_Year_PicBox3.Location = New System.Drawing.Point(215, 154)
        Me.Hid_Year_PicBox3.Name = "Hid_Year_PicBox3"
        Me.Hid_Year_PicBox3.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Year_PicBox1
        '
        Me.Hid_Year_PicBox1.Location = New System.Drawing.Point(198, 143)
        Me.Hid_Year_PicBox1.Name = "Hid_Year_PicBox1"
        Me.Hid_Year_PicBox1.Size = New System.Drawing.Size(18, 18)
        '
        'Hid_Year_PicBox2
        '
        Me.Hid_Year_PicBox2.Location = New System.Drawing.Point(180, 154)
        Me.Hid_Year_PicBox2.Name = "Hid_Year_PicBox2"
        Me.Hid_Year_PicBox2.Size = New System.Drawing.Size(18, 18)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(56, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 18)
        Me.Label2.Text = "10 Year Luck Cycle"
        '
        'TenYr_Age_Values_1
        '
        Me.TenYr_Age_Values_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_1.Location = New System.Drawing.Point(205, 200)
        Me.TenYr_Age_Values_1.Name = "TenYr_Age_Values_1"
        Me.TenYr_Age_Values_1.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_1.TabIndex = 94
        Me.TenYr_Age_Values_1.Text = "10"
        '
        'TenYr_E_PicBox1
        '
        Me.TenYr_E_PicBox1.Location = New System.Drawing.Point(200, 237)
        Me.TenYr_E_PicBox1.Name = "TenYr_E_PicBox1"
        Me.TenYr_E_PicBox1.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_H_PicBox1
        '
        Me.TenYr_H_PicBox1.Location = New System.Drawing.Point(200, 218)
        Me.TenYr_H_PicBox1.Name = "TenYr_H_PicBox1"
        Me.TenYr_H_PicBox1.Size = New System.Drawing.Size(20, 20)
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox1.Location = New System.Drawing.Point(188, 200)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(16, 19)
        Me.TextBox1.TabIndex = 101
        Me.TextBox1.Text = "10"
        '
        'TenYr_H_PicBox3
        '
        Me.TenYr_H_PicBox3.Location = New System.Drawing.Point(156, 218)
        Me.TenYr_H_PicBox3.Name = "TenYr_H_PicBox3"
        Me.TenYr_H_PicBox3.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox3
        '
        Me.TenYr_E_PicBox3.Location = New System.Drawing.Point(156, 237)
        Me.TenYr_E_PicBox3.Name = "TenYr_E_PicBox3"
        Me.TenYr_E_PicBox3.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_3
        '
        Me.TenYr_Age_Values_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_3.Location = New System.Drawing.Point(161, 200)
        Me.TenYr_Age_Values_3.Name = "TenYr_Age_Values_3"
        Me.TenYr_Age_Values_3.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_3.TabIndex = 106
        Me.TenYr_Age_Values_3.Text = "10"
        '
        'TenYr_Age_Values_2
        '
        Me.TenYr_Age_Values_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_2.Location = New System.Drawing.Point(183, 200)
        Me.TenYr_Age_Values_2.Name = "TenYr_Age_Values_2"
        Me.TenYr_Age_Values_2.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_2.TabIndex = 101
        Me.TenYr_Age_Values_2.Text = "10"
        '
        'TenYr_E_PicBox2
        '
        Me.TenYr_E_PicBox2.Location = New System.Drawing.Point(178, 237)
        Me.TenYr_E_PicBox2.Name = "TenYr_E_PicBox2"
        Me.TenYr_E_PicBox2.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_H_PicBox2
        '
        Me.TenYr_H_PicBox2.Location = New System.Drawing.Point(178, 218)
        Me.TenYr_H_PicBox2.Name = "TenYr_H_PicBox2"
        Me.TenYr_H_PicBox2.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_H_PicBox4
        '
        Me.TenYr_H_PicBox4.Location = New System.Drawing.Point(133, 218)
        Me.TenYr_H_PicBox4.Name = "TenYr_H_PicBox4"
        Me.TenYr_H_PicBox4.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox4
        '
        Me.TenYr_E_PicBox4.Location = New System.Drawing.Point(133, 237)
        Me.TenYr_E_PicBox4.Name = "TenYr_E_PicBox4"
        Me.TenYr_E_PicBox4.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_4
        '
        Me.TenYr_Age_Values_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_4.Location = New System.Drawing.Point(138, 200)
        Me.TenYr_Age_Values_4.Name = "TenYr_Age_Values_4"
        Me.TenYr_Age_Values_4.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_4.TabIndex = 140
        Me.TenYr_Age_Values_4.Text = "10"
        '
        'TenYr_H_PicBox5
        '
        Me.TenYr_H_PicBox5.Location = New System.Drawing.Point(109, 218)
        Me.TenYr_H_PicBox5.Name = "TenYr_H_PicBox5"
        Me.TenYr_H_PicBox5.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox5
        '
        Me.TenYr_E_PicBox5.Location = New System.Drawing.Point(109, 237)
        Me.TenYr_E_PicBox5.Name = "TenYr_E_PicBox5"
        Me.TenYr_E_PicBox5.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_5
        '
        Me.TenYr_Age_Values_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_5.Location = New System.Drawing.Point(114, 200)
        Me.TenYr_Age_Values_5.Name = "TenYr_Age_Values_5"
        Me.TenYr_Age_Values_5.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_5.TabIndex = 145
        Me.TenYr_Age_Values_5.Text = "10"
        '
        'TenYr_H_PicBox6
        '
        Me.TenYr_H_PicBox6.Location = New System.Drawing.Point(86, 218)
        Me.TenYr_H_PicBox6.Name = "TenYr_H_PicBox6"
        Me.TenYr_H_PicBox6.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox6
        '
        Me.TenYr_E_PicBox6.Location = New System.Drawing.Point(86, 237)
        Me.TenYr_E_PicBox6.Name = "TenYr_E_PicBox6"
        Me.TenYr_E_PicBox6.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_6
        '
        Me.TenYr_Age_Values_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_6.Location = New System.Drawing.Point(91, 200)
        Me.TenYr_Age_Values_6.Name = "TenYr_Age_Values_6"
        Me.TenYr_Age_Values_6.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_6.TabIndex = 150
        Me.TenYr_Age_Values_6.Text = "10"
        '
        'TenYr_H_PicBox7
        '
        Me.TenYr_H_PicBox7.Location = New System.Drawing.Point(63, 218)
        Me.TenYr_H_PicBox7.Name = "TenYr_H_PicBox7"
        Me.TenYr_H_PicBox7.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox7
        '
        Me.TenYr_E_PicBox7.Location = New System.Drawing.Point(63, 237)
        Me.TenYr_E_PicBox7.Name = "TenYr_E_PicBox7"
        Me.TenYr_E_PicBox7.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_7
        '
        Me.TenYr_Age_Values_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_7.Location = New System.Drawing.Point(68, 200)
        Me.TenYr_Age_Values_7.Name = "TenYr_Age_Values_7"
        Me.TenYr_Age_Values_7.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_7.TabIndex = 155
        Me.TenYr_Age_Values_7.Text = "10"
        '
        'TenYr_H_PicBox8
        '
        Me.TenYr_H_PicBox8.Location = New System.Drawing.Point(40, 218)
        Me.TenYr_H_PicBox8.Name = "TenYr_H_PicBox8"
        Me.TenYr_H_PicBox8.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox8
        '
        Me.TenYr_E_PicBox8.Location = New System.Drawing.Point(40, 237)
        Me.TenYr_E_PicBox8.Name = "TenYr_E_PicBox8"
        Me.TenYr_E_PicBox8.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_8
        '
        Me.TenYr_Age_Values_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_8.Location = New System.Drawing.Point(45, 200)
        Me.TenYr_Age_Values_8.Name = "TenYr_Age_Values_8"
        Me.TenYr_Age_Values_8.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_8.TabIndex = 160
        Me.TenYr_Age_Values_8.Text = "10"
        '
        'TenYr_H_PicBox9
        '
        Me.TenYr_H_PicBox9.Location = New System.Drawing.Point(17, 218)
        Me.TenYr_H_PicBox9.Name = "TenYr_H_PicBox9"
        Me.TenYr_H_PicBox9.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_E_PicBox9
        '
        Me.TenYr_E_PicBox9.Location = New System.Drawing.Point(17, 237)
        Me.TenYr_E_PicBox9.Name = "TenYr_E_PicBox9"
        Me.TenYr_E_PicBox9.Size = New System.Drawing.Size(20, 20)
        '
        'TenYr_Age_Values_9
        '
        Me.TenYr_Age_Values_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenYr_Age_Values_9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TenYr_Age_Values_9.Location = New System.Drawing.Point(22, 200)
        Me.TenYr_Age_Values_9.Name = "TenYr_Age_Values_9"
        Me.TenYr_Age_Values_9.Size = New System.Drawing.Size(16, 19)
        Me.TenYr_Age_Values_9.TabIndex = 165
        Me.TenYr_Age_Values_9.Text = "10"
        '
        'Form_PPCChartResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TenYr_H_PicBox9)
        Me.Controls.Add(Me.TenYr_E_PicBox9)
        Me.Controls.Add(Me.TenYr_Age_Values_9)
        Me.Controls.Add(Me.TenYr_H_PicBox8)
        Me.Controls.Add(Me.TenYr_E_PicBox8)
        Me.Controls.Add(Me.TenYr_Age_Values_8)
        Me.Controls.Add(Me.TenYr_H_PicBox7)
        Me.Controls.Add(Me.TenYr_E_PicBox7)
        Me.Controls.Add(Me.TenYr_Age_Values_7)
        Me.Controls.Add(Me.TenYr_H_PicBox6)
        Me.Controls.Add(Me.TenYr_E_PicBox6)
        Me.Controls.Add(Me.TenYr_Age_Values_6)
        Me.Controls.Add(Me.TenYr_H_PicBox5)
        Me.Controls.Add(Me.TenYr_E_PicBox5)
        Me.Controls.Add(Me.TenYr_Age_Values_5)
        Me.Controls.Add(Me.TenYr_H_PicBox4)
        Me.Controls.Add(Me.TenYr_E_PicBox4)
        Me.Controls.Add(Me.TenYr_Age_Values_4)
        Me.Controls.Add(Me.TenYr_H_PicBox3)
        Me.Controls.Add(Me.TenYr_E_PicBox3)
        Me.Controls.Add(Me.TenYr_Age_Values_3)
        Me.Controls.Add(Me.TenYr_H_PicBox2)
        Me.Controls.Add(Me.TenYr_E_PicBox2)
        Me.Controls.Add(Me.TenYr_Age_Values_2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TenYr_H_PicBox1)
        Me.Controls.Add(Me.TenYr_E_PicBox1)
        Me.Controls.Add(Me.TenYr_Age_Values_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Hid_Month_PicBox3)
        Me.Controls.Add(Me.Hid_Month_PicBox1)
        Me.Controls.Add(Me.Hid_Month_PicBox2)
        Me.Controls.Add(Me.Hid_Year_PicBox3)
        Me.Controls.Add(Me.Hid_Year_PicBox1)
        Me.Controls.Add(Me.Hid_Year_PicBox2)
        Me.Controls.Add(Me.Hid_Time_PicBox3)
        Me.Controls.Add(Me.Hid_Time_PicBox1)
        Me.Controls.Add(Me.Hid_Time_PicBox2)
        Me.Controls.Add(Me.Hid_Day_PicBox3)
        Me.Controls.Add(Me.Hid_Day_PicBox1)
        Me.Controls.Add(Me.Hid_Day_PicBox2)
        Me.Controls.Add(Me.E_Year_PicBox)
        Me.Controls.Add(Me.E_Month_PicBox)
        Me.Controls.Add(Me.E_Day_PicBox)
        Me.Controls.Add(Me.E_Time_PicBox)
        Me.Controls.Add(Me.H_Year_PicBox)
        Me.Controls.Add(Me.H_Month_PicBox)
        Me.Controls.Add(Me.H_Day_PicBox)
        Me.Controls.Add(Me.H_Time_PicBox)
        Me.Controls.Add(Me.Label_DOB)
        Me.Controls.Add(Me.Label_PersonName)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_PPCChartResult"
        Me.Text = "Chart"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_PersonName As System.Windows.Forms.Label
    Friend WithEvents Label_DOB As System.Windows.Forms.Label
    Friend WithEvents H_Time_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents H_Day_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents H_Month_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents H_Year_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents E_Time_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents E_Day_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents E_Month_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents E_Year_PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Day_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Day_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Day_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Time_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Time_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Time_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Month_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Month_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Month_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Year_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Year_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Hid_Year_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TenYr_Age_Values_1 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_E_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_H_PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_3 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_Age_Values_2 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_E_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_H_PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_H_PicBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_4 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_5 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_6 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_7 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_8 As System.Windows.Forms.TextBox
    Friend WithEvents TenYr_H_PicBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_E_PicBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents TenYr_Age_Values_9 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem_Close As System.Windows.Forms.MenuItem
End Class
