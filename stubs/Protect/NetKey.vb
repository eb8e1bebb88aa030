' Stand-in for the network key file routines of the protection library. No network key is
' served here: NetKey_On refuses whatever NetKey.DAT holds.
Imports System.IO

Public Module NetKey
    Private Const KeyFile As String = "NetKey.DAT"

    ''' <summary>The licence mode from the network key; -1: none.</summary>
    Public Function NetKey_On() As Integer
        Return -1
    End Function

    ''' <summary>Whether the check may be avoided; never.</summary>
    Public Function NetKey_Avoid() As Boolean
        Return False
    End Function

    ''' <summary>Writes text to NetKey.DAT in the current folder.</summary>
    Public Sub NetKey_Create(ByVal text As String)
        File.WriteAllText(KeyFile, text)
    End Sub

    ''' <summary>The limit text that NetKey_Create stored; ok tells whether there was one.</summary>
    Public Function NetKey_Limit(ByRef ok As Boolean) As String
        ok = File.Exists(KeyFile)
        Return If(ok, File.ReadAllText(KeyFile), "")
    End Function
End Module
