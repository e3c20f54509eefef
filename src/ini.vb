''' <summary>
''' The settings file, e.g. DazzleCutter.ini beside the executable. File names it; Write adds or
''' replaces key=value under [section] and keeps every other line; GetI reads an integer back.
''' </summary>
Module ini
    Dim filename As String

    Sub File(ByVal path As String)
        filename = path
    End Sub

    Private Function lines() As List(Of String)
        If System.IO.File.Exists(filename) = False Then Return New List(Of String)
        Return New List(Of String)(System.IO.File.ReadAllLines(filename, System.Text.Encoding.UTF8))
    End Function

    ' Returns the index of the key's line inside [section], or -1. sect_end is the line after the
    ' section's last entry, or -1 when the section is missing.
    Private Function find(ByVal l_ As List(Of String), ByVal section As String, ByVal key As String, ByRef sect_end As Integer) As Integer
        Dim in_ As Boolean = False, i_ As Integer, s_ As String
        sect_end = -1
        For i_ = 0 To l_.Count - 1
            s_ = l_(i_).Trim
            If s_.StartsWith("[") And s_.EndsWith("]") Then
                If in_ Then Exit For
                in_ = String.Equals(s_.Substring(1, s_.Length - 2).Trim, section, StringComparison.OrdinalIgnoreCase)
            ElseIf in_ And s_.Contains("=") Then
                If String.Equals(s_.Substring(0, s_.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then Return i_
            End If
            If in_ And s_ <> "" Then sect_end = i_ + 1
        Next
        Return -1
    End Function

    Sub Write(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim l_ As List(Of String) = lines(), sect_end As Integer
        Dim i_ As Integer = find(l_, section, key, sect_end)
        If i_ >= 0 Then
            l_(i_) = key & "=" & value
        ElseIf sect_end >= 0 Then
            l_.Insert(sect_end, key & "=" & value)
        Else
            l_.Add("[" & section & "]")
            l_.Add(key & "=" & value)
        End If
        System.IO.File.WriteAllLines(filename, l_, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' The saved integer, or default_ where the section, the key or a number is missing.
    ''' </summary>
    Function GetI(ByVal section As String, ByVal key As String, ByVal default_ As Integer) As Integer
        Dim l_ As List(Of String) = lines(), sect_end As Integer, v_ As Integer
        Dim i_ As Integer = find(l_, section, key, sect_end)
        If i_ < 0 Then Return default_
        If Integer.TryParse(l_(i_).Substring(l_(i_).IndexOf("=") + 1).Trim, v_) Then Return v_
        Return default_
    End Function
End Module
