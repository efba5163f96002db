Imports PriroFen.Class_Enum

''' <summary>
''' The luck pillars of a person, and a year read against the person and a luck pillar.
''' </summary>
Public Class Class_LP

    Private mAnalysisStr As String = ""

    ''' <summary>
    ''' The chart and its luck pillars; replaces the earlier result.
    ''' </summary>
    Public Sub Compute_LuckPllar(ByVal PersonEngine As Engine)
        mAnalysisStr = vbCrLf & "---= Luck Pillars =---" & vbCrLf & Display4PChart(PersonEngine, eChartType.eType_C) & DisplayLPChart(PersonEngine)
    End Sub

    ''' <summary>
    ''' Adds the reading of a year against the person and the luck pillar the year falls in: the
    ''' one whose age, as DisplayLPChart shows it, is the last one reached in that year.
    ''' </summary>
    Public Sub Compute_YearlyLuck(ByVal PersonEngine As Engine, ByVal YearText As String)
        Dim Age As Integer
        Dim Index As Integer

        Age = CInt(YearText) - getDateComponent(PersonEngine.mDOB, eDateComponent.eYear)
        Index = Int((Age - Int(PersonEngine.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.StartingAge))) / 10) + 1
        If Index < 1 Or Index > PersonEngine.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.MaxCount) Then
            mAnalysisStr = mAnalysisStr & vbCrLf & "The year " & YearText & " lies outside the luck pillars." & vbCrLf
            Exit Sub
        End If
        mAnalysisStr = mAnalysisStr & YearReading(PersonEngine, _
            PersonEngine.Get_LuckPillar_Parameter(Index, eLuckPillarParameterType.Heavenly), _
            PersonEngine.Get_LuckPillar_Parameter(Index, eLuckPillarParameterType.Earthly), CInt(YearText))
    End Sub

    ''' <summary>
    ''' The reading of one luck pillar and year against the person; replaces the earlier result.
    ''' </summary>
    Public Sub Compute_Luck_YearlyLuck(ByVal PersonEngine As Engine, ByVal LP_H As Integer, ByVal LP_E As Integer, ByVal YearValue As Double)
        mAnalysisStr = YearReading(PersonEngine, LP_H, LP_E, CInt(YearValue))
    End Sub

    Private Function YearReading(ByVal PersonEngine As Engine, ByVal LP_H As Integer, ByVal LP_E As Integer, ByVal YearValue As Integer) As String
        Dim PillarNames() As String = {"", "hour", "day", "month", "year"}
        Dim YearEngine As New Engine
        Dim cGod As New Class_God
        Dim Result As String
        Dim Pillar As Integer
        Dim Found As Boolean = False

        ' Mid-year, well after Start of Spring, so the year pillar is that year's.
        YearEngine.Init("6/15/" & YearValue)
        YearEngine.compute()

        Result = vbCrLf & "---= Luck Pillar and Year " & YearValue & " =---" & vbCrLf & Display4PChart(PersonEngine, eChartType.eType_Title_PLY)
        Result = Result & Display4PChart(PersonEngine, eChartType.eType_C_OnlyHeavenStems) & "    " & ConvertHEtoChinese(LP_H, ePillarBranchType.Heavenly) & "        " & YearEngine.Element_Chinese(4) & vbCrLf
        Result = Result & Display4PChart(PersonEngine, eChartType.eType_C_OnlyEarthlyBranches) & "    " & ConvertHEtoChinese(LP_E, ePillarBranchType.Earthly) & "        " & YearEngine.Element_Chinese(8) & vbCrLf
        Result = Result & "LP stem: " & cGod.Translate10GodtoChineseString(cGod.Identify10G(PersonEngine.Element(2), LP_H)) & " " & cGod.Translate10GodtoString(cGod.Identify10G(PersonEngine.Element(2), LP_H)) & vbCrLf
        Result = Result & "Year stem: " & Get10Gods(PersonEngine, YearEngine, 4, eLanguageType.eLanguageType_Chinese) & " " & Get10Gods(PersonEngine, YearEngine, 4, eLanguageType.eLanguageType_English) & vbCrLf

        For Pillar = 1 To 4
            If CheckforClashes(PersonEngine.Element(Pillar), LP_H, PersonEngine.Element(Pillar + 4), LP_E) Then
                Result = Result & "The luck pillar clashes with the " & PillarNames(Pillar) & " pillar." & vbCrLf
                Found = True
            End If
            If CheckforClashes(PersonEngine.Element(Pillar), YearEngine.Element(4), PersonEngine.Element(Pillar + 4), YearEngine.Element(8)) Then
                Result = Result & "The year clashes with the " & PillarNames(Pillar) & " pillar." & vbCrLf
                Found = True
            End If
        Next
        If Not Found Then Result = Result & "No clash with the luck pillar or the year." & vbCrLf
        Return Result
    End Function

    Public Function GetResult_LuckPillarAnalysis() As String
        Return mAnalysisStr
    End Function

End Class
