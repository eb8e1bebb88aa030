''' <summary>
''' The program's version: SYSTEM_VER for the window title, SYS_VER_NUM for line 1 of every .gtp
''' and CAL file. The reader takes the newest layout only above 11003, and the writer always
''' writes it.
''' </summary>
Module SysVer
    Public Const SYSTEM_VER As String = "1.1.4"
    Public Const SYS_VER_NUM As String = "11004"
End Module
