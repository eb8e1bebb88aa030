Option Strict Off
Option Explicit On

Imports Microsoft.Win32

''' <summary>
''' The licence state that frmMain's start and close share. SP_MODE above 0 is a licence, -1 none.
''' </summary>
Module License

    Public SP_MODE As Integer
    Public g_WebLicense As AECLicense2.Class1
    Public oSuperPro As Superpro

    Public g_UserName As String
    Public g_UserID As String
    Public g_UserPass As String
    Public g_UserPcno As String
    Public Srial_No As String
    Public LMDate As String         '使用期限
    Public TDDate As String         '本日日付
    Public g_PDC As Integer
    Public g_ModeFlag As Integer
    Public g_Avoid As Boolean

    ''' <summary>
    ''' The string value under HKEY_CURRENT_USER\key, "" when it is absent.
    ''' </summary>
    Function GetRegValue(ByVal key As String, ByVal name As String) As String
        Using rk As RegistryKey = Registry.CurrentUser.OpenSubKey(key)
            If rk Is Nothing Then Return ""
            Return CStr(rk.GetValue(name, ""))
        End Using
    End Function

    ''' <summary>
    ''' The DWORD value under HKEY_CURRENT_USER\key, 0 when it is absent.
    ''' </summary>
    Function GetRegWORD(ByVal key As String, ByVal name As String) As Integer
        Using rk As RegistryKey = Registry.CurrentUser.OpenSubKey(key)
            If rk Is Nothing Then Return 0
            Return CInt(rk.GetValue(name, 0))
        End Using
    End Function

    ''' <summary>
    ''' 試用期間が設定されて場合、残り日数をメッセージで表示し、設定が終了している場合は、
    ''' プログラムは終了します。Without a licence nothing is shown.
    ''' </summary>
    Sub Expiry_Msg(ByVal frm As System.Windows.Forms.Form)
        If SP_MODE <= 0 OrElse Not IsDate(LMDate) Then Exit Sub
        Dim today As Date = If(IsDate(TDDate), CDate(TDDate), Now.Date)
        Dim days As Long = DateDiff(DateInterval.Day, today, CDate(LMDate))
        If days < 0 Then
            MsgBox("使用期限(" & LMDate & ")を過ぎています" & vbCr & "プログラムを終了します", MsgBoxStyle.Critical, frm.Text)
            End
        End If
        MsgBox("使用期限まであと " & days & " 日です", MsgBoxStyle.Information, frm.Text)
    End Sub

End Module

''' <summary>
''' Menus by licence: without one (SP_MODE -1) nothing can be saved.
''' </summary>
Module sppckmnu

    Sub Sp_Pro_Menu_Check()
        Dim canSave As Boolean = (SP_MODE <> -1)
        frmMain.MenuItem_Save.Enabled = canSave
        frmMain.MenuItem_SaveAs.Enabled = canSave
        frmMain.ToolStripButton3.Enabled = canSave
    End Sub

End Module
