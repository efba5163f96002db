''' <summary>
''' Marks result dates in bold on the MC calendar and shows, for whichever date is picked, the text
''' that D12Engine.ComputeADay returns. FillBoldDates hands in the result list and then calls the
''' load handler again, so the bold set is rebuilt even when the form is already loaded.
''' </summary>
Public Class Form_ResultsCalendar

    Private LocalResults As New List_Class
    Private D12Engine As New Class_Deities12

    Private Sub MC_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC.DateChanged
        ' The picked date is passed as a string, so its format follows the current culture through
        ' CStr.
        Label_DeityMeaning.Text = D12Engine.ComputeADay(CStr(e.Start.Date))
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the days bold, also when the form was loaded before.
    ''' </summary>
    Public Sub FillBoldDates(ByVal Results As List_Class)
        LocalResults = Results
        Form_ResultsCalendar_Load(Me, EventArgs.Empty)
    End Sub

    Private Sub Form_ResultsCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Double
        Dim Y As Double
        Dim mon As Double
        Dim day As Double
        Dim BoldDates As New List(Of DateTime)

        ' Only row 1 of the list is read, from index 1 up to its count, so an empty list leaves no
        ' bold dates.
        For x = 1 To LocalResults.GetArrayCount(1)
            Y = getDateComponent(LocalResults(1, x), Class_Enum.eDateComponent.eYear)
            mon = getDateComponent(LocalResults(1, x), Class_Enum.eDateComponent.eMonth)
            day = getDateComponent(LocalResults(1, x), Class_Enum.eDateComponent.eDay)

            BoldDates.Add(New DateTime(Y, mon, day))

        Next x
        ' Assigning the whole array replaces any earlier bold dates.
        MC.BoldedDates = BoldDates.ToArray()
    End Sub
End Class
