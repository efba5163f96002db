''' <summary>
''' Builds a one-date text report for one person taken from a shared name list. An Engine is
''' computed for the given date at noon and a second Engine for the person's stored values. The
''' date's chart and deity go into the report, followed by a tips section. compute rebuilds the
''' report from empty on every call, and GetAnalysisResult returns the last one built, so compute
''' must run first.
''' </summary>
Public Class Class_Today

    Private mAnalysisStr As String
    Private mNameList As New List_Class

    Public Sub compute(ByVal Datetocheck As String, ByVal mNameList As List_Class, ByVal NamelistIndex As Integer)
        Dim objdeities As Class_Deities12
        Dim DateEngine As New Engine
        Dim PersonEngine As New Engine
        Dim objcomb As Class_Combination

        objdeities = New Class_Deities12
        objcomb = New Class_Combination
        mAnalysisStr = ""


        DateEngine.Init(Datetocheck, "12:00:00", 1)
        DateEngine.compute()


        PersonEngine.Init(mNameList(3, NamelistIndex), mNameList(4, NamelistIndex), mNameList(5, NamelistIndex))
        PersonEngine.compute()

        mAnalysisStr = mAnalysisStr + "---== " + Datetocheck + " =---" + vbNewLine
        mAnalysisStr = mAnalysisStr + Module_Shared.Display4PChart(DateEngine, Class_Enum.eChartType.eType_C) + vbNewLine
        mAnalysisStr = mAnalysisStr + "Today's Deity: " + objdeities.ComputeADay(Datetocheck)
        mAnalysisStr = mAnalysisStr + vbNewLine

        mAnalysisStr = mAnalysisStr + "---= Tips for " & mNameList(2, NamelistIndex) & " =---" & vbNewLine

        ' The two warning lines are added only when the combination check reports self-punishment
        ' between person element 8 and date element 6; otherwise the tips section holds just its
        ' header and footer.
        If objcomb.Three_Persecuting_Clashes_2Combo(Class_Enum.ePunishmentType.Self_punishment, PersonEngine.Element(8), DateEngine.Element(6)) Then
            mAnalysisStr = mAnalysisStr + "a. Please be extra careful today!" + vbNewLine
            mAnalysisStr = mAnalysisStr + "b. Try not to make any deal/contract/promises today!" + vbNewLine
        End If
        mAnalysisStr = mAnalysisStr + "------ End of Tips ------"

    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function



End Class
