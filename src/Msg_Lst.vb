Option Strict Off
Option Explicit On

Imports Microsoft.Win32

''' <summary>
''' Help pages: the program that opens them (HlpEXE), the page of each screen's help button
''' (HlpNm, screen kk 0-5, page ff 0-4) and the page of each input error number (HlpErrNm).
''' </summary>
Module Msg_Lst

    Public HlpEXE As String = ""
    Public HlpNm(5, 4) As String
    Public HlpErrNm(25) As String

    ''' <summary>
    ''' The screens' help pages: Bt_Help0103 opens help\Help0103.html. The page paths are quoted
    ''' and built with the system's separator, so they reach the help program whole.
    ''' </summary>
    Sub Set_HelpName()
        For kk As Integer = 0 To 5
            For ff As Integer = 0 To 4
                HlpNm(kk, ff) = HelpPage("Help" & Format(kk, "00") & Format(ff, "00") & ".html")
            Next
        Next
    End Sub

    ''' <summary>
    ''' The error pages, named by ErCode: error 8 opens help\GMPE0008.html.
    ''' </summary>
    Sub Set_HelpErrName()
        For n As Integer = 0 To HlpErrNm.Length - 1
            HlpErrNm(n) = HelpPage("GMPE" & Format(n, "0000") & ".html")
        Next
    End Sub

    Private Function HelpPage(ByVal name As String) As String
        Return """" & System.IO.Path.Combine(MRP_GATE_PATH, "help", name) & """"
    End Function

    ''' <summary>
    ''' The program that the registry's file associations give for the file's extension, "" when
    ''' there is none.
    ''' </summary>
    Function FindExecutableFile(ByVal file As String) As String
        Try
            Dim progId As String
            Using ext As RegistryKey = Registry.ClassesRoot.OpenSubKey(System.IO.Path.GetExtension(file))
                If ext Is Nothing Then Return ""
                progId = CStr(ext.GetValue("", ""))
            End Using
            Dim cmd As String
            Using open As RegistryKey = Registry.ClassesRoot.OpenSubKey(progId & "\shell\open\command")
                If open Is Nothing Then Return ""
                cmd = Trim(CStr(open.GetValue("", "")))
            End Using
            If cmd.StartsWith("""") Then Return Mid(cmd, 2, InStr(2, cmd, """") - 2)
            Return Split(cmd, " ")(0)
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Module
