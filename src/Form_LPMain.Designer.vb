<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LPMain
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
        Me.List_YearPeriod = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button_RetrieveYears = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.List_NameList = New System.Windows.Forms.ListBox
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Button_Compute = New System.Windows.Forms.Button
        Me.List_LuckPeriod = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'List_YearPeriod
        '
        Me.List_YearPeriod.Location = New System.Drawing.Point(137, 146)
        Me.List_YearPeriod.Name = "List_YearPeriod"
        Me.List_YearPeriod.Size = New System.Drawing.Size(100, 86)
        Me.List_YearPeriod.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(152, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.Text = "Select Year"
        '
        'Button_RetrieveYears
        '
        Me.Button_RetrieveYears.BackColor = System.Drawing.Color.SandyBrown
        Me.Button_RetrieveYears.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Button_RetrieveYears.Location = New System.Drawing.Point(34, 94)
        Me.Button_RetrieveYears.Name = "Button_RetrieveYears"
        Me.Button_RetrieveYears.Size = New System.Drawing.Size(176, 20)
        Me.Button_RetrieveYears.TabIndex = 40
        Me.Button_RetrieveYears.Text = "Retreive Years"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.Text = "Person"
        '
        'List_NameList
        '
        Me.List_NameList.Location = New System.Drawing.Point(8, 16)
        Me.List_NameList.Name = "List_NameList"
        Me.List_NameList.Size = New System.Drawing.Size(229, 72)
        Me.List_NameList.TabIndex = 38
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Exit"
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.Text = "Main menu"
        '
        'Button_Compute
        '
        Me.Button_Compute.BackColor = System.Drawing.Color.Red
        Me.Button_Compute.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Button_Compute.Location = New System.Drawing.Point(0, 238)
        Me.Button_Compute.Name = "Button_Compute"
        Me.Button_Compute.Size = New System.Drawing.Size(240, 30)
        Me.Button_Compute.TabIndex = 46
        Me.Button_Compute.Text = "Compute"
        '
        'List_LuckPeriod
        '
        Me.List_LuckPeriod.Location = New System.Drawing.Point(8, 146)
        Me.List_LuckPeriod.Name = "List_LuckPeriod"
        Me.List_LuckPeriod.Size = New System.Drawing.Size(100, 86)
        Me.List_LuckPeriod.TabIndex = 47
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(23, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.Text = "Select Period"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Exit"
        '
        'Form_LPMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List_LuckPeriod)
        Me.Controls.Add(Me.Button_Compute)
        Me.Controls.Add(Me.List_YearPeriod)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_RetrieveYears)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.List_NameList)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_LPMain"
        Me.Text = "LP Main"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents List_YearPeriod As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button_RetrieveYears As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents List_NameList As System.Windows.Forms.ListBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button_Compute As System.Windows.Forms.Button
    Friend WithEvents List_LuckPeriod As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class
