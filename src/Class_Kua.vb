''' <summary>
''' The Kua number from the solar birth year and the gender, and its East or West group.
''' </summary>
Public Class Class_Kua

    Private mAnalysisStr As String
    Public KuaNumber As Integer

    Public Sub Compute(ByVal EngineUsed As Engine)
        Dim SolarYear As Integer

        ' Before Start of Spring the year pillar is still last year's.
        SolarYear = getDateComponent(EngineUsed.mDOB, eDateComponent.eYear)
        If EngineUsed.Element(8) <> (SolarYear - 4) Mod 12 + 1 Then SolarYear = SolarYear - 1

        If EngineUsed.mGender = Class_Enum.eGender.MALE Then
            KuaNumber = (11 - SolarYear Mod 9) Mod 9
            If KuaNumber = 5 Then KuaNumber = 2
        Else
            KuaNumber = (SolarYear Mod 9 + 4) Mod 9
            If KuaNumber = 5 Then KuaNumber = 8
        End If
        If KuaNumber = 0 Then KuaNumber = 9

        mAnalysisStr = vbCrLf & "---= Kua =---" & vbCrLf & "Kua number " & KuaNumber & " (" & SolarYear & "), "
        If InStr("1349", CStr(KuaNumber)) > 0 Then
            mAnalysisStr = mAnalysisStr & "East group" & vbCrLf
        Else
            mAnalysisStr = mAnalysisStr & "West group" & vbCrLf
        End If
    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
