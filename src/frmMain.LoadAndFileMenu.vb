' Starts up and shuts down the main window and handles its file menu: new, open, save, recent
' files, running the calculation and printing. The constructor fixes the working directory into
' MRP_GATE_PATH and runs module initialisation. Load then sets the license mode, builds the window
' title, reads the recent-file list and pile tables, starts an empty document and fills six tab
' pages. The handlers share module-level state: FState holds the calculation and dirty status,
' ToolBL holds per-tool locks, and ToolBt(0) selects the first tool page. Closing offers to save
' first, then FormClosed writes settings and releases the license.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    '変数宣言
    Dim Tab_gm(7) As TabControl             'TabPage
    ''' <summary>
    ''' Eight-slot arrays (indexes 0 to 7), with one toolbar button and one matching menu item per
    ''' tool.
    ''' </summary>
    Dim ToolBt(7) As ToolStripButton              'ﾂｰﾙﾊﾞｰ
    Dim ToolSt(7) As ToolStripMenuItem            'ﾒﾆｭｰ
    ''' <summary>
    ''' Per-tool input lock flags; the new, open and recent-file handlers clear every entry before a
    ''' document is loaded.
    ''' </summary>
    Dim ToolBL(7) As Boolean                'ﾂｰﾙ入力lock

    Public Raver_DispSW As Boolean = False

    Public Sub New()
        ' Errsw records the last step reached, so the Catch message shows which stage failed; for
        ' example, a failure inside Set_Control shows "エラーnew4".
        Dim Errsw As Integer
        Try
            Errsw = 0
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            Errsw = 1
            'ｶﾚﾝﾄﾃﾞｨﾚｸﾄﾘ取得
            ChDrive(CurDir)
            ChDir(CurDir)
            ' The startup working directory becomes MRP_GATE_PATH, and later handlers change back
            ' to it before file work, because relative names such as NetKey.DAT resolve against
            ' the working directory.
            MRP_GATE_PATH = CurDir()
            Errsw = 2
            ChDrive(MRP_GATE_PATH)
            ChDir(MRP_GATE_PATH)
            Errsw = 3

            FILE_IO.Mrp_init()
            C_Mrp_init()

            Errsw = 4
            Call Set_Control()
            Errsw = 5
            'ローカル変数宣言
            SelPtnB = -1
            Mouse_sw = -1

            'スーパープロテクト初期化
            g_WebLicense = New AECLicense2.Class1

            oSuperPro = New Superpro

        Catch ex As Exception
            MsgBox("エラーnew" & Errsw)
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ptrn As Integer
        Dim sPath As String = ""
        Dim errsw As Integer = 0

        Path_Exe = My.Application.Info.DirectoryPath

        'レジストリへの書き込みと読み込み
        'プロテクトキーの取得
        g_WebLicense = New AECLicense2.Class1

        HaspChk.GetNetMode()

        'キー確認
        If HaspChk.NetMode = 99 Then HaspChk.NetMode = 2
        ' With the line above, 99 is handled as 2, and 0 or 1 become -1; -1 falls to Case Else,
        ' which sets SP_MODE to -1, the value FormClosing checks before offering to save.
        If HaspChk.NetMode = 0 Or HaspChk.NetMode = 1 Then HaspChk.NetMode = -1

        ' These registry values are passed unchanged to every web license call below and in
        ' FormClosed.
        g_UserName = GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense2\MRP_GATE", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense2\MRP_GATE", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense2\MRP_GATE", "PKEY")
        g_UserPcno = GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")

        '[SP-Pro]
        '試用期間が設定されて場合、残り日数をメッセージで表示し、設定が終了している場合は、
        'プログラムは終了します。
        Select Case HaspChk.NetMode
            Case 0 'SP_PRO
                Call AECPRO.Sp_Pro_Env()
            Case 1 'HASP
                SP_MODE = HaspChk.funLogout()
                SP_MODE = HaspChk.funLogin()
            Case 2 'WEB
                ' In web mode a positive SP_MODE means login succeeded; the date call and the lock
                ' check follow, and Avoid runs only when both the lock check and NetKey_Avoid
                ' return True. A result of -99 falls back to NetKey_On instead.
                SP_MODE = g_WebLicense.login1(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                If SP_MODE > 0 Then
                    g_WebLicense.ymd(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    If g_WebLicense.lock(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If

            Case Else
                SP_MODE = -1
        End Select
        Call Expiry_Msg(Me)
        Call sppckmnu.Sp_Pro_Menu_Check()

        ChDir(MRP_GATE_PATH)
        ChDrive(MRP_GATE_PATH)
        ' Title prefix with the version; mrp_newName is the title for an unsaved document and is
        ' reused by the New handler.
        frmMainName = "門型係留杭 Ver" & SysVer.SYSTEM_VER & " - "
        mrp_newName = frmMainName & "無題"
        MenuItem_NewVer.Checked = g_VerCheckFlag    '最後にする

        'アクティビティ初期化
        Call Set_Color()

        Try
            errsw = 0
            '計算状態初期化・入力変更状態初期化
            FState.Cal = CalModeFlg.NONE
            FState.Dirty = 0
            errsw = 1
            '最近使ったファイル
            GetRecentFile()

            errsw = 2
            MRP_GATE_FNAME = ""
            errsw = 3
            '新規ファイル
            FileNew()
            errsw = 4
            ' Indexes 0 and 1 of KJ.Kokn, KJ.Hgata and HJ.Hgata are each loaded from files in
            ' MRP_GATE_PATH; HJ.Hgata reads the same file as KJ.Hgata.
            For i As Integer = 0 To 1 'レジストリが使われていた場合の対処
                Read_KKui_Data(KJ.Kokn(i), MRP_GATE_PATH & "\Kt_s_jpn.kui")
                Read_H_ko_Data(KJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
                Read_H_ko_Data(HJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
            Next
            errsw = 5
            ' Only when a recent entry exists does GetFilePath split it, setting MRP_GATE_FPATH
            ' from the most recent file.
            If RecentFile(0).Text <> "" Then
                GetFilePath(RecentFile(0).Text, MRP_GATE_FPATH, sPath)
            End If

            errsw = 6
            ' Six patterns, 0 to 5, each fill one tab page.
            For Ptrn = 0 To 5
                SetTabData(Ptrn)
            Next Ptrn

            errsw = 7
            ' The first tool button is selected last, after all data and tabs are ready.
            ToolBt(0).Checked = True

        Catch ex As Exception
            MsgBox("エラーload  " & errsw)
        End Try
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '終了処理
        Try
            'レジストリへの書き込み
            SaveSetting("MRP_GATE", "Settings", "VerCheckFlag", g_VerCheckFlag)

            GetRecentFile()
            ' Restoring the working directory here makes the relative Dir and Kill calls on
            ' NetKey.DAT below act on the program folder.
            ChDrive(MRP_GATE_PATH)
            ChDir(MRP_GATE_PATH)
            'プロテクト関係
            'SPロック開放
            Dim adirst As Boolean
            Dim days As Long
            Dim DateMessage As String = ""
            ' Release depends on NetMode. With 1 the HASP key is logged out. With 2 or 99 there is
            ' work only after a successful login (SP_MODE > 0): web logout or a local NetKey.DAT
            ' write. Modes 0 and 1 also delete any NetKey.DAT.
            If NetMode = 1 Then
                SP_MODE = HaspChk.funLogout()
            ElseIf NetMode = 2 Or NetMode = 99 Then
                If SP_MODE > 0 Then
                    If NetMode = 2 Then
                        SP_MODE = g_WebLicense.logout(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName)
                        If g_WebLicense.lock(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                            'SP-Pro
                            adirst = g_WebLicense.hms(225, "WMGKI", Srial_No, g_UserID, g_UserPass, g_UserName, days, DateMessage, g_ModeFlag)
                            ' NetKey.DAT is rewritten with "0" only when hms returns True and the
                            ' returned day count is below 600.
                            If adirst = True And days < 600 Then NetKey_Create("0")
                        Else
                            If SP_MODE = 1 And Dir("NetKey.DAT", 0) <> "" Then
                                Kill("NetKey.DAT")
                            End If
                        End If
                    Else
                        ' For NetMode 99 the key file content comes from NetKey_Limit, given
                        ' adirst, which is still False on this path.
                        NetKey_Create(NetKey_Limit(adirst))
                    End If
                End If
            End If
            '[AEC_Pro-Pro]
            If NetMode = 0 And Dir("NetKey.DAT", 0) <> "" Then
                Kill("NetKey.DAT")   'NETの場合クリア
            End If

            If NetMode = 1 And Dir("NetKey.DAT", 0) <> "" Then
                Kill("NetKey.DAT")   'NETの場合クリア
            End If
            ' Disposal sits inside the Try, and any exception during shutdown is swallowed, so
            ' closing shows no error.
            MyBase.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' In AUTO_SW mode the close goes ahead with no result-window disposal and no save
            ' prompt.
            If AUTO_SW = True Then Exit Sub
            frmRslt.Dispose()

            ' The data check and save prompt run only when SP_MODE is not -1. A SaveCheck result
            ' of 2 cancels the close; any other result lets it proceed.
            If SP_MODE <> -1 Then
                'データチェック
                Call ChkMrpData()
                'データの変更確認
                If SaveCheck() = 2 Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    '開く処理：それ以外の操作
    Private Sub MenuItem_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        ' Reset order: FileNew clears the data, then the calculation and dirty flags, tool locks
        ' and title are reset, and DelRSTFile runs last on MRP_GATE_PATH.
        FileNew()
        '計算状態初期化・入力変更状態初期化
        FState.Dirty = 0
        FState.Cal = CalModeFlg.NONE
        Dim i As Integer
        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next
        Me.Text = mrp_newName
        ' Setting Checked to True when it is already True raises no CheckedChanged, so that case
        ' calls Set_Tool_Bt_Click(0) itself.
        If ToolBt(0).Checked = True Then
            Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If
        Call DelRSTFile(MRP_GATE_PATH)
    End Sub

    Private Sub MenuItem_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click
        Dim flgint As Integer

        'データチェック
        Call ChkMrpData()

        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)
        Dim i As Integer
        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next
        '開く処理実行後
        flgint = File_Open(0, "")
        ' Only a File_Open result of 0 or more resets the pattern selection, the three combo boxes
        ' to their first item and the first tool page. A negative result leaves the form as it
        ' was.
        If flgint >= 0 Then
            SelPtnB = -1
            Me.Cmb_Hgai_CaseNo.SelectedIndex = 0
            Me.Cmb_Fsk_Kui.SelectedIndex = 0
            Me.Cmb_Doso_Kui.SelectedIndex = 0
            If ToolBt(0).Checked = True Then
                Set_Tool_Bt_Click(0)
            Else
                ToolBt(0).Checked = True
            End If
        End If
    End Sub

    Private Sub MenuItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click
        ' ChkMrpData runs before either save so that the checked values are what gets written.
        Call ChkMrpData()
        Call File_Save()
    End Sub

    Private Sub MenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_SaveAs.Click
        Call ChkMrpData()
        Call File_Save_As()
    End Sub

    Private Sub MenuItem_CalRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_CalRun.Click, ToolStripButton4.Click
        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        'データチェック
        Call ChkMrpData()

        ' Work continues only when DelRSTFile does not return 1. After that, Chk_Data must return
        ' 0, or else frmError is shown modally and nothing is calculated.
        If DelRSTFile(MRP_GATE_PATH) <> 1 Then


            '簡易ﾁｪｯｸ
            If Chk_Data() <> 0 Then
                frmError.ShowDialog()
                Exit Sub
            End If

            'データの保存
            If SaveCheck() <> 2 Then
                ' Both CAL files are written before the external calculator starts. WaitForExit
                ' blocks this handler until it ends, and the result dialog opens unless GetRstData
                ' on CalData.txt returns 1.
                OutFile_mrp("MRP_GATE.CAL", 1)                 'CAL保存
                OutFile_mrp("MRP_GATE_SI.CAL", 1)               'CAL保存

                Save_TIME_AND_CAL_DATA()

                Dim CalProcess As Process = System.Diagnostics.Process.Start("VC_MRP_GATE.exe")
                CalProcess.WaitForExit()
                CalProcess.Dispose()

                If GetRstData("CalData.txt") <> 1 Then
                    Dim Dlg As New frmRslt()
                    Dlg.StartPosition = FormStartPosition.CenterParent
                    Dlg.ShowDialog(Me)
                    Dlg.Dispose()
                End If
            End If
        End If

    End Sub

    Private Sub MenuItem_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click
        'データチェック
        Call ChkMrpData()
        Call OutFile_mrp("MRP_GATE.CAL", 1)                     'CAL保存
        Dim rtn As Integer
        ' After MRP_GATE.CAL is rewritten, OpenFileAs_CHK returns 1 or 2 for a version mismatch
        ' and 3 for a data mismatch; both ask the user with No as the default. It returns 4 when
        ' no calculation exists, which aborts. Any other value opens the viewer directly.
        rtn = FILE_IO_Chk.OpenFileAs_CHK(MRP_GATE_PATH & "\MRP_GATE.CAL", MRP_GATE_PATH & "\MRP_GATE_SI.CAL")
        If rtn = 1 Or rtn = 2 Then
            Dim msge As String = "計算を行ったバージョンと現在使用しているバージョンが異なります" & vbCr & vbCr & _
                    "計算結果を表示しますか？"
            Dim stl As VB.MsgBoxStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
            Dim title As String = "確認"
            If MsgBox(msge, stl, title) = MsgBoxResult.No Then
                Exit Sub
            End If
        ElseIf rtn = 3 Then
            Dim msge As String = "計算を行ったデータと現在のデータが異なります" & vbCr & vbCr & _
                "計算結果を表示しますか？"
            Dim stl As VB.MsgBoxStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
            Dim title As String = "確認"
            If MsgBox(msge, stl, title) = MsgBoxResult.No Then
                Exit Sub
            End If
        ElseIf rtn = 4 Then
            MsgBox("計算が実行されておりません" & vbCr & "計算を行ってから帳票印刷を行って下さい", MsgBoxStyle.Critical, "注意")
            Exit Sub
        End If

        ' The viewer is polled every 10 ms on the UI thread, so this handler does not return, and
        ' the window does not repaint, until the viewer exits.
        Dim proc As Process = Process.Start("ViewAEC2007.EXE", "/NotEdit /PDTOPEN")
        Do
            If proc.HasExited = True Then
                proc.Close()
                proc.Dispose()
                Exit Do
            Else
                Thread.Sleep(10)
            End If
        Loop
    End Sub

    '最近使ったファイル
    Private Sub MenuItem_RecentFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile00.Click, _
                                            MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, _
                                            MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click
        Dim ptn As Integer
        Dim num As Integer
        Dim i As Integer

        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next

        ' The slot number is read from the menu item's name starting at character 20;
        ' "MenuItem_RecentFile03" gives Mid(..., 20) = "03", so num = 3.
        num = Val(Mid(sender.name, 20))

        'データチェック
        Call ChkMrpData()

        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        'ファイルの存在チェック
        If File.Exists(RecentFile(num).Text) = True Then
            'ファイル処理へ
            Call File_Open(1, RecentFile(num).Text)

            SelPtnB = -1
            Me.Cmb_Hgai_CaseNo.SelectedIndex = 0
            Me.Cmb_Fsk_Kui.SelectedIndex = 0
            Me.Cmb_Doso_Kui.SelectedIndex = 0
            If ToolBt(0).Checked = True Then
                Set_Tool_Bt_Click(0)
            Else
                ToolBt(0).Checked = True
            End If
        Else
            ' A missing file is dropped from the list: its setting is deleted and later non-empty
            ' entries move up one slot. For num = 1, entries 2, 3 and 4 become 1, 2 and 3, and
            ' GetRecentFile then reloads the menu.
            MsgBox(RecentFile(num).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            '削除処理
            DeleteSetting("MRP_GATE", "Recent Files", "RecentFile" & num)
            For ptn = num + 1 To 4
                Dim sFilePath As String
                sFilePath = GetSetting("MRP_GATE", "Recent Files", "RecentFile" & ptn, "")
                If sFilePath <> "" Then
                    SaveSetting("MRP_GATE", "Recent Files", "RecentFile" & ptn - 1, sFilePath)
                    DeleteSetting("MRP_GATE", "Recent Files", "RecentFile" & ptn)
                End If
            Next
            GetRecentFile()
        End If
    End Sub

End Class
