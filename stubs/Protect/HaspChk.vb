' Stand-in for the HASP protection key module. No HASP key is attached here; the only mode
' left is the web licence.
Public Module HaspChk
    ''' <summary>0: SP-Pro key, 1: HASP key, 2: web licence.</summary>
    Public NetMode As Integer

    Public Sub GetNetMode()
        NetMode = 2
    End Sub

    ''' <summary>Logs in to the HASP key; -1: no key.</summary>
    Public Function funLogin() As Integer
        Return -1
    End Function

    ''' <summary>Logs out of the HASP key; -1: no key.</summary>
    Public Function funLogout() As Integer
        Return -1
    End Function
End Module
