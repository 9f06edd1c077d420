Namespace IniRW
    ' The program's settings file: [Section] lines and Key=Value lines, beside the program's assembly.
    Public Class IniFile
        Public path As String

        Public Sub New()
            ' Settings.ini sits beside the assembly that holds IniFile, not in the working
            ' directory.
            path = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(IniFile).Assembly.Location), "Settings.ini")
        End Sub

        ''' <summary>
        ''' Reads and rewrites the whole file on every call. A missing section is appended at the
        ''' end with the key, and the first matching key in the section is replaced. Otherwise the
        ''' key goes right after the section's last non-blank line.
        ''' </summary>
        Public Sub IniWriteValue(Section As String, Key As String, Value As String)
            Dim lines As New List(Of String)
            If IO.File.Exists(path) Then lines.AddRange(IO.File.ReadAllLines(path))
            Dim start As Integer = FindSection(lines, Section)
            If start < 0 Then
                lines.Add("[" & Section & "]")
                lines.Add(Key & "=" & Value)
            Else
                Dim last As Integer = start
                For i As Integer = start + 1 To lines.Count - 1
                    If lines(i).Trim.StartsWith("[") Then Exit For
                    If IsKey(lines(i), Key) Then
                        lines(i) = Key & "=" & Value
                        IO.File.WriteAllLines(path, lines)
                        Exit Sub
                    End If
                    If lines(i).Trim <> "" Then last = i
                Next
                ' For example, a header at 0, keys at 1 and 2 and a blank at 3 give last = 2, so
                ' the key is inserted at 3 and the blank stays before the next header.
                lines.Insert(last + 1, Key & "=" & Value)
            End If
            IO.File.WriteAllLines(path, lines)
        End Sub

        ''' <summary>
        ''' Gives "" for a missing file, section or key, the same as for an empty value. The value
        ''' is the text after the first '=', trimmed.
        ''' </summary>
        Public Function IniReadValue(Section As String, Key As String) As String
            If Not IO.File.Exists(path) Then Return ""
            Dim lines As New List(Of String)(IO.File.ReadAllLines(path))
            Dim start As Integer = FindSection(lines, Section)
            If start < 0 Then Return ""
            For i As Integer = start + 1 To lines.Count - 1
                If lines(i).Trim.StartsWith("[") Then Exit For
                If IsKey(lines(i), Key) Then Return lines(i).Substring(lines(i).IndexOf("=") + 1).Trim
            Next
            Return ""
        End Function

        Private Function FindSection(lines As List(Of String), Section As String) As Integer
            ' Headers match after trimming and ignoring case. The first one wins, and the result
            ' is -1 when there is none.
            Return lines.FindIndex(Function(l) String.Equals(l.Trim, "[" & Section & "]", StringComparison.OrdinalIgnoreCase))
        End Function

        Private Function IsKey(line As String, Key As String) As Boolean
            ' The key is the text before the first '=', trimmed and compared ignoring case. Lines
            ' without '=' never match.
            Return line.Contains("=") AndAlso String.Equals(line.Substring(0, line.IndexOf("=")).Trim, Key, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class
End Namespace
