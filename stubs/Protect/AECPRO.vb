' Stand-in for the SP-Pro protection key module. No SP-Pro key is attached here.
Public Module AECPRO
    ''' <summary>Sets up the SP-Pro key environment; there is none here.</summary>
    Public Sub Sp_Pro_Env()
    End Sub
End Module
