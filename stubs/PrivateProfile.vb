' Stand-in for Windows' kernel32 functions GetPrivateProfileString and WritePrivateProfileString,
' which Mono on Linux doesn't have, in the form this program calls them. It reads and writes the
' INI text file itself; section and key names are matched without regard to case.
Module PrivateProfile

    ''' <summary>
    ''' Puts the key's value in [section] into the buffer, or the default where the file, section
    ''' or key is absent, cut to size-1 characters; returns the count copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim strValue As String = If(lpDefault, "")
        If System.IO.File.Exists(lpFileName) Then
            Dim lines As New List(Of String)(System.IO.File.ReadAllLines(lpFileName))
            Dim intKey As Integer = FindKey(lines, lpAppName, lpKeyName, Nothing)
            If intKey >= 0 Then strValue = lines(intKey).Substring(lines(intKey).IndexOf("="c) + 1).Trim()
        End If
        If strValue.Length > nSize - 1 Then strValue = strValue.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(strValue)
        Return strValue.Length
    End Function

    ''' <summary>
    ''' Writes key=value into [section], creating the file, section or key as needed; a Nothing
    ''' value deletes the key. Returns nonzero.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As New List(Of String)
        If System.IO.File.Exists(lpFileName) Then lines.AddRange(System.IO.File.ReadAllLines(lpFileName))
        Dim intInsert As Integer
        Dim intKey As Integer = FindKey(lines, lpAppName, lpKeyName, intInsert)
        If intKey >= 0 Then
            If lpString Is Nothing Then lines.RemoveAt(intKey) Else lines(intKey) = lpKeyName & "=" & lpString
        ElseIf lpString IsNot Nothing Then
            If intInsert < 0 Then
                lines.Add("[" & lpAppName & "]")
                intInsert = lines.Count
            End If
            lines.Insert(intInsert, lpKeyName & "=" & lpString)
        End If
        System.IO.File.WriteAllLines(lpFileName, lines)
        Return 1
    End Function

    ' Returns the line of the key in the section, or -1; intInsert is the line after the section's
    ' last entry, or -1 where the section is absent.
    Private Function FindKey(ByVal lines As List(Of String), ByVal strSection As String, ByVal strKey As String, ByRef intInsert As Integer) As Integer
        Dim blnIn As Boolean = False
        intInsert = -1
        For i As Integer = 0 To lines.Count - 1
            Dim strLine As String = lines(i).Trim()
            If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
                blnIn = String.Equals(strLine.Substring(1, strLine.Length - 2).Trim(), strSection, StringComparison.OrdinalIgnoreCase)
                If blnIn Then intInsert = i + 1
            ElseIf blnIn AndAlso strLine.Length > 0 Then
                intInsert = i + 1
                Dim intEq As Integer = strLine.IndexOf("="c)
                If intEq > 0 AndAlso String.Equals(strLine.Substring(0, intEq).Trim(), strKey, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

End Module
