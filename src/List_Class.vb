''' <summary>
''' A table of text read as list(column, item), both counted from 1. Each column grows on its own,
''' so columns may hold different counts. Reading past the end gives "".
''' </summary>
Public Class List_Class

    Private mColumns As New List(Of List(Of String))

    Public Sub New()
        Re_Initialize()
    End Sub

    Public Sub Re_Initialize()
        mColumns.Clear()
    End Sub

    Default Public ReadOnly Property Item(ByVal Column As Integer, ByVal Index As Integer) As String
        Get
            If Index < 1 Or Index > GetArrayCount(Column) Then Return ""
            Return mColumns(Column - 1)(Index - 1)
        End Get
    End Property

    Public Function GetArrayCount(ByVal Column As Integer) As Integer
        If Column < 1 Or Column > mColumns.Count Then Return 0
        Return mColumns(Column - 1).Count
    End Function

    Public Sub AddArrayItem(ByVal Column As Integer, ByVal Value As String)
        Do While mColumns.Count < Column
            mColumns.Add(New List(Of String))
        Loop
        mColumns(Column - 1).Add(Value)
    End Sub

    Public Sub DeleteArrayItem(ByVal Column As Integer, ByVal Index As Integer)
        If Index >= 1 And Index <= GetArrayCount(Column) Then mColumns(Column - 1).RemoveAt(Index - 1)
    End Sub

End Class
