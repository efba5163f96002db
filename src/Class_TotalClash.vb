''' <summary>
''' Holds state for a clash analysis over dates: an output string, a date engine, list buffers and
''' four person-element usage flags. The flags are indexed 1 to 4, and slot 0 is never used. The
''' constructor runs Re_initialized, which empties the output, clears the frame to check and sets a
''' 50-year processing cap.
''' </summary>
Public Class Class_TotalClash

    Private AnalysisOutputStr As String
    Private ListofDatesToCheck As New List_Class
    Private DateEngine As New Engine
    Private UsablePerson_E_Element(4) As Integer
    Private UsablePerson_E_ElementFlag(4) As Boolean
    Private CombClass As New Class_Combination
    Private UsablePersonLPElement As New List_Class
    Private UsableDayElement As New List_Class
    Private UsableDates As New List_Class
    Private FrameOption(5) As Boolean
    Private MAX_YEAR_TO_PROCESS As Integer
    Private FrametoCheck As Class_Enum.eElementNatureType

    Public Function GetAnalysisResult() As String
        Return AnalysisOutputStr
    End Function


    Private Function PersonElementUsableCount() As Integer
        Dim i As Integer
        Dim counter As Integer

        counter = 0
        For i = 1 To 4
            ' Only slots 1 to 4 are counted, so the result ranges from 0 to 4.
            If UsablePerson_E_ElementFlag(i) = True Then counter = counter + 1
        Next

        Return counter
    End Function

    Private Function ResetPersonElementUsableCount() As Integer
        Dim i As Integer

        For i = 1 To 4
            UsablePerson_E_ElementFlag(i) = True
        Next

    End Function


    Public Sub Re_initialized()
        FrametoCheck = Class_Enum.eElementNatureType.NoElement
        AnalysisOutputStr = ""
        MAX_YEAR_TO_PROCESS = 50
    End Sub

    Public Sub New()
        Re_initialized()
    End Sub

End Class
