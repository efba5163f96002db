<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ResultsCalendar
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
        Me.MC = New System.Windows.Forms.MonthCalendar
        Me.Label_DeityMeaning = New System.Windows.Forms.Label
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
        'MC
        '
        Me.MC.Location = New System.Drawing.Point(34, 12)
        Me.MC.Name = "MC"
        Me.MC.Size = New System.Drawing.Size(163, 149)
        Me.MC.TabIndex = 0
        '
        'Label_DeityMeaning
        '
        Me.Label_DeityMeaning.Location = New System.Drawing.Point(34, 167)
        Me.Label_DeityMeaning.Name = "Label_DeityMeaning"
        Me.Label_DeityMeaning.Size = New System.Drawing.Size(163, 62)
        Me.Label_DeityMeaning.Text = "Label1"
        '
        'Form_ResultsCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label_DeityMeaning)
        Me.Controls.Add(Me.MC)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form_ResultsCalendar"
        Me.Text = "Calendar Results"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MC As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label_DeityMeaning As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
End Class
