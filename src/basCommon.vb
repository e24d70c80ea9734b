''' <summary>
''' Helpers that find the running assembly's folder and base name, and append timestamped CSV lines
''' to a log file whose name repeats every month. Put_LogData_MonthInDay creates the folder,
''' discards a file last written on any day other than today, then appends one line.
''' </summary>
Module basCommon

    ''' <summary>
    ''' 実行ファイルのフォルダを返す（末尾の区切り文字なし）
    ''' </summary>
    Public Function Get_AppPath2() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' 実行ファイル名を拡張子なしで返す
    ''' </summary>
    Public Function Get_AppExeName2() As String
        Return System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' ログデータを一行追加する
    ''' </summary>
    ''' <remarks>
    ''' ファイル名は日だけで毎月繰り返すので、今日以外に書かれたファイルは先月のものとして作り直す。
    ''' </remarks>
    Public Sub Put_LogData_MonthInDay(ByVal strDirPath As String, ByVal strFileName As String, ByVal strWData As String, ByVal strWData2 As String)
        Dim strFilePath As String = strDirPath & "\" & strFileName

        System.IO.Directory.CreateDirectory(strDirPath)
        ' A file written earlier today is kept and extended. One from an earlier date is deleted
        ' so that it starts over; for example, the 05 file last written a month ago is replaced.
        If System.IO.File.Exists(strFilePath) AndAlso System.IO.File.GetLastWriteTime(strFilePath).Date <> Date.Today Then
            System.IO.File.Delete(strFilePath)
        End If
        ' Each line is timestamp,strWData,strWData2 ending in CRLF. Commas inside the data are
        ' written as they are, so they add fields.
        System.IO.File.AppendAllText(strFilePath, Now.ToString("yyyy/MM/dd HH:mm:ss") & "," & strWData & "," & strWData2 & vbCrLf)
    End Sub

End Module
