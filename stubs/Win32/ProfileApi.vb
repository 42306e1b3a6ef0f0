' Stand-in for the Windows INI API (kernel32 GetPrivateProfileString and WritePrivateProfileString), which Mono
' lacks. Same names and parameters as the Declares it replaces; compiled into jalveNex. Section and key names are
' compared without case, and paths built with backslashes are mapped to this machine's separator.
Friend Module ProfileApi

    ''' <summary>
    ''' Windows takes a Nothing section or key as a request for the list of section or key names,
    ''' but this stub does not. Windows also drops the quotation marks around a stored value, while
    ''' this stub keeps them.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim at As Integer = FindKey(lines, lpApplicationName, lpKeyName)
        Dim value As String = If(lpDefault, "")
        If at >= 0 Then value = lines(at).Substring(lines(at).IndexOf("="c) + 1).Trim()
        If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(value)
        Return value.Length
    End Function

    ''' <summary>
    ''' Windows deletes the whole section when the key is Nothing, but this stub leaves the section
    ''' in place.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
        Dim path As String = ProfilePath(lpFileName)
        If Not IO.Directory.Exists(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))) Then Return 0
        Dim lines As List(Of String) = ReadProfile(lpFileName)
        Dim at As Integer = FindKey(lines, lpApplicationName, lpKeyName)
        If at >= 0 Then
            ' Windows deletes the key when the string is Nothing.
            If lpString Is Nothing Then lines.RemoveAt(at) Else lines(at) = lpKeyName & "=" & lpString
        ElseIf lpString IsNot Nothing Then
            Dim section As Integer = FindSection(lines, lpApplicationName)
            If section < 0 Then
                lines.Add("[" & lpApplicationName & "]")
                section = lines.Count - 1
            End If
            Dim last As Integer = section
            Do While last + 1 < lines.Count AndAlso Not lines(last + 1).Trim().StartsWith("[")
                last += 1
            Loop
            Do While last > section AndAlso lines(last).Trim() = ""
                last -= 1
            Loop
            lines.Insert(last + 1, lpKeyName & "=" & lpString)
        End If
        IO.File.WriteAllLines(path, lines, System.Text.Encoding.Default)
        Return 1
    End Function

    Private Function ProfilePath(ByVal fileName As String) As String
        Return fileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Private Function ReadProfile(ByVal fileName As String) As List(Of String)
        Dim path As String = ProfilePath(fileName)
        If Not IO.File.Exists(path) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(path, System.Text.Encoding.Default))
    End Function

    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            If String.Equals(lines(i).Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim i As Integer = FindSection(lines, section)
        If i < 0 Then Return -1
        For i = i + 1 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") Then Exit For
            Dim eq As Integer = line.IndexOf("="c)
            If eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function
End Module
