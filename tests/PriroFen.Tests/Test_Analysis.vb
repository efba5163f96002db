''' <summary>
''' The person screen's Compute, the LP Database's Retrieve Years and Module X's clash calendar,
''' and the rules they rest on.
''' </summary>
Public Class Test_Analysis

    ''' <summary>
    ''' Builds one engine for the sample chart and hands that same engine to every analysis class,
    ''' then checks pieces of the text each one returns. mSeason.Compute must run before
    ''' mFavourable.Compute, because Favourable takes the season object as input.
    ''' </summary>
    <Fact>
    Public Sub PersonCompute_ReadsTheSampleInFormMainsOrder()
        Dim mEngine As Engine = Test_Chart.Chart("01/15/1977", "15:40:00", 1)
        Dim mSeason As New Class_Season
        Dim mFavourable As New Class_Favourable
        Dim mKUA As New Class_Kua
        Dim mGod As New Class_God
        Dim mHV As New Class_HV
        Dim mLP As New Class_LP
        Dim mCombination As New Class_Combination

        mSeason.Compute(mEngine)
        mFavourable.Compute(mEngine, mSeason)
        mKUA.Compute(mEngine)
        mGod.Compute(mEngine)
        mHV.Compute(mEngine)
        mCombination.Compute(mEngine)
        mLP.Compute_LuckPllar(mEngine)
        mLP.Compute_YearlyLuck(mEngine, "2006")

        ' Ren in Chou is Ageing: average; it favours Wood and Fire.
        Assert.Contains("[Ageing]", mSeason.GetAnalysisResult())
        Assert.Contains("[Average]", mSeason.GetAnalysisResult())
        ' Equal checks the whole text, not just part of it: a leading break, the heading, then
        ' Wood and Fire in that order, each on its own line. An extra element or a swapped order
        ' fails this test.
        Assert.Equal(vbCrLf & "---= Favourable Elements =---" & vbCrLf & sGetColourTypes(eElementNatureType.Wood) & vbCrLf & sGetColourTypes(eElementNatureType.Fire) & vbCrLf, mFavourable.GetAnalysisResult())
        Assert.Contains("Kua number 6 (1976), West group", mKUA.GetAnalysisResult())
        Assert.Contains("Hour 戊: 七杀 Seven Killings", mGod.GetAnalysisResult())
        Assert.Contains("Year 丙: 偏财 Indirect Wealth", mGod.GetAnalysisResult())
        Assert.Contains("Month 丑: 己 Direct Officer 癸 Rob Wealth 辛 Direct Resource", mHV.GetAnalysisResult())
        Assert.Contains("Stem clash: Day 壬 - Year 丙", mCombination.GetAnalysisResult())
        Assert.Contains("Destruction: Month 丑 - Year 辰", mCombination.GetAnalysisResult())
        ' At 29 the sample is in the third luck pillar, Jia Chen; 2006 is Bing Xu.
        Assert.Contains("------ Luck Pillar -------", mLP.GetResult_LuckPillarAnalysis())
        ' The stem row and the branch row each end in vbCrLf, so Contains has to match the whole
        ' row.
        Assert.Contains("    甲        丙" & vbCrLf, mLP.GetResult_LuckPillarAnalysis())
        Assert.Contains("    辰        戌" & vbCrLf, mLP.GetResult_LuckPillarAnalysis())
        ' Year 2006's branch Xu stands against the year pillar's branch Chen.
        Assert.Contains("The year clashes with the year pillar.", mLP.GetResult_LuckPillarAnalysis())
    End Sub

    ''' <summary>
    ''' From Jia (stem 1), each god number equals the other stem's number, 1 to 10. From Yi (stem
    ''' 2), stems 1 and 2 swap, 3 and 4 swap, and 9 gives 10. Stem -1 yields a value that
    ''' Translate10GodtoString turns into "".
    ''' </summary>
    <Fact>
    Public Sub TenGods_FromJiaAndFromYi()
        Dim g As New Class_God
        Dim i As Integer
        For i = 1 To 10
            Assert.Equal(i, g.Identify10G(1, i))
        Next
        Assert.Equal(New Integer() {2, 1, 4, 3, 10}, New Integer() {g.Identify10G(2, 1), g.Identify10G(2, 2), g.Identify10G(2, 3), g.Identify10G(2, 4), g.Identify10G(2, 9)})
        Assert.Equal("", g.Translate10GodtoString(g.Identify10G(1, -1)))
    End Sub

    ''' <summary>
    ''' The engine is Nothing, so Compute works from the season's hand-set DayMaster and Strength
    ''' alone. The same object is reused: the strong result must not still hold Wood, so a later
    ''' Compute replaces the earlier text.
    ''' </summary>
    <Fact>
    Public Sub Favourable_FollowsTheStrength()
        Dim Season As New Class_Season
        Dim Favourable As New Class_Favourable
        Season.DayMaster = 1
        Season.Strength = eLifeCycleStrength.Weak
        Favourable.Compute(Nothing, Season)
        Assert.Contains("Wood colour", Favourable.GetAnalysisResult())
        Assert.Contains("Water colour", Favourable.GetAnalysisResult())
        Assert.DoesNotContain("Fire colour", Favourable.GetAnalysisResult())
        Season.Strength = eLifeCycleStrength.Strong
        Favourable.Compute(Nothing, Season)
        Assert.Contains("Metal colour", Favourable.GetAnalysisResult())
        Assert.DoesNotContain("Wood colour", Favourable.GetAnalysisResult())
    End Sub

    ''' <summary>
    ''' Each row holds a date, a gender (1 male, -1 female) and the expected number. The same 1976
    ''' date gives 6 or 9 depending on gender. The 1/15/1977 female case also gives 9, because that
    ''' date counts as the 1976 year.
    ''' </summary>
    <Fact>
    Public Sub Kua_ForBothGendersAndItsFives()
        Dim Kua As New Class_Kua
        Dim Cases(,) As Object = {{"6/1/1976", 1, 6}, {"6/1/1976", -1, 9}, {"6/1/1977", 1, 2}, {"6/1/1972", -1, 8}, {"1/15/1977", -1, 9}}
        Dim i As Integer
        For i = 0 To Cases.GetUpperBound(0)
            Kua.Compute(Test_Chart.Chart(Cases(i, 0), "1200", Cases(i, 1)))
            Assert.Equal(Cases(i, 2), Kua.KuaNumber)
        Next
    End Sub

    ''' <summary>
    ''' Compute_YearlyLuck runs here without Compute_LuckPllar first. In 1980 the sample is 3, and
    ''' the first pillar only starts at about 6.67 (20 days / 3).
    ''' </summary>
    <Fact>
    Public Sub YearlyLuck_BeforeTheFirstLuckPillar()
        Dim LP As New Class_LP
        LP.Compute_YearlyLuck(Test_Chart.Chart("01/15/1977", "15:40:00", 1), "1980")
        Assert.Contains("The year 1980 lies outside the luck pillars.", LP.GetResult_LuckPillarAnalysis())
    End Sub

    ''' <summary>
    ''' The period list stays hidden until Retrieve Years runs for a selected name. It then shows
    ''' nine periods; the first is age 6 with the forward pillar Ren Yin. Picking the second period
    ''' fills its ten years, 1993 to 2002.
    ''' </summary>
    <Fact>
    Public Sub LPDatabase_RetrievesPeriodsAndYearsAndReadsOne()
        Dim f As New Form_LPMain
        Dim LP As New Class_LP
        Test_NameList.WriteNameList("[Sample Person] 01/15/1977 15:40:00 0" & vbCrLf & "[Ann Lee] 3/7/1990 0930 1")
        f.Show()
        Assert.False(f.List_LuckPeriod.Visible)
        f.List_NameList.SelectedIndex = 0
        f.Button_RetrieveYears.PerformClick()
        Assert.True(f.List_LuckPeriod.Visible)
        Assert.Equal(9, f.List_LuckPeriod.Items.Count)
        Assert.Equal("6 壬寅", f.List_LuckPeriod.Items(0))
        f.List_LuckPeriod.SelectedIndex = 1
        Assert.Equal(New Object() {"1993", "1994", "1995", "1996", "1997", "1998", "1999", "2000", "2001", "2002"}, f.List_YearPeriod.Items.Cast(Of Object).ToArray())
        ' Compute waits for a year.
        f.Button_Compute.PerformClick()

        ' On the stem row, 癸 (the tenth stem, matching the 10 passed in) stands beside 1999's 己.
        LP.Compute_Luck_YearlyLuck(Test_Chart.Chart("01/15/1977", "15:40:00", 1), 10, 4, 1999)
        Assert.Contains("---= Luck Pillar and Year 1999 =---", LP.GetResult_LuckPillarAnalysis())
        Assert.Contains("    癸        己" & vbCrLf, LP.GetResult_LuckPillarAnalysis())

        f.List_NameList.SelectedIndex = 1
        ' Choosing another person hides the period list again, so those periods cannot apply to
        ' the new name.
        Assert.False(f.List_LuckPeriod.Visible)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ModuleX_FindsTheDaysThatClashWithTheTickedPillars()
        Dim Check As New Basic_DateCheckClash_Class
        Dim Days As List_Class
        Dim Calendar As New Form_ResultsCalendar

        ' Ticks only the day stem and the year branch, with normal clashes only, stepping one day
        ' at a time for one year from 2024-01-01. Column 1 of the resulting list holds the dates.
        Check.Re_Initialize()
        Check.Init("01/15/1977", "15:40:00", 1)
        Check.SetPillarCheckOption(ePillarProperty.HeavenStem_Day, True)
        Check.SetPillarCheckOption(ePillarProperty.EarthlyBranch_Year, True)
        Check.SetClashTypeCheckOption(ePunishmentType.Normal_Clash, True)
        Check.SetFacilityOption(Basic_DateCheckClash_Class.Basic_DateCheckClash_eFacilitiesType.DetectBasicClashes)
        Check.SetIncrementalRate(eIncrementalRate.eRate_Daily)
        Check.SetYearsToProcess(1)
        Check.SetStartingTestDate("01/01/2024")
        Check.Compute_Basic_DateCheckClass()
        Days = reFormat_to_List(Check.Get_Basic_DateCheckClass_Result_inlineformat())

        ' Ren against a Bing day (2024-01-03) and Chen against a Xu day (2024-01-11); 2024-01-04
        ' is Ding Mao.
        Dim Found As New System.Collections.Generic.List(Of String)
        For i As Integer = 1 To Days.GetArrayCount(1)
            Found.Add(Days(1, i))
        Next
        Assert.Contains("1/3/2024", Found)
        Assert.Contains("1/11/2024", Found)
        Assert.DoesNotContain("1/4/2024", Found)
        ' The one-year span must stop before 2025-01-01.
        Assert.DoesNotContain("1/1/2025", Found)
        ' Each found day is one ";"-ended entry in the inline result, so the count of ";" equals
        ' the count of days.
        Assert.Equal(Found.Count, Split(Check.Get_Basic_DateCheckClass_Result_inlineformat(), ";").Length - 1)

        ' Filling twice still leaves exactly one bolded date per day, so a refill replaces the
        ' earlier dates and does not add to them.
        Calendar.FillBoldDates(Days)
        Calendar.FillBoldDates(Days)
        Assert.Equal(Days.GetArrayCount(1), Calendar.MC.BoldedDates.Length)
        Assert.Contains(New Date(2024, 1, 11), Calendar.MC.BoldedDates)
        Calendar.Dispose()
    End Sub

End Class
