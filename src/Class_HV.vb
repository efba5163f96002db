Imports PriroFen.Class_Enum

''' <summary>
''' The hidden stems (H values) of the four branches, each with its ten god.
''' </summary>
Public Class Class_HV

    Private mAnalysisStr As String

    ''' <summary>
    ''' Replaces the earlier result with one line per pillar. Each line holds the pillar's branch
    ''' and then each hidden stem in Chinese, followed by its English ten god against this chart's
    ''' day master.
    ''' </summary>
    Public Sub Compute(ByVal EngineUsed As Engine)
        Dim PillarNames() As String = {"", "Hour", "Day", "Month", "Year"}
        Dim Pillar, Slot, Stem As Integer

        mAnalysisStr = vbCrLf & "---= Hidden Stems =---" & vbCrLf
        For Pillar = 1 To 4
            mAnalysisStr = mAnalysisStr & PillarNames(Pillar) & " " & EngineUsed.Element_Chinese(Pillar + 4) & ":"
            For Slot = 1 To 3
                ' Pillar + 4 turns pillars 1 to 4 into branch positions 5 to 8. A slot the branch
                ' does not fill comes back as -1 and is skipped below.
                Stem = Get_HiddenElement(EngineUsed, Pillar + 4, Slot)
                If Stem <> -1 Then
                    mAnalysisStr = mAnalysisStr & " " & ConvertHEtoChinese(Stem, ePillarBranchType.Heavenly) & " " & _
                        Get10GodsHidden(EngineUsed, EngineUsed, Pillar + 4, Slot, eLanguageType.eLanguageType_English)
                End If
            Next
            mAnalysisStr = mAnalysisStr & vbCrLf
        Next
    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
