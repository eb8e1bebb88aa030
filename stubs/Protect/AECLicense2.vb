' Stand-in for AECLicense2.Class1, the client of the maker's web licence server. The server
' can't be had here, so every call refuses: no login, no lock, no dates.
Namespace AECLicense2
    Public Class Class1
        ''' <summary>Logs in to the licence server; -1: refused.</summary>
        Public Function login1(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                               ByVal pass As String, ByVal name As String, ByVal pcno As String, ByVal mode As Integer) As Integer
            Return -1
        End Function

        ''' <summary>Logs out; -1: refused.</summary>
        Public Function logout(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                               ByVal pass As String, ByVal name As String) As Integer
            Return -1
        End Function

        ''' <summary>Whether the licence is locked to this machine; never here.</summary>
        Public Function lock(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                             ByVal pass As String, ByVal name As String) As Boolean
            Return False
        End Function

        ''' <summary>The days left on a locked licence; none here, the ByRef results stay as they are.</summary>
        Public Function hms(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                            ByVal pass As String, ByVal name As String, ByRef days As Long, ByRef message As String,
                            ByRef modeFlag As Integer) As Boolean
            Return False
        End Function

        ''' <summary>The licence's limit date and the server's date; nothing to report here.</summary>
        Public Sub ymd(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                       ByVal pass As String, ByVal name As String, ByRef limitDate As String, ByRef todayDate As String,
                       ByRef modeFlag As Integer)
        End Sub

        ''' <summary>Reports an avoided check to the server; nothing to report here.</summary>
        Public Sub Avoid(ByVal product As Integer, ByVal code As String, ByVal serial As String, ByVal id As String,
                         ByVal pass As String, ByVal name As String)
        End Sub
    End Class
End Namespace
