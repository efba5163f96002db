<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_PPCFreeEdition
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox_Time = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button_PPC_Compute = New System.Windows.Forms.Button
        Me.ComboBox_Gender = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox_Day = New System.Windows.Forms.ComboBox
        Me.ComboBox_Month = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox_Year = New System.Windows.Forms.ComboBox
        Me.TextBox_Name = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Quit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "About"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ComboBox_Time)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Button_PPC_Compute)
        Me.Panel1.Controls.Add(Me.ComboBox_Gender)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.ComboBox_Day)
        Me.Panel1.Controls.Add(Me.ComboBox_Month)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ComboBox_Year)
        Me.Panel1.Controls.Add(Me.TextBox_Name)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 208)
        '
        'ComboBox_Time
        '
        Me.ComboBox_Time.Location = New System.Drawing.Point(49, 137)
        Me.ComboBox_Time.Name = "ComboBox_Time"
        Me.ComboBox_Time.Size = New System.Drawing.Size(169, 22)
        Me.ComboBox_Time.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 18)
        Me.Label8.Text = "Time"
        '
        'Button_PPC_Compute
        '
        Me.Button_PPC_Compute.BackColor = System.Drawing.Color.Red
        Me.Button_PPC_Compute.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Button_PPC_Compute.Location = New System.Drawing.Point(0, 178)
        Me.Button_PPC_Compute.Name = "Button_PPC_Compute"
        Me.Button_PPC_Compute.Size = New System.Drawing.Size(218, 30)
        Me.Button_PPC_Compute.TabIndex = 22
        Me.Button_PPC_Compute.Text = "Compute"
        '
        'ComboBox_Gender
        '
        Me.ComboBox_Gender.Location = New System.Drawing.Point(145, 63)
        Me.ComboBox_Gender.Name = "ComboBox_Gender"
        Me.ComboBox_Gender.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox_Gender.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label7.Location = New System.Drawing.Point(145, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 18)
        Me.Label7.Text = "Gender"
        '
        'ComboBox_Day
        '
        Me.ComboBox_Day.Location = New System.Drawing.Point(49, 113)
        Me.ComboBox_Day.Name = "ComboBox_Day"
        Me.ComboBox_Day.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox_Day.TabIndex = 12
        '
        'ComboBox_Month
        '
        Me.ComboBox_Month.Location = New System.Drawing.Point(49, 88)
        Me.ComboBox_Month.Name = "ComboBox_Month"
        Me.ComboBox_Month.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox_Month.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label6.Location = New System.Drawing.Point(49, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 18)
        Me.Label6.Text = "Birthday"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 18)
        Me.Label5.Text = "Year"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 18)
        Me.Label4.Text = "Month"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 18)
        Me.Label3.Text = "Day"
        '
        'ComboBox_Year
        '
        Me.ComboBox_Year.Location = New System.Drawing.Point(49, 63)
        Me.ComboBox_Year.Name = "ComboBox_Year"
        Me.ComboBox_Year.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox_Year.TabIndex = 2
        '
        'TextBox_Name
        '
        Me.TextBox_Name.Location = New System.Drawing.Point(0, 21)
        Me.TextBox_Name.Name = "TextBox_Name"
        Me.TextBox_Name.Size = New System.Drawing.Size(218, 21)
        Me.TextBox_Name.TabIndex = 1
        Me.TextBox_Name.Text = "Todays Chart"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 18)
        Me.Label2.Text = "Name"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(10, 224)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(218, 41)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 41)
        Me.Label1.Text = "Pocket PC Version 1.01 *Free Edition*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click ""About"" for more" & _
            " information"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form_PPCFreeEdition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_PPCFreeEdition"
        Me.Text = "DM4PChart"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Year As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Day As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Month As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Gender As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button_PPC_Compute As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Time As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

End Class
