Imports PriroFen.Class_Enum

''' <summary>
''' The elements that favour the day master for the strength Class_Season found: a weak one wants
''' its own element and the one that produces it; an average one what it produces and controls; a
''' strong one also what controls it.
''' </summary>
Public Class Class_Favourable

    Private mAnalysisStr As String

    Public Sub Compute(ByVal EngineUsed As Engine, ByVal Season As Class_Season)
        Dim DayMasterElement As eElementNatureType
        Dim Element As eElementNatureType
        Dim Relation As eBirthDestroy
        Dim Favoured As Boolean

        DayMasterElement = Get_ElementNature(Season.DayMaster, ePillarBranchType.Heavenly)
        mAnalysisStr = vbCrLf & "---= Favourable Elements =---" & vbCrLf
        For Element = eElementNatureType.Wood To eElementNatureType.Water
            Relation = BirthDestroyCycle(DayMasterElement, Element)
            Select Case Season.Strength
                Case eLifeCycleStrength.Weak
                    Favoured = (Relation = eBirthDestroy.BirthElement)
                Case eLifeCycleStrength.Average
                    Favoured = (Relation = eBirthDestroy.DrainByTargetElement Or Relation = eBirthDestroy.DestroyTargetElement)
                Case Else
                    Favoured = (Relation <> eBirthDestroy.BirthElement)
            End Select
            If Favoured Then mAnalysisStr = mAnalysisStr & sGetColourTypes(Element) & vbCrLf
        Next
    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
