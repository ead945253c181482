Namespace workIni

    ''' <summary>
    ''' Reads and writes one INI file of [section] headers and key=value lines. Each call reads the file
    ''' anew and Write saves it at once, so nothing is kept in memory; a missing file, section or key
    ''' gives the default. Section and key names are compared without regard to case.
    ''' </summary>
    Public Class IniReader
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Private Function ReadLines() As List(Of String)
            If Not IO.File.Exists(path) Then Return New List(Of String)
            Return New List(Of String)(IO.File.ReadAllLines(path))
        End Function

        Private Shared Function SectionName(ByVal line As String) As String
            line = line.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then Return line.Substring(1, line.Length - 2).Trim()
            Return Nothing
        End Function

        Private Shared Function SameName(ByVal a As String, ByVal b As String) As Boolean
            Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Finds the section's key: the index of its line, or -1 with the index where it would go.</summary>
        Private Shared Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef insertAt As Integer) As Integer
            Dim inSection As Boolean = False
            insertAt = -1
            For i = 0 To lines.Count - 1
                Dim name As String = SectionName(lines(i))
                If name IsNot Nothing Then
                    inSection = SameName(name, section)
                    If inSection Then insertAt = i + 1
                ElseIf inSection Then
                    Dim equals As Integer = lines(i).IndexOf("="c)
                    If equals > 0 AndAlso SameName(lines(i).Substring(0, equals).Trim(), key) Then Return i
                    If lines(i).Trim() <> "" Then insertAt = i + 1
                End If
            Next
            Return -1
        End Function

        Public Function ReadString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            Dim lines As List(Of String) = ReadLines()
            Dim found As Integer = FindKey(lines, section, key, Nothing)
            If found < 0 Then Return defaultValue
            Return lines(found).Substring(lines(found).IndexOf("="c) + 1).Trim()
        End Function

        Public Function ReadInteger(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
            Dim value As Integer
            If Integer.TryParse(ReadString(section, key, Nothing), value) Then Return value
            Return defaultValue
        End Function

        Public Function ReadBoolean(ByVal section As String, ByVal key As String, ByVal defaultValue As Boolean) As Boolean
            Dim value As Boolean
            If Boolean.TryParse(ReadString(section, key, Nothing), value) Then Return value
            Return defaultValue
        End Function

        ''' <summary>Sets the key in the section, adding either where missing, and saves the file.</summary>
        Public Sub Write(ByVal section As String, ByVal key As String, ByVal value As String)
            Dim lines As List(Of String) = ReadLines()
            Dim insertAt As Integer
            Dim found As Integer = FindKey(lines, section, key, insertAt)
            If found >= 0 Then
                lines(found) = key & "=" & value
            ElseIf insertAt >= 0 Then
                lines.Insert(insertAt, key & "=" & value)
            Else
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            End If
            IO.File.WriteAllLines(path, lines)
        End Sub

        Public Function GetSectionNames() As List(Of String)
            Dim names As New List(Of String)
            For Each line In ReadLines()
                Dim name As String = SectionName(line)
                If name IsNot Nothing Then names.Add(name)
            Next
            Return names
        End Function
    End Class
End Namespace
