''' <summary>
''' Gates access to the main form behind a digit keypad. Each digit button appends its digit to a
''' buffer that the text box mirrors. The enter button compares the whole buffer with a fixed code:
''' a match hides this form and shows Form_Main, and a mismatch clears the buffer so entry starts
''' over.
''' </summary>
Public Class Form_Password

    ''' <summary>
    ''' Declared without a type, so it is an Object. It holds the digits typed so far, and every
    ''' handler that changes it also rewrites the text box so the two stay in step.
    ''' </summary>
    Dim mPassword
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts empty on each load so the buffer and the display agree before the first press.
        mPassword = ""
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_Enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Enter.Click

        ' StrComp returns 0 only when the whole buffer equals the code, so a buffer with an extra
        ' digit appended fails and is cleared.
        If StrComp(mPassword, "1313", CompareMethod.Text) = 0 Then

            ' Hides rather than closes, so this form stays loaded while Form_Main is shown through
            ' its default instance.
            Me.Visible = False
            My.Forms.Form_Main.Visible = True

        Else

            ' A wrong entry wipes the whole buffer, not just the last digit.
            mPassword = ""
            TextBox_PasswordBox.Text = mPassword

        End If

    End Sub

    Private Sub Button_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_1.Click

        ' The & operator joins the digits as text, so pressing 1 and then 2 gives "12", not 3.
        mPassword = mPassword & "1"
        TextBox_PasswordBox.Text = mPassword

    End Sub

    Private Sub Button_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_2.Click
        mPassword = mPassword & "2"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_3.Click
        mPassword = mPassword & "3"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_4.Click
        mPassword = mPassword & "4"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_5.Click
        mPassword = mPassword & "5"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_6.Click
        mPassword = mPassword & "6"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_7.Click
        mPassword = mPassword & "7"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_8.Click
        mPassword = mPassword & "8"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub Button_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_9.Click
        mPassword = mPassword & "9"
        TextBox_PasswordBox.Text = mPassword
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Closes only this form; nothing here changes Form_Main.
        Close()
    End Sub
End Class
