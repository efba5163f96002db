' Provides shorter Init overloads that supply defaults and forward to Init(name, date, time,
' gender). A missing name becomes "", a missing time becomes "1200", and a missing gender becomes
' 1, which the field note marks as male; -1 marks female.
Partial Public Class Engine
    Inherits Class_Basic_Engine

    Public mName As String
    Public mDOB As String
    Public mTOB As String
    Public mGender As Integer

    '(1) for character male sex
    '(-1) for character female sex


    '====================================================================
    '
    Public Overloads Sub Init(ByVal DateStr As String, ByVal TimeStr As String, ByVal Gender As Integer)
        Init("", DateStr, TimeStr, Gender)
    End Sub

    Public Overloads Sub Init(ByVal NameStr As String, ByVal DateStr As String)
        Init(NameStr, DateStr, "1200", 1)
    End Sub

    Public Overloads Sub Init(ByVal DateStr As String)
        Init("", DateStr, "1200", 1)
    End Sub

End Class
