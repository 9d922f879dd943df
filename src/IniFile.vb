Imports System.IO
Imports System.Text

''' <summary>
''' A plain INI text file: [Section] lines followed by key=value lines. Section and key names
''' compare without regard to case. A missing file, section or key reads as the default.
''' </summary>
Public Class IniFile

    Private ReadOnly path As String

    Public Sub New(ByVal path As String)
        Me.path = path
    End Sub

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        If Not File.Exists(path) Then Return defaultValue
        Dim inSection As Boolean = False
        For Each line As String In File.ReadAllLines(path, Encoding.UTF8)
            Dim text As String = line.Trim()
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                inSection = String.Equals(text.Substring(1, text.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso text.Contains("=") Then
                Dim split As Integer = text.IndexOf("="c)
                If String.Equals(text.Substring(0, split).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return text.Substring(split + 1).Trim()
                End If
            End If
        Next
        Return defaultValue
    End Function

    ''' <summary>
    ''' Sets key to value in section, creating the file, the section or the key as needed. The
    ''' other lines of the file stay as they are.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(path) Then lines.AddRange(File.ReadAllLines(path, Encoding.UTF8))
        Dim entry As String = key & "=" & value
        Dim sectionLine As Integer = -1
        Dim insertAt As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim text As String = lines(i).Trim()
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                If sectionLine >= 0 Then Exit For
                If String.Equals(text.Substring(1, text.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase) Then
                    sectionLine = i
                    insertAt = i + 1
                End If
            ElseIf sectionLine >= 0 Then
                If text.Contains("=") AndAlso String.Equals(text.Substring(0, text.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = entry
                    File.WriteAllLines(path, lines, Encoding.UTF8)
                    Return
                End If
                If text <> "" Then insertAt = i + 1
            End If
        Next
        If sectionLine < 0 Then
            lines.Add("[" & section & "]")
            insertAt = lines.Count
        End If
        lines.Insert(insertAt, entry)
        File.WriteAllLines(path, lines, Encoding.UTF8)
    End Sub

End Class
