<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Results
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
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.TextBox_Summary = New System.Windows.Forms.TextBox
        Me.Button_PrevDay = New System.Windows.Forms.Button
        Me.Button_NextDay = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Exit"
        '
        'TextBox_Summary
        '
        Me.TextBox_Summary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Summary.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_Summary.Multiline = True
        Me.TextBox_Summary.Name = "TextBox_Summary"
        Me.TextBox_Summary.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Summary.Size = New System.Drawing.Size(240, 233)
        Me.TextBox_Summary.TabIndex = 21
        Me.TextBox_Summary.Text = "TextBox_Summary"
        '
        'Button_PrevDay
        '
        Me.Button_PrevDay.Location = New System.Drawing.Point(0, 236)
        Me.Button_PrevDay.Name = "Button_PrevDay"
        Me.Button_PrevDay.Size = New System.Drawing.Size(117, 29)
        Me.Button_PrevDay.TabIndex = 23
        Me.Button_PrevDay.Text = "Prev Day"
        '
        'Button_NextDay
        '
        Me.Button_NextDay.Location = New System.Drawing.Point(123, 236)
        Me.Button_NextDay.Name = "Button_NextDay"
        Me.Button_NextDay.Size = New System.Drawing.Size(117, 29)
        Me.Button_NextDay.TabIndex = 24
        Me.Button_NextDay.Text = "Next Day"
        '
        'Form_Results
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button_NextDay)
        Me.Controls.Add(Me.Button_PrevDay)
        Me.Controls.Add(Me.TextBox_Summary)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_Results"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox_Summary As System.Windows.Forms.TextBox
    Friend WithEvents Button_PrevDay As System.Windows.Forms.Button
    Friend WithEvents Button_NextDay As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
End Class
