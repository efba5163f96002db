Imports PriroFen.Class_Enum

''' <summary>
''' Clashes and punishments between two stems or two branches (1 to 12 for branches), and the
''' pairs of one chart that meet them.
''' </summary>
Public Class Class_Combination

    Private mAnalysisStr As String

    ''' <summary>
    ''' Stems clash Jia-Geng, Yi-Xin, Bing-Ren and Ding-Gui; branches clash six apart.
    ''' </summary>
    Public Function Heavenly_Earthly_Clash_2Combo(ByVal Element1 As Integer, ByVal Element2 As Integer, ByVal PillarType As ePillarBranchType) As Boolean
        If PillarType = ePillarBranchType.Heavenly Then
            Return IsPair(" 1-7 2-8 3-9 4-10 ", Element1, Element2)
        End If
        Return IsPair(" 1-7 2-8 3-9 4-10 5-11 6-12 ", Element1, Element2)
    End Function

    ''' <summary>
    ''' Two branches that take part in the relation: any two of a punishment of three, the pair of a
    ''' harm, destruction or clash, or the same branch twice for a self punishment.
    ''' </summary>
    Public Function Three_Persecuting_Clashes_2Combo(ByVal PunishmentType As ePunishmentType, ByVal Branch1 As Integer, ByVal Branch2 As Integer) As Boolean
        Select Case PunishmentType
            Case ePunishmentType.Normal_Clash : Return Heavenly_Earthly_Clash_2Combo(Branch1, Branch2, ePillarBranchType.Earthly)
            Case ePunishmentType.Harm_6 : Return IsPair(" 1-8 2-7 3-6 4-5 9-12 10-11 ", Branch1, Branch2)
            Case ePunishmentType.Destruction : Return IsPair(" 1-10 2-5 3-12 4-7 6-9 8-11 ", Branch1, Branch2)
            Case ePunishmentType.Ungrateful_Punishment : Return IsPair(" 3-6 6-9 3-9 ", Branch1, Branch2)
            Case ePunishmentType.Bully_Punishment : Return IsPair(" 2-11 8-11 2-8 ", Branch1, Branch2)
            Case ePunishmentType.Uncivilized_Punishment : Return IsPair(" 1-4 ", Branch1, Branch2)
            Case ePunishmentType.Self_punishment : Return IsPair(" 5-5 7-7 10-10 12-12 ", Branch1, Branch2)
        End Select
        Return False
    End Function

    ' Pairs are written "a-b" between spaces; either order matches.
    Private Function IsPair(ByVal Pairs As String, ByVal Element1 As Integer, ByVal Element2 As Integer) As Boolean
        Return InStr(Pairs, " " & Element1 & "-" & Element2 & " ") > 0 Or InStr(Pairs, " " & Element2 & "-" & Element1 & " ") > 0
    End Function

    ''' <summary>
    ''' Lists each pair of the chart's stems that clash and each pair of its branches that clash,
    ''' harm, destroy or punish.
    ''' </summary>
    Public Sub Compute(ByVal EngineUsed As Engine)
        Dim PillarNames() As String = {"", "Hour", "Day", "Month", "Year"}
        Dim Relations() As ePunishmentType = {ePunishmentType.Normal_Clash, ePunishmentType.Harm_6, ePunishmentType.Destruction, ePunishmentType.Ungrateful_Punishment, ePunishmentType.Bully_Punishment, ePunishmentType.Uncivilized_Punishment, ePunishmentType.Self_punishment}
        Dim Relation As ePunishmentType
        Dim p1, p2 As Integer
        Dim Found As Boolean = False

        mAnalysisStr = vbCrLf & "---= Combinations =---" & vbCrLf
        For p1 = 1 To 3
            For p2 = p1 + 1 To 4
                If Heavenly_Earthly_Clash_2Combo(EngineUsed.Element(p1), EngineUsed.Element(p2), ePillarBranchType.Heavenly) Then
                    mAnalysisStr = mAnalysisStr & "Stem clash: " & PillarNames(p1) & " " & EngineUsed.Element_Chinese(p1) & " - " & PillarNames(p2) & " " & EngineUsed.Element_Chinese(p2) & vbCrLf
                    Found = True
                End If
                For Each Relation In Relations
                    If Three_Persecuting_Clashes_2Combo(Relation, EngineUsed.Element(p1 + 4), EngineUsed.Element(p2 + 4)) Then
                        mAnalysisStr = mAnalysisStr & Replace(Relation.ToString(), "_", " ") & ": " & PillarNames(p1) & " " & EngineUsed.Element_Chinese(p1 + 4) & " - " & PillarNames(p2) & " " & EngineUsed.Element_Chinese(p2 + 4) & vbCrLf
                        Found = True
                    End If
                Next
            Next
        Next
        If Not Found Then mAnalysisStr = mAnalysisStr & "No clash or punishment in the chart." & vbCrLf
    End Sub

    Public Function GetAnalysisResult() As String
        Return mAnalysisStr
    End Function

End Class
