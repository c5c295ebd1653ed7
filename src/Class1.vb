''' <summary>
''' Windows-style INI file access in managed code, for GetINI and WriteINI (Module1.Settings.vb).
''' A missing file, section or key reads as "".
''' </summary>
Public Class Class1

    ''' <summary>
    ''' Scans the file top to bottom, re-deciding at each header whether it is inside Section
    ''' (trimmed, case-insensitive), so the first matching key in any same-named section wins; lines
    ''' starting with ";" are skipped.
    ''' </summary>
    Public Function INIRead(ByVal FileName As String, ByVal Section As String, ByVal Key As String) As String
        If String.IsNullOrEmpty(FileName) OrElse Not IO.File.Exists(FileName) Then Return ""
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(FileName, System.Text.Encoding.UTF8)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), Section.Trim(), StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso Not t.StartsWith(";") AndAlso t.Contains("=") Then
                Dim eq As Integer = t.IndexOf("="c)
                If String.Equals(t.Substring(0, eq).Trim(), Key.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    Dim v As String = t.Substring(eq + 1).Trim()
                    ' Strips exactly one pair of surrounding quotes, so "a b" in quotes reads as a
                    ' b, while a lone quote character stays as it is.
                    If v.Length >= 2 AndAlso v.StartsWith("""") AndAlso v.EndsWith("""") Then v = v.Substring(1, v.Length - 2)
                    Return v
                End If
            End If
        Next
        Return ""
    End Function

    Public Sub INIWrite(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim lines As New List(Of String)
        If IO.File.Exists(FileName) Then lines.AddRange(IO.File.ReadAllLines(FileName, System.Text.Encoding.UTF8))
        Dim sectionAt As Integer = -1, insertAt As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                ' Stops at the next header after a match, so only the first same-named section is
                ' searched or extended.
                If sectionAt >= 0 Then Exit For
                If String.Equals(t.Substring(1, t.Length - 2).Trim(), Section.Trim(), StringComparison.OrdinalIgnoreCase) Then sectionAt = i : insertAt = i + 1
            ElseIf sectionAt >= 0 AndAlso t <> "" Then
                ' Tracks the line after the last non-blank line of the section. For example, a
                ' header at 0, keys at 1-2, a blank at 3 and a header at 4 give insertAt 3.
                insertAt = i + 1
                If Not t.StartsWith(";") AndAlso t.Contains("=") AndAlso String.Equals(t.Substring(0, t.IndexOf("="c)).Trim(), Key.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    ' The whole line is rewritten with the caller's key spelling and no spaces
                    ' around "=".
                    lines(i) = Key & "=" & Value
                    IO.File.WriteAllLines(FileName, lines.ToArray())
                    Return
                End If
            End If
        Next
        ' With no matching section, a new header is appended and the key placed after it.
        If sectionAt < 0 Then
            lines.Add("[" & Section & "]")
            insertAt = lines.Count
        End If
        lines.Insert(insertAt, Key & "=" & Value)
        IO.File.WriteAllLines(FileName, lines.ToArray())
    End Sub

End Class
