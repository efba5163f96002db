<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Mainmenu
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Button_Today = New System.Windows.Forms.Button()
        Me.Button_Normal = New System.Windows.Forms.Button()
        Me.Button_Otherday = New System.Windows.Forms.Button()
        Me.Button_LP = New System.Windows.Forms.Button()
        Me.List_NameList = New System.Windows.Forms.ListBox()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Quit"
        '
        'Button_Today
        '
        Me.Button_Today.Location = New System.Drawing.Point(35, 22)
        Me.Button_Today.Name = "Button_Today"
        Me.Button_Today.Size = New System.Drawing.Size(171, 33)
        Me.Button_Today.TabIndex = 0
        Me.Button_Today.Text = "Today"
        '
        'Button_Normal
        '
        Me.Button_Normal.Location = New System.Drawing.Point(35, 118)
        Me.Button_Normal.Name = "Button_Normal"
        Me.Button_Normal.Size = New System.Drawing.Size(171, 33)
        Me.Button_Normal.TabIndex = 1
        Me.Button_Normal.Text = "Normal DataBase"
        '
        'Button_Otherday
        '
        Me.Button_Otherday.Location = New System.Drawing.Point(35, 70)
        Me.Button_Otherday.Name = "Button_Otherday"
        Me.Button_Otherday.Size = New System.Drawing.Size(171, 33)
        Me.Button_Otherday.TabIndex = 3
        Me.Button_Otherday.Text = "Other Dates"
        '
        'Button_LP
        '
        Me.Button_LP.Location = New System.Drawing.Point(35, 166)
        Me.Button_LP.Name = "Button_LP"
        Me.Button_LP.Size = New System.Drawing.Size(171, 33)
        Me.Button_LP.TabIndex = 4
        Me.Button_LP.Text = "LP Database"
        '
        'List_NameList
        '
        Me.List_NameList.Location = New System.Drawing.Point(7, 22)
        Me.List_NameList.Name = "List_NameList"
        Me.List_NameList.Size = New System.Drawing.Size(22, 72)
        Me.List_NameList.TabIndex = 5
        Me.List_NameList.Visible = False
        '
        'Label_Version
        '
        Me.Label_Version.Location = New System.Drawing.Point(139, 249)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(100, 18)
        Me.Label_Version.Text = "Version X"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(35, 213)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 33)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Module X"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(128, 213)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 33)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Test"
        '
        'Form_Mainmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.List_NameList)
        Me.Controls.Add(Me.Button_LP)
        Me.Controls.Add(Me.Button_Otherday)
        Me.Controls.Add(Me.Button_Normal)
        Me.Controls.Add(Me.Button_Today)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_Mainmenu"
        Me.Text = "Main menu"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Today As System.Windows.Forms.Button
    Friend WithEvents Button_Normal As System.Windows.Forms.Button
    Friend WithEvents Button_Otherday As System.Windows.Forms.Button
    Friend WithEvents Button_LP As System.Windows.Forms.Button
    Friend WithEvents List_NameList As System.Windows.Forms.ListBox
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
