' Stand-ins for Visual Basic runtime members that fail under Mono. Compiled into MRPGATE, in
' its root namespace, so the program's unqualified calls reach them.
Module VBRuntime

    ' ChDrive throws under Mono for a path without a drive letter ("Argument 'Drive' is not a
    ' valid value"). There is no drive to change on such a system; a path with a drive letter on
    ' Windows is handed on to the runtime's ChDrive.
    Public Sub ChDrive(ByVal Drive As String)
        If System.IO.Path.DirectorySeparatorChar = "\"c AndAlso Mid(Drive, 2, 1) = ":" Then
            Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
        End If
    End Sub

    ' GetAllSettings gives a section's values in the order the registry lists them: the order
    ' they were first written on Windows, no fixed order in Mono's registry. The program's
    ' settings (RecentFile1 to RecentFile4) are first written in name order, so they are handed
    ' back sorted by name.
    Public Function GetAllSettings(ByVal AppName As String, ByVal Section As String) As Object
        Dim s As String(,) = Microsoft.VisualBasic.Interaction.GetAllSettings(AppName, Section)
        If s Is Nothing Then Return Nothing
        Dim names(UBound(s)) As String
        Dim order(UBound(s)) As Integer
        For i As Integer = 0 To UBound(s)
            names(i) = s(i, 0)
            order(i) = i
        Next
        Array.Sort(names, order, StringComparer.Ordinal)
        Dim sorted(UBound(s), 1) As String
        For i As Integer = 0 To UBound(s)
            sorted(i, 0) = s(order(i), 0)
            sorted(i, 1) = s(order(i), 1)
        Next
        Return sorted
    End Function

End Module
