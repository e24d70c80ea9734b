''' <summary>
''' Loads four option settings from the "Option" section of an INI file into shared module fields,
''' and writes those fields back to the same file. The file sits in the application folder and is
''' named after the executable. Get_Sys fills the fields and falls back to defaults for missing
''' keys; Put_Sys saves whatever the fields currently hold. Until Get_Sys runs, the fields keep
''' their empty or zero values.
''' </summary>
Module basORCA_Raiin_Bunseki


    Public strTimeGozen As String
    Public strTimeGogo As String
    Public intTaisyoData As Integer
    Public intDayMatome As Integer

    ''' <summary>
    ''' INIファイルを読込む
    ''' </summary>
    ''' <returns>ステータス</returns>
    ''' <remarks>
    ''' <para>【返値】　0:正常</para>
    ''' </remarks>
    Public Function Get_Sys() As Integer

        Dim fl As Integer               'ステータス
        Dim ret_num As Integer = 0
        Dim strIniPath As String        'INIデータファイルパス
        '
        '*****************************************************
        '   ＩＮＩファイル編集
        '*****************************************************
        'INIファイル編集

        Dim sbBuffer As New System.Text.StringBuilder

        'バッファ設定
        sbBuffer.Capacity = 256
        Dim strAppPath As String = Get_AppPath2()          '環境設定ファイル
        ' Adds a trailing backslash so the join works, e.g. "C:\App" becomes "C:\App\" and then
        ' "C:\App\<exe name>.ini".
        If strAppPath.EndsWith("\") = False Then strAppPath = strAppPath & "\"          '環境設定ファイル
        strIniPath = strAppPath & Get_AppExeName2() & ".ini"

        ' One 256-character buffer is reused for every key, and each call overwrites it; a longer
        ' value would be cut short.
        fl = GetPrivateProfileString("Option", "TimeGozen", "12:00", sbBuffer, sbBuffer.Capacity, strIniPath)
        strTimeGozen = sbBuffer.ToString

        fl = GetPrivateProfileString("Option", "TimeGogo", "18:00", sbBuffer, sbBuffer.Capacity, strIniPath)
        strTimeGogo = sbBuffer.ToString

        fl = GetPrivateProfileString("Option", "TaisyoData", "1", sbBuffer, sbBuffer.Capacity, strIniPath)
        ' The default "1" applies only when the key is missing; a non-numeric stored value makes
        ' Integer.Parse throw.
        intTaisyoData = Integer.Parse(sbBuffer.ToString)

        fl = GetPrivateProfileString("Option", "DayMatome", "0", sbBuffer, sbBuffer.Capacity, strIniPath)
        intDayMatome = Integer.Parse(sbBuffer.ToString)
        ' Returns 0 in every case, whatever the INI calls report.
        Return ret_num

    End Function

    ''' <summary>
    ''' INIファイルを書込む
    ''' </summary>
    ''' <returns>ステータス</returns>
    ''' <remarks>
    ''' <para>【返値】　0:正常</para>
    ''' </remarks>
    Public Function Put_Sys() As Integer

        Dim fl As Integer               'ステータス
        Dim ret_num As Integer = 0
        Dim strIniPath As String        'INIデータファイルパス
        '
        '*****************************************************
        '   ＩＮＩファイル編集
        '*****************************************************
        'INIファイル編集
        Dim strAppPath As String = Get_AppPath2()          '環境設定ファイル
        If strAppPath.EndsWith("\") = False Then strAppPath = strAppPath & "\"          '環境設定ファイル
        strIniPath = strAppPath & Get_AppExeName2() & ".ini"

        fl = WritePrivateProfileString("Option", "TimeGozen", strTimeGozen, strIniPath)

        fl = WritePrivateProfileString("Option", "TimeGogo", strTimeGogo, strIniPath)

        ' The integers are written as decimal text so that Get_Sys can parse them back.
        fl = WritePrivateProfileString("Option", "TaisyoData", intTaisyoData.ToString, strIniPath)
        fl = WritePrivateProfileString("Option", "DayMatome", intDayMatome.ToString, strIniPath)
        Return ret_num
    End Function

End Module
