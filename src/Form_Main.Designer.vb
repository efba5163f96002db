<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.DOB = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TOB = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.List_GenderList = New System.Windows.Forms.ListBox
        Me.List_NameList = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button_Calender = New System.Windows.Forms.Button
        Me.Button_Compute = New System.Windows.Forms.Button
        Me.Button_Addname = New System.Windows.Forms.Button
        Me.Button_Deletename = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.List_Year = New System.Windows.Forms.ListBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button_SetasTodayPerson = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Exit"
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'DOB
        '
        Me.DOB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.DOB.Location = New System.Drawing.Point(45, 112)
        Me.DOB.Name = "DOB"
        Me.DOB.Size = New System.Drawing.Size(66, 19)
        Me.DOB.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 19)
        Me.Label1.Text = "Date"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 19)
        Me.Label2.Text = "Time"
        '
        'TOB
        '
        Me.TOB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TOB.Location = New System.Drawing.Point(45, 134)
        Me.TOB.Name = "TOB"
        Me.TOB.Size = New System.Drawing.Size(66, 19)
        Me.TOB.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.Text = "Gen"
        '
        'List_GenderList
        '
        Me.List_GenderList.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.List_GenderList.Items.Add("Male")
        Me.List_GenderList.Items.Add("Female")
        Me.List_GenderList.Location = New System.Drawing.Point(45, 159)
        Me.List_GenderList.Name = "List_GenderList"
        Me.List_GenderList.Size = New System.Drawing.Size(66, 28)
        Me.List_GenderList.TabIndex = 8
        '
        'List_NameList
        '
        Me.List_NameList.Location = New System.Drawing.Point(8, 16)
        Me.List_NameList.Name = "List_NameList"
        Me.List_NameList.Size = New System.Drawing.Size(196, 86)
        Me.List_NameList.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.Text = "Person"
        '
        'Button_Calender
        '
        Me.Button_Calender.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Calender.Location = New System.Drawing.Point(8, 193)
        Me.Button_Calender.Name = "Button_Calender"
        Me.Button_Calender.Size = New System.Drawing.Size(103, 26)
        Me.Button_Calender.TabIndex = 15
        Me.Button_Calender.Text = "Select Date"
        '
        'Button_Compute
        '
        Me.Button_Compute.BackColor = System.Drawing.Color.Red
        Me.Button_Compute.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Compute.Location = New System.Drawing.Point(0, 238)
        Me.Button_Compute.Name = "Button_Compute"
        Me.Button_Compute.Size = New System.Drawing.Size(240, 30)
        Me.Button_Compute.TabIndex = 21
        Me.Button_Compute.Text = "Compute"
        '
        'Button_Addname
        '
        Me.Button_Addname.Location = New System.Drawing.Point(210, 32)
        Me.Button_Addname.Name = "Button_Addname"
        Me.Button_Addname.Size = New System.Drawing.Size(24, 26)
        Me.Button_Addname.TabIndex = 26
        Me.Button_Addname.Text = "+"
        '
        'Button_Deletename
        '
        Me.Button_Deletename.Location = New System.Drawing.Point(210, 64)
        Me.Button_Deletename.Name = "Button_Deletename"
        Me.Button_Deletename.Size = New System.Drawing.Size(24, 26)
        Me.Button_Deletename.TabIndex = 27
        Me.Button_Deletename.Text = "-"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(132, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.Text = "Select Year"
        '
        'List_Year
        '
        Me.List_Year.Location = New System.Drawing.Point(132, 129)
        Me.List_Year.Name = "List_Year"
        Me.List_Year.Size = New System.Drawing.Size(74, 58)
        Me.List_Year.TabIndex = 29
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button_SetasTodayPerson
        '
        Me.Button_SetasTodayPerson.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Button_SetasTodayPerson.Location = New System.Drawing.Point(132, 193)
        Me.Button_SetasTodayPerson.Name = "Button_SetasTodayPerson"
        Me.Button_SetasTodayPerson.Size = New System.Drawing.Size(102, 26)
        Me.Button_SetasTodayPerson.TabIndex = 35
        Me.Button_SetasTodayPerson.Text = "Today person"
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button_SetasTodayPerson)
        Me.Controls.Add(Me.List_Year)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button_Deletename)
        Me.Controls.Add(Me.Button_Addname)
        Me.Controls.Add(Me.Button_Compute)
        Me.Controls.Add(Me.Button_Calender)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.List_GenderList)
        Me.Controls.Add(Me.List_NameList)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TOB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DOB)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_Main"
        Me.Text = "Main Application"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Private WithEvents mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents DOB As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TOB As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents List_GenderList As System.Windows.Forms.ListBox
    Friend WithEvents List_NameList As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button_Calender As System.Windows.Forms.Button
    Friend WithEvents Button_Compute As System.Windows.Forms.Button
    Friend WithEvents Button_Addname As System.Windows.Forms.Button
    Friend WithEvents Button_Deletename As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents List_Year As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button_SetasTodayPerson As System.Windows.Forms.Button
End Class
