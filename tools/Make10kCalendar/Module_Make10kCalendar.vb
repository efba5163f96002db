''' <summary>
''' Writes binary.dat, the 10k calendar that Class_Binary10kCalendarModule reads: one record a day
''' from 1900-01-01 to 2100-12-31, seven Int16 values each: year stem and branch, month stem and
''' branch, day stem and branch, and monthB, the solar month. The solar months come from the sun's
''' apparent longitude (Meeus, Astronomical Algorithms, ch. 25, about 0.01 degree) in China time.
''' Usage: dotnet run --project tools/Make10kCalendar -- path/to/binary.dat
''' </summary>
Module Module_Make10kCalendar

    Private ReadOnly FIRST_DAY As Date = New Date(1900, 1, 1)
    Private ReadOnly LAST_DAY As Date = New Date(2100, 12, 31)
    ' 2000-01-01 is Wu Wu, number 54 in the sixty-day cycle counted from Jia Zi = 0.
    Private ReadOnly CYCLE_DAY As Date = New Date(2000, 1, 1)
    Private Const CYCLE_DAY_NUMBER As Integer = 54

    Sub Main(ByVal args As String())
        Dim stream As New System.IO.BinaryWriter(System.IO.File.Create(args(0)))
        Dim aDay As Date = FIRST_DAY
        Dim monthB, solarYear, yearH, dayNumber As Integer

        Do While aDay <= LAST_DAY
            monthB = SolarMonth(aDay)
            ' Before Start of Spring, January and February still belong to the last solar year.
            solarYear = aDay.Year
            If aDay.Month <= 2 And monthB >= 11 Then solarYear = solarYear - 1
            yearH = Cycle(solarYear - 4, 10)
            dayNumber = CYCLE_DAY_NUMBER + aDay.Subtract(CYCLE_DAY).Days

            stream.Write(CShort(yearH))
            stream.Write(CShort(Cycle(solarYear - 4, 12)))
            ' Five tigers: the first month's stem follows from the year stem.
            stream.Write(CShort(Cycle(((yearH - 1) Mod 5) * 2 + 2 + monthB - 1, 10)))
            stream.Write(CShort(Cycle(monthB + 1, 12)))
            stream.Write(CShort(Cycle(dayNumber, 10)))
            stream.Write(CShort(Cycle(dayNumber, 12)))
            stream.Write(CShort(monthB))
            aDay = aDay.AddDays(1)
        Loop
        stream.Close()
    End Sub

    ' Number 0 of a cycle of the given length is 1, as stems and branches are counted.
    Private Function Cycle(ByVal Number As Integer, ByVal Length As Integer) As Integer
        Return ((Number Mod Length) + Length) Mod Length + 1
    End Function

    ''' <summary>
    ''' The solar month that holds the day: the one in force at the day's end, 24:00 China time, so
    ''' the day a month begins on belongs to it. Month 1 begins at 315 degrees.
    ''' </summary>
    Private Function SolarMonth(ByVal aDay As Date) As Integer
        Dim endOfDayUT As Date = aDay.AddHours(24 - 8)
        Dim longitude As Double = SunApparentLongitude(endOfDayUT)
        Return CInt(Math.Floor(((((longitude - 315) Mod 360) + 360) Mod 360) / 30)) + 1
    End Function

    Private Function SunApparentLongitude(ByVal UT As Date) As Double
        Dim years As Double = (UT.Year + (UT.DayOfYear - 0.5) / 365.25 - 1820) / 100
        ' Delta T in seconds, long-term parabola of Morrison and Stephenson.
        Dim deltaT As Double = -20 + 32 * years * years
        Dim jde As Double = UT.ToOADate() + 2415018.5 + deltaT / 86400
        Dim T As Double = (jde - 2451545.0) / 36525
        Dim L0 As Double = 280.46646 + 36000.76983 * T + 0.0003032 * T * T
        Dim M As Double = Radians(357.52911 + 35999.05029 * T - 0.0001537 * T * T)
        Dim C As Double = (1.914602 - 0.004817 * T - 0.000014 * T * T) * Math.Sin(M) _
                        + (0.019993 - 0.000101 * T) * Math.Sin(2 * M) + 0.000289 * Math.Sin(3 * M)
        Dim omega As Double = Radians(125.04 - 1934.136 * T)
        Return L0 + C - 0.00569 - 0.00478 * Math.Sin(omega)
    End Function

    Private Function Radians(ByVal Degrees As Double) As Double
        Return Degrees * Math.PI / 180
    End Function

End Module
