''' <summary>
''' Browses a person's luck periods and analyses one year within one period. Retrieve Years computes
''' the chosen person's Engine, lists each period with its starting age and characters, and fills
''' row Period of mYearList with the ten years it spans. Choosing a period copies that row into the
''' year list, and Compute then runs the yearly-luck analysis for the selected period and year,
''' showing the result modally. The period and year controls stay hidden until Retrieve Years
''' succeeds and are hidden again whenever another name is selected.
''' </summary>
Public Class Form_LPMain

    Private mNameList As New List_Class
    Private mLPList As New List_Class
    Private mYearList As New List_Class
    Private PersonEngine As New Engine
    Private LPEngine As New Class_LP

    Public Sub New()
        InitializeComponent()
        ' Retrieve Years is wired at runtime to its handler.
        AddHandler Button_RetrieveYears.Click, AddressOf Button_RetrieveYears_Click
    End Sub

    Private Sub Form_LPMain_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Me.Load
        NameList_Read(mNameList, List_NameList)
        SetVisiblityofDialogs(False)
    End Sub

    Private Sub SetVisiblityofDialogs(ByVal TrueFalse As Boolean)
        Label1.Visible = TrueFalse
        Label2.Visible = TrueFalse
        List_LuckPeriod.Visible = TrueFalse
        List_YearPeriod.Visible = TrueFalse
        Button_Compute.Visible = TrueFalse
        Button_Compute.Update()
    End Sub

    Private Sub List_LuckPeriod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_LuckPeriod.SelectedIndexChanged
        Dim i As Integer

        ' mYearList rows are 1-based and SelectedIndex is 0-based, hence the +1; an empty row
        ' leaves the previous year list in place.
        If mYearList.GetArrayCount(List_LuckPeriod.SelectedIndex + 1) = 0 Then Exit Sub

        List_YearPeriod.Items.Clear()
        For i = 1 To mYearList.GetArrayCount(List_LuckPeriod.SelectedIndex + 1)
            List_YearPeriod.Items.Add(mYearList(List_LuckPeriod.SelectedIndex + 1, i))
        Next
    End Sub

    ''' <summary>
    ''' Retrieve Years: the chosen person's luck periods, with their ages and characters, and the
    ''' ten years each covers in row period of mYearList.
    ''' </summary>
    Private Sub Button_RetrieveYears_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNameIndex As Integer
        Dim iSex As Integer
        Dim Period, i As Integer
        Dim Age, BirthYear As Integer

        iNameIndex = Namelist_GetCorrespondingIndex_from_mList(mNameList, List_NameList.Text)
        ' -1 means the selected text matched no stored name, so nothing is changed.
        If iNameIndex = -1 Then Exit Sub
        ' A stored 0 becomes +1 for Init's fourth argument, and any other value becomes -1.
        If mNameList(5, iNameIndex) = 0 Then
            iSex = +1
        Else
            iSex = -1
        End If
        PersonEngine.Init(mNameList(2, iNameIndex), mNameList(3, iNameIndex), mNameList(4, iNameIndex), iSex)
        PersonEngine.compute()

        BirthYear = getDateComponent(mNameList(3, iNameIndex), Class_Enum.eDateComponent.eYear)
        List_LuckPeriod.Items.Clear()
        List_YearPeriod.Items.Clear()
        mYearList.Re_Initialize()
        For Period = 1 To PersonEngine.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.MaxCount)
            ' Ages step by ten from the starting age, truncated by Int; a starting age of 3.7
            ' gives 3, 13, 23 and so on.
            Age = Int(PersonEngine.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge)) + 10 * (Period - 1)
            List_LuckPeriod.Items.Add(Age & " " & _
                ConvertHEtoChinese(PersonEngine.Get_LuckPillar_Parameter(Period, Class_Enum.eLuckPillarParameterType.Heavenly), Class_Enum.ePillarBranchType.Heavenly) & _
                ConvertHEtoChinese(PersonEngine.Get_LuckPillar_Parameter(Period, Class_Enum.eLuckPillarParameterType.Earthly), Class_Enum.ePillarBranchType.Earthly))
            For i = 0 To 9
                ' Each period holds birth year plus age plus 0 through 9, so birth year B at age
                ' 13 fills B+13 through B+22.
                mYearList.AddArrayItem(Period, CStr(BirthYear + Age + i))
            Next
        Next
        SetVisiblityofDialogs(True)
    End Sub

    Private Sub Button_Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Compute.Click
        ' A year is chosen within a chosen period; until then Compute does nothing.
        If List_YearPeriod.SelectedIndex = -1 Then Exit Sub
        ' Mono keeps the Today results, shown modeless, disabled under this modal form, so they
        ' are disposed and a new results form opens.
        Form_Results.Dispose()
        ' The year text is converted with CDbl, so it must be numeric.
        LPEngine.Compute_Luck_YearlyLuck(PersonEngine, _
                                        PersonEngine.Get_LuckPillar_Parameter(List_LuckPeriod.SelectedIndex + 1, Class_Enum.eLuckPillarParameterType.Heavenly), _
                                        PersonEngine.Get_LuckPillar_Parameter(List_LuckPeriod.SelectedIndex + 1, Class_Enum.eLuckPillarParameterType.Earthly), _
                                        CDbl(List_YearPeriod.Items(List_YearPeriod.SelectedIndex)))
        ' Both pillar parts are read from period SelectedIndex + 1, so the period list order must
        ' match the engine's period numbering.
        Form_Results.TextBox_Summary.Text = LPEngine.GetResult_LuckPillarAnalysis()
        Form_Results.mCalledfromModule = Form_Calendar.eDialogCalled.e02_Main
        Form_Results.ShowDialog()
    End Sub

    Private Sub List_NameList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_NameList.SelectedIndexChanged
        ' Hiding the controls keeps Compute from running with the previous person's periods until
        ' Retrieve Years runs again.
        SetVisiblityofDialogs(False)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub
End Class
