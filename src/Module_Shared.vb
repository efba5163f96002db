' Translates the numbered heavenly stems (1 to 10) and earthly branches (1 to 12) between numbers,
' bracketed English names, Chinese characters, pinyin, elements, yin/yang and hour ranges, and
' returns -1, NoElement, "" or "----" for anything it does not recognise. The same numbering runs
' through the chart builders, which read stems from Engine.Element positions 1 to 4 and branches
' from 5 to 8, and through the clash, ten-god and hidden-stem helpers that pass those numbers on
' to Class_Combination and Class_God. A second strand keeps the saved people: NameList_Add and
' NameList_Delete write "[name] DOB TOB gender" lines to a text file and then call NameList_Read.
' NameList_Read rebuilds a five-column List_Class and the ListBox in the same order, so list row n
' is ListBox item n - 1. Date helpers split "M/D/Y" and time text, and FindMonthStartMarker walks
' day by day through Class_Binary10kCalendarModule records to find where the record month changes.
Imports PriroFen.Class_Enum

Module Module_Shared
    Public Const Platform_PPC As Boolean = True
    Public Const Platform_PPC_LocalBuild As Boolean = True
    Public Const Platform_Software_name As String = "PriroFen"
    
    Private Const NAMELIST_FILENAME As String = "namelist.txt"
    Private Const TODAY_FILENAME As String = "todaylist.txt"

    Private Const Binary10KCalendar_FILENAME As String = "binary.dat"

    ''' <summary>
    ''' Fixed path used by NameList_Read, NameList_Add and NameList_Delete; each record is one line
    ''' "[name] DOB TOB gender", and opening a StreamWriter on it fails if the folder does not
    ''' exist.
    ''' </summary>
    Public Const PPC_NAMELIST_PATHNAME As String = "\My Documents\PriroFen\namelist.txt"
    Public Const PC_NAMELIST_PATHNAME As String = "namelist.txt"

    ''' <summary>
    ''' Holds the day's person as a single "[name] " line: NameList_Add replaces the whole file and
    ''' TodayList_Read takes the first bracketed name it finds.
    ''' </summary>
    Public Const PPC_TODAY_PATHNAME As String = "\My Documents\PriroFen\todaylist.txt"
    Public Const PC_TODAY_PATHNAME As String = "todaylist.txt"

    ' Note: Selecting MyDocuments as the target folder in the setup process also
    '       create this actual folder name on the PPC. It is important to note that PPC maynot
    '       create an executable folder under Application.
    Public Const PPC_Binary10kData_File_Path As String = "\My Documents\PriroFen\binary.dat"
    ''' <summary>
    ''' Unlike the other paths this is a variable and starts empty, so it holds no usable path until
    ''' some other code assigns one.
    ''' </summary>
    Public PC_Binary10kData_File_Path As String = ""

    ''' <summary>
    ''' Maps a stem or branch name to its element by prefix: InStr(...) = 1 means the input begins
    ''' with that name, ignoring case, so trailing text such as "Tiger [Yin] x" still matches. No
    ''' name is a prefix of another, so at most one test can succeed; when none does, NoElement is
    ''' returned. Convert_to_eElementNaturetype gives the same mapping but returns at the first
    ''' match.
    ''' </summary>
    Public Function Get_ElementNature(ByVal InputElement As String) As eElementNatureType
        Dim ElementNameType As eElementNatureType = eElementNatureType.NoElement

        ' From Earthly Branch Names
        If InStr(1, InputElement, "Rat [Zi]", CompareMethod.Text) = 1 Then
            ' Rat [Zi] = Water 
            ElementNameType = eElementNatureType.Water
        End If
        If InStr(1, InputElement, "Ox [Chou]", CompareMethod.Text) = 1 Then
            ' Ox [Chou] = Earth
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Tiger [Yin]", CompareMethod.Text) = 1 Then
            ' Tiger [Yin] = Wood
            ElementNameType = eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "Rabbit [Mao]", CompareMethod.Text) = 1 Then
            ' Rabbit [Mao] = Wood
            ElementNameType = eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "Dragon [Chen]", CompareMethod.Text) = 1 Then
            ' Dragon [Chen] = Earth
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Snake [Si]", CompareMethod.Text) = 1 Then
            ' Snake [Si] = Fire 
            ElementNameType = eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "Horse [Wu]", CompareMethod.Text) = 1 Then
            ' Horse [Wu] = Fire
            ElementNameType = eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "Goat [Wei]", CompareMethod.Text) = 1 Then
            ' Goat [Wei] = Earth
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Monkey [Shen]", CompareMethod.Text) = 1 Then
            ' Monkey [Shen] = Metal 
            ElementNameType = eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "Rooster [You]", CompareMethod.Text) = 1 Then
            ' Rooster [You] = Metal
            ElementNameType = eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "Dog [Xu]", CompareMethod.Text) = 1 Then
            ' Dog [Xu] = Earth
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Pig [Hai]", CompareMethod.Text) = 1 Then
            ' Pig [Hai] = Water 
            ElementNameType = eElementNatureType.Water
        End If

        ' From Heavenly Stem Names 
        If InStr(1, InputElement, "+Wood [Jia]", CompareMethod.Text) = 1 Then
            ' +Wood [Jia] 
            ElementNameType = eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "-Wood [Yi]", CompareMethod.Text) = 1 Then
            ' -Wood [Yi]
            ElementNameType = eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "+Fire [Bing]", CompareMethod.Text) = 1 Then
            ' +Fire [Bing]
            ElementNameType = eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "-Fire [Ding]", CompareMethod.Text) = 1 Then
            ' -Fire [Ding]
            ElementNameType = eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "+Earth [Wu]", CompareMethod.Text) = 1 Then
            ' +Earth [Wu]
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "-Earth [Ji]", CompareMethod.Text) = 1 Then
            ' -Earth [Ji]
            ElementNameType = eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "+Metal [Geng]", CompareMethod.Text) = 1 Then
            ' +Metal [Geng]
            ElementNameType = eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "-Metal [Xin]", CompareMethod.Text) = 1 Then
            ' -Metal [Xin]
            ElementNameType = eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "+Water [Ren]", CompareMethod.Text) = 1 Then
            ' +Water [Ren]
            ElementNameType = eElementNatureType.Water
        End If
        If InStr(1, InputElement, "-Water [Gui]", CompareMethod.Text) = 1 Then
            ' -Water [Gui]
            ElementNameType = eElementNatureType.Water
        End If

        Return ElementNameType
    End Function

    ''' <summary>
    ''' Numeric form of the string overload: stems pair up in order (1-2 Wood, 3-4 Fire, 5-6 Earth,
    ''' 7-8 Metal, 9-10 Water), and branches follow the order of Get_E_ElementString, so 1 and 12
    ''' are Water, 3 and 4 Wood, 6 and 7 Fire, 9 and 10 Metal, and 2, 5, 8 and 11 Earth. For
    ''' example, (7, Earthly) gives Fire. A number outside the range for its kind, or a type that is
    ''' neither Heavenly nor Earthly, returns NoElement.
    ''' </summary>
    Public Function Get_ElementNature(ByVal InputElement As Integer, ByVal eStemType As ePillarBranchType) As eElementNatureType
        Dim ElementNameType As eElementNatureType = eElementNatureType.NoElement

        If eStemType = ePillarBranchType.Heavenly Then
            If InputElement = 1 Then
                Return eElementNatureType.Wood
            End If
            If InputElement = 2 Then
                Return eElementNatureType.Wood
            End If
            If InputElement = 3 Then
                Return eElementNatureType.Fire
            End If
            If InputElement = 4 Then
                Return eElementNatureType.Fire
            End If
            If InputElement = 5 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 6 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 7 Then
                Return eElementNatureType.Metal
            End If
            If InputElement = 8 Then
                Return eElementNatureType.Metal
            End If
            If InputElement = 9 Then
                Return eElementNatureType.Water
            End If
            If InputElement = 10 Then
                Return eElementNatureType.Water
            End If
        End If

        If eStemType = ePillarBranchType.Earthly Then
            If InputElement = 1 Then
                Return eElementNatureType.Water
            End If
            If InputElement = 2 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 3 Then
                Return eElementNatureType.Wood
            End If
            If InputElement = 4 Then
                Return eElementNatureType.Wood
            End If
            If InputElement = 5 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 6 Then
                Return eElementNatureType.Fire
            End If
            If InputElement = 7 Then
                Return eElementNatureType.Fire
            End If
            If InputElement = 8 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 9 Then
                Return eElementNatureType.Metal
            End If
            If InputElement = 10 Then
                Return eElementNatureType.Metal
            End If
            If InputElement = 11 Then
                Return eElementNatureType.Earth
            End If
            If InputElement = 12 Then
                Return eElementNatureType.Water
            End If
        End If

        Return ElementNameType
    End Function

    ''' <summary>
    ''' Turns a stem name into its number 1 to 10, or a branch name into its number 1 to 12,
    ''' matching by prefix as Get_ElementNature does; it is the inverse of Get_H_ElementString and
    ''' Get_E_ElementString. Both kinds share one range, so "+Wood [Jia]" and "Rat [Zi]" both give 1
    ''' and the caller must know which kind it passed. With no match the result stays -1, which
    ''' CheckforClashes treats as a pair to skip.
    ''' </summary>
    Public Function Get_Element_HE_Value(ByVal InputElement As String) As Integer
        Dim element_value As Integer = -1

        If InStr(1, InputElement, "+Wood [Jia]", CompareMethod.Text) = 1 Then    ' +Wood [Jia] 
            element_value = 1
        End If
        If InStr(1, InputElement, "-Wood [Yi]", CompareMethod.Text) = 1 Then    ' -Wood [Yi]
            element_value = 2
        End If
        If InStr(1, InputElement, "+Fire [Bing]", CompareMethod.Text) = 1 Then    ' +Fire [Bing]
            element_value = 3
        End If
        If InStr(1, InputElement, "-Fire [Ding]", CompareMethod.Text) = 1 Then    ' -Fire [Ding]
            element_value = 4
        End If
        If InStr(1, InputElement, "+Earth [Wu]", CompareMethod.Text) = 1 Then    ' +Earth [Wu]
            element_value = 5
        End If
        If InStr(1, InputElement, "-Earth [Ji]", CompareMethod.Text) = 1 Then    ' -Earth [Ji]
            element_value = 6
        End If
        If InStr(1, InputElement, "+Metal [Geng]", CompareMethod.Text) = 1 Then    ' +Metal [Geng]
            element_value = 7
        End If
        If InStr(1, InputElement, "-Metal [Xin]", CompareMethod.Text) = 1 Then    ' -Metal [Xin]
            element_value = 8
        End If
        If InStr(1, InputElement, "+Water [Ren]", CompareMethod.Text) = 1 Then    ' +Water [Ren]
            element_value = 9
        End If
        If InStr(1, InputElement, "-Water [Gui]", CompareMethod.Text) = 1 Then    ' -Water [Gui]
            element_value = 10
        End If

        ' Determine if it is the other. 
        If InStr(1, InputElement, "Rat [Zi]", CompareMethod.Text) = 1 Then    ' Rat [Zi]
            element_value = 1
        End If
        If InStr(1, InputElement, "Ox [Chou]", CompareMethod.Text) = 1 Then    ' Ox [Chou]
            element_value = 2
        End If
        If InStr(1, InputElement, "Tiger [Yin]", CompareMethod.Text) = 1 Then    ' Tiger [Yin]
            element_value = 3
        End If
        If InStr(1, InputElement, "Rabbit [Mao]", CompareMethod.Text) = 1 Then    ' Rabbit [Mao]
            element_value = 4
        End If
        If InStr(1, InputElement, "Dragon [Chen]", CompareMethod.Text) = 1 Then    ' Dragon [Chen]
            element_value = 5
        End If
        If InStr(1, InputElement, "Snake [Si]", CompareMethod.Text) = 1 Then    ' Snake [Si]
            element_value = 6
        End If
        If InStr(1, InputElement, "Horse [Wu]", CompareMethod.Text) = 1 Then    ' Horse [Wu]
            element_value = 7
        End If
        If InStr(1, InputElement, "Goat [Wei]", CompareMethod.Text) = 1 Then    ' Goat [Wei]
            element_value = 8
        End If
        If InStr(1, InputElement, "Monkey [Shen]", CompareMethod.Text) = 1 Then    ' Monkey [Shen]
            element_value = 9
        End If
        If InStr(1, InputElement, "Rooster [You]", CompareMethod.Text) = 1 Then    ' Rooster [You]
            element_value = 10
        End If
        If InStr(1, InputElement, "Dog [Xu]", CompareMethod.Text) = 1 Then    ' Dog [Xu]
            element_value = 11
        End If
        If InStr(1, InputElement, "Pig [Hai]", CompareMethod.Text) = 1 Then    ' Pig [Hai]
            element_value = 12
        End If

        Return element_value

    End Function

    ' -----------------------------------------------
    'Purpose:   Get respective date component of DOB.
    'Accept:
    '           InputDate - Selected date
    '           ComponentType - day, month or year
    '
    'Return:    DateComponent info
    ' -----------------------------------------------
    Public Function getDateComponent(ByVal InputDate As Object, ByVal ComponentType As eDateComponent) As Double
        Dim datestr As String = ""
        Dim period As Integer, pointer As Integer
        Dim datecom As Double

        ' If input date is not in "mth/day/yr" format ,return val value
        If Len(InputDate) < 5 Then
            ' Short input is taken as a bare number, whatever ComponentType asks for: "12" gives
            ' 12 and "ab" gives 0, because Val stops at the first character that is not numeric.
            getDateComponent = Val(InputDate)
            Exit Function
        End If
        datecom = 0
        ' Do looping and split the date into 3 portion

        Select Case ComponentType
            ' period is the slash-separated field to keep, month first: "M/D/Y" puts the month in
            ' field 1, the day in 2 and the year in 3. An unlisted ComponentType leaves period at
            ' 0, so no field is kept and the result is 0.
            Case eDateComponent.eDay : period = 2
            Case eDateComponent.eMonth : period = 1
            Case eDateComponent.eYear : period = 3
        End Select
        ' A trailing "/" is appended so the last field also ends in a slash and every pass can cut
        ' at InStr. Trace "3/15/1987" for eDay: pass 1 finds the slash at 2 and drops "3/"; pass 2
        ' finds it at 3 in "15/1987/" and keeps "15", giving 15.
        datestr = InputDate & "/"
        For pointer = 1 To 3
            Dim loc As Integer = InStr(1, datestr, "/", CompareMethod.Text)
            If pointer = period Then
                datestr = Mid(datestr, 1, loc - 1)
                ' A two-digit year is widened: a leading "0" gives 20xx and anything else 19xx, so
                ' "05" becomes 2005 and "87" becomes 1987. Four-digit years pass through
                ' unchanged.
                If Len(datestr) = 2 And ComponentType = eDateComponent.eYear Then
                    ' Check if it is 19x or 20xx
                    loc = InStr(datestr, "0", CompareMethod.Text)
                    If loc = 1 Then
                        datestr = "20" & datestr
                    Else
                        datestr = "19" & datestr
                    End If
                End If
                datecom = Val(datestr)
            End If
            ' Once the kept field has been cut out, the remaining passes work on leftover or empty
            ' text; datecom is already set and those passes do not touch it again.
            datestr = Mid(datestr, loc + 1, Len(datestr))
        Next
        getDateComponent = datecom
        Exit Function
    End Function

    ' -----------------------------------------------
    'Purpose:   Get respective Time component of TOB.
    'Accept:
    '           InputTime - Selected time
    '           ComponentType - hour or minute
    '
    'Return:    TimeComponent info
    ' -----------------------------------------------

    Public Function getTimeComponent(ByVal InputTime As Object, ByVal ComponentType As eTimeComponent) As Double
        Dim timestr As String
        Dim dateval As Double = 0, pointer As Integer, loc As Integer
        Dim period As Integer

        ' Text that is not exactly four characters long is split on colons. The hour is the text
        ' before the first colon and the minute the text between the first and second colons, so
        ' "09:30:00" gives 9 and 30. The minute path therefore expects a second colon. A
        ' ComponentType that is neither hour nor minute leaves the result at 0 in both branches.
        If Not (Len(InputTime) = 4) Then

            Select Case ComponentType
                Case eTimeComponent.eHour : period = 1
                Case eTimeComponent.eMinute : period = 2
            End Select

            timestr = InputTime
            For pointer = 1 To 2
                loc = InStr(1, timestr, ":", CompareMethod.Text)
                If pointer = period Then dateval = Val(Mid(timestr, 1, loc - 1))
                timestr = Mid(timestr, loc + 1, Len(timestr))
            Next
        ElseIf Len(InputTime) = 4 Then
            Select Case ComponentType
                Case eTimeComponent.eHour : dateval = CDbl(Mid(InputTime, 1, 2))
                Case eTimeComponent.eMinute : dateval = CDbl(Mid(InputTime, 3, 2))
            End Select
        End If

        getTimeComponent = dateval
    End Function

    ''' <summary>
    ''' Finds the last day of dateStr's month. It builds the first of that month as "M/01/Y", steps
    ''' forward one day at a time while the month field still matches, then steps back one day. For
    ''' "2/10/2024" the walk stops at 3/1/2024, steps back to 2/29/2024 and returns 29.
    ''' </summary>
    Public Function getLastday(ByVal dateStr As String) As Integer
        Dim tempdatestr As String
        Dim mth As Integer, result As Integer

        result = 0
        ' mth comes from Month(), which parses with the current culture, while the loop compares
        ' it with the first slash field of each DateAdd result converted back to text. The two
        ' agree only when dates render month first.
        mth = Month(dateStr)
        tempdatestr = getDateComponent(dateStr, eDateComponent.eMonth) & "/" & _
        "01" & "/" & getDateComponent(dateStr, eDateComponent.eYear)
        Do While (mth = getDateComponent(tempdatestr, eDateComponent.eMonth))
            tempdatestr = DateAdd("d", 1, tempdatestr)
        Loop
        tempdatestr = DateAdd("d", -1, tempdatestr)
        result = Microsoft.VisualBasic.Day(tempdatestr)
        getLastday = result
    End Function

    ''' <summary>
    ''' Inverse of the stem half of Get_Element_HE_Value: 1 to 10 give the bracketed stem names and
    ''' anything else gives "". The + or - prefix is what isYang(String) tests.
    ''' </summary>
    Public Function Get_H_ElementString(ByVal InputElement As Integer) As String

        Dim ElementString As String = ""

        Select Case InputElement
            Case 1
                ElementString = "+Wood [Jia]"
            Case 2
                ElementString = "-Wood [Yi]"
            Case 3
                ElementString = "+Fire [Bing]"
            Case 4
                ElementString = "-Fire [Ding]"
            Case 5
                ElementString = "+Earth [Wu]"
            Case 6
                ElementString = "-Earth [Ji]"
            Case 7
                ElementString = "+Metal [Geng]"
            Case 8
                ElementString = "-Metal [Xin]"
            Case 9
                ElementString = "+Water [Ren]"
            Case 10
                ElementString = "-Water [Gui]"
        End Select
        Get_H_ElementString = ElementString
    End Function

    ''' <summary>
    ''' Inverse of the branch half of Get_Element_HE_Value: 1 to 12 give the bracketed branch names
    ''' in order and anything else gives "".
    ''' </summary>
    Public Function Get_E_ElementString(ByVal InputElement As Integer) As String

        Dim ElementString As String = ""

        Select Case InputElement
            Case 1
                ElementString = "Rat [Zi]"
            Case 2
                ElementString = "Ox [Chou]"
            Case 3
                ElementString = "Tiger [Yin]"
            Case 4
                ElementString = "Rabbit [Mao]"
            Case 5
                ElementString = "Dragon [Chen]"
            Case 6
                ElementString = "Snake [Si]"
            Case 7
                ElementString = "Horse [Wu]"
            Case 8
                ElementString = "Goat [Wei]"
            Case 9
                ElementString = "Monkey [Shen]"
            Case 10
                ElementString = "Rooster [You]"
            Case 11
                ElementString = "Dog [Xu]"
            Case 12
                ElementString = "Pig [Hai]"
        End Select
        Get_E_ElementString = ElementString
    End Function

    ''' <summary>
    ''' Relates the source to the target around the ring Wood, Fire, Earth, Metal, Water, which
    ''' wraps from Water back to Wood. The same element, or the one just before the source, gives
    ''' BirthElement; the one just after gives DrainByTargetElement; two after gives
    ''' DestroyTargetElement; two before gives DestroyByTargetElement. For Wood: Water or Wood give
    ''' Birth, Fire drains, Earth is destroyed and Metal destroys. NoElement on either side falls
    ''' through every Select and keeps the none set on the first line.
    ''' </summary>
    Public Function BirthDestroyCycle(ByVal SourceElement As eElementNatureType, ByVal TargetElement As eElementNatureType) As eBirthDestroy
        BirthDestroyCycle = eBirthDestroy.none
        If SourceElement = eElementNatureType.Wood Then
            Select Case TargetElement
                Case eElementNatureType.Wood : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Fire : Return eBirthDestroy.DrainByTargetElement
                Case eElementNatureType.Earth : Return eBirthDestroy.DestroyTargetElement
                Case eElementNatureType.Metal : Return eBirthDestroy.DestroyByTargetElement
                Case eElementNatureType.Water : Return eBirthDestroy.BirthElement
            End Select
        End If

        If SourceElement = eElementNatureType.Fire Then
            Select Case TargetElement
                Case eElementNatureType.Wood : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Fire : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Earth : Return eBirthDestroy.DrainByTargetElement
                Case eElementNatureType.Metal : Return eBirthDestroy.DestroyTargetElement
                Case eElementNatureType.Water : Return eBirthDestroy.DestroyByTargetElement
            End Select
        End If

        If SourceElement = eElementNatureType.Earth Then
            Select Case TargetElement
                Case eElementNatureType.Wood : Return eBirthDestroy.DestroyByTargetElement
                Case eElementNatureType.Fire : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Earth : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Metal : Return eBirthDestroy.DrainByTargetElement
                Case eElementNatureType.Water : Return eBirthDestroy.DestroyTargetElement
            End Select
        End If

        If SourceElement = eElementNatureType.Metal Then
            Select Case TargetElement
                Case eElementNatureType.Wood : Return eBirthDestroy.DestroyTargetElement
                Case eElementNatureType.Fire : Return eBirthDestroy.DestroyByTargetElement
                Case eElementNatureType.Earth : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Metal : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Water : Return eBirthDestroy.DrainByTargetElement
            End Select
        End If

        If SourceElement = eElementNatureType.Water Then
            Select Case TargetElement
                Case eElementNatureType.Wood : Return eBirthDestroy.DrainByTargetElement
                Case eElementNatureType.Fire : Return eBirthDestroy.DestroyTargetElement
                Case eElementNatureType.Earth : Return eBirthDestroy.DestroyByTargetElement
                Case eElementNatureType.Metal : Return eBirthDestroy.BirthElement
                Case eElementNatureType.Water : Return eBirthDestroy.BirthElement
            End Select
        End If
    End Function

    ''' <summary>
    ''' The day master is a stem, 1 to 10, tested in pairs. Months are tested in groups of three. A
    ''' month outside 1 to 12, or a stem outside 1 to 10, falls through and returns False.
    ''' </summary>
    Public Function BornInFavourableSeason(ByVal DayMasterValue As Integer, ByVal BirthMonth As Integer) As Boolean
        ' Stems 1-2 are True for months 12 to 5, stems 3-4 for 3 to 8, stems 5-6 only for 6 to 8,
        ' stems 7-8 only for 9 to 11, and stems 9-10 for 9 to 2, wrapping past 12. For example,
        ' stem 9 with month 1 is True and stem 5 with month 4 is False.
        If DayMasterValue = 1 Or DayMasterValue = 2 Then

            If BirthMonth = 12 Or BirthMonth = 1 Or BirthMonth = 2 Then Return True
            If BirthMonth = 3 Or BirthMonth = 4 Or BirthMonth = 5 Then Return True
            If BirthMonth = 6 Or BirthMonth = 7 Or BirthMonth = 8 Then Return False
            If BirthMonth = 9 Or BirthMonth = 10 Or BirthMonth = 11 Then Return False

        End If

        If DayMasterValue = 3 Or DayMasterValue = 4 Then

            If BirthMonth = 12 Or BirthMonth = 1 Or BirthMonth = 2 Then Return False
            If BirthMonth = 3 Or BirthMonth = 4 Or BirthMonth = 5 Then Return True
            If BirthMonth = 6 Or BirthMonth = 7 Or BirthMonth = 8 Then Return True
            If BirthMonth = 9 Or BirthMonth = 10 Or BirthMonth = 11 Then Return False

        End If

        If DayMasterValue = 5 Or DayMasterValue = 6 Then

            If BirthMonth = 12 Or BirthMonth = 1 Or BirthMonth = 2 Then Return False
            If BirthMonth = 3 Or BirthMonth = 4 Or BirthMonth = 5 Then Return False
            If BirthMonth = 6 Or BirthMonth = 7 Or BirthMonth = 8 Then Return True
            If BirthMonth = 9 Or BirthMonth = 10 Or BirthMonth = 11 Then Return False

        End If


        If DayMasterValue = 7 Or DayMasterValue = 8 Then

            If BirthMonth = 12 Or BirthMonth = 1 Or BirthMonth = 2 Then Return False
            If BirthMonth = 3 Or BirthMonth = 4 Or BirthMonth = 5 Then Return False
            If BirthMonth = 6 Or BirthMonth = 7 Or BirthMonth = 8 Then Return False
            If BirthMonth = 9 Or BirthMonth = 10 Or BirthMonth = 11 Then Return True

        End If

        If DayMasterValue = 9 Or DayMasterValue = 10 Then

            If BirthMonth = 12 Or BirthMonth = 1 Or BirthMonth = 2 Then Return True
            If BirthMonth = 3 Or BirthMonth = 4 Or BirthMonth = 5 Then Return False
            If BirthMonth = 6 Or BirthMonth = 7 Or BirthMonth = 8 Then Return False
            If BirthMonth = 9 Or BirthMonth = 10 Or BirthMonth = 11 Then Return True

        End If

    End Function

    ''' <summary>
    ''' Gives the same element for every name as the string overload of Get_ElementNature, but
    ''' returns at the first matching prefix, testing stems before branches. NoElement is returned
    ''' when nothing matches.
    ''' </summary>
    Public Function Convert_to_eElementNaturetype(ByVal InputElement As String) As eElementNatureType


        Dim ElementNameType As eElementNatureType = eElementNatureType.NoElement

        ' Determine String Input as the following.
        If InStr(1, InputElement, "+Wood [Jia]", CompareMethod.Text) = 1 Then     ' +Wood [Jia] 
            Return eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "-Wood [Yi]", CompareMethod.Text) = 1 Then    ' -Wood [Yi]
            Return eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "+Fire [Bing]", CompareMethod.Text) = 1 Then   ' +Fire [Bing]
            Return eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "-Fire [Ding]", CompareMethod.Text) = 1 Then   ' -Fire [Ding]
            Return eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "+Earth [Wu]", CompareMethod.Text) = 1 Then  ' +Earth [Wu]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "-Earth [Ji]", CompareMethod.Text) = 1 Then   ' -Earth [Ji]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "+Metal [Geng]", CompareMethod.Text) = 1 Then    ' +Metal [Geng]
            Return eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "-Metal [Xin]", CompareMethod.Text) = 1 Then     ' -Metal [Xin]
            Return eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "+Water [Ren]", CompareMethod.Text) = 1 Then     ' +Water [Ren]
            Return eElementNatureType.Water
        End If
        If InStr(1, InputElement, "-Water [Gui]", CompareMethod.Text) = 1 Then     ' -Water [Gui]
            Return eElementNatureType.Water
        End If

        ' Determine if it is the other. 
        If InStr(1, InputElement, "Rat [Zi]", CompareMethod.Text) = 1 Then     ' Rat [Zi]
            Return eElementNatureType.Water
        End If
        If InStr(1, InputElement, "Ox [Chou]", CompareMethod.Text) = 1 Then     ' Ox [Chou]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Tiger [Yin]", CompareMethod.Text) = 1 Then     ' Tiger [Yin]
            Return eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "Rabbit [Mao]", CompareMethod.Text) = 1 Then     ' Rabbit [Mao]
            Return eElementNatureType.Wood
        End If
        If InStr(1, InputElement, "Dragon [Chen]", CompareMethod.Text) = 1 Then     ' Dragon [Chen]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Snake [Si]", CompareMethod.Text) = 1 Then     ' Snake [Si]
            Return eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "Horse [Wu]", CompareMethod.Text) = 1 Then    ' Horse [Wu]
            Return eElementNatureType.Fire
        End If
        If InStr(1, InputElement, "Goat [Wei]", CompareMethod.Text) = 1 Then   ' Goat [Wei]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Monkey [Shen]", CompareMethod.Text) = 1 Then    ' Monkey [Shen]
            Return eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "Rooster [You]", CompareMethod.Text) = 1 Then    ' Rooster [You]
            Return eElementNatureType.Metal
        End If
        If InStr(1, InputElement, "Dog [Xu]", CompareMethod.Text) = 1 Then     ' Dog [Xu]
            Return eElementNatureType.Earth
        End If
        If InStr(1, InputElement, "Pig [Hai]", CompareMethod.Text) = 1 Then    ' Pig [Hai]
            Return eElementNatureType.Water
        End If

        Return ElementNameType
    End Function

    ''' <summary>
    ''' Plain element name for display; NoElement or any other value gives "".
    ''' Convert_eElementNatureType_To_String returns the same text for the same input.
    ''' </summary>
    Public Function Get_ElementNatureString(ByVal InputElement As eElementNatureType) As String
        Dim ElementNatureString As String = ""

        Select Case InputElement
            Case eElementNatureType.Wood : Return "Wood"
            Case eElementNatureType.Fire : Return "Fire"
            Case eElementNatureType.Earth : Return "Earth"
            Case eElementNatureType.Metal : Return "Metal"
            Case eElementNatureType.Water : Return "Water"
        End Select

        Return ElementNatureString

    End Function

    ''' <summary>
    ''' One display line of colours per element; NoElement or any unlisted value gives "". Both
    ''' Water and Metal list White.
    ''' </summary>
    Public Function sGetColourTypes(ByVal ElementType As eElementNatureType) As String
        Dim sColour As String = ""

        Select Case ElementType
            Case eElementNatureType.Wood : Return "Wood colour: Green"
            Case eElementNatureType.Fire : Return "Fire colour: Red, Pink, Purple"
            Case eElementNatureType.Earth : Return "Earth colour: Brown"
            Case eElementNatureType.Metal : Return "Metal colour: White, Grey, Silver"
            Case eElementNatureType.Water : Return "Water colour: White, Black, Gold"
        End Select

        Return sColour

    End Function

    ''' <summary>
    ''' Yang by prefix match: the five "+" stem names, and the branches Rat, Tiger, Dragon, Horse,
    ''' Monkey and Dog, which are branch numbers 1, 3, 5, 7, 9 and 11. This agrees with the numeric
    ''' overload. Every "-" stem, every other branch and any unrecognised text give False.
    ''' </summary>
    Public Function isYang(ByVal InputElement As String) As Boolean
        Dim ans As Boolean = False

        If InStr(1, InputElement, "+Wood [Jia]", CompareMethod.Text) = 1 Then     ' +Wood [Jia] 
            Return True
        End If
        If InStr(1, InputElement, "+Fire [Bing]", CompareMethod.Text) = 1 Then   ' +Fire [Bing]
            Return True
        End If
        If InStr(1, InputElement, "+Earth [Wu]", CompareMethod.Text) = 1 Then  ' +Earth [Wu]
            Return True
        End If
        If InStr(1, InputElement, "+Metal [Geng]", CompareMethod.Text) = 1 Then    ' +Metal [Geng]
            Return True
        End If
        If InStr(1, InputElement, "+Water [Ren]", CompareMethod.Text) = 1 Then     ' +Water [Ren]
            Return True
        End If

        ' Determine if it is the other. 
        If InStr(1, InputElement, "Tiger [Yin]", CompareMethod.Text) = 1 Then     ' Tiger [Yin]
            Return True
        End If
        If InStr(1, InputElement, "Horse [Wu]", CompareMethod.Text) = 1 Then    ' Horse [Wu]
            Return True
        End If
        If InStr(1, InputElement, "Dragon [Chen]", CompareMethod.Text) = 1 Then     ' Dragon [Chen]
            Return True
        End If
        If InStr(1, InputElement, "Dog [Xu]", CompareMethod.Text) = 1 Then     ' Dog [Xu]
            Return True
        End If
        If InStr(1, InputElement, "Monkey [Shen]", CompareMethod.Text) = 1 Then    ' Monkey [Shen]
            Return True
        End If
        If InStr(1, InputElement, "Rat [Zi]", CompareMethod.Text) = 1 Then     ' Rat [Zi]
            Return True
        End If

        Return ans

    End Function
    ''' <summary>
    ''' Odd numbers are yang: 1, 3, 5, 7 and 9 for stems, and the same plus 11 for branches. Even
    ''' numbers, anything out of range and any other type give False. The + and - marks in
    ''' DisplayInformation follow the same rule.
    ''' </summary>
    Public Function isYang(ByVal InputElement As Integer, ByVal stemtype As ePillarBranchType) As Boolean
        Dim ans As Boolean = False

        If stemtype = ePillarBranchType.Heavenly Then
            If InputElement = 1 Then
                Return True
            End If
            If InputElement = 3 Then
                Return True
            End If
            If InputElement = 5 Then
                Return True
            End If
            If InputElement = 7 Then
                Return True
            End If
            If InputElement = 9 Then
                Return True
            End If
        End If

        If stemtype = ePillarBranchType.Earthly Then
            If InputElement = 1 Then
                Return True
            End If
            If InputElement = 3 Then
                Return True
            End If
            If InputElement = 5 Then
                Return True
            End If
            If InputElement = 7 Then
                Return True
            End If
            If InputElement = 9 Then
                Return True
            End If
            If InputElement = 11 Then
                Return True
            End If
        End If

        Return ans

    End Function

    ''' <summary>
    ''' Same mapping as Get_ElementNatureString; NoElement gives "".
    ''' </summary>
    Public Function Convert_eElementNatureType_To_String(ByVal InputElementNature As eElementNatureType) As String
        Dim ans As String = ""

        Select Case InputElementNature
            Case eElementNatureType.Wood : Return "Wood"
            Case eElementNatureType.Fire : Return "Fire"
            Case eElementNatureType.Earth : Return "Earth"
            Case eElementNatureType.Metal : Return "Metal"
            Case eElementNatureType.Water : Return "Water"
        End Select

        Return ans
    End Function

    ''' <summary>
    ''' Each branch covers two hours, starting with branch 1 at 2300 and wrapping past midnight.
    ''' From branch 2 on, the start hour is 2n - 3, so branch 7 gives "1100-1259". Any other number
    ''' gives "".
    ''' </summary>
    Public Function Get_E_ElementHourString(ByVal InputElement As Integer) As String

        Dim ElementString As String = ""

        Select Case InputElement
            Case 1
                Return "2300-0059"
            Case 2
                Return "0100-0259"
            Case 3
                Return "0300-0459"
            Case 4
                Return "0500-0659"
            Case 5
                Return "0700-0859"
            Case 6
                Return "0900-1059"
            Case 7
                Return "1100-1259"
            Case 8
                Return "1300-1459"
            Case 9
                Return "1500-1659"
            Case 10
                Return "1700-1859"
            Case 11
                Return "1900-2059"
            Case 12
                Return "2100-2259"
            Case Else
                Return ElementString
        End Select

    End Function

    ''' <summary>
    ''' Both paths end by rereading the name file into mNameList and the ListBox and then
    ''' highlighting Name. On the today path Name stays empty, so Namelist_Hightlight selects only
    ''' an item whose text is empty.
    ''' </summary>
    Public Sub NameList_Add(ByVal mNameList As List_Class, ByVal List_NameList As ListBox, ByVal DOB As String, ByVal TOB As String, ByVal genderindex As Integer, ByVal FileType As eFileType)
        Dim stream As System.IO.StreamWriter
        Dim Name As String = ""
        Dim NewText As String = ""
        Dim response As Integer

        If FileType = eFileType.eNameList Then
            ' An empty name, which is also what InputBox returns on Cancel, ends the call without
            ' writing anything.
            Name = InputBox("Pls enter name", "Add new")    ' Name of the person you would like to add
            If Name = "" Then Exit Sub
        ElseIf FileType = eFileType.eToday Then
            ' The prompt's title is the selected ListBox item, so this path needs an item
            ' selected: with SelectedIndex -1, Items.Item fails before the prompt is shown. Any
            ' answer but Yes ends without writing.
            response = MsgBox("Set as Today Default Person?", MsgBoxStyle.YesNo, List_NameList.Items.Item(List_NameList.SelectedIndex))
            If response <> vbYes Then
                Exit Sub
            End If
        End If

        If FileType = eFileType.eNameList Then
            ' True appends to the name file, creating it if absent. The today file is opened with
            ' False, so it is replaced and holds only the latest entry.
            stream = New System.IO.StreamWriter(PPC_NAMELIST_PATHNAME, True)
        Else
            stream = New System.IO.StreamWriter(PPC_TODAY_PATHNAME, False)
        End If

        If FileType = eFileType.eNameList Then
            ' The record starts with a line break so it never runs onto the previous last line;
            ' NameList_Read skips the blank line this leaves at the top of a new file. DOB and TOB
            ' must contain no spaces, and the name must not contain "] ", because the reader keeps
            ' only lines whose text after "] " splits into exactly three fields, as in "[Ann]
            ' 3/15/1987 0930 1".
            NewText = vbCrLf & "[" & Name & "] " & DOB & " " & TOB & " " & CStr(genderindex)
        Else
            ' The today record holds only the ListBox's current text in brackets followed by a
            ' space; TodayList_Read reads up to the first "]".
            NewText = vbCrLf & "[" & List_NameList.Text & "] "
        End If

        stream.Write(NewText)
        stream.Close()

        Call NameList_Read(mNameList, List_NameList)
        Call Namelist_Hightlight(List_NameList, Name)
    End Sub
    ' Delete from Namelist and remove entry from constant file (namelist.txt)
    Public Sub NameList_Delete(ByVal mNameList As List_Class, ByVal List_NameList As ListBox)
        Dim stream As System.IO.StreamWriter
        Dim NewText As String = ""
        Dim response As Integer
        Dim counter As Integer

        ' Nothing changes unless the user answers Yes. The title uses the selected item, so
        ' SelectedIndex must not be -1.
        response = MsgBox("Are you sure?", MsgBoxStyle.YesNo, "Remove '" & List_NameList.Items.Item(List_NameList.SelectedIndex) & "'")
        If response = vbYes Then

            ' Finds the first row whose name column matches the ListBox text, ignoring case, and
            ' removes index counter from all five columns so they stay aligned. The upper bound
            ' was read once on entry, so leaving right after the delete keeps counter from running
            ' past the shortened columns; with duplicate names only the first is removed.
            For counter = 1 To mNameList.GetArrayCount(1)
                If StrComp(List_NameList.Text, mNameList(2, counter), CompareMethod.Text) = 0 Then
                    mNameList.DeleteArrayItem(1, counter)
                    mNameList.DeleteArrayItem(2, counter)
                    mNameList.DeleteArrayItem(3, counter)
                    mNameList.DeleteArrayItem(4, counter)
                    mNameList.DeleteArrayItem(5, counter)
                    Exit For
                End If
            Next

            ' The file is rebuilt from the remaining rows rather than edited in place. Records
            ' come out as "[name] DOB TOB gender" from columns 2 to 5, joined by line breaks with
            ' none before the first, and lines the reader had skipped are not written back.
            stream = New System.IO.StreamWriter(PPC_NAMELIST_PATHNAME, False)

            For counter = 1 To mNameList.GetArrayCount(1)
                If counter > 1 Then
                    NewText = vbCrLf
                Else
                    NewText = ""
                End If
                NewText = NewText & "[" & mNameList(2, counter) & "] " & mNameList(3, counter) & " " & mNameList(4, counter) & " " & mNameList(5, counter)

                stream.Write(NewText)

            Next

            stream.Close()

            ' Rereading rebuilds mNameList and the ListBox from the file just written, so both
            ' match it again.
            Call NameList_Read(mNameList, List_NameList)
        End If
    End Sub

    ''' <summary>
    ''' Reads the name file, one record "[name] DOB TOB gender" a line, into columns 1 (the whole
    ''' record), 2 (name), 3 (DOB), 4 (TOB) and 5 (gender index), and lists the names. False when
    ''' there is no file or no record in it.
    ''' </summary>
    Public Function NameList_Read(ByVal mNameList As List_Class, ByVal List_NameList As ListBox) As Boolean
        Dim Record As String
        Dim Fields() As String

        ' The list and the ListBox are both cleared first, so a missing file leaves them empty and
        ' the function returns False.
        mNameList.Re_Initialize()
        List_NameList.Items.Clear()
        If Not System.IO.File.Exists(PPC_NAMELIST_PATHNAME) Then Return False

        For Each Record In System.IO.File.ReadAllLines(PPC_NAMELIST_PATHNAME)
            Record = Trim(Record)
            ' A line counts only when, after trimming, it starts with "[" and contains "] "; blank
            ' lines and any other text are skipped.
            If InStr(Record, "[") = 1 And InStr(Record, "] ") > 0 Then
                ' Everything after the first "] " is trimmed and split on single spaces, and
                ' exactly three pieces are required. A double space, which yields an empty piece,
                ' or a space inside DOB or TOB drops the line. For "[Ann Lee] 3/15/1987 0930 1"
                ' the "] " sits at 9, so the name is Mid from 2 for 7 characters, "Ann Lee", and
                ' the fields are "3/15/1987", "0930" and "1".
                Fields = Split(Trim(Mid(Record, InStr(Record, "] ") + 2)), " ")
                If Fields.Length = 3 Then
                    mNameList.AddArrayItem(1, Record)
                    mNameList.AddArrayItem(2, Mid(Record, 2, InStr(Record, "] ") - 2))
                    mNameList.AddArrayItem(3, Fields(0))
                    mNameList.AddArrayItem(4, Fields(1))
                    mNameList.AddArrayItem(5, Fields(2))
                    ' Each kept record adds one ListBox item, taken from the newest column-2
                    ' entry, so within this read ListBox index i matches list row i + 1.
                    List_NameList.Items.Add(mNameList(2, mNameList.GetArrayCount(2)))
                End If
            End If
        Next

        Return mNameList.GetArrayCount(1) > 0
    End Function

    ''' <summary>
    ''' Puts the name of the day's person, which NameList_Add keeps as "[name] ", into column 1,
    ''' item 1. Nothing is added when there is no such file or name.
    ''' </summary>
    Public Sub TodayList_Read(ByVal mTodayList As List_Class)
        Dim Record As String

        mTodayList.Re_Initialize()
        If Not System.IO.File.Exists(PPC_TODAY_PATHNAME) Then Exit Sub

        For Each Record In System.IO.File.ReadAllLines(PPC_TODAY_PATHNAME)
            Record = Trim(Record)
            ' Only the first line that starts with "[" and contains "]" is used; the blank first
            ' line that NameList_Add writes is skipped. The name runs up to the first "]", so
            ' "[Ann Lee] " gives "Ann Lee".
            If InStr(Record, "[") = 1 And InStr(Record, "]") > 0 Then
                mTodayList.AddArrayItem(1, Mid(Record, 2, InStr(Record, "]") - 2))
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the inline text of Basic_DateCheckClash_Class, dates "M/D/YYYY" joined by ";", into
    ''' column 1.
    ''' </summary>
    Public Function reFormat_to_List(ByVal InlineText As String) As List_Class
        Dim Result As New List_Class
        Dim DateText As String

        ' Empty pieces from a leading, trailing or doubled ";" are dropped, so
        ' "1/2/2024;;3/4/2024;" yields two items. The pieces are not checked as dates and are kept
        ' as text.
        For Each DateText In Split(InlineText, ";")
            If DateText <> "" Then Result.AddArrayItem(1, DateText)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Selects the item equal to Namestr, ignoring case. The loop does not stop at a match, so with
    ''' duplicates the last one wins, and with no match the selection is left as it was.
    ''' </summary>
    Public Sub Namelist_Hightlight(ByVal List_NameList As ListBox, ByVal Namestr As String)
        Dim i As Integer

        For i = 0 To List_NameList.Items.Count - 1
            If StrComp(List_NameList.Items.Item(i), Namestr, CompareMethod.Text) = 0 Then
                List_NameList.SelectedIndex = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the 1-based row of the first column-2 name equal to NametoSearch, ignoring case, or
    ''' -1 when none matches. Because NameList_Read fills the ListBox in row order, row n
    ''' corresponds to ListBox index n - 1.
    ''' </summary>
    Public Function Namelist_GetCorrespondingIndex_from_mList(ByVal mlist As List_Class, ByVal NametoSearch As String) As Integer
        Dim pointer As Integer
        Dim list_index_no As Integer = -1

        For pointer = 1 To mlist.GetArrayCount(2)
            If StrComp(mlist(2, pointer), NametoSearch, CompareMethod.Text) = 0 Then
                Return pointer
            End If
        Next pointer
        Return list_index_no

        ' If code gets here, mean Birthname in mList does not exists in the Listbox. It is
        ' a program flaw.
    End Function
    'Display 4 pillar chart
    Public Function Display4PChart(ByVal EngineUsed As Engine, ByVal ChartType As eChartType) As String
        Dim pillar1 As Integer

        Dim InputElementString As String = ""

        Dim n2 As Integer

        ' eType_H and eType_C build three blocks: a row of Element(1) to (4) prefixed "H", a row
        ' of Element(5) to (8) prefixed "E", then three hidden rows, where row n2 holds slot n2 of
        ' each of the four pillars. The C form uses the Chinese getters and drops the prefixes.
        ' With Element(1) to (4) equal to 1, 5, 3 and 7, the first H row reads "H1  H5  H3  H7  "
        ' followed by a line break.
        If ChartType = eChartType.eType_H Or ChartType = eChartType.eType_C Then

            For pillar1 = 1 To 4
                If ChartType = eChartType.eType_H Then
                    InputElementString = InputElementString & "H" & EngineUsed.Element(pillar1) & "  "
                ElseIf ChartType = eChartType.eType_C Then
                    InputElementString = InputElementString & EngineUsed.Element_Chinese(pillar1) & "  "
                End If
            Next

            InputElementString = InputElementString & vbCrLf

            For pillar1 = 5 To 8
                If ChartType = eChartType.eType_H Then
                    InputElementString = InputElementString & "E" & EngineUsed.Element(pillar1) & "  "
                ElseIf ChartType = eChartType.eType_C Then
                    InputElementString = InputElementString & EngineUsed.Element_Chinese(pillar1) & "  "
                End If
            Next


            InputElementString = InputElementString & vbCrLf & "--------- Hidden ---------" & vbCrLf

            For n2 = 1 To 3
                For pillar1 = 1 To 4
                    If ChartType = eChartType.eType_H Then
                        InputElementString = InputElementString & "H" & EngineUsed.GetHiddenElementByPillar(pillar1, n2) & "  "
                    ElseIf ChartType = eChartType.eType_C Then
                        InputElementString = InputElementString & EngineUsed.GetHiddenElementByPillar_Chinese(pillar1, n2) & "  "
                    End If
                Next
                InputElementString = InputElementString & vbCrLf
            Next

        End If


        ' The two Chinese-only types give a single row with no line break: stems from positions 1
        ' to 4, or branches from 5 to 8. eType_Title_PLY gives a fixed heading, and any other type
        ' gives "".
        If ChartType = eChartType.eType_C_OnlyHeavenStems Then
            For pillar1 = 1 To 4
                InputElementString = InputElementString & EngineUsed.Element_Chinese(pillar1) & "  "
            Next
        End If

        If ChartType = eChartType.eType_C_OnlyEarthlyBranches Then
            For pillar1 = 5 To 8
                InputElementString = InputElementString & EngineUsed.Element_Chinese(pillar1) & "  "
            Next
        End If

        If ChartType = eChartType.eType_Title_PLY Then
            InputElementString = InputElementString & " ---= Person =--      -=LP=-    -=Year=-" & vbCrLf
        End If

        Return InputElementString

    End Function


    ''' <summary>
    ''' Builds three rows for the luck pillars from Get_LuckPillar_Parameter, where index 0 carries
    ''' MaxCount and StartingAge and indices 1 to MaxCount carry each pillar's stem and branch.
    ''' Every row runs from the last pillar down to the first, so pillar 1 ends up at the right-hand
    ''' end.
    ''' </summary>
    Public Function DisplayLPChart(ByVal EngineUsed As Engine) As String
        Dim lp_cnt As Integer
        Dim InputElementString As String = ""

        InputElementString = InputElementString & vbCrLf & "------ Luck Pillar -------" & vbCrLf

        ' Display starting age of luck pillars
        For lp_cnt = EngineUsed.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.MaxCount) To 1 Step -1
            ' Ages step by ten from the truncated starting age: with a starting age of 3.6 and
            ' MaxCount 8, the row runs from 73 down to 3. Str puts a leading space before each
            ' non-negative number, so together with the appended space the row reads " 73  63 "
            ' and so on.
            InputElementString = InputElementString & Str(Int(EngineUsed.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.StartingAge)) + 10 * (lp_cnt - 1)) & " "
        Next


        InputElementString = InputElementString & vbCrLf
        ' Display Heavenly Stems
        For lp_cnt = EngineUsed.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.MaxCount) To 1 Step -1
            ' Stem and branch numbers go through ConvertHEtoChinese, so a number outside its range
            ' shows as "----".
            InputElementString = InputElementString & ConvertHEtoChinese(EngineUsed.Get_LuckPillar_Parameter(lp_cnt, eLuckPillarParameterType.Heavenly), ePillarBranchType.Heavenly) & "  "
        Next


        InputElementString = InputElementString & vbCrLf
        ' Display Earthly Branches
        For lp_cnt = EngineUsed.Get_LuckPillar_Parameter(0, eLuckPillarParameterType.MaxCount) To 1 Step -1
            InputElementString = InputElementString & ConvertHEtoChinese(EngineUsed.Get_LuckPillar_Parameter(lp_cnt, eLuckPillarParameterType.Earthly), ePillarBranchType.Earthly) & "  "
        Next

        InputElementString = InputElementString & vbCrLf

        Return InputElementString

    End Function


    ''' <summary>
    ''' Fixed legend pairing each H and E number with its Chinese character and element. The signs
    ''' alternate by number as in isYang(Integer), and the elements agree with
    ''' Get_ElementNature(Integer, ...).
    ''' </summary>
    Public Function DisplayInformation() As String
        Dim InputElementString As String
        ' Display Information
        InputElementString = vbCrLf & "---=== Information ===---" & vbCrLf
        InputElementString = InputElementString & "H1: " & ConvertHEtoChinese(1, ePillarBranchType.Heavenly) & "(+Wood)" & vbCrLf
        InputElementString = InputElementString & "H2: " & ConvertHEtoChinese(2, ePillarBranchType.Heavenly) & "(-Wood)" & vbCrLf
        InputElementString = InputElementString & "H3: " & ConvertHEtoChinese(3, ePillarBranchType.Heavenly) & "(+Fire)" & vbCrLf
        InputElementString = InputElementString & "H4: " & ConvertHEtoChinese(4, ePillarBranchType.Heavenly) & "(-Fire)" & vbCrLf
        InputElementString = InputElementString & "H5: " & ConvertHEtoChinese(5, ePillarBranchType.Heavenly) & "(+Earth)" & vbCrLf
        InputElementString = InputElementString & "H6: " & ConvertHEtoChinese(6, ePillarBranchType.Heavenly) & "(-Earth)" & vbCrLf
        InputElementString = InputElementString & "H7: " & ConvertHEtoChinese(7, ePillarBranchType.Heavenly) & "(+Metal)" & vbCrLf
        InputElementString = InputElementString & "H8: " & ConvertHEtoChinese(8, ePillarBranchType.Heavenly) & "(-Metal)" & vbCrLf
        InputElementString = InputElementString & "H9: " & ConvertHEtoChinese(9, ePillarBranchType.Heavenly) & "(+Water)" & vbCrLf
        InputElementString = InputElementString & "H10: " & ConvertHEtoChinese(10, ePillarBranchType.Heavenly) & "(-Water)" & vbCrLf
        InputElementString = InputElementString & vbCrLf

        InputElementString = InputElementString & "E1: " & ConvertHEtoChinese(1, ePillarBranchType.Earthly) & "(+Water)" & vbCrLf
        InputElementString = InputElementString & "E2: " & ConvertHEtoChinese(2, ePillarBranchType.Earthly) & "(-Earth)" & vbCrLf
        InputElementString = InputElementString & "E3: " & ConvertHEtoChinese(3, ePillarBranchType.Earthly) & "(+Wood)" & vbCrLf
        InputElementString = InputElementString & "E4: " & ConvertHEtoChinese(4, ePillarBranchType.Earthly) & "(-Wood)" & vbCrLf
        InputElementString = InputElementString & "E5: " & ConvertHEtoChinese(5, ePillarBranchType.Earthly) & "(+Earth)" & vbCrLf
        InputElementString = InputElementString & "E6: " & ConvertHEtoChinese(6, ePillarBranchType.Earthly) & "(-Fire)" & vbCrLf
        InputElementString = InputElementString & "E7: " & ConvertHEtoChinese(7, ePillarBranchType.Earthly) & "(+Fire)" & vbCrLf
        InputElementString = InputElementString & "E8: " & ConvertHEtoChinese(8, ePillarBranchType.Earthly) & "(-Earth)" & vbCrLf
        InputElementString = InputElementString & "E9: " & ConvertHEtoChinese(9, ePillarBranchType.Earthly) & "(+Metal)" & vbCrLf
        InputElementString = InputElementString & "E10: " & ConvertHEtoChinese(10, ePillarBranchType.Earthly) & "(-Metal)" & vbCrLf
        InputElementString = InputElementString & "E11: " & ConvertHEtoChinese(11, ePillarBranchType.Earthly) & "(+Earth)" & vbCrLf
        InputElementString = InputElementString & "E12: " & ConvertHEtoChinese(12, ePillarBranchType.Earthly) & "(-Water)" & vbCrLf

        Return InputElementString
    End Function


    ''' <summary>
    ''' Stem numbers 1 to 10 and branch numbers 1 to 12 each give one Chinese character, in the same
    ''' order as Get_H_ElementString and Get_E_ElementString; anything else gives "----".
    ''' </summary>
    Public Function ConvertHEtoChinese(ByVal InputElement As Integer, ByVal PillarType As ePillarBranchType) As String

        Dim chinesestring As String = "----"
        If PillarType = ePillarBranchType.Heavenly Then
            Select Case InputElement
                Case 1
                    Return "甲"
                Case 2
                    Return "乙"
                Case 3
                    Return "丙"
                Case 4
                    Return "丁"
                Case 5
                    Return "戊"
                Case 6
                    Return "己"
                Case 7
                    Return "庚"
                Case 8
                    Return "辛"
                Case 9
                    Return "壬"
                Case 10
                    Return "癸"
            End Select

        End If


        If PillarType = ePillarBranchType.Earthly Then
            Select Case InputElement
                Case 1
                    Return "子"
                Case 2
                    Return "丑"
                Case 3
                    Return "寅"
                Case 4
                    Return "卯"
                Case 5
                    Return "辰"
                Case 6
                    Return "巳"
                Case 7
                    Return "午"
                Case 8
                    Return "未"
                Case 9
                    Return "申"
                Case 10
                    Return "酉"
                Case 11
                    Return "戌"
                Case 12
                    Return "亥"
            End Select
        End If
        Return chinesestring
    End Function

    ''' <summary>
    ''' Returns True when the person's and the date's stems clash, or their branches clash, as
    ''' judged by Class_Combination.Heavenly_Earthly_Clash_2Combo. A -1 on either side of a pair,
    ''' which is what Get_Element_HE_Value returns for unknown text, skips that pair, so with both
    ''' pairs skipped the result is False.
    ''' </summary>
    Public Function CheckforClashes(ByVal Person_H_Element As Integer, ByVal Date_H_Element As Integer, ByVal Person_E_Element As Integer, ByVal Date_E_Element As Integer) As Boolean

        Dim result As Boolean
        Dim tempCb As New Class_Combination
        Dim CheckBully As Boolean
        Dim CheckDestruction As Boolean
        Dim CheckDestruction_6 As Boolean
        Dim CheckSelf As Boolean
        Dim CheckUncivilized As Boolean
        Dim CheckUngrateful As Boolean
        Dim Check_H_Bool As Boolean
        Dim Check_E_Bool As Boolean

        result = False

        CheckBully = False
        CheckDestruction = False
        CheckDestruction_6 = False
        CheckSelf = False
        CheckUncivilized = False
        CheckUngrateful = False

        If Person_H_Element = -1 Or Date_H_Element = -1 Then
            Check_H_Bool = False
        Else
            Check_H_Bool = True
        End If

        If Person_E_Element = -1 Or Date_E_Element = -1 Then
            Check_E_Bool = False
        Else
            Check_E_Bool = True
        End If

        ' Stems are passed with the Heavenly type and branches with the Earthly type, because stem
        ' and branch numbers share one range and only the type tells them apart.
        If Check_H_Bool = True Then
            If tempCb.Heavenly_Earthly_Clash_2Combo(Person_H_Element, Date_H_Element, _
                                ePillarBranchType.Heavenly) = True Then
                result = True
            End If
        End If

        If Check_E_Bool = True Then

            If tempCb.Heavenly_Earthly_Clash_2Combo(Person_E_Element, Date_E_Element, _
                                ePillarBranchType.Earthly) = True Then
                result = True
            End If

            If CheckBully = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Bully_Punishment, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

            If CheckDestruction = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Destruction, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

            If CheckDestruction_6 = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Harm_6, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

            If CheckSelf = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Self_punishment, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

            If CheckUncivilized = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Uncivilized_Punishment, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

            If CheckUngrateful = True Then
                If tempCb.Three_Persecuting_Clashes_2Combo(ePunishmentType.Ungrateful_Punishment, _
                                                 Person_E_Element, Date_E_Element) = True Then result = True
            End If

        End If


        Return result

    End Function

    ''' <summary>
    ''' Returns the first date of a record month next to Date_String's, found by walking
    ''' Class_Binary10kCalendarModule records one day at a time. Moving forward (+1) stops on the
    ''' first day of the following monthB; moving backward (-1) stops on the first day of
    ''' Date_String's own monthB.
    ''' </summary>
    Public Function FindMonthStartMarker(ByVal Date_String As String, ByVal Fwdcycle As Integer) As Date


        Dim mthA As Integer
        Dim mthB As Integer

        Dim mthStartDate As Date
        Dim StartDate As Date
        Dim mod10kcal As New Class_Binary10kCalendarModule

        Dim record As New Class_Binary10kCalendarModule.DataRecord

        StartDate = CDate(Date_String)

        ' Any step larger than one is reduced to its sign, so -5 becomes -1 and 3 becomes 1, while
        ' 0 and ±1 pass through. With 0 the first pass rereads the start date, its monthB equals
        ' the target, and the start date itself is returned.
        If Math.Abs(Fwdcycle) > 1 Then
            If Fwdcycle < 0 Then
                Fwdcycle = -1
            End If
            If Fwdcycle >= 0 Then
                Fwdcycle = 1
            End If
        End If

        ' The loop leaves only through a match, which overwrites this default.
        mthStartDate = Today

        If mod10kcal.ReadRecord(StartDate, record) = True Then
            ' The target is the month next to the start date's month in the direction of travel:
            ' for a start date in monthB 5, moving forward looks for 6 and moving back looks for
            ' 4.
            mthA = record.monthB + Fwdcycle
            ' Stepping back from month 1 gives 0 and forward from month 12 gives 13. They are
            ' mapped to 12 and 1 so they can match a record's monthB.
            If mthA = 0 Then
                mthA = 12
            End If
            If mthA = 13 Then
                mthA = 1
            End If
        End If

        ' Each pass moves one day and rereads; days whose record cannot be read are stepped over.
        ' The loop ends only when a readable record carries the target month.
        Do
            StartDate = StartDate.AddDays(Fwdcycle)
            If mod10kcal.ReadRecord(StartDate, record) = True Then
                mthB = record.monthB
                If mthB = mthA Then
                    ' Going back, the first match is the last day of the earlier month, so one day
                    ' is added to land on the first day of the start date's month. When the start
                    ' date is itself that first day, the walk matches the previous day at once and
                    ' returns the start date.
                    If Fwdcycle = -1 Then
                        StartDate = StartDate.AddDays(1)
                    End If

                    mthStartDate = StartDate
                    Exit Do
                End If
            End If
        Loop


        Return mthStartDate

    End Function

    ' Find out the day count between the given date and the month marker
    Public Function FindDaysFromSeasonMarker(ByVal Date_String As String, ByVal Fwdcycle As Integer) As Integer

        ' Math.Abs makes both directions positive, and TimeSpan.Days drops any part of a day. On
        ' the last day of a record month, a forward search gives 1.
        FindDaysFromSeasonMarker = Math.Abs(FindMonthStartMarker(Date_String, Fwdcycle).Subtract(CDate(Date_String)).Days)

    End Function

    ' Find out the day count between the given date and the start of the present season
    Public Function FindDaysFromStartSeasonMarker(ByVal Date_String As String) As Integer

        ' Equivalent to FindDaysFromSeasonMarker with -1: the first day of a record month gives 0
        ' and the tenth day gives 9.
        FindDaysFromStartSeasonMarker = Math.Abs(FindMonthStartMarker(Date_String, -1).Subtract(CDate(Date_String)).Days)

    End Function

    ' New lifecycle in H
    Public Function ConvertLifeCycleStagetoString(ByVal LifeCycle As eLifeCycleofTenHeavenlyStem) As String

        ' Bracketed stage names for display; any value outside the twelve cases gives "".
        Select Case LifeCycle

            Case eLifeCycleofTenHeavenlyStem.Birth : Return "[Birth]"
            Case eLifeCycleofTenHeavenlyStem.Bath : Return "[Bath]"
            Case eLifeCycleofTenHeavenlyStem.Attire : Return "[Attire]"
            Case eLifeCycleofTenHeavenlyStem.Coming_of_Age : Return "[Coming_of_Age]"
            Case eLifeCycleofTenHeavenlyStem.Prosperity_Peak : Return "[Prosperity_Peak]"
            Case eLifeCycleofTenHeavenlyStem.Ageing : Return "[Ageing]"
            Case eLifeCycleofTenHeavenlyStem.Sickness : Return "[Sickness]"
            Case eLifeCycleofTenHeavenlyStem.Death : Return "[Death]"
            Case eLifeCycleofTenHeavenlyStem.Grave : Return "[Grave]"
            Case eLifeCycleofTenHeavenlyStem.Repose : Return "[Repose]"
            Case eLifeCycleofTenHeavenlyStem.Conception : Return "[Conception]"
            Case eLifeCycleofTenHeavenlyStem.Nurture : Return "[Nurture]"
            Case Else : Return ""

        End Select

    End Function

    Public Function ConvertLifeCycleStrengthtoString(ByVal LifeCycleStrength As eLifeCycleStrength) As String

        ' Only the Weak text carries a leading space; unlisted values give "".
        Select Case LifeCycleStrength
            Case eLifeCycleStrength.Weak : Return " [Weak]"
            Case eLifeCycleStrength.Average : Return "[Average]"
            Case eLifeCycleStrength.Strong : Return "[Strong]"
            Case Else : Return ""
        End Select

    End Function

    ''' <summary>
    ''' Compares the person's Element(2) with the date's element at ElementNumber through
    ''' Class_God.Identify10G, then translates the result. eLanguageType_Chinese selects
    ''' Translate10GodtoChineseString, and every other language selects Translate10GodtoString.
    ''' </summary>
    Public Function Get10Gods(ByVal PersonEngine As Engine, ByVal DateEngine As Engine, ByVal ElementNumber As Integer, ByVal LanguageType As eLanguageType) As String
        Dim cGod As New Class_God
        Dim returnstring As String
        If LanguageType = eLanguageType.eLanguageType_Chinese Then
            returnstring = cGod.Translate10GodtoChineseString(cGod.Identify10G(PersonEngine.Element(2), DateEngine.Element(ElementNumber)))

        Else
            returnstring = cGod.Translate10GodtoString(cGod.Identify10G(PersonEngine.Element(2), DateEngine.Element(ElementNumber)))
        End If

        Return returnstring

    End Function

    ''' <summary>
    ''' Works like Get10Gods, but the date side is hidden-stem slot HiddenElementNumber (1 to 3) of
    ''' the value in DateEngine's ElementNumber position, fetched through Get_HiddenElement. An
    ''' empty slot passes -1 to Identify10G.
    ''' </summary>
    Public Function Get10GodsHidden(ByVal PersonEngine As Engine, ByVal DateEngine As Engine, ByVal ElementNumber As Integer, ByVal HiddenElementNumber As Integer, ByVal LanguageType As eLanguageType) As String
        Dim cGod As New Class_God
        Dim returnstring As String
        returnstring = ""

        If LanguageType = eLanguageType.eLanguageType_Chinese Then
            returnstring = cGod.Translate10GodtoChineseString(cGod.Identify10G(PersonEngine.Element(2), Get_HiddenElement(DateEngine, ElementNumber, HiddenElementNumber)))
        Else
            returnstring = cGod.Translate10GodtoString(cGod.Identify10G(PersonEngine.Element(2), Get_HiddenElement(DateEngine, ElementNumber, HiddenElementNumber)))
        End If

        Return returnstring

    End Function

    ''' <summary>
    ''' Get_HiddenStem reads the value held in Element(ElementNumber) as a branch number, and the
    ''' chosen slot is converted to Integer. With Element(ElementNumber) = 3 and slot 2, the row "1
    ''' 3 5" gives 3.
    ''' </summary>
    Public Function Get_HiddenElement(ByVal HybridEngine As Engine, ByVal ElementNumber As Integer, ByVal HiddenElementNumber As Integer) As Integer
        Dim tempList As List_Class

        tempList = Get_HiddenStem(HybridEngine.Element(ElementNumber))
        Return CInt(tempList(1, HiddenElementNumber))

    End Function

    ''' <summary>
    ''' The hidden stems of a branch, main stem first, as items 1 to 3 of column 1; "-1" fills the
    ''' slots of a branch that holds fewer, and all three for a number outside 1 to 12.
    ''' </summary>
    Public Function Get_HiddenStem(ByVal Branch As Integer) As List_Class
        ' Index 0 is a blank placeholder, so a branch number indexes its own row; each row lists
        ' stem numbers separated by single spaces. Branch 12 gives "9", "1", "-1" and branch 2
        ' gives "6", "10", "8".
        Dim HiddenStems() As String = {"", "10", "6 10 8", "1 3 5", "2", "5 2 10", "3 5 7", "4 6", "6 4 2", "7 9 5", "8", "5 8 4", "9 1"}
        ' Starting from an empty array lets an out-of-range branch reach the loop with no stems,
        ' so all three slots become "-1".
        Dim Stems() As String = {}
        Dim result As New List_Class
        Dim i As Integer

        If Branch >= 1 And Branch <= 12 Then Stems = Split(HiddenStems(Branch), " ")
        For i = 0 To 2
            If i < Stems.Length Then
                result.AddArrayItem(1, Stems(i))
            Else
                result.AddArrayItem(1, "-1")
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Pinyin for stem numbers 1 to 10 and branch numbers 1 to 12, in the same order as
    ''' ConvertHEtoChinese; anything else gives "". Stem 5 and branch 7 both give "Wu", so the text
    ''' alone does not say which kind it came from.
    ''' </summary>
    Public Function ConvertHEtoHanYuPinYin(ByVal InputElement As Integer, ByVal PillarType As ePillarBranchType) As String

        Dim chinesestring As String = ""
        If PillarType = ePillarBranchType.Heavenly Then
            Select Case InputElement
                Case 1
                    Return "Jia"
                Case 2
                    Return "Yi"
                Case 3
                    Return "Bing"
                Case 4
                    Return "Ding"
                Case 5
                    Return "Wu"
                Case 6
                    Return "Ji"
                Case 7
                    Return "Geng"
                Case 8
                    Return "Xin"
                Case 9
                    Return "Ren"
                Case 10
                    Return "Kui"
            End Select
        End If
        If PillarType = ePillarBranchType.Earthly Then
            Select Case InputElement
                Case 1
                    Return "Zi"
                Case 2
                    Return "Chou"
                Case 3
                    Return "Yin"
                Case 4
                    Return "Mou"
                Case 5
                    Return "Chen"
                Case 6
                    Return "Si"
                Case 7
                    Return "Wu"
                Case 8
                    Return "Wei"
                Case 9
                    Return "Shen"
                Case 10
                    Return "You"
                Case 11
                    Return "Xu"
                Case 12
                    Return "Hai"
            End Select
        End If
        Return chinesestring
    End Function
    'ConvertCelestrialAnimal 
    Public Function Get_Celestrial_Animal(ByVal ElementNumber As Integer, ByVal eLang As eLanguageType) As String
        Dim ReturnString As String = ""

        ' Only English is handled: branch numbers 1 to 12 give the animal words that begin
        ' Get_E_ElementString's names, and any other number or language gives "".
        If eLang = eLanguageType.eLanguageType_English Then

            Select Case ElementNumber

                Case 1
                    ReturnString = "Rat"
                Case 2
                    ReturnString = "Ox"
                Case 3
                    ReturnString = "Tiger"
                Case 4
                    ReturnString = "Rabbit"
                Case 5
                    ReturnString = "Dragon"
                Case 6
                    ReturnString = "Snake"
                Case 7
                    ReturnString = "Horse"
                Case 8
                    ReturnString = "Goat"
                Case 9
                    ReturnString = "Monkey"
                Case 10
                    ReturnString = "Rooster"
                Case 11
                    ReturnString = "Dog"
                Case 12
                    ReturnString = "Pig"
                Case Else
                    ReturnString = ""

            End Select

        End If

        Return ReturnString

    End Function
End Module
