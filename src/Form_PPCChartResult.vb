' Shows a finished chart for one person: a name and gender line, a birth date line, and a grid of
' picture boxes filled from the integer codes an Engine returns. InitForm does all the work in two
' phases. First it turns each code into a new Bitmap copied from the Resource_FourPillar resources
' and stores it in the class-level arrays Images, HidImages and LuckImages. Then it assigns those
' bitmaps to the matching picture boxes and writes the ten-year age labels. The form shows nothing
' until InitForm has run on it, and the birth date line also reads the current time selection on
' Form_PPCFreeEdition.
#Region "Imports"
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
#End Region

''' <summary>
''' Each picture box is set to StretchImage before its image is assigned, so the resource bitmaps
''' fill their boxes whatever their size.
''' </summary>
Public Class Form_PPCChartResult

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer constructor builds the controls only; the chart content comes later from
    ''' InitForm, which expects the controls to exist already.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'This InitForm Function must be called right after Me.New()
    Public Sub InitForm(ByVal EngineUsed As Engine)


        ' The gender suffix is a two-way choice: any mGender other than MALE, including an unset
        ' value, is shown as Female.
        Label_PersonName.Text = "Name: " & EngineUsed.mName
        If EngineUsed.mGender = Class_Enum.eGender.MALE Then
            Label_PersonName.Text = Label_PersonName.Text & "   (Male)"
        Else
            Label_PersonName.Text = Label_PersonName.Text & "   (Female)"
        End If

        ' The time part comes from the default instance of Form_PPCFreeEdition rather than from
        ' EngineUsed. If nothing is selected in that combo box, SelectedItem is Nothing, and VB
        ' string concatenation treats it as empty, so the line ends in ", ".
        Label_DOB.Text = "DOB: " & EngineUsed.mDOB & ", " & Form_PPCFreeEdition.ComboBox_Time.SelectedItem

        ''Earth and Heaven Pillar
        Dim i As Integer
        ' Element(1) to Element(4) hold stem codes 1 to 10 and map to the H resources. Slot 1
        ' feeds the time box, 2 the day box, 3 the month box and 4 the year box, as the
        ' assignments further down show. For example, Element(2) = 7 loads H7 into Images(2),
        ' which becomes the day stem picture.
        For i = 1 To 4
            ' Clearing the slot first means a code with no Case match, such as 0 or 11, leaves the
            ' slot Nothing and its picture box blank. Without it, a bitmap left from an earlier
            ' InitForm call would stay in the slot.
            Images(i) = Nothing
            Select Case EngineUsed.Element(i)
                Case 1
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next
        ' Element(5) to Element(8) hold branch codes 1 to 12 and map to the E resources. They use
        ' the same time, day, month and year order as slots 1 to 4, so Element(i) and Element(i +
        ' 4) form one pillar.
        For i = 5 To 8
            Images(i) = Nothing
            Select Case EngineUsed.Element(i)
                Case 1
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E1)
                Case 2
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E2)
                Case 3
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E3)
                Case 4
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E4)
                Case 5
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E5)
                Case 6
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E6)
                Case 7
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E7)
                Case 8
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E8)
                Case 9
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E9)
                Case 10
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E10)
                Case 11
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E11)
                Case 12
                    Images(i) = New Bitmap(My.Resources.Resource_FourPillar.E12)
            End Select
        Next

        ''Hidden Element
        Dim Element As Integer
        ' Each pillar has up to three hidden stems. They are packed into HidImages in consecutive
        ' groups of three: 1 to 3 for the hour pillar, 4 to 6 for day, 7 to 9 for month and 10 to
        ' 12 for year. Every hidden code is a stem, so only the H resources are used. A pillar
        ' with fewer than three hidden stems shows blank boxes wherever the code has no Case
        ' match.
        For i = 1 To 3
            HidImages(i) = Nothing
            ' GetHidden_Element is called once for each of the twelve slots. Its first argument is
            ' the position within the pillar, from 1 to 3.
            Element = EngineUsed.GetHidden_Element(i, Class_Enum.ePillarLocation.eHourPillar)
            Select Case Element
                Case 1
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next
        For i = 4 To 6
            HidImages(i) = Nothing
            ' i - 3 turns the array slots 4, 5 and 6 back into positions 1, 2 and 3 of the day
            ' pillar. The loops for month (i - 6) and year (i - 9) follow the same rule.
            Element = EngineUsed.GetHidden_Element(i - 3, Class_Enum.ePillarLocation.eDayPillar)
            Select Case Element
                Case 1
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next
        For i = 7 To 9
            HidImages(i) = Nothing
            Element = EngineUsed.GetHidden_Element(i - 6, Class_Enum.ePillarLocation.eMonthPillar)
            Select Case Element
                Case 1
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next
        For i = 10 To 12
            HidImages(i) = Nothing
            Element = EngineUsed.GetHidden_Element(i - 9, Class_Enum.ePillarLocation.eYearPillar)
            Select Case Element
                Case 1
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    HidImages(i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next
          
        ''LuckPillar Heavenly Stem
        For i = 1 To 9
            ' LuckImages is used as a two-row table: row 1 holds the stem and row 2 the branch of
            ' each of the nine luck pillars, in columns 1 to 9. Row 0 and columns 10 to 12 of the
            ' array are never written.
            LuckImages(1, i) = Nothing
            ' Get_LuckPillar_Parameter is called with the pillar number 1 to 9 here. The age
            ' labels below pass 0 with StartingAge instead.
            Select Case EngineUsed.Get_LuckPillar_Parameter(i, Class_Enum.eLuckPillarParameterType.Heavenly)
                Case 1
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H1)
                Case 2
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H2)
                Case 3
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H3)
                Case 4
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H4)
                Case 5
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H5)
                Case 6
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H6)
                Case 7
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H7)
                Case 8
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H8)
                Case 9
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H9)
                Case 10
                    LuckImages(1, i) = New Bitmap(My.Resources.Resource_FourPillar.H10)
            End Select
        Next

        For i = 1 To 9
            LuckImages(2, i) = Nothing
            ' The branch row accepts codes 1 to 12 and the E resources, while the stem row accepts
            ' only 1 to 10 and the H resources. The two rows are built the same way as the natal
            ' pillar slots.
            Select Case EngineUsed.Get_LuckPillar_Parameter(i, Class_Enum.eLuckPillarParameterType.Earthly)
                Case 1
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E1)
                Case 2
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E2)
                Case 3
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E3)
                Case 4
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E4)
                Case 5
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E5)
                Case 6
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E6)
                Case 7
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E7)
                Case 8
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E8)
                Case 9
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E9)
                Case 10
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E10)
                Case 11
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E11)
                Case 12
                    LuckImages(2, i) = New Bitmap(My.Resources.Resource_FourPillar.E12)
            End Select
        Next

        'Four Pillar
        'Heavenly Stem
        H_Time_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ' Only the assignments tie array slots to screen positions. If the order of the Element or
        ' GetHidden_Element slots changes, these lines must change with it.
        H_Time_PicBox.Image = Images(1)
        H_Day_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        H_Day_PicBox.Image = Images(2)
        H_Month_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        H_Month_PicBox.Image = Images(3)
        H_Year_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        H_Year_PicBox.Image = Images(4)
        'Earthly Branches
        E_Time_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        E_Time_PicBox.Image = Images(5)
        E_Day_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        E_Day_PicBox.Image = Images(6)
        E_Month_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        E_Month_PicBox.Image = Images(7)
        E_Year_PicBox.SizeMode = PictureBoxSizeMode.StretchImage
        E_Year_PicBox.Image = Images(8)
        '''' Hidden Element
        Hid_Time_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Time_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Time_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        ' Within each pillar, box 1 gets the first hidden position, box 2 the second and box 3 the
        ' third.
        Hid_Time_PicBox1.Image = HidImages(1)
        Hid_Time_PicBox2.Image = HidImages(2)
        Hid_Time_PicBox3.Image = HidImages(3)
        Hid_Day_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Day_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Day_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Day_PicBox1.Image = HidImages(4)
        Hid_Day_PicBox2.Image = HidImages(5)
        Hid_Day_PicBox3.Image = HidImages(6)
        Hid_Month_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Month_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Month_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Month_PicBox1.Image = HidImages(7)
        Hid_Month_PicBox2.Image = HidImages(8)
        Hid_Month_PicBox3.Image = HidImages(9)
        Hid_Year_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Year_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Year_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        Hid_Year_PicBox1.Image = HidImages(10)
        Hid_Year_PicBox2.Image = HidImages(11)
        Hid_Year_PicBox3.Image = HidImages(12)

        ''LuckPillar Pictures
        TenYr_H_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox4.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox5.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox6.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox7.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox8.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_H_PicBox9.SizeMode = PictureBoxSizeMode.StretchImage
        ' TenYr box n shows luck pillar n, taken from column n of LuckImages, so the boxes run
        ' left to right in pillar order 1 to 9.
        TenYr_H_PicBox1.Image = LuckImages(1, 1)
        TenYr_H_PicBox2.Image = LuckImages(1, 2)
        TenYr_H_PicBox3.Image = LuckImages(1, 3)
        TenYr_H_PicBox4.Image = LuckImages(1, 4)
        TenYr_H_PicBox5.Image = LuckImages(1, 5)
        TenYr_H_PicBox6.Image = LuckImages(1, 6)
        TenYr_H_PicBox7.Image = LuckImages(1, 7)
        TenYr_H_PicBox8.Image = LuckImages(1, 8)
        TenYr_H_PicBox9.Image = LuckImages(1, 9)

        TenYr_E_PicBox1.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox2.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox3.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox4.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox5.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox6.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox7.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox8.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox9.SizeMode = PictureBoxSizeMode.StretchImage
        TenYr_E_PicBox1.Image = LuckImages(2, 1)
        TenYr_E_PicBox2.Image = LuckImages(2, 2)
        TenYr_E_PicBox3.Image = LuckImages(2, 3)
        TenYr_E_PicBox4.Image = LuckImages(2, 4)
        TenYr_E_PicBox5.Image = LuckImages(2, 5)
        TenYr_E_PicBox6.Image = LuckImages(2, 6)
        TenYr_E_PicBox7.Image = LuckImages(2, 7)
        TenYr_E_PicBox8.Image = LuckImages(2, 8)
        TenYr_E_PicBox9.Image = LuckImages(2, 9)

        ''LuckPillar
        'Age
        TenYr_Age_Values_9.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 80).ToString("##")
        ' The starting age is fetched again for each label, and label n shows it plus 10 × (n −
        ' 1). The "##" format prints no digits for a zero value and does not cap the width, so 85
        ' prints as "85" and 105 as "105".
        TenYr_Age_Values_8.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 70).ToString("##")
        TenYr_Age_Values_7.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 60).ToString("##")
        TenYr_Age_Values_6.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 50).ToString("##")

        TenYr_Age_Values_5.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 40).ToString("##")
        TenYr_Age_Values_4.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 30).ToString("##")
        TenYr_Age_Values_3.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 20).ToString("##")
        TenYr_Age_Values_2.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 10).ToString("##")

        ' "#0" prints a starting age of 0 as "0". Every other box adds a multiple of 10 to the same
        ' value. With a starting age of 3, boxes 1 to 9 read 3, 13, 23 and so on up to 83.
        TenYr_Age_Values_1.Text = (EngineUsed.Get_LuckPillar_Parameter(0, Class_Enum.eLuckPillarParameterType.StartingAge) + 00).ToString("#0")

    End Sub

#End Region


    ''' <summary>
    ''' The arrays use VB upper bounds, so Images has slots 0 to 8, HidImages 0 to 12 and LuckImages
    ''' (0 to 2, 0 to 12). The code writes only from index 1. The arrays live on the form so the
    ''' bitmaps are kept alongside the picture boxes that display them.
    ''' </summary>
    Private Images(8) As Bitmap
    Private HidImages(12) As Bitmap
    Private LuckImages(2, 12) As Bitmap

    ''' <summary>
    ''' Closing the form by menu follows the normal Form.Close path, so it behaves the same as
    ''' closing the window.
    ''' </summary>
    Private Sub MenuItem_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Close.Click
        Me.Close()
    End Sub

End Class
