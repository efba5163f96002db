''' <summary>
''' Reads the 10k calendar, binary.dat: one record a day from FIRST_DAY on, each RECORD_FIELDS
''' little-endian Int16 values in DataRecord's order. tools/Make10kCalendar writes it.
''' </summary>
Public Class Class_Binary10kCalendarModule

    Public Shared ReadOnly FIRST_DAY As Date = New Date(1900, 1, 1)
    Public Const RECORD_FIELDS As Integer = 7

    ''' <summary>
    ''' The pillars of one day (stems 1 to 10, branches 1 to 12) and monthB, the solar month: 1
    ''' from Start of Spring to 12 from Minor Cold. The year and month are the solar ones.
    ''' </summary>
    Public Class DataRecord
        Public yearH As Integer
        Public yearE As Integer
        Public monthH As Integer
        Public monthE As Integer
        Public dayH As Integer
        Public dayE As Integer
        Public monthB As Integer
    End Class

    Public Function isExists(ByVal FilePath As String) As Boolean
        Return System.IO.File.Exists(FilePath)
    End Function

    ''' <summary>
    ''' False when the day lies outside the data or the file is missing.
    ''' </summary>
    Public Function ReadRecord(ByVal DayToRead As Date, ByVal Record As DataRecord) As Boolean
        Dim stream As System.IO.FileStream
        Dim reader As System.IO.BinaryReader
        Dim position As Long

        If Not isExists(PPC_Binary10kData_File_Path) Then Return False
        position = CLng(DayToRead.Date.Subtract(FIRST_DAY).Days) * RECORD_FIELDS * 2
        stream = New System.IO.FileStream(PPC_Binary10kData_File_Path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        reader = New System.IO.BinaryReader(stream)
        Try
            If position < 0 Or position + RECORD_FIELDS * 2 > stream.Length Then Return False
            stream.Seek(position, System.IO.SeekOrigin.Begin)
            Record.yearH = reader.ReadInt16()
            Record.yearE = reader.ReadInt16()
            Record.monthH = reader.ReadInt16()
            Record.monthE = reader.ReadInt16()
            Record.dayH = reader.ReadInt16()
            Record.dayE = reader.ReadInt16()
            Record.monthB = reader.ReadInt16()
        Finally
            reader.Close()
        End Try
        Return True
    End Function

End Class
