' Stand-in for Visual Basic's ChDrive, which throws under Mono for a path without a drive
' letter ("Argument 'Drive' is not a valid value"). There is no drive to change on such a
' system; a path with a drive letter on Windows is handed on to the runtime's ChDrive.
' Compiled into MRPGATE, in its root namespace, so the program's unqualified calls reach it.
Module VBRuntime
    Public Sub ChDrive(ByVal Drive As String)
        If System.IO.Path.DirectorySeparatorChar = "\"c AndAlso Mid(Drive, 2, 1) = ":" Then
            Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
        End If
    End Sub
End Module
