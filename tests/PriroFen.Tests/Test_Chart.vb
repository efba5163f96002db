' Forms and the shared files under "/My Documents/PriroFen" are used one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The free edition's chart screen, and the chart rules it rests on.
''' </summary>
Public Class Test_Chart

    Friend Shared Function Chart(ByVal DateStr As String, ByVal TimeStr As String, ByVal Gender As Integer) As Engine
        Dim EngineUsed As New Engine
        EngineUsed.Init("Sample", DateStr, TimeStr, Gender)
        EngineUsed.compute()
        Return EngineUsed
    End Function

    Private Shared Function Pillars(ByVal EngineUsed As Engine) As Integer()
        Dim i As Integer
        Dim Result(7) As Integer
        For i = 1 To 8
            Result(i - 1) = EngineUsed.Element(i)
        Next
        Return Result
    End Function

    <Fact>
    Public Sub FreeEdition_StartsOnTodayAndRefillsTheDays()
        Dim f As New Form_PPCFreeEdition
        f.Show()
        Assert.Equal(Now.Year, CInt(f.ComboBox_Year.SelectedItem))
        Assert.Equal(Now.Month, CInt(f.ComboBox_Month.SelectedItem))
        Assert.Equal(Now.Day, CInt(f.ComboBox_Day.SelectedItem))
        Assert.Equal("Male", f.ComboBox_Gender.SelectedItem)
        Assert.Equal((Now.Hour + 1) \ 2 Mod 12, CInt(Val(Mid(f.ComboBox_Time.SelectedItem, 1, 2)) + 1) \ 2 Mod 12)

        f.ComboBox_Year.SelectedIndex = 2024 - 1912
        f.ComboBox_Month.SelectedIndex = 1
        Assert.Equal(29, f.ComboBox_Day.Items.Count)

        ' Compute reads 13 February 2024 right where the day comes first.
        Dim Culture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Dim r As Form_PPCChartResult = Global.PriroFen.My.MyProject.Forms.Form_PPCChartResult
        AddHandler r.Shown, Sub() r.Close()
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        Try
            f.ComboBox_Day.SelectedIndex = 12
            f.Button_PPC_Compute.PerformClick()
            Assert.StartsWith("DOB: 13/02/2024, ", r.Label_DOB.Text)
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = Culture
            r.Dispose()
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub FreeEdition_ClosesWithoutTheCalendar()
        System.IO.File.Move(PPC_Binary10kData_File_Path, PPC_Binary10kData_File_Path & ".away")
        Try
            Dim f As New Form_PPCFreeEdition
            Try
                f.Show()
            Catch ex As NullReferenceException
                ' Mono goes on to set the menu of the window that Load closed.
            End Try
            Assert.True(f.IsDisposed)
        Finally
            System.IO.File.Move(PPC_Binary10kData_File_Path & ".away", PPC_Binary10kData_File_Path)
        End Try
    End Sub

    <Fact>
    Public Sub ChartResult_ShowsTheSampleAndAFemale()
        Dim r As New Form_PPCChartResult
        r.InitForm(Chart("1/15/1977", "1530", 1))
        Assert.Equal("Name: Sample   (Male)", r.Label_PersonName.Text)
        Assert.StartsWith("DOB: 1/15/1977, ", r.Label_DOB.Text)
        For Each Box As PictureBox In New PictureBox() {r.H_Time_PicBox, r.H_Year_PicBox, r.E_Time_PicBox, r.E_Year_PicBox, r.Hid_Time_PicBox3, r.Hid_Year_PicBox3, r.TenYr_H_PicBox9, r.TenYr_E_PicBox9}
            Assert.NotNull(Box.Image)
        Next
        Assert.Equal("7", r.TenYr_Age_Values_1.Text)
        Assert.Equal("87", r.TenYr_Age_Values_9.Text)

        r.InitForm(Chart("1/15/1977", "1530", -1))
        Assert.EndsWith("(Female)", r.Label_PersonName.Text)
        Assert.Equal("3", r.TenYr_Age_Values_1.Text)
        r.Dispose()
    End Sub

    <Fact>
    Public Sub About_ShowsItsTextAndOkClosesIt()
        Dim f As New Form_About
        f.Show()
        Assert.Contains("Free Edition", f.TextBox1.Text)
        f.MenuItem1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SamplePillarsHiddenStemsAndLuckForward()
        Dim Sample As Engine = Chart("1/15/1977", "1530", 1)
        Dim i As Integer
        ' Hour Wu Shen, day Ren Shen, month Xin Chou, year Bing Chen (1976 before Start of Spring).
        Assert.Equal(New Integer() {5, 9, 8, 3, 9, 9, 2, 5}, Pillars(Sample))
        ' Shen: Geng Ren Wu; Chou: Ji Gui Xin; Chen: Wu Yi Gui.
        Assert.Equal(New Integer() {7, 9, 5, 6, 10, 8, 5, 2, 10}, New Integer() { _
            Sample.GetHidden_Element(1, ePillarLocation.eDayPillar), Sample.GetHidden_Element(2, ePillarLocation.eDayPillar), Sample.GetHidden_Element(3, ePillarLocation.eDayPillar), _
            Sample.GetHidden_Element(1, ePillarLocation.eMonthPillar), Sample.GetHidden_Element(2, ePillarLocation.eMonthPillar), Sample.GetHidden_Element(3, ePillarLocation.eMonthPillar), _
            Sample.GetHidden_Element(1, ePillarLocation.eYearPillar), Sample.GetHidden_Element(2, ePillarLocation.eYearPillar), Sample.GetHidden_Element(3, ePillarLocation.eYearPillar)})
        ' Rat holds Gui alone; the empty slots stay -1.
        Assert.Equal(New String() {"10", "-1", "-1"}, New String() {Get_HiddenStem(1)(1, 1), Get_HiddenStem(1)(1, 2), Get_HiddenStem(1)(1, 3)})

        ' A yang year for a male runs forward from the month: Ren Yin ... Geng Xu, from Start of
        ' Spring 20 days on.
        For i = 1 To 9
            Assert.Equal((8 + i - 1) Mod 10 + 1, CInt(Sample.Get_LuckPillar_Parameter(i, eLuckPillarParameterType.Heavenly)))
            Assert.Equal((2 + i - 1) Mod 12 + 1, CInt(Sample.Get_LuckPillar_Parameter(i, eLuckPillarParameterType.Earthly)))
        Next
        Assert.Equal(20 / 3, Sample.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.StartingAge), 6)
    End Sub

    <Fact>
    Public Sub LuckRunsBackwardForAFemaleOfAYangYear()
        Dim Female As Engine = Chart("1/15/1977", "1530", -1)
        ' Geng Zi, then Ji Hai; Minor Cold fell on 1977-01-05, 10 days back.
        Assert.Equal(7, CInt(Female.Get_LuckPillar_Parameter(1, eLuckPillarParameterType.Heavenly)))
        Assert.Equal(1, CInt(Female.Get_LuckPillar_Parameter(1, eLuckPillarParameterType.Earthly)))
        Assert.Equal(12, CInt(Female.Get_LuckPillar_Parameter(2, eLuckPillarParameterType.Earthly)))
        Assert.Equal(10 / 3, Female.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.StartingAge), 6)
    End Sub

    <Fact>
    Public Sub SolarMonthsAndTheYearChangeOnTheirFirstDay()
        Dim Before As Integer() = Pillars(Chart("2/3/2024", "1200", 1))
        Dim After As Integer() = Pillars(Chart("2/4/2024", "1200", 1))
        ' Start of Spring 2024-02-04: Yi Chou month of Gui Mao, then Bing Yin month of Jia Chen.
        Assert.Equal(New Integer() {2, 10, 2, 4}, New Integer() {Before(2), Before(3), Before(6), Before(7)})
        Assert.Equal(New Integer() {3, 1, 3, 5}, New Integer() {After(2), After(3), After(6), After(7)})
        ' Start of Spring 2000-02-04: Chou month, then Yin.
        Assert.Equal(2, Chart("2/3/2000", "1200", 1).Element(7))
        Assert.Equal(3, Chart("2/4/2000", "1200", 1).Element(7))
        ' Minor Cold 2024-01-06 (Zi to Chou), Awakening of Insects 2024-03-05 (Yin to Mao).
        Assert.Equal(New Integer() {1, 2, 3, 4}, New Integer() {Chart("1/5/2024", "1200", 1).Element(7), Chart("1/6/2024", "1200", 1).Element(7), Chart("3/4/2024", "1200", 1).Element(7), Chart("3/5/2024", "1200", 1).Element(7)})
    End Sub

    <Fact>
    Public Sub DateComponentStr_TakesEachPartOfMonthDayYear()
        Assert.Equal(New String() {"12", "5", "2023"}, New String() {getDateComponentStr("12/5/2023", Module_Common.eDateComponent.eMonth), getDateComponentStr("12/5/2023", Module_Common.eDateComponent.eDay), getDateComponentStr("12/5/2023", Module_Common.eDateComponent.eYear)})
    End Sub

    <Fact>
    Public Sub DayAndHourPillars()
        ' 2000-01-01 is Wu Wu; its Rat hour is Ren Zi, its Monkey hour Geng Shen, and its late Rat
        ' hour takes the next day's Jia Zi.
        Dim RatHour As Integer() = Pillars(Chart("1/1/2000", "0030", 1))
        Assert.Equal(New Integer() {9, 5, 1, 7}, New Integer() {RatHour(0), RatHour(1), RatHour(4), RatHour(5)})
        Assert.Equal(New Integer() {7, 9}, New Integer() {Chart("1/1/2000", "15:40:00", 1).Element(1), Chart("1/1/2000", "15:40:00", 1).Element(5)})
        Assert.Equal(New Integer() {1, 1}, New Integer() {Chart("1/1/2000", "2330", 1).Element(1), Chart("1/1/2000", "2330", 1).Element(5)})
        Assert.Equal(5, Chart("1/1/2000", "2330", 1).Element(2))
    End Sub

End Class
