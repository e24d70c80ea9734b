Imports System.IO
Imports ORCA_Raiin_Bunseki
Imports Xunit

Public Class LogTests
    ''' <summary>
    ''' The expected log path is the log folder beside the assembly, with a file named by today's
    ''' two-digit day, such as 07.csv on the 7th.
    ''' </summary>
    Private ReadOnly strLogPath As String = Path.Combine(Get_AppPath2(), "log", Date.Today.Day.ToString("00") & ".csv")

    Public Sub New()
        ' The whole log folder is deleted before each test, so every test starts with no log file;
        ' the empty-data test relies on this.
        If Directory.Exists(Path.GetDirectoryName(strLogPath)) Then Directory.Delete(Path.GetDirectoryName(strLogPath), True)
    End Sub

    <Fact>
    Public Sub WriteLogData_AppendsOneLinePerCall()
        Write_LogData("a", "b")
        Write_LogData("c", "d")
        Dim lines As String() = File.ReadAllLines(strLogPath)
        Assert.Equal(2, lines.Length)
        Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d,a,b$", lines(0))
        Assert.EndsWith(",c,d", lines(1))
    End Sub

    <Fact>
    Public Sub WriteLogData_EmptyDataWritesNothing()
        Write_LogData("", "b")
        ' Empty first data must not even create the folder.
        Assert.False(Directory.Exists(Path.GetDirectoryName(strLogPath)))
    End Sub

    <Fact>
    Public Sub WriteLogData_ReplacesLastMonthsFile()
        Directory.CreateDirectory(Path.GetDirectoryName(strLogPath))
        File.WriteAllText(strLogPath, "old" & vbCrLf)
        ' Backdating the file by a month makes its write date differ from today. The next write
        ' must therefore replace it, leaving one line.
        File.SetLastWriteTime(strLogPath, Date.Today.AddMonths(-1))
        Write_LogData("new", "")
        Dim lines As String() = File.ReadAllLines(strLogPath)
        Assert.Single(lines)
        Assert.EndsWith(",new,", lines(0))
    End Sub
End Class
