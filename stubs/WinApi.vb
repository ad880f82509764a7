' Stand-in for the Windows API calls the program declares (KERNEL32's INI profile functions and
' User32's SendMessage): the INI functions read and write the file for real; SendMessage, which
' the program sends with message 10 (WM_ENABLE) to five read-only boxes, does nothing here.
Imports System.IO
Imports System.Text

Namespace WinApi

    Public Module Kernel32

        Private Function ReadLines(ByVal fileName As String) As List(Of String)
            If Not File.Exists(fileName) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(fileName, Encoding.Default))
        End Function

        ''' <summary>The line index of the key in the section, or -1; sectionEnd is where the section ends (-1 if absent).</summary>
        Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef sectionEnd As Integer) As Integer
            Dim inSection As Boolean = False
            sectionEnd = -1
            For i As Integer = 0 To lines.Count - 1
                Dim line As String = lines(i).Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    If inSection Then Return -1
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                    If inSection Then sectionEnd = i + 1
                ElseIf inSection Then
                    Dim eq As Integer = line.IndexOf("="c)
                    If eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
                    If line.Length > 0 Then sectionEnd = i + 1
                End If
            Next
            Return -1
        End Function

        Private Function ReadValue(ByVal section As String, ByVal key As String, ByVal fileName As String) As String
            Dim lines As List(Of String) = ReadLines(fileName)
            Dim index As Integer = FindKey(lines, section, key, 0)
            If index < 0 Then Return Nothing
            Dim line As String = lines(index)
            Return line.Substring(line.IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>Copies the value, or lpDefault when the key is missing, cut to nSize - 1 characters; returns the count copied.</summary>
        Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
            Dim value As String = If(ReadValue(lpAppName, lpKeyName, lpFileName), If(lpDefault, ""))
            If value.Length > nSize - 1 Then value = value.Substring(0, Math.Max(nSize - 1, 0))
            lpReturnedString.Length = 0
            lpReturnedString.Append(value)
            Return value.Length
        End Function

        ''' <summary>The value's leading digits as a number, 0 when it has none, nDefault when the key is missing.</summary>
        Public Function GetPrivateProfileInt(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
            Dim value As String = ReadValue(lpAppName, lpKeyName, lpFileName)
            If value Is Nothing Then Return nDefault
            Return CInt(Val(value))
        End Function

        ''' <summary>Sets the key, creating the file, the section and the key as needed; returns non-zero.</summary>
        Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
            Dim lines As List(Of String) = ReadLines(lpFileName)
            Dim sectionEnd As Integer
            Dim index As Integer = FindKey(lines, lpAppName, lpKeyName, sectionEnd)
            Dim entry As String = lpKeyName & "=" & lpString
            If index >= 0 Then
                lines(index) = entry
            ElseIf sectionEnd >= 0 Then
                lines.Insert(sectionEnd, entry)
            Else
                lines.Add("[" & lpAppName & "]")
                lines.Add(entry)
            End If
            File.WriteAllLines(lpFileName, lines.ToArray(), Encoding.Default)
            Return 1
        End Function

    End Module

    Public Module User32

        Public Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
            Return 0
        End Function

    End Module

End Namespace
