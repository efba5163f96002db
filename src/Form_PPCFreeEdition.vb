''' <summary>
''' Collects a name, a birth date, a two-hour birth band and a gender, then hands them to an Engine
''' and shows the outcome in Form_PPCChartResult. On load it checks the data file with
''' Class_Binary10kCalendarModule, then fills the year, month, day, gender and time lists, each
''' preset to the current date and hour. Changing the year or month rebuilds the day list, but
''' InitFlag holds that off until the month list exists. Compute locks the inputs, runs Engine.Init
''' then compute, shows the result modally and unlocks the inputs afterwards.
''' </summary>
Public Class Form_PPCFreeEdition
    ''' <summary>
    ''' Stays False while the year and month lists are being filled, so that year selection events
    ''' do not rebuild days while the month index is still -1.
    ''' </summary>
    Dim InitFlag As Boolean = False

    Public Shared Sub Main()
        Application.Run(Form_PPCFreeEdition)
    End Sub

    Private Sub Form_PPCFreeEdition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Double = 0
        Dim myClass_Binary10kCalendarModule As Class_Binary10kCalendarModule
        myClass_Binary10kCalendarModule = New Class_Binary10kCalendarModule
        ' Closing here only queues the close, and the rest of the load still runs.
        If myClass_Binary10kCalendarModule.isExists(PPC_Binary10kData_File_Path) = False Then
            Me.Close()
        End If

        '開始設定年份
        For i = 1912 To 2050
            ComboBox_Year.Items.Add(i)
        Next
        ' Item 0 is 1912, so the index is the year minus 1912: 2024 gives 112.
        ComboBox_Year.SelectedIndex = (Now.Year - 1912)


        '------開始設定月份------
        For i = 1 To 12
            ComboBox_Month.Items.Add(i)
        Next
        ComboBox_Month.SelectedIndex = Now.Month - 1


        '------開始設定日期------
        InitFlag = True
        ReUpdate_DaysinMonth()
        ' The day list is built for the current month, so today's day number minus one falls
        ' inside it.
        ComboBox_Day.SelectedIndex = Now.Day - 1

        ComboBox_Gender.Items.Add("Male")
        ComboBox_Gender.Items.Add("Female")
        ComboBox_Gender.SelectedIndex = 0

        UpdateTime()


    End Sub

    Private Sub ComboBox_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Month.SelectedIndexChanged
        ReUpdate_DaysinMonth()
    End Sub

    Private Sub ComboBox_Year_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Year.SelectedIndexChanged
        ReUpdate_DaysinMonth()
    End Sub
    ''' <summary>
    ''' Refills the day list with one entry per day of the chosen month, leap years included:
    ''' February 2024 gives 1 to 29.
    ''' </summary>
    Private Sub ReUpdate_DaysinMonth()
        Dim i As Integer
        If InitFlag = False Then
            Exit Sub
        End If
        ComboBox_Day.Items.Clear()
        Dim yearValue As Integer = Now.Year
        If ComboBox_Year.SelectedIndex >= 0 Then
            yearValue = CInt(ComboBox_Year.SelectedItem)
        End If
        ' The month number is the index plus one, because the month list holds 1 to 12 in order.
        For i = 1 To DateTime.DaysInMonth(yearValue, ComboBox_Month.SelectedIndex + 1)
            ComboBox_Day.Items.Add(i)
        Next

        ' Each year or month change resets the day to the 1st.
        ComboBox_Day.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Lists the thirteen bands with Late Rat first, then selects the band holding the current
    ''' hour.
    ''' </summary>
    Private Sub UpdateTime()
        ComboBox_Time.Items.Clear()

        ComboBox_Time.Items.Add("2300-2359 Late Rat")
        ComboBox_Time.Items.Add("0000-0059 Early Rat")
        ComboBox_Time.Items.Add("0100-0259 Ox")
        ComboBox_Time.Items.Add("0300-0459 Tiger")
        ComboBox_Time.Items.Add("0500-0659 Rabbit")
        ComboBox_Time.Items.Add("0700-0859 Dragon")
        ComboBox_Time.Items.Add("0900-1059 Snake")
        ComboBox_Time.Items.Add("1100-1259 Horse")
        ComboBox_Time.Items.Add("1300-1459 Goat")
        ComboBox_Time.Items.Add("1500-1659 Monkey")
        ComboBox_Time.Items.Add("1700-1859 Rooster")
        ComboBox_Time.Items.Add("1900-2059 Dog")
        ComboBox_Time.Items.Add("2100-2259 Pig")


        ' Odd hours start a band, and the next even hour stays in it: hour 5 and hour 6 both give
        ' index 4, Rabbit.
        Select Case Now.Hour
            Case 0
                ComboBox_Time.SelectedIndex = 1
            Case 1
                ComboBox_Time.SelectedIndex = 2
            Case 2
                ComboBox_Time.SelectedIndex = 2
            Case 3
                ComboBox_Time.SelectedIndex = 3
            Case 4
                ComboBox_Time.SelectedIndex = 3
            Case 5
                ComboBox_Time.SelectedIndex = 4
            Case 6
                ComboBox_Time.SelectedIndex = 4
            Case 7
                ComboBox_Time.SelectedIndex = 5
            Case 8
                ComboBox_Time.SelectedIndex = 5
            Case 9
                ComboBox_Time.SelectedIndex = 6
            Case 10
                ComboBox_Time.SelectedIndex = 6
            Case 11
                ComboBox_Time.SelectedIndex = 7
            Case 12
                ComboBox_Time.SelectedIndex = 7
            Case 13
                ComboBox_Time.SelectedIndex = 8
            Case 14
                ComboBox_Time.SelectedIndex = 8
            Case 15
                ComboBox_Time.SelectedIndex = 9
            Case 16
                ComboBox_Time.SelectedIndex = 9
            Case 17
                ComboBox_Time.SelectedIndex = 10
            Case 18
                ComboBox_Time.SelectedIndex = 10
            Case 19
                ComboBox_Time.SelectedIndex = 11
            Case 20
                ComboBox_Time.SelectedIndex = 11
            Case 21
                ComboBox_Time.SelectedIndex = 12
            Case 22
                ComboBox_Time.SelectedIndex = 12
            Case 23
                ' Hour 23 maps to Late Rat at index 0, while hour 0 maps to Early Rat at index 1.
                ComboBox_Time.SelectedIndex = 0
        End Select
    End Sub
    Private Sub Button_Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PPC_Compute.Click
        Dim myEngine As Engine
        Dim sex As Integer
        Dim bday As Date
        Dim timesession As String
        myEngine = New Engine

        ' Locking the inputs keeps them from changing while the engine computes.
        EnableAllButtons(False)
        Form_PPCChartResult.Visible = False
        Application.DoEvents()

        ' Gender index 0 ("Male") is passed as 1, and any other index is passed as -1.
        If ComboBox_Gender.SelectedIndex = 0 Then
            sex = 1
        Else
            sex = -1
        End If


        ' The date is built from its parts, so the culture's date order does not matter.
        bday = New Date(ComboBox_Year.SelectedItem, ComboBox_Month.SelectedItem, ComboBox_Day.SelectedItem)
        timesession = CStr(ComboBox_Time.SelectedItem)
        ' The band's starting hour plus "30" gives the engine a mid-band time: "0300-0459 Tiger"
        ' becomes "0330".
        timesession = Mid$(timesession, 1, 2) & "30"

        myEngine.Init(TextBox_Name.Text, bday, timesession, sex)
        myEngine.compute()
        Form_PPCChartResult.InitForm(myEngine)
        ' Shown modally, so the inputs are re-enabled only after the result form is closed.
        Form_PPCChartResult.ShowDialog()

        EnableAllButtons(True)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub
    Private Sub EnableAllButtons(ByVal value As Boolean)
        TextBox_Name.Enabled = value
        Button_PPC_Compute.Enabled = value
        ComboBox_Day.Enabled = value
        ComboBox_Gender.Enabled = value
        ComboBox_Month.Enabled = value
        ComboBox_Time.Enabled = value
        ComboBox_Year.Enabled = value
        ' Pumping messages lets the enabled state repaint before any long work that follows.
        Application.DoEvents()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Form_About.ShowDialog()
    End Sub
End Class
