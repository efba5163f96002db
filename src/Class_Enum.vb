''' <summary>
''' Every enum the chart code names. Stems are numbered 1 to 10 and branches 1 to 12 elsewhere;
''' these only name kinds, options and positions.
''' </summary>
Public Class Class_Enum

    Public Enum eElementNatureType
        NoElement = 0
        Wood = 1
        Fire = 2
        Earth = 3
        Metal = 4
        Water = 5
    End Enum

    Public Enum ePillarBranchType
        Heavenly = 1
        Earthly = 2
    End Enum

    Public Enum eTimeComponent
        eHour
        eMinute
    End Enum

    ' Same order as Module_Common.eDateComponent.
    Public Enum eDateComponent
        eDay
        eMonth
        eYear
    End Enum

    Public Enum eBirthDestroy
        none
        BirthElement
        DrainByTargetElement
        DestroyTargetElement
        DestroyByTargetElement
    End Enum

    Public Enum eFileType
        eNameList
        eToday
    End Enum

    Public Enum eChartType
        eType_H
        eType_C
        eType_C_OnlyHeavenStems
        eType_C_OnlyEarthlyBranches
        eType_Title_PLY
    End Enum

    Public Enum eLuckPillarParameterType
        MaxCount
        StartingAge
        Heavenly
        Earthly
    End Enum

    Public Enum ePunishmentType
        Normal_Clash
        Harm_6
        Destruction
        Ungrateful_Punishment
        Bully_Punishment
        Uncivilized_Punishment
        Self_punishment
    End Enum

    Public Enum eLifeCycleofTenHeavenlyStem
        Birth
        Bath
        Attire
        Coming_of_Age
        Prosperity_Peak
        Ageing
        Sickness
        Death
        Grave
        Repose
        Conception
        Nurture
    End Enum

    Public Enum eLifeCycleStrength
        Weak
        Average
        Strong
    End Enum

    Public Enum eLanguageType
        eLanguageType_English
        eLanguageType_Chinese
    End Enum

    ' Engine.mGender holds 1 for a male and -1 for a female.
    Public Enum eGender
        MALE = 1
    End Enum

    ' The pillar numbers of Class_Basic_Element: 1 hour, 2 day, 3 month, 4 year.
    Public Enum ePillarLocation
        eHourPillar = 1
        eDayPillar = 2
        eMonthPillar = 3
        eYearPillar = 4
    End Enum

    ' The chart positions of Class_Basic_Element: stems 1 to 4, branches 5 to 8.
    Public Enum ePillarProperty
        HeavenStem_Hour = 1
        HeavenStem_Day = 2
        HeavenStem_Month = 3
        HeavenStem_Year = 4
        EarthlyBranch_Hour = 5
        EarthlyBranch_Day = 6
        EarthlyBranch_Month = 7
        EarthlyBranch_Year = 8
    End Enum

    Public Enum eIncrementalRate
        eRate_Daily
    End Enum

End Class
