''' <summary>
''' The main menu's start, the name file, the day's reading, the password screen, and the
''' relations and day officers they rest on.
''' </summary>
Public Class Test_NameList

    ''' <summary>
    ''' Overwrites the shared name file exactly as given, adding no line break. Tests run one at a
    ''' time, so each test sees only its own text.
    ''' </summary>
    Friend Shared Sub WriteNameList(ByVal Text As String)
        System.IO.File.WriteAllText(PPC_NAMELIST_PATHNAME, Text)
    End Sub

    ''' <summary>
    ''' After the file is deleted, Show writes the single sample record. If the file already exists,
    ''' Show leaves it untouched.
    ''' </summary>
    <Fact>
    Public Sub MainMenu_WritesTheSampleNameListOnTheFirstStartOnly()
        Dim f As New Form_Mainmenu
        System.IO.File.Delete(PPC_NAMELIST_PATHNAME)
        f.Show()
        Assert.Equal("[Sample Person] 01/15/1977 15:40:00 0", System.IO.File.ReadAllText(PPC_NAMELIST_PATHNAME))
        f.Dispose()

        f = New Form_Mainmenu
        WriteNameList("[Somebody] 1/1/1990 12:00:00 1")
        f.Show()
        Assert.Equal("[Somebody] 1/1/1990 12:00:00 1", System.IO.File.ReadAllText(PPC_NAMELIST_PATHNAME))
        ' Today passes over a day's person that is no longer in the list.
        f.ComputeJustaDay("12/30/1999")
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NameList_ReadsRecordsAsAddAndDeleteWriteThem()
        Dim List As New List_Class
        Dim Box As New ListBox

        ' Delete writes the first record without a line break; Add starts each with one.
        WriteNameList("[Sample Person] 01/15/1977 15:40:00 0" & vbCrLf & "[Ann Lee] 3/7/1990 0930 1" & vbCrLf)
        ' Returns True when the file exists. The trailing break adds no third record. Columns 2 to
        ' 5 hold name, date, time and gender for each record, and column 1 holds one entry per
        ' record.
        Assert.True(NameList_Read(List, Box))
        Assert.Equal(2, List.GetArrayCount(1))
        Assert.Equal(New String() {"Ann Lee", "3/7/1990", "0930", "1"}, New String() {List(2, 2), List(3, 2), List(4, 2), List(5, 2)})
        Assert.Equal(New Object() {"Sample Person", "Ann Lee"}, Box.Items.Cast(Of Object).ToArray())
        ' The match ignores case: "ann lee" finds "Ann Lee", returned as 1-based index 2.
        Assert.Equal(2, Namelist_GetCorrespondingIndex_from_mList(List, "ann lee"))

        System.IO.File.Delete(PPC_NAMELIST_PATHNAME)
        ' With the file gone, Read returns False, and the box holding two names from before is
        ' left empty.
        Assert.False(NameList_Read(List, Box))
        Assert.Equal(0, Box.Items.Count)
    End Sub

    <Fact>
    Public Sub Today_GivesTheTipsOnASelfPunishmentDayOnly()
        Dim List As New List_Class
        Dim Today As New List_Class
        Dim Reading As New Class_Today

        WriteNameList("[Sample Person] 01/15/1977 15:40:00 0")
        NameList_Read(List, New ListBox)
        ' TodayList_Read takes the day's person, here the sample, into Today(1, 1).
        TodayList_Read(Today)
        Assert.Equal("Sample Person", Today(1, 1))

        ' The sample's year branch is Chen; 1999-12-30 is a Chen day, 1999-12-31 a Si day.
        Reading.compute("12/30/1999", List, Namelist_GetCorrespondingIndex_from_mList(List, Today(1, 1)))
        Assert.Contains("Today's Deity: ", Reading.GetAnalysisResult())
        Assert.Contains("a. Please be extra careful today!", Reading.GetAnalysisResult())
        ' On the Si day the warning line is gone, but the tips heading still appears.
        Reading.compute("12/31/1999", List, 1)
        Assert.DoesNotContain("a. Please", Reading.GetAnalysisResult())
        Assert.Contains("---= Tips for Sample Person =---", Reading.GetAnalysisResult())
    End Sub

    ''' <summary>
    ''' The officer is the day branch minus the month branch, counted from Establish. For Chou (2)
    ''' and You (10) that is 8, Success. For Yin (3) and Xu (11) it is also 8, so the month change
    ''' repeats Success. Hai (12) minus Yin (3) is 9, Receive.
    ''' </summary>
    <Fact>
    Public Sub DayOfficers_CountFromTheMonthBranchAndRepeatOnAMonthsFirstDay()
        Dim Deities As New Class_Deities12
        ' 2024-02-03: Chou month, You day; 2024-02-04: Yin month, Xu day; both Success.
        Assert.StartsWith("成", Deities.ComputeADay("2/3/2024"))
        Assert.StartsWith("成", Deities.ComputeADay("2/4/2024"))
        ' 2024-02-05 is a Hai day: Receive.
        Assert.StartsWith("收", Deities.ComputeADay("2/5/2024"))
        ' A Yin day in the Yin month establishes: 2024-02-08.
        Assert.StartsWith("建", Deities.ComputeADay("2/8/2024"))
    End Sub

    ''' <summary>
    ''' The same pair can pass as branches and fail as stems: 5 and 11 (Chen, Xu) clash only as
    ''' branches. 1 and 10 is a destruction, not a harm. Self-punishment holds for 12 twice but not
    ''' for 1 twice, and Bully fails for 2 twice.
    ''' </summary>
    <Fact>
    Public Sub Relations_MatchTheirPairsInEitherOrder()
        Dim c As New Class_Combination
        Assert.True(c.Heavenly_Earthly_Clash_2Combo(10, 4, ePillarBranchType.Heavenly))
        Assert.False(c.Heavenly_Earthly_Clash_2Combo(5, 11, ePillarBranchType.Heavenly))
        Assert.True(c.Heavenly_Earthly_Clash_2Combo(5, 11, ePillarBranchType.Earthly))
        Assert.False(c.Heavenly_Earthly_Clash_2Combo(1, 6, ePillarBranchType.Earthly))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Normal_Clash, 12, 6))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Harm_6, 8, 1))
        Assert.False(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Harm_6, 1, 10))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Destruction, 1, 10))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Ungrateful_Punishment, 9, 3))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Bully_Punishment, 8, 2))
        Assert.False(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Bully_Punishment, 2, 2))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Uncivilized_Punishment, 4, 1))
        Assert.True(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Self_punishment, 12, 12))
        Assert.False(c.Three_Persecuting_Clashes_2Combo(ePunishmentType.Self_punishment, 1, 1))
        ' CheckforClashes skips an unknown side.
        Assert.True(CheckforClashes(9, 3, -1, 5))
        Assert.False(CheckforClashes(-1, 3, 1, 8))
    End Sub

    ''' <summary>
    ''' A wrong code clears the box and keeps the form shown. The right code hides it and shows the
    ''' shared Form_Main instance, which is closed here so later tests do not find it open.
    ''' </summary>
    <Fact>
    Public Sub Password_OpensOnTheCodeAndClearsAWrongOne()
        Dim f As New Form_Password
        f.Show()
        Assert.Equal("", f.TextBox_PasswordBox.Text)
        f.Button_1.PerformClick()
        f.Button_2.PerformClick()
        f.Button_Enter.PerformClick()
        Assert.Equal("", f.TextBox_PasswordBox.Text)
        Assert.True(f.Visible)

        f.Button_1.PerformClick()
        f.Button_3.PerformClick()
        f.Button_1.PerformClick()
        f.Button_3.PerformClick()
        Assert.Equal("1313", f.TextBox_PasswordBox.Text)
        f.Button_Enter.PerformClick()
        Assert.False(f.Visible)
        Assert.True(Global.PriroFen.My.MyProject.Forms.Form_Main.Visible)
        Global.PriroFen.My.MyProject.Forms.Form_Main.Close()
        f.Dispose()
    End Sub

End Class
