''' <summary>
''' The other half of Engine: the chart of one birth from the 10k calendar, its hidden stems and
''' its luck pillars.
''' </summary>
Partial Public Class Engine

    Private Const MAX_LUCK_PILLAR As Integer = 9

    Private mLuckPillarH(MAX_LUCK_PILLAR) As Integer
    Private mLuckPillarE(MAX_LUCK_PILLAR) As Integer
    Private mStartingAge As Double

    Public Overloads Sub Init(ByVal NameStr As String, ByVal DateStr As String, ByVal TimeStr As String, ByVal Gender As Integer)
        mName = NameStr
        mDOB = DateStr
        mTOB = TimeStr
        mGender = Gender
    End Sub

    ''' <summary>
    ''' Fills the stems of the hour, day, month and year pillars, then their branches, then three
    ''' hidden stems for each branch, and the luck pillars. The date must lie in the 10k calendar.
    ''' </summary>
    Public Sub compute()
        Dim mod10kcal As New Class_Binary10kCalendarModule
        Dim record As New Class_Binary10kCalendarModule.DataRecord
        Dim hourNumber As Integer
        Dim direction As Integer
        Dim pillar, i As Integer
        Dim hidden As List_Class

        Re_initialize_Basic_Element_Class()
        mod10kcal.ReadRecord(CDate(mDOB), record)

        ' Hour 23 gives number 12: the branch is Rat again, and the stem that of the next day's Rat.
        hourNumber = (getTimeComponent(mTOB, Class_Enum.eTimeComponent.eHour) + 1) \ 2
        AddElement(((record.dayH - 1) * 2 + hourNumber) Mod 10 + 1)
        AddElement(record.dayH)
        AddElement(record.monthH)
        AddElement(record.yearH)
        AddElement(hourNumber Mod 12 + 1)
        AddElement(record.dayE)
        AddElement(record.monthE)
        AddElement(record.yearE)

        For pillar = 5 To 8
            hidden = Get_HiddenStem(Element(pillar))
            For i = 1 To 3
                AddHiddenElement(hidden(1, i))
            Next
        Next

        ' Forward for a male with a yang year stem or a female with a yin one.
        If (mGender = Class_Enum.eGender.MALE) = isYang(record.yearH, Class_Enum.ePillarBranchType.Heavenly) Then
            direction = 1
        Else
            direction = -1
        End If
        For i = 1 To MAX_LUCK_PILLAR
            mLuckPillarH(i) = (record.monthH - 1 + i * direction + 10) Mod 10 + 1
            mLuckPillarE(i) = (record.monthE - 1 + i * direction + 12) Mod 12 + 1
        Next
        mStartingAge = FindDaysFromSeasonMarker(mDOB, direction) / 3
    End Sub

    ''' <summary>
    ''' Slot 1 to 3 of the hidden stems of one pillar's branch; -1 where the branch holds fewer.
    ''' </summary>
    Public Function GetHidden_Element(ByVal Slot As Integer, ByVal Pillar As Class_Enum.ePillarLocation) As Integer
        Return GetHiddenElementByPillar(Pillar, Slot)
    End Function

    ''' <summary>
    ''' Index 1 to MAX_LUCK_PILLAR gives a luck pillar's stem or branch; index 0 gives the starting
    ''' age in years or the count of luck pillars.
    ''' </summary>
    Public Function Get_LuckPillar_Parameter(ByVal Index As Integer, ByVal ParameterType As Class_Enum.eLuckPillarParameterType) As Double
        If Index = 0 Then
            If ParameterType = Class_Enum.eLuckPillarParameterType.StartingAge Then Return mStartingAge
            If ParameterType = Class_Enum.eLuckPillarParameterType.MaxCount Then Return MAX_LUCK_PILLAR
        ElseIf Index >= 1 And Index <= MAX_LUCK_PILLAR Then
            If ParameterType = Class_Enum.eLuckPillarParameterType.Heavenly Then Return mLuckPillarH(Index)
            If ParameterType = Class_Enum.eLuckPillarParameterType.Earthly Then Return mLuckPillarE(Index)
        End If
        Return -1
    End Function

End Class
