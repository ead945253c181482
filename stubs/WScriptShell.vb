' Stand-in for the WScript.Shell COM object, which CreateObject can't reach here: CreateShortcut reads a
' Windows shortcut (.lnk) file and gives the target path stored in it.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(ByVal path As String) As WshShortcut
        Return New WshShortcut(path)
    End Function
End Class

Public Class WshShortcut
    Public ReadOnly TargetPath As String = ""

    ''' <summary>Reads the local base path and the common path suffix of the shortcut's LinkInfo.</summary>
    Public Sub New(ByVal path As String)
        Dim data As Byte() = IO.File.ReadAllBytes(path)
        If BitConverter.ToInt32(data, 0) <> &H4C Then Throw New IO.InvalidDataException(path & " is not a shortcut")
        Dim flags As Integer = BitConverter.ToInt32(data, &H14)
        Dim info As Integer = &H4C
        If (flags And 1) <> 0 Then info += 2 + BitConverter.ToUInt16(data, info)
        If (flags And 2) = 0 OrElse (BitConverter.ToInt32(data, info + 8) And 1) = 0 Then Exit Sub
        TargetPath = AnsiString(data, info + BitConverter.ToInt32(data, info + 16)) & AnsiString(data, info + BitConverter.ToInt32(data, info + 24))
    End Sub

    Private Shared Function AnsiString(ByVal data As Byte(), ByVal start As Integer) As String
        Return Text.Encoding.Default.GetString(data, start, Array.IndexOf(data, CByte(0), start) - start)
    End Function
End Class
