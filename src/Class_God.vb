Imports PriroFen.Class_Enum

''' <summary>
''' The ten gods: what another stem is to the day master, numbered 1 to 10 (0 for no stem).
''' </summary>
Public Class Class_God

    Private Shared ReadOnly GodNames() As String = {"", "Friend", "Rob Wealth", "Eating God", "Hurting Officer", "Indirect Wealth", "Direct Wealth", "Seven Killings", "Direct Officer", "Indirect Resource", "Direct Resource"}
    Private Shared ReadOnly GodChineseNames() As String = {"", "比肩", "劫财", "食神", "伤官", "偏财", "正财", "七杀", "正官", "偏印", "正印"}

    Private mAnalysisStr As String

    ''' <summary>
    ''' Same element, produced by, controlled by, controlling or producing the day master gives 1,
    ''' 3, 5, 7 or 9 for the same polarity and the next number for the other.
    ''' </summary>
    Public Function Identify10G(ByVal DayMaster As Integer, ByVal OtherStem As Integer) As Integer
        Dim Relation As Integer

        If DayMaster < 1 Or DayMaster > 10 Or OtherStem < 1 Or OtherStem > 10 Then Return 0
        Relation = ((OtherStem - 1) \ 2 - (DayMaster - 1) \ 2 + 5) Mod 5
        If DayMaster Mod 2 = OtherStem Mod 2 Then Return Relation * 2 + 1
        Return Relation * 2 + 2
    End Function

    Public Function Translate10GodtoString(ByVal God As Integer) As String
        If God < 1 Or God > 10 Then Return ""
        Return GodNames(God)
    End Function

    Public Function Translate10GodtoChineseString(ByVal God As Integer) As String
        If God < 1 Or God > 10 Then Return ""
        Return GodChineseNames(God)
    End Function

    ''' <summary>
    ''' The ten god of the hour, month and year stems.
    ''' </summary>
    Public Sub Compute(ByVal EngineUsed As Engine)
        Dim PillarNames() As String = {"", "Hour", "Day", "Month", "Year"}
        Dim Pillar As Integer

        mAnalysisStr = vbCrLf & "---= Ten Gods =---" & vbCrLf
        For Each Pillar In New Integer() {1, 3, 4}
            mAnalysisStr = mAnalysisStr & PillarNames(Pillar) & " " & EngineUsed.Element_Chinese(Pillar) & ": " & _
                Get10Gods(EngineUsed, EngineUsed, Pillar, eLanguageType.eLanguageType_Chinese) & " " & _
                Get10Gods(EngineUsed, EngineUsed, Pillar, eLanguageType.eLanguageType_English) & vbCrLf
        Next
    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
