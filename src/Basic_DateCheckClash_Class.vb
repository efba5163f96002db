Imports PriroFen.Class_Enum

''' <summary>
''' Steps day by day from a starting date through a number of years and keeps each day whose day
''' pillar clashes with the person's chosen pillars: stems against its stem, branches against its
''' branch, for the clash types set.
''' </summary>
Public Class Basic_DateCheckClash_Class

    Public Enum Basic_DateCheckClash_eFacilitiesType
        DetectBasicClashes
    End Enum

    Private PersonEngine As New Engine
    ''' <summary>
    ''' Indices 1 to 8 follow ePillarProperty: 1 to 4 are stem positions and 5 to 8 branch
    ''' positions; index 0 is never read, because the compute loop runs 1 to 8.
    ''' </summary>
    Private PillarOption(8) As Boolean
    ''' <summary>
    ''' SetClashTypeCheckOption removes a type before it adds it again, so each type appears at most
    ''' once.
    ''' </summary>
    Private ClashTypeOption As New List(Of ePunishmentType)
    Private Facility As Basic_DateCheckClash_eFacilitiesType
    Private IncrementalRate As eIncrementalRate
    Private YearsToProcess As Integer
    ''' <summary>
    ''' Re_Initialize clears this to "", so SetStartingTestDate must be called before
    ''' Compute_Basic_DateCheckClass, which parses the text with CDate.
    ''' </summary>
    Private StartingTestDate As String
    Private ResultInline As String

    ''' <summary>
    ''' Resets only the options and the result; the person loaded by Init is kept.
    ''' </summary>
    Public Sub Re_Initialize()
        Array.Clear(PillarOption, 0, PillarOption.Length)
        ClashTypeOption.Clear()
        Facility = Basic_DateCheckClash_eFacilitiesType.DetectBasicClashes
        IncrementalRate = eIncrementalRate.eRate_Daily
        YearsToProcess = 1
        StartingTestDate = ""
        ResultInline = ""
    End Sub

    Public Sub New()
        Re_Initialize()
    End Sub

    ''' <summary>
    ''' Must run before Compute_Basic_DateCheckClass, which compares every checked position against
    ''' this person's computed elements.
    ''' </summary>
    Public Sub Init(ByVal DateStr As String, ByVal TimeStr As String, ByVal Gender As Integer)
        PersonEngine.Init(DateStr, TimeStr, Gender)
        PersonEngine.compute()
    End Sub

    Public Sub SetPillarCheckOption(ByVal Pillar As ePillarProperty, ByVal Value As Boolean)
        PillarOption(Pillar) = Value
    End Sub

    Public Sub SetClashTypeCheckOption(ByVal ClashType As ePunishmentType, ByVal Value As Boolean)
        ' Removing a type that is not in the list does nothing, so False only clears the type and
        ' True leaves exactly one entry.
        ClashTypeOption.Remove(ClashType)
        If Value Then ClashTypeOption.Add(ClashType)
    End Sub

    Public Sub SetFacilityOption(ByVal Value As Basic_DateCheckClash_eFacilitiesType)
        Facility = Value
    End Sub

    Public Sub SetIncrementalRate(ByVal Value As eIncrementalRate)
        IncrementalRate = Value
    End Sub

    Public Sub SetYearsToProcess(ByVal Value As Integer)
        YearsToProcess = Value
    End Sub

    Public Sub SetStartingTestDate(ByVal Value As String)
        StartingTestDate = Value
    End Sub

    Public Sub Compute_Basic_DateCheckClass()
        Dim DateEngine As New Engine
        Dim cComb As New Class_Combination
        Dim TestDate As Date = CDate(StartingTestDate)
        ' The end date is excluded. For example, a start of 1/1/2020 and 1 year stop after
        ' 12/31/2020, giving 366 days.
        Dim EndDate As Date = TestDate.AddYears(YearsToProcess)
        Dim Pillar As Integer
        Dim ClashType As ePunishmentType
        Dim Found As Boolean

        ResultInline = ""
        Do While TestDate < EndDate
            ' Only the day pillar is read afterwards: Element(2) is the day's stem and Element(6)
            ' its branch.
            DateEngine.Init(TestDate.Month & "/" & TestDate.Day & "/" & TestDate.Year)
            DateEngine.compute()
            Found = False
            For Pillar = 1 To 8
                If PillarOption(Pillar) Then
                    For Each ClashType In ClashTypeOption
                        ' Stem positions are tested only for Normal_Clash, against the day's stem.
                        ' Branch positions test Normal_Clash through CheckforClashes and every
                        ' other type through Three_Persecuting_Clashes_2Combo, against the day's
                        ' branch.
                        If Pillar <= 4 And ClashType = ePunishmentType.Normal_Clash Then
                            If CheckforClashes(PersonEngine.Element(Pillar), DateEngine.Element(2), -1, -1) Then Found = True
                        ElseIf Pillar > 4 And ClashType = ePunishmentType.Normal_Clash Then
                            If CheckforClashes(-1, -1, PersonEngine.Element(Pillar), DateEngine.Element(6)) Then Found = True
                        ElseIf Pillar > 4 Then
                            If cComb.Three_Persecuting_Clashes_2Combo(ClashType, PersonEngine.Element(Pillar), DateEngine.Element(6)) Then Found = True
                        End If
                    Next
                End If
            Next
            ' Found is set once per day, so a day matching several positions or types is listed
            ' once. The list has the form "1/5/2020;1/17/2020;", with a trailing ";".
            If Found Then ResultInline = ResultInline & TestDate.Month & "/" & TestDate.Day & "/" & TestDate.Year & ";"
            TestDate = TestDate.AddDays(1)
        Loop
    End Sub

    ''' <summary>
    ''' The days found, as "M/D/YYYY" joined by ";", which reFormat_to_List reads.
    ''' </summary>
    Public Function Get_Basic_DateCheckClass_Result_inlineformat() As String
        Return ResultInline
    End Function

End Class
