''' <summary>
''' Shows a results text box whose layout depends on which dialog opened it, as recorded in
''' mCalledfromModule. In today-date mode the previous and next buttons move Form_Mainmenu.mDate
''' back or forward by one day and ask Form_Mainmenu to recompute it. In that mode the menu item
''' raises the main menu instead of closing this form.
''' </summary>
Public Class Form_Results

    ''' <summary>
    ''' Must be set before the form first loads, because the load handler reads it once to choose
    ''' the layout.
    ''' </summary>
    Public mCalledfromModule As Form_Calendar.eDialogCalled

    Private Sub Form_Results_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If mCalledfromModule = Form_Calendar.eDialogCalled.e01_TodayDate Then
            ' The text box is shorter here than in the other mode, 210 against 239, which leaves
            ' room for the two day buttons.
            TextBox_Summary.Height = 210
            TextBox_Summary.Width = 240
            Button_PrevDay.Visible = True
            Button_NextDay.Visible = True
        Else
            TextBox_Summary.Height = 239
            TextBox_Summary.Width = 240
            Button_PrevDay.Visible = False
            Button_NextDay.Visible = False
        End If

    End Sub

    Private Sub Button_PrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PrevDay.Click
        'Compute nine muhurth for yesterday
        Form_Mainmenu.mDate = DateAdd("d", -1, Form_Mainmenu.mDate)
        Form_Mainmenu.ComputeJustaDay(Form_Mainmenu.mDate)
    End Sub

    Private Sub Button_NextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NextDay.Click
        'Compute nine muhurth for tomorrow
        Form_Mainmenu.mDate = DateAdd("d", 1, Form_Mainmenu.mDate)
        Form_Mainmenu.ComputeJustaDay(Form_Mainmenu.mDate)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        'Called from which module?
        If mCalledfromModule = Form_Calendar.eDialogCalled.e01_TodayDate Then

            Form_Mainmenu.BringToFront()
            Exit Sub
        End If


        Me.Close()


    End Sub
End Class
