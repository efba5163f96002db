<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Calendar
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
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.Button_DoneDateSelection = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(38, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.Size = New System.Drawing.Size(163, 149)
        Me.MonthCalendar1.TabIndex = 0
        '
        'Button_DoneDateSelection
        '
        Me.Button_DoneDateSelection.Location = New System.Drawing.Point(38, 155)
        Me.Button_DoneDateSelection.Name = "Button_DoneDateSelection"
        Me.Button_DoneDateSelection.Size = New System.Drawing.Size(163, 29)
        Me.Button_DoneDateSelection.TabIndex = 1
        Me.Button_DoneDateSelection.Text = "Done"
        '
        'Form_Calendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button_DoneDateSelection)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_Calendar"
        Me.Text = "Select a Date"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Button_DoneDateSelection As System.Windows.Forms.Button
End Class
