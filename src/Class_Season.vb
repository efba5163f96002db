Imports PriroFen.Class_Enum

''' <summary>
''' The day master (Element(2)) against its birth season: whether the season favours it, its life
''' stage in the month branch and the strength that stage gives.
''' </summary>
Public Class Class_Season

    ' The branch of the Birth stage of stems 1 to 10; yang stems step forward from it, yin back.
    Private Shared ReadOnly BirthBranch() As Integer = {0, 12, 7, 3, 10, 3, 10, 6, 1, 9, 4}

    Private mAnalysisStr As String
    Public DayMaster As Integer
    Public Strength As eLifeCycleStrength

    Public Sub Compute(ByVal EngineUsed As Engine)
        Dim BirthMonth As Integer
        Dim Stage As eLifeCycleofTenHeavenlyStem

        DayMaster = EngineUsed.Element(2)
        BirthMonth = getDateComponent(EngineUsed.mDOB, eDateComponent.eMonth)
        Stage = GetLifeCycleStage(DayMaster, EngineUsed.Element(7))
        Select Case Stage
            Case eLifeCycleofTenHeavenlyStem.Birth, eLifeCycleofTenHeavenlyStem.Attire, eLifeCycleofTenHeavenlyStem.Coming_of_Age, eLifeCycleofTenHeavenlyStem.Prosperity_Peak
                Strength = eLifeCycleStrength.Strong
            Case eLifeCycleofTenHeavenlyStem.Sickness, eLifeCycleofTenHeavenlyStem.Death, eLifeCycleofTenHeavenlyStem.Grave, eLifeCycleofTenHeavenlyStem.Repose
                Strength = eLifeCycleStrength.Weak
            Case Else
                Strength = eLifeCycleStrength.Average
        End Select

        mAnalysisStr = "---= Season =---" & vbCrLf
        mAnalysisStr = mAnalysisStr & "Day master: " & EngineUsed.Element_Chinese(2) & " " & Get_H_ElementString(DayMaster) & vbCrLf
        If BornInFavourableSeason(DayMaster, BirthMonth) Then
            mAnalysisStr = mAnalysisStr & "Born in a favourable season." & vbCrLf
        Else
            mAnalysisStr = mAnalysisStr & "Born in an unfavourable season." & vbCrLf
        End If
        mAnalysisStr = mAnalysisStr & "In month " & EngineUsed.Element_Chinese(7) & ": " & ConvertLifeCycleStagetoString(Stage) & " " & ConvertLifeCycleStrengthtoString(Strength) & vbCrLf
    End Sub

    ''' <summary>
    ''' The life stage of a stem (1 to 10) in a branch (1 to 12).
    ''' </summary>
    Public Function GetLifeCycleStage(ByVal Stem As Integer, ByVal Branch As Integer) As eLifeCycleofTenHeavenlyStem
        If isYang(Stem, ePillarBranchType.Heavenly) Then
            Return (Branch - BirthBranch(Stem) + 12) Mod 12
        End If
        Return (BirthBranch(Stem) - Branch + 12) Mod 12
    End Function

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
