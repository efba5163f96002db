' Loads a list of people, shows the selected person's stem and branch elements, and runs a daily
' clash scan over a chosen span of years. On load the name grid is filled and default years and
' checkboxes are set. Changing the selection rebuilds the person engine from columns 3, 4 and 5 of
' that person's row. Compute passes the same person data and the checked pillar options to a
' date-check engine, converts its inline result into a list and shows it on the results calendar
' form as a modal dialog.
Imports PriroFen.Class_Enum
Public Class Form_ModuleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid read as (column, row): columns 3 and 4 feed the engines' Init and column 5 gives the
    ''' sex sign.
    ''' </summary>
    Dim mNameList As New PriroFen.List_Class
    Dim mLPList As New PriroFen.List_Class
    Dim mYearList As New PriroFen.List_Class

    Dim PersonEngine As New Engine
    Dim LPEngine As New Class_LP
    ''' <summary>
    ''' Replaced on every Compute run with the newest converted results.
    ''' </summary>
    Dim mResultsList As PriroFen.List_Class
    Dim D12Engine As New Class_Deities12

    Private Sub Form_ModuleX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NameList_Read(mNameList, List_NameList)

        ' With no names the load stops here, so default years and checkbox presets are not
        ' applied.
        If mNameList.GetArrayCount(1) = 0 Then
            MsgBox("No name defined")
            Exit Sub
        End If

        ' A first Compute with these defaults scans one year starting 01/01/2007.
        TextBox_StartYear.Text = "2007"
        TextBox_NoYear.Text = "1"
        Form_ResultsCalendar.Label_DeityMeaning.Text = ""

        Form_ResultsCalendar.Visible = False

        ' Presets day stem, year stem and year branch, matching the mapping in Compute.
        CheckBox2.Checked = True
        CheckBox4.Checked = True
        CheckBox8.Checked = True

    End Sub

    Private Sub Button_Compute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Compute.Click

        '// Check at least 1 st for comparison
        Dim DateCheckClassEngine As New Basic_DateCheckClash_Class
        Dim bOK As Boolean

        bOK = False

        ' Any single checked box is enough; with none the handler exits before the button is
        ' disabled.
        If CheckBox1.Checked Then bOK = True
        If CheckBox2.Checked Then bOK = True
        If CheckBox3.Checked Then bOK = True
        If CheckBox4.Checked Then bOK = True

        If CheckBox5.Checked Then bOK = True
        If CheckBox6.Checked Then bOK = True
        If CheckBox7.Checked Then bOK = True
        If CheckBox8.Checked Then bOK = True

        If Not bOK Then
            MsgBox("Pls select at least 1", , "No Structure selected")
            Exit Sub
        End If

        ' Stays disabled until ShowDialog returns, so no second run can start while results are
        ' open.
        Button_Compute.Enabled = False

        With DateCheckClassEngine

            ' Runs first on every click, before any person data or options are set.
            .Re_Initialize()

            Dim iNameIndex As Integer
            iNameIndex = Namelist_GetCorrespondingIndex_from_mList(mNameList, List_NameList.Text)

            Dim iSex As Integer
            ' Zero gives +1 and any other value gives -1.
            If mNameList(5, iNameIndex) = 0 Then
                iSex = +1
            Else
                iSex = -1
            End If
            .Init(mNameList(3, iNameIndex), _
                    mNameList(4, iNameIndex), _
                    iSex)

            ' Each checked box turns on one pillar property; unchecked boxes make no call.
            If CheckBox1.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.HeavenStem_Hour, True)
            If CheckBox2.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.HeavenStem_Day, True)
            If CheckBox3.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.HeavenStem_Month, True)
            If CheckBox4.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.HeavenStem_Year, True)
            If CheckBox5.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.EarthlyBranch_Hour, True)
            If CheckBox6.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.EarthlyBranch_Day, True)
            If CheckBox7.Checked Then _
              .SetPillarCheckOption(Class_Enum.ePillarProperty.EarthlyBranch_Month, True)
            If CheckBox8.Checked Then _
             .SetPillarCheckOption(Class_Enum.ePillarProperty.EarthlyBranch_Year, True)


            .SetClashTypeCheckOption(Class_Enum.ePunishmentType.Normal_Clash, True)

            .SetFacilityOption(Basic_DateCheckClash_Class.Basic_DateCheckClash_eFacilitiesType.DetectBasicClashes)
            .SetIncrementalRate(Class_Enum.eIncrementalRate.eRate_Daily)

            '// Set period.

            .SetYearsToProcess(CInt(Val(TextBox_NoYear.Text)))
            ' Val keeps only the leading number, so "2007" gives "01/01/2007" and non-numeric text
            ' gives year 0.
            .SetStartingTestDate("01/01/" & Val(TextBox_StartYear.Text))

            .Compute_Basic_DateCheckClass()

            mResultsList = reFormat_to_List(DateCheckClassEngine.Get_Basic_DateCheckClass_Result_inlineformat())
        End With

        Form_ResultsCalendar.FillBoldDates(mResultsList)
        ' Uses today's date, not the selected person or the scanned period.
        Form_ResultsCalendar.Label_DeityMeaning.Text = _
            D12Engine.ComputeADay(CStr(Date.Today))

        Form_ResultsCalendar.ShowDialog()

        Button_Compute.Enabled = True


    End Sub


    ''' <summary>
    ''' Recomputes the person engine on each selection change, using the same column mapping as
    ''' Compute.
    ''' </summary>
    Private Sub List_NameList_SelectedIndexChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles List_NameList.SelectedIndexChanged
        Dim iNameIndex As Integer
        iNameIndex = Namelist_GetCorrespondingIndex_from_mList(mNameList, List_NameList.Text)

        Dim iSex As Integer
        If mNameList(5, iNameIndex) = 0 Then
            iSex = +1
        Else
            iSex = -1
        End If

        PersonEngine.Init(mNameList(3, iNameIndex), _
                            mNameList(4, iNameIndex), _
                            iSex)
        PersonEngine.compute()

        ' Indices 1–4 are shown as stems and 5–8 as branches, separated by three spaces.
        Label_HStem.Text = PersonEngine.Element_Chinese(1) & "   " & _
                           PersonEngine.Element_Chinese(2) & "   " & _
                           PersonEngine.Element_Chinese(3) & "   " & _
                           PersonEngine.Element_Chinese(4)

        Label_EBranch.Text = PersonEngine.Element_Chinese(5) & "   " & _
                           PersonEngine.Element_Chinese(6) & "   " & _
                           PersonEngine.Element_Chinese(7) & "   " & _
                           PersonEngine.Element_Chinese(8)


    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Closes the results form before this one.
        Form_ResultsCalendar.Close()
        Me.Close()

    End Sub

End Class
