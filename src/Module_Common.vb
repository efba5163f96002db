''' <summary>
''' Holds shared helpers: three character-class checks, a busy-wait delay, and a splitter that takes
''' the month, day or year text out of an M/D/Y string. The checks walk the string one character at
''' a time with Like and stop at the first character that does not match.
''' </summary>
Module Module_Common

    Public Enum eDateComponent
        eDay
        eMonth
        eYear
    End Enum

    Function IsAlphaBetical(ByVal TestString As String) As Boolean

        Dim tstLen As Integer
        Dim x As Integer
        Dim tstchar As String

        tstLen = Len(TestString)

        ' An empty or Nothing string skips the loop, so the function ends with its default result,
        ' False.
        If tstLen > 0 Then
            For x = 1 To tstLen
                tstchar = Mid(TestString, x, 1)
                If Not tstchar Like "[A-Za-z]" Then
                    IsAlphaBetical = False
                    Exit Function
                End If
            Next x
            'valid letter in 0 to tstLen
            IsAlphaBetical = True

        End If

    End Function

    Function IsAlphaNumeric(ByVal TestString As String) As Boolean

        Dim tstLen As Integer
        Dim x As Integer
        Dim tstchar As String

        tstLen = Len(TestString)

        If tstLen > 0 Then
            For x = 1 To tstLen
                tstchar = Mid(TestString, x, 1)
                If Not tstchar Like "[0-9A-Za-z]" Then
                    IsAlphaNumeric = False
                    Exit Function
                End If
            Next x
            'valid letter in 0 to tstLen
            IsAlphaNumeric = True

        End If

    End Function

    Function IsNumericOnly(ByVal TestString As String) As Boolean

        Dim tstLen As Integer
        Dim x As Integer
        Dim tstchar As String

        tstLen = Len(TestString)

        If tstLen > 0 Then
            For x = 1 To tstLen
                tstchar = Mid(TestString, x, 1)
                If Not tstchar Like "[0-9]" Then
                    IsNumericOnly = False
                    Exit Function
                End If
            Next x
            'valid letter in 0 to tstLen
            IsNumericOnly = True

        End If

    End Function

    ''' <summary>
    ''' The wait counts 5000 outer passes of a 100000-step empty loop, so its length depends on
    ''' machine speed rather than a clock. DoEvents after each pass keeps the form responding.
    ''' </summary>
    Sub Delay5Sec()


        Dim x As Double
        Dim Y As Double

        For Y = 1 To 5000

            For x = 1 To 100000

            Next x

            System.Windows.Forms.Application.DoEvents()

        Next Y

    End Sub

    'Returns MM or DD or YYYY from string in format MM/DD/YYYY as string
    Public Function getDateComponentStr(ByVal InputDate As String, ByVal ComponentType As eDateComponent) As String

        Dim TmpDate As String
        Dim Pos As Integer

        TmpDate = InputDate

        'Start with MM
        'Month Part
        Pos = InStr(1, TmpDate, "/", CompareMethod.Text)
        ' With no slash in the input, Pos is zero and Mid raises an ArgumentException for the
        ' negative length.
        TmpDate = Mid(TmpDate, 1, Pos - 1)
        If ComponentType = eDateComponent.eMonth Then
            getDateComponentStr = TmpDate
            Exit Function
        End If

        'Now Get DD
        'Day Part
        TmpDate = Mid(InputDate, Pos + 1, Len(InputDate))
        ' The text after the first slash, "2/3" for the input "1/2/3", is searched for the second
        ' slash, which gives the day "2".
        Pos = InStr(1, TmpDate, "/", CompareMethod.Text)
        TmpDate = Mid(TmpDate, 1, Pos - 1)
        If ComponentType = eDateComponent.eDay Then
            getDateComponentStr = TmpDate
            Exit Function
        End If

        'Now get YYYY
        'Year Part
        TmpDate = Mid(InputDate, InStr(1, InputDate, "/", CompareMethod.Text) + 1, Len(InputDate))
        Pos = InStr(1, TmpDate, "/", CompareMethod.Text)
        ' Anything that follows the year, such as a time, stays in the result.
        TmpDate = Mid(TmpDate, Pos + 1, Len(TmpDate))
        getDateComponentStr = TmpDate

    End Function

End Module
