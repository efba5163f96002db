''' <summary>
''' Date-picker dialog that writes its choice directly into another form. mCalledfromModule selects
''' the target: Form_Main's DOB text box or Form_Mainmenu's mDate string, and with e00_None neither
''' is touched. On load the target is seeded with today's date, and each calendar change overwrites
''' it, so the value left at close is the last one written. The Done button only closes the form.
''' </summary>
Public Class Form_Calendar

    Public Enum eDialogCalled
        e00_None = 0
        e01_TodayDate = 1
        e02_Main = 2
    End Enum

    Public mDateSelected As String
    Public mCalledfromModule As eDialogCalled


    Private Sub Form_Calendar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Up Then
        End If
        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If

        If e.KeyCode = Keys.Right Then
        End If

        If e.KeyCode = Keys.Enter Then

        End If

    End Sub

    Private Sub Form_Calendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If mCalledfromModule = eDialogCalled.e02_Main Then
            ' The seed comes from converting a Date to text in the current culture, so its format
            ' can differ from the month/day/year text built in DateChanged.
            Form_Main.DOB.Text = Date.Today.Date
        ElseIf mCalledfromModule = eDialogCalled.e01_TodayDate Then
            Form_Mainmenu.mDate = Date.Today.Date
        End If

    End Sub

    Private Sub Button_DoneDateSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DoneDateSelection.Click
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        If mCalledfromModule = eDialogCalled.e02_Main Then
            ' The text is assembled as month/day/year without zero padding, so month 3, day 5
            ' begins as "3/5/".
            Form_Main.DOB.Text = e.Start.Date.Month.ToString()
            Form_Main.DOB.Text = Form_Main.DOB.Text + "/" + e.Start.Date.Day.ToString()
            Form_Main.DOB.Text = Form_Main.DOB.Text + "/" + e.Start.Date.Year.ToString()
        ElseIf mCalledfromModule = eDialogCalled.e01_TodayDate Then
            Form_Mainmenu.mDate = e.Start.Date.Month.ToString()
            Form_Mainmenu.mDate = Form_Mainmenu.mDate + "/" + e.Start.Date.Day.ToString()
            Form_Mainmenu.mDate = Form_Mainmenu.mDate + "/" + e.Start.Date.Year.ToString()
        End If

    End Sub
End Class
