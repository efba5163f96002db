<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Password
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_1 = New System.Windows.Forms.Button()
        Me.Button_2 = New System.Windows.Forms.Button()
        Me.Button_3 = New System.Windows.Forms.Button()
        Me.Button_4 = New System.Windows.Forms.Button()
        Me.Button_5 = New System.Windows.Forms.Button()
        Me.Button_6 = New System.Windows.Forms.Button()
        Me.Button_7 = New System.Windows.Forms.Button()
        Me.Button_8 = New System.Windows.Forms.Button()
        Me.Button_9 = New System.Windows.Forms.Button()
        Me.Button_Enter = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_PasswordBox = New System.Windows.Forms.TextBox()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(19, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 26)
        Me.Label1.Text = "Please Enter Password"
        '
        'Button_1
        '
        Me.Button_1.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_1.Location = New System.Drawing.Point(26, 61)
        Me.Button_1.Name = "Button_1"
        Me.Button_1.Size = New System.Drawing.Size(51, 38)
        Me.Button_1.TabIndex = 1
        Me.Button_1.Text = "1"
        '
        'Button_2
        '
        Me.Button_2.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_2.Location = New System.Drawing.Point(93, 61)
        Me.Button_2.Name = "Button_2"
        Me.Button_2.Size = New System.Drawing.Size(51, 38)
        Me.Button_2.TabIndex = 2
        Me.Button_2.Text = "2"
        '
        'Button_3
        '
        Me.Button_3.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_3.Location = New System.Drawing.Point(160, 61)
        Me.Button_3.Name = "Button_3"
        Me.Button_3.Size = New System.Drawing.Size(51, 38)
        Me.Button_3.TabIndex = 3
        Me.Button_3.Text = "3"
        '
        'Button_4
        '
        Me.Button_4.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_4.Location = New System.Drawing.Point(26, 105)
        Me.Button_4.Name = "Button_4"
        Me.Button_4.Size = New System.Drawing.Size(51, 38)
        Me.Button_4.TabIndex = 4
        Me.Button_4.Text = "4"
        '
        'Button_5
        '
        Me.Button_5.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_5.Location = New System.Drawing.Point(93, 105)
        Me.Button_5.Name = "Button_5"
        Me.Button_5.Size = New System.Drawing.Size(51, 38)
        Me.Button_5.TabIndex = 5
        Me.Button_5.Text = "5"
        '
        'Button_6
        '
        Me.Button_6.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_6.Location = New System.Drawing.Point(160, 105)
        Me.Button_6.Name = "Button_6"
        Me.Button_6.Size = New System.Drawing.Size(51, 38)
        Me.Button_6.TabIndex = 6
        Me.Button_6.Text = "6"
        '
        'Button_7
        '
        Me.Button_7.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_7.Location = New System.Drawing.Point(26, 149)
        Me.Button_7.Name = "Button_7"
        Me.Button_7.Size = New System.Drawing.Size(51, 38)
        Me.Button_7.TabIndex = 7
        Me.Button_7.Text = "7"
        '
        'Button_8
        '
        Me.Button_8.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_8.Location = New System.Drawing.Point(93, 149)
        Me.Button_8.Name = "Button_8"
        Me.Button_8.Size = New System.Drawing.Size(51, 38)
        Me.Button_8.TabIndex = 8
        Me.Button_8.Text = "8"
        '
        'Button_9
        '
        Me.Button_9.BackColor = System.Drawing.Color.GreenYellow
        Me.Button_9.Location = New System.Drawing.Point(160, 149)
        Me.Button_9.Name = "Button_9"
        Me.Button_9.Size = New System.Drawing.Size(51, 38)
        Me.Button_9.TabIndex = 9
        Me.Button_9.Text = "9"
        '
        'Button_Enter
        '
        Me.Button_Enter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Enter.Location = New System.Drawing.Point(61, 205)
        Me.Button_Enter.Name = "Button_Enter"
        Me.Button_Enter.Size = New System.Drawing.Size(117, 30)
        Me.Button_Enter.TabIndex = 10
        Me.Button_Enter.Text = "Enter"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(73, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 20)
        Me.Label2.Text = "Version 1.0beta"
        '
        'TextBox_PasswordBox
        '
        Me.TextBox_PasswordBox.Location = New System.Drawing.Point(160, 24)
        Me.TextBox_PasswordBox.MaxLength = 4
        Me.TextBox_PasswordBox.Name = "TextBox_PasswordBox"
        Me.TextBox_PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PasswordBox.Size = New System.Drawing.Size(51, 21)
        Me.TextBox_PasswordBox.TabIndex = 12
        Me.TextBox_PasswordBox.Text = "TextBox1"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Exit"
        '
        'Form_Password
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TextBox_PasswordBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_Enter)
        Me.Controls.Add(Me.Button_9)
        Me.Controls.Add(Me.Button_8)
        Me.Controls.Add(Me.Button_7)
        Me.Controls.Add(Me.Button_6)
        Me.Controls.Add(Me.Button_5)
        Me.Controls.Add(Me.Button_4)
        Me.Controls.Add(Me.Button_3)
        Me.Controls.Add(Me.Button_2)
        Me.Controls.Add(Me.Button_1)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_Password"
        Me.Text = "Password Entry"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_1 As System.Windows.Forms.Button
    Friend WithEvents Button_2 As System.Windows.Forms.Button
    Friend WithEvents Button_3 As System.Windows.Forms.Button
    Friend WithEvents Button_4 As System.Windows.Forms.Button
    Friend WithEvents Button_5 As System.Windows.Forms.Button
    Friend WithEvents Button_6 As System.Windows.Forms.Button
    Friend WithEvents Button_7 As System.Windows.Forms.Button
    Friend WithEvents Button_8 As System.Windows.Forms.Button
    Friend WithEvents Button_9 As System.Windows.Forms.Button
    Friend WithEvents Button_Enter As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

End Class
