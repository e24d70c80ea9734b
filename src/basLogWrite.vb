''' <summary>
''' Passes nonempty log data to Put_LogData_MonthInDay, using the app's log folder and a CSV named
''' for today's day.
''' </summary>
Module basLogWrite
    Public intDBSelect As Integer

    Function Write_LogData(ByVal strWData As String, ByVal strWData2 As String) As Integer

        Dim strDirPath As String = Get_AppPath2() & "\log"
        Dim strFileName As String

        ' Two-digit day of month, e.g. the 5th gives "05.csv".
        strFileName = Date.Today.Day.ToString("00")
        If strWData.Length > 0 Then
            Put_LogData_MonthInDay(strDirPath, strFileName & ".csv", strWData, strWData2)
        End If
        Return 0
    End Function

End Module
