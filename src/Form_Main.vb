''' <summary>
''' Main window that collects a birth date, time and gender, keeps a saved name list, and runs the
''' calculation classes to fill the results form. The load handler fills the year list and reads the
''' names into mNameList. Picking a name copies its stored fields back into the inputs. Compute
''' passes one Engine through each class in a fixed order, joins their text and shows it in a modal
''' results form.
''' </summary>
Public Class Form_Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Shared by load, selection, add and delete. Rows are read as mNameList(column, row) from row
    ''' 1 to GetArrayCount(1); column 2 is the name, 3 the date, 4 the time and 5 the gender index.
    ''' </summary>
    Dim mNameList As New List_Class   'To hold the list of names
    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Adds 101 years, so each item's index is its year minus 1950; 2006 lands at index 56.
        For i = 1950 To 2050
            List_Year.Items.Add(i.ToString)

            If i = 2006 Then
                ' default select 2006 
                List_Year.SelectedIndex = i - 1950
            End If
        Next i

        ' Reads the name list
        NameList_Read(mNameList, List_NameList)
    End Sub

    Private Sub Form_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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

    Private Sub ListBox_Person_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List_NameList.SelectedIndexChanged
        Dim j As Integer

        ' Every row is checked and the loop never exits early, so if a name appears twice the last
        ' match fills the fields. StrComp with CompareMethod.Text ignores case.
        For j = 1 To mNameList.GetArrayCount(1)
            If StrComp(List_NameList.Text, mNameList(2, j), CompareMethod.Text) = 0 Then
                DOB.Text = mNameList(3, j)
                TOB.Text = mNameList(4, j)
                ' Val turns the stored text into the list index; text that is not a number gives
                ' 0, the first entry.
                List_GenderList.SelectedIndex = Val(mNameList(5, j))
            End If
        Next
    End Sub

    Private Sub Button_Calender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calender.Click
        ' The caller flag must be set before ShowDialog, because the calendar reads it once it
        ' opens.
        Form_Calendar.mCalledfromModule = Form_Calendar.eDialogCalled.e02_Main
        Form_Calendar.ShowDialog()
    End Sub

    Private Sub Button_Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Compute.Click
        Dim mEngine As New Engine
        Dim mSeason As New Class_Season
        Dim mFavourable As New Class_Favourable
        Dim mKUA As New Class_Kua
        Dim mGod As New Class_God
        Dim mHV As New Class_HV
        Dim mLP As New Class_LP
        Dim mCombination As New Class_Combination
        Dim mGender As Integer

        ' Disabled while computing so a second click can't start another run; it is enabled again
        ' before the results dialog opens.
        Button_Compute.Enabled = False
        ' Mono keeps the Today results, shown modeless, disabled under this modal form, so they
        ' are disposed and a new results form opens.
        Form_Results.Dispose()
        Form_Results.Visible = False
        Form_Results.TextBox_Summary.Text = ""
        ' Lets the disabled button and cleared summary repaint before the long computation starts.
        System.Windows.Forms.Application.DoEvents()

        ' The first gender entry is passed to Init as 1 and any other entry as -1.
        If List_GenderList.SelectedIndex = 0 Then
            mGender = 1
        Else
            mGender = -1
        End If

        ' Init and compute must run before any class uses the engine, and mSeason must be computed
        ' before mFavourable, which reads it.
        mEngine.Init(DOB.Text, TOB.Text, mGender)
        mEngine.compute()

        mSeason.Compute(mEngine)

        mFavourable.Compute(mEngine, mSeason)

        mKUA.Compute(mEngine)

        mGod.Compute(mEngine)

        mHV.Compute(mEngine)

        mCombination.Compute(mEngine)

        mLP.Compute_LuckPllar(mEngine)
        ' The selected year's text, such as "2006", sets the yearly luck year.
        mLP.Compute_YearlyLuck(mEngine, List_Year.Items(List_Year.SelectedIndex).ToString)



        ' The first line replaces any old text and each later line appends one class's result, so
        ' the summary follows the order of these lines.
        Form_Results.TextBox_Summary.Text = mSeason.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mFavourable.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mKUA.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mGod.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mHV.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mCombination.GetAnalysisResult
        Form_Results.TextBox_Summary.Text = Form_Results.TextBox_Summary.Text & mLP.GetResult_LuckPillarAnalysis

        Button_Compute.Enabled = True

        ' Display the form
        Form_Results.mCalledfromModule = Form_Calendar.eDialogCalled.e02_Main
        Form_Results.ShowDialog()
    End Sub

    Private Sub Button_Addname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Addname.Click
        NameList_Add(mNameList, List_NameList, DOB.Text, TOB.Text, List_GenderList.SelectedIndex, Class_Enum.eFileType.eNameList)
    End Sub

    Private Sub Button_Deletename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Deletename.Click
        NameList_Delete(mNameList, List_NameList)
    End Sub

    Private Sub Button_SetasTodayPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetasTodayPerson.Click
        ' Same routine as Add Name; only the file type passed differs, eToday instead of
        ' eNameList.
        NameList_Add(mNameList, List_NameList, DOB.Text, TOB.Text, List_GenderList.SelectedIndex, Class_Enum.eFileType.eToday)

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Closing the main form ends the application.
        Me.Close()
    End Sub
End Class
