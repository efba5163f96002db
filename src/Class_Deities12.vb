''' <summary>
''' The twelve day officers: (day branch - month branch) mod 12 counts from Establish, with the
''' month branch of the solar month (the 10k calendar).
''' </summary>
Public Class Class_Deities12

    Private Shared ReadOnly Officers() As String = { _
        "建 Establish - good to begin, to start work or a journey", _
        "除 Remove - good to clear away, clean and heal", _
        "满 Full - good to gather, store and celebrate", _
        "平 Balance - an ordinary day, good to mend and level", _
        "定 Stable - good to settle, sign and plan", _
        "执 Initiate - good to hold on, build and collect", _
        "破 Destruction - avoid deals and big events", _
        "危 Danger - take care, avoid risks and heights", _
        "成 Success - good to complete, marry and open", _
        "收 Receive - good to collect and harvest, not to begin", _
        "开 Open - good to open, move in and start", _
        "闭 Close - good to close and store, avoid beginnings"}

    ''' <summary>
    ''' The officer of a day given as text "M/D/YYYY"; "" outside the 10k calendar.
    ''' </summary>
    Public Function ComputeADay(ByVal DateText As String) As String
        Dim mod10kcal As New Class_Binary10kCalendarModule
        Dim record As New Class_Binary10kCalendarModule.DataRecord

        If Not mod10kcal.ReadRecord(CDate(DateText), record) Then Return ""
        Return Officers((record.dayE - record.monthE + 12) Mod 12)
    End Function

End Class
