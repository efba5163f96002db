''' <summary>
''' Menu form that opens the other dialogs and runs a one-day computation. The Today and Otherday
''' buttons both end in ComputeJustaDay, using today's date or whatever mDate holds after the modal
''' calendar dialog closes. ComputeJustaDay reads the shared name list and today's list, then looks
''' up the day's person in the name list. It highlights that person, runs Class_Today.compute and
''' shows the result text in Form_Results. On load, the form creates the name-list file with one
''' sample entry if the file is missing.
''' </summary>
Public Class Form_Mainmenu
    Public mDate As String

    Private Sub Button_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Normal.Click
        Form_Main.ShowDialog()
    End Sub

    Private Sub Button_Today_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Today.Click
        ' The Date is stored as text in the String field, so its format follows the current
        ' culture.
        mDate = System.DateTime.Today
        Call ComputeJustaDay(mDate)
    End Sub

    Private Sub Button_Otherday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Otherday.Click
        Form_Calendar.mCalledfromModule = Form_Calendar.eDialogCalled.e01_TodayDate
        Form_Calendar.ShowDialog()
        ' ShowDialog blocks, so the compute runs only after the calendar closes and uses the field
        ' mDate as it stands then.
        Call ComputeJustaDay(mDate)
    End Sub


    ''' <summary>
    ''' The parameter mDate hides the form field of the same name, so only the passed value is used
    ''' here.
    ''' </summary>
    Public Sub ComputeJustaDay(ByVal mDate As String)
        Dim obj_1JustaDay As Class_Today = New Class_Today()
        Dim mTodayList As List_Class = New List_Class
        Dim namelist As List_Class = New List_Class
        Cursor.Current = Cursors.WaitCursor
        'Read the names from shared namelist
        If NameList_Read(namelist, List_NameList) = True Then
            Call TodayList_Read(mTodayList)
        End If
        ' Nothing is shown while the name list lacks the day's person.
        If Namelist_GetCorrespondingIndex_from_mList(namelist, mTodayList(1, 1)) <> -1 Then
            Call Namelist_Hightlight(List_NameList, mTodayList(1, 1))
            ' The index is looked up again with the same arguments as the check above, so it is
            ' the same value, never -1.
            obj_1JustaDay.compute(mDate, namelist, Namelist_GetCorrespondingIndex_from_mList(namelist, mTodayList(1, 1)))
            Cursor.Current = Cursors.Default
            Form_Results.mCalledfromModule = Form_Calendar.eDialogCalled.e01_TodayDate
            Form_Results.TextBox_Summary.Text = obj_1JustaDay.GetAnalysisResult()
            ' Show is non-modal, so the menu stays usable while the results form is open.
            Form_Results.Show()
            Form_Results.BringToFront()
        End If
        ' This also resets the cursor when no match was found and the block above was skipped.
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub Button_LP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LP.Click
        Form_LPMain.ShowDialog()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The results form is closed first, because it may still be open from Show.
        Form_Results.Close()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form_ModuleX.ShowDialog()
    End Sub

    Private Sub Form_Mainmenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mBinary10kCalendarModule As Class_Binary10kCalendarModule
        mBinary10kCalendarModule = New Class_Binary10kCalendarModule

        ' The first start writes the sample line; later starts keep the saved names.
        If Not System.IO.File.Exists(PPC_NAMELIST_PATHNAME) Then
            Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(PPC_NAMELIST_PATHNAME, False)
            Dim strline As String
            ' The line is written without a trailing newline.
            strline = "[Sample Person] 01/15/1977 15:40:00 0"
            sw.Write(strline)
            sw.Close()
        End If

        If mBinary10kCalendarModule.isExists(PPC_Binary10kData_File_Path) = False Then
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form_PPCFreeEdition.Show()
    End Sub

End Class
