Option Explicit On
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '------------------------------------------
    '　計算結果表示　2013/05/13
    '------------------------------------------
    Private Sub MenuItem_RstDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RstDisp.Click
        ' The result form is created before the check and disposed on both paths, so no instance
        ' is left open when the file check fails.
        Dim OBJ_CalRst As New frmRslt

        ' GetRstData reads CalData.txt by relative name, so it resolves against whatever working
        ' folder is current; this handler does not restore MRP_GATE_PATH first. A return of 1
        ' shows the not-found error; any other value opens the result form.
        If GetRstData("CalData.txt") = 1 Then
            ' Index 0, the not-found text and the title are stored just before frmError is opened
            ' modally.
            ErrIndex = 0
            ErMsgMoji = "計算結果ファイルが見つかりません"
            ErMsgTitl = "エラー"
            frmError.ShowDialog()
            ' The unshown result form is released here, because the early exit skips the Dispose
            ' at the end of the method.
            OBJ_CalRst.Dispose()
            Exit Sub
        End If


        ' CenterParent takes effect because ShowDialog is given this form as owner, which also
        ' keeps the main window blocked until the result form closes.
        OBJ_CalRst.StartPosition = FormStartPosition.CenterParent
        OBJ_CalRst.ShowDialog(Me)                                'メインFormモーダル化
        OBJ_CalRst.Dispose()
    End Sub


    '-----------------------------------
    '   ヘルプ
    '-----------------------------------

    '-----------------------------------
    '   操作説明
    '-----------------------------------
    Private Sub MenuItem_HelpM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpM.Click, ToolStripButton6.Click

        'カレントドライブの変更
        ChDrive(MRP_GATE_PATH)
        'カレントフォルダの変更
        ChDir(MRP_GATE_PATH)

        'PDF
        Dim sFile As String = "操作説明.pdf"

        ' The desktop window handle serves as the owner window for ShellExecute, and the PDF is
        ' named without a folder, so it is found in the working folder restored above.
        Dim iRet As Integer = GetDesktopWindow
        ' ShellExecute returns a value above 32 on success; this test shows the message for
        ' results up to 31. The final argument 5 is SW_SHOW, so the viewer opens in its normal
        ' state.
        If ShellExecute(iRet, _
                "open", _
                sFile, _
                Nothing, _
                Nothing, _
                5) <= 31 Then
            ' This message is the only feedback for a failed open, whether the PDF is missing or
            ' no program is registered for it.
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If

    End Sub

    '-----------------------------------
    '   商品説明
    '-----------------------------------
    Private Sub MenuItem_HelpN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpN.Click

        'カレントドライブの変更
        ChDrive(MRP_GATE_PATH)
        'カレントフォルダの変更
        ChDir(MRP_GATE_PATH)

        'PDF
        Dim sFile As String = "商品概説.pdf"

        ' Same sequence as the operation guide handler, with a different PDF in the working
        ' folder.
        Dim iRet As Integer = GetDesktopWindow
        If ShellExecute(iRet, _
                "open", _
                sFile, _
                Nothing, _
                Nothing, _
                5) <= 31 Then
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If

    End Sub
    '-----------------------------------
    '   バージョン情報
    '-----------------------------------
    Private Sub MenuItem_HelpV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpV.Click
        'SubForm "Form_About.vb" を開く
        frmAbout.ShowDialog()

    End Sub
    '-----------------------------------
    '  Ｑ＆Ａ（クリックしたときの動作）
    '-----------------------------------
    Private Sub MenuItem_QandA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_QandA.Click
        ' The ShellExecute result is stored but not tested, so a failure to open the page gives no
        ' message.
        Dim retVal As Long
        Dim iRet As Integer = GetDesktopWindow               ' デスクトップを含めて子ウィンドウのないウィンドウ
        retVal = ShellExecute(iRet, "open", "https://www.vendor.example/products/k28/faq.htm", vbNullString, vbNullString, 5)
    End Sub

    '-----------------------------------------------------
    '　トップメニュー　新バージョンの有無を確認する
    '-----------------------------------------------------
    Private Sub MenuItem_NewVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_NewVer.Click

        ' Flips the new-version check flag. FormClosed writes it to the settings store under
        ' VerCheckFlag, so the choice lasts until the next start.
        If g_VerCheckFlag = True Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If

        ' Keeps the menu check mark in step with the flag; Load sets the same mark from the stored
        ' value at start-up.
        MenuItem_NewVer.Checked = g_VerCheckFlag

    End Sub

    '-----------------------------------------------------
    '　トップメニュー　新バージョンの有無を確認する
    '-----------------------------------------------------
    Private Sub MenuItem_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Update.Click

        ' The working folder is restored before AutoVerUp.exe is started by bare name, as the
        ' other handlers do before starting programs.
        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        ' As in FormClosing, a SP_MODE of -1 skips the data check and save prompt. Otherwise a
        ' SaveCheck result of 2 cancels the update, so unsaved data is not lost.
        If SP_MODE <> -1 Then
            '-----------------------------------------------------
            '　＜共通＞入力データの保存　
            '-----------------------------------------------------
            Call ChkMrpData()
            If SaveCheck() = 2 Then
                Exit Sub
            End If
        End If

        ' The updater runs while the form waits for it, so the main window does not respond until
        ' it exits.
        Dim p As Process = Process.Start("AutoVerUp.exe")

        p.WaitForExit()

        ' Exit code 0 and any code not handled below release the process object. Code 259 leaves
        ' it as it is. Code 3 shuts the program down.
        If p.ExitCode = 0 Then
            p.Close()
            p.Dispose()
        ElseIf p.ExitCode = 259 Then

        ElseIf p.ExitCode = 3 Then
            p.Close()
            p.Dispose()
            ' AUTO_SW makes FormClosing return at once, so the shutdown below runs without the
            ' data check or save prompt.
            AUTO_SW = True
            ' Application.Exit closes the forms; the End statement after it then stops the process
            ' at once.
            Application.Exit()
            End
        Else
            p.Close()
            p.Dispose()
        End If
    End Sub


    '----------------------------------------
    'ユーザーページを開く
    '----------------------------------------
    Private Sub MenuItem_UsePage_Click(sender As Object, e As EventArgs) Handles MenuItem_UserPage.Click

        'カレントドライブの変更
        ChDrive(MRP_GATE_PATH)
        'カレントフォルダの変更
        ChDir(MRP_GATE_PATH)

        ' The start page opens with the stored user ID and password added as query parameters.
        Dim retVal As Long
        Dim iRet As Integer = GetDesktopWindow

        Dim URL As String = "https://license.vendor.example/user/login.jsp"
        Dim ID As String = g_UserID
        Dim PASS As String = g_UserPass

        Dim str As String
        ' For ID "u1" and password "p1" the suffix is "?imp_Login_ID=u1&imp_PassWord=p1&auto"; the
        ' values are added exactly as stored.
        Dim idpass As String = "?imp_Login_ID=" + ID + "&imp_PassWord=" + PASS + "&auto"

        ' If either value is empty the suffix is dropped, so the plain login page opens instead.
        If ID = "" Or PASS = "" Then
            idpass = ""
        End If

        str = URL + idpass

        retVal = ShellExecute(iRet, "open", str, vbNullString, vbNullString, 5)

    End Sub

    '----------------------------------------
    '形鋼レコード作成
    '----------------------------------------
    Private Sub MenuItem_RevRec_Click(sender As Object, e As EventArgs) Handles MenuItem_RevRec.Click

        'カレントドライブの変更
        ChDrive(MRP_GATE_PATH)
        'カレントフォルダの変更
        ChDir(MRP_GATE_PATH)

        Dim url As String

        ' AutoVerUp.inf is opened by relative name in the working folder. The first six lines are
        ' read and discarded; the seventh holds the page address. A file with fewer lines raises
        ' an end-of-file error, which this handler does not catch.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        '比較先バージョン
        LineInput(1)
        '更新済フォルダ()
        LineInput(1)
        'ダウンロードURL
        LineInput(1)
        'Adobe ReaderURL
        LineInput(1)
        '更新用DATフォルダ
        LineInput(1)
        '更新用DLLフォルダ
        LineInput(1)
        'サポート登録用
        url = LineInput(1)
        ' File number 1 is fixed here, so it must be closed before any other code opens number 1.
        FileClose(1)


        Dim retVal As Long
        Dim iRet As Integer = GetDesktopWindow
        ' The address read from the file is passed to ShellExecute unchanged.
        retVal = ShellExecute(iRet, "open", url, Nothing, Nothing, 5)

    End Sub


    '-----------------------------------------------------
    '　トップメニュー　終了
    '-----------------------------------------------------
    Private Sub MenuItem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Exit.Click
        ' Close raises FormClosing, where the save check can still cancel the exit.
        Call Me.Close()
    End Sub
    '-----------------------------------------------------
    '　トップメニュー　入力条件
    '-----------------------------------------------------
    Private Sub MenuItem_Input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MenuItem_Input000.Click, MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click, _
                    MenuItem_Input004.Click, MenuItem_Input005.Click
        Dim i_Num As Integer

        ' Mid from position 16 skips "MenuItem_Input0", so "MenuItem_Input003" gives "03" and Val
        ' gives 3, the index of the matching toolbar button.
        i_Num = CInt(Val(Mid(CStr(sender.name), 16)))

        'ToolBt[i_Num] はオフにならない
        ToolBt(i_Num).Checked = True

    End Sub

    '-----------------------------------------------------
    '　画面レイアウト＆ユーザーコントロール
    '-----------------------------------------------------
    Private Sub Set_Control()

        Dim i As Integer
        Dim k As Integer


        ' The form is fixed at 960 by 720, and tab controls are placed at (4, 92) below the menu
        ' and toolbar.
        Dim sz As New System.Drawing.Size(960, 720)             'メニューバーサイズ
        Dim cPos As New System.Drawing.Point(4, 92)             '左上座標


        Me.Size = sz
        ' Centres the form on its screen: on a 1920-wide screen Left is 960 - 480 = 480.
        Me.Left = CInt((Screen.GetBounds(Me).Width / 2.0#) - (960 / 2.0#))    '中央に表示
        Me.Top = CInt((Screen.GetBounds(Me).Height / 2.0#) - (720 / 2.0#))    '中央に表示


        ' ReDim without Preserve gives each array six empty slots, 0 to 5, replacing the larger
        ' declared size. Later loops use Length - 1, so they cover six tabs.
        ReDim Tab_gm(5)
        ReDim ToolBt(5)

        ReDim ToolBL(5)
        ReDim ToolSt(5)

        '初期化
        k = 0

        ' k records the last setup step reached, and the error box shows it, so a failure can be
        ' traced to a step.
        Try
            Tab_gm(0) = Tab_C000
            Tab_gm(1) = Tab_C001
            Tab_gm(2) = Tab_C002
            Tab_gm(3) = Tab_C003
            Tab_gm(4) = Tab_C004
            Tab_gm(5) = Tab_C005


            ToolBt(0) = Tool_Bt00
            ToolBt(1) = Tool_Bt01
            ToolBt(2) = Tool_Bt02
            ToolBt(3) = Tool_Bt03
            ToolBt(4) = Tool_Bt04
            ToolBt(5) = Tool_Bt05

            ToolSt(0) = MenuItem_Input000
            ToolSt(1) = MenuItem_Input001
            ToolSt(2) = MenuItem_Input002
            ToolSt(3) = MenuItem_Input003
            ToolSt(4) = MenuItem_Input004
            ToolSt(5) = MenuItem_Input005
            ToolSt(0).Text = "基本条件(&A)"
            ToolSt(1).Text = "計算条件(&B)"
            ToolSt(2).Text = "外力諸元(&C)"
            ToolSt(3).Text = "部材条件(&D)"
            ToolSt(4).Text = "土質条件(&E)"
            ToolSt(5).Text = "模式図(&F)"

            tssl1.Text = ""

            ' Pic_gm gets a bitmap the size of its client area, and Pic_bm is a Graphics object
            ' that draws into that bitmap.
            Pic_gm = Pic_Msk
            Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
            Pic_bm = Graphics.FromImage(Pic_gm.Image)


            '=======================================================================================
            '　最近使ったファイル
            '=======================================================================================
            k = 1
            ' Five recent-file menu items start hidden and empty. Load later calls GetRecentFile
            ' to fill them, and the recent-file handler finds an item's slot from its name.
            ReDim RecentFile(4)
            RecentFile(0) = MenuItem_RecentFile00       'MRP_GATE001.mrp
            RecentFile(1) = MenuItem_RecentFile01       'MRP_GATE002.mrp
            RecentFile(2) = MenuItem_RecentFile02       'MRP_GATE003.mrp
            RecentFile(3) = MenuItem_RecentFile03       'MRP_GATE004.mrp
            RecentFile(4) = MenuItem_RecentFile04       'MRP_GATE005.mrp
            For i = 0 To RecentFile.Length - 1
                RecentFile(i).Visible = False
                RecentFile(i).Text = ""
            Next i

            ' Entries 0 and 2 hold the same image. If any image file is missing from the start-up
            ' folder, the open throws and the message shows step 1.
            ReDim GcImg(2)
            GcImg(0) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\G_Bar.gif"))
            GcImg(1) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\G_ON.gif"))
            GcImg(2) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\G_Bar.gif"))

            ReDim GcImg2(2)
            GcImg2(0) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\chk_off.PNG"))
            GcImg2(1) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\chk_on.PNG"))
            GcImg2(2) = New Bitmap(IO.File.OpenRead(MRP_GATE_PATH & "\chk_off.PNG"))

            '=======================================================================================
            '　形鋼入力データ初期設定
            '=======================================================================================
            k = 2
            ' These initialisers were also run by the constructor just before Set_Control, so the
            ' data is reset a second time here.
            Call Mrp_init()

            Call C_Mrp_init() '2013/3/22

            ' The section catalogues must be loaded before Set_Control_Kui, because that step
            ' fills the catalogue combo boxes from KJ.Kokn, KJ.Hgata and HJ.Hgata.
            For i = 0 To 1
                Call Read_KKui_Data(KJ.Kokn(i), MRP_GATE_PATH & "\Kt_s_jpn.kui")
                Call Read_H_ko_Data(KJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
                Call Read_H_ko_Data(HJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
            Next i

            '-----------------------------------------------------
            '　基本条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 3
            ' Steps 3 to 8 each set up one input tab, so the k value in an error message
            ' identifies the tab that failed.
            Call Set_Control_Khn()

            '-----------------------------------------------------
            '　計算条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 4
            Call Set_Control_Cal()

            '-----------------------------------------------------
            '　外力条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 5
            Call Set_Control_Gai()

            '-----------------------------------------------------
            '　部材条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 6
            Call Set_Control_Kui()

            '-----------------------------------------------------
            '　土質条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 7
            Call Set_Control_Dos()

            '-----------------------------------------------------
            '　模式条件タブにユーザーコントロールを配置する
            '-----------------------------------------------------
            k = 8
            Call Set_Control_Msk()

            '-----------------------------------------------------
            '　インスタンスの配置
            '-----------------------------------------------------
            k = 9
            ' Every tab control is put at the same position, disabled and hidden. Only tab 0 is
            ' enabled afterwards, so the toolbar buttons decide which set is shown.
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Location = cPos
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False
                ToolBt(i).CheckOnClick = True
                ToolBL(i) = False

                ' Turning off visual style colours lets each tab page take the form's background
                ' colour.
                For j As Integer = 0 To Tab_gm(i).TabCount - 1
                    Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                    Tab_gm(i).TabPages(j).BackColor = Me.BackColor
                Next j
            Next i
            k = 10
            ' The first tab is the only one visible at start-up, matching ToolBt(0) being checked
            ' in Load.
            Tab_gm(0).Enabled = True
            Tab_gm(0).Visible = True

            '------------------------------------------------
            '   ヘルプファイル名の設定
            '------------------------------------------------
            Call Set_HelpName()
            '------------------------------------------------
            '   エラーメッセージのヘルプ index.html 名の設定
            '------------------------------------------------
            Call Set_HelpErrName()

            '------------------------------------------------
            '   ヘルプファイル（index.html)の実行ファイルパスを検索
            '------------------------------------------------
            HlpEXE = FindExecutableFile("index.html")   '2015/01/22

            '------------------------------------------------
            '　ヘルプ実行ファイルパスの保存（mrp_gate.ini)
            '------------------------------------------------
            Call Save_HTML_EXEPATH_FILE(HlpEXE)

        Catch Ex As Exception
            ' Any setup failure lands here, and setup stops at the failing step.
            Const Msg As String = "エラーControl"
            MsgBox(Msg & k)
        End Try

    End Sub
    '------------------------------------------------
    '　基本条件タブの配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Khn()

    End Sub
    '------------------------------------------------
    '　計算条件タブの配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Cal()

        '中詰材の単位重量の入力
        ReDim Txt_Lbuntan_Kui(4)
        ' Four text boxes fill slots 0 to 3. Slot 4 of the five-slot array stays Nothing, so any
        ' loop over the full length must allow for it.
        Txt_Lbuntan_Kui(0) = Txt_Lbuntan_Kui1
        Txt_Lbuntan_Kui(1) = Txt_Lbuntan_Kui2
        Txt_Lbuntan_Kui(2) = Txt_Lbuntan_Kui3
        Txt_Lbuntan_Kui(3) = Txt_Lbuntan_Kui4

        '床版の単位重量の入力
        ReDim Txt_Sbuntan_Kui(4)
        Txt_Sbuntan_Kui(0) = Txt_Sbuntan_Kui1
        Txt_Sbuntan_Kui(1) = Txt_Sbuntan_Kui2
        Txt_Sbuntan_Kui(2) = Txt_Sbuntan_Kui3
        Txt_Sbuntan_Kui(3) = Txt_Sbuntan_Kui4


        ' The grid is assigned to the shared field before Set_Grid_Combi formats it.
        GridofCombi = GridofCombi000
        Call Set_Grid_Combi(GridofCombi)

        '想定破壊面Ｓボタンにコントロールを配置
        Call Set_Grid_KuiSeko(GridofKuiSeko)

    End Sub
    '------------------------------------------------
    '　外力条件タブの配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Gai()

        ' The wave grid is set up before the case selector is filled.
        Call Set_Grid_Wave(GridofWave)

        Dim I As Integer
        ' The case selector gets one item per load case. With MAXKNTNUM 3 it holds Case1 to Case3.
        ' The open handlers set SelectedIndex 0, so at least one item is needed.
        Cmb_Hgai_CaseNo.Items.Clear()
        For I = 0 To MAXKNTNUM - 1
            Cmb_Hgai_CaseNo.Items.Add("Case" & (I + 1))
        Next I
        Call Set_Grid_GPow1(GridofGPow1)
        Call Set_Grid_GPow2(GridofGPow2)

    End Sub
    '------------------------------------------------
    '　部材条件タブの配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Kui()
        Dim I As Integer


        '鋼管杭 コンボボックス識別番号：１２，３４　ずつ
        ReDim Cmb_KKui_Type(2)
        ' Pile lengths have one text box per pile, 1 to 4. Diameter and thickness controls come in
        ' pairs, where index 0 serves piles 1 and 2 and index 1 serves piles 3 and 4.
        ReDim Txt_KKui_L(4)                 '杭長

        ReDim Txt_KKui_D(2)
        ReDim Txt_KKui_t(2)
        ReDim Cmb_KKui_D(2)
        ReDim Cmb_KKui_t(2)

        ReDim Btn_KKui_Katalog(2)

        Cmb_KKui_Type(0) = Cmb_KKui12_Type
        Cmb_KKui_Type(1) = Cmb_KKui34_Type

        Txt_KKui_L(0) = Txt_KKui1_L
        Txt_KKui_L(1) = Txt_KKui2_L
        Txt_KKui_L(2) = Txt_KKui3_L

        Txt_KKui_L(3) = Txt_KKui4_L

        Txt_KKui_D(0) = Txt_KKui12_D
        Txt_KKui_D(1) = Txt_KKui34_D

        Txt_KKui_t(0) = Txt_KKui12_t
        Txt_KKui_t(1) = Txt_KKui34_t

        Cmb_KKui_D(0) = Cmb_KKui12_D
        Cmb_KKui_D(1) = Cmb_KKui34_D

        Cmb_KKui_t(0) = Cmb_KKui12_t
        Cmb_KKui_t(1) = Cmb_KKui34_t

        '2013/3/9
        Btn_KKui_Katalog(0) = Btn_KKui12_Katalog
        Btn_KKui_Katalog(1) = Btn_KKui34_Katalog


        '鋼管コンボボックス内にカタログ一覧を格納する　杭
        For I = 0 To 1
            ' Filling each diameter combo sets its SelectedIndex to 0, which raises the change
            ' handler. That handler fills the matching thickness combo.
            Call Set_Cmb_KuiKei(KJ.Kokn(I), Cmb_KKui_D(I))
        Next I

        '鋼製桟橋　コンボボックス識別番号：１２，３４　ずつ
        ReDim Cmb_HKui_Type(2)
        ReDim Txt_HKui_L(4)
        '2013/3/9
        ReDim Txt_HKui_H(2)
        ReDim Txt_HKui_B(2)
        ReDim Txt_HKui_t1(2)
        ReDim Txt_HKui_t2(2)
        '2013/3/9
        ReDim Cmb_HKui_H(2)
        ReDim Cmb_HKui_B(2)
        ReDim Cmb_HKui_t1(2)
        ReDim Cmb_HKui_t2(2)

        ReDim Cmb_HKui_Direct(2)
        ReDim Cmb_HKui_Keiretu(2)

        '2013/3/9
        ReDim Btn_HKui_Katalog(2)

        Cmb_HKui_Type(0) = Cmb_HKui12_Type
        Cmb_HKui_Type(1) = Cmb_HKui34_Type

        '2013/3/9
        Txt_HKui_L(0) = Txt_HKui1_L
        Txt_HKui_L(1) = Txt_HKui2_L
        Txt_HKui_L(2) = Txt_HKui3_L
        Txt_HKui_L(3) = Txt_HKui4_L
        '2013/3/9
        Txt_HKui_H(0) = Txt_HKui12_H
        Txt_HKui_H(1) = Txt_HKui34_H

        Txt_HKui_B(0) = Txt_HKui12_B
        Txt_HKui_B(1) = Txt_HKui34_B

        Txt_HKui_t1(0) = Txt_HKui12_t1
        Txt_HKui_t1(1) = Txt_HKui34_t1

        Txt_HKui_t2(0) = Txt_HKui12_t2
        Txt_HKui_t2(1) = Txt_HKui34_t2

        '2013/3/9
        Cmb_HKui_H(0) = Cmb_HKui12_H
        Cmb_HKui_H(1) = Cmb_HKui34_H

        Cmb_HKui_B(0) = Cmb_HKui12_B
        Cmb_HKui_B(1) = Cmb_HKui34_B

        Cmb_HKui_t1(0) = Cmb_HKui12_t1
        Cmb_HKui_t1(1) = Cmb_HKui34_t1

        Cmb_HKui_t2(0) = Cmb_HKui12_t2
        Cmb_HKui_t2(1) = Cmb_HKui34_t2

        Cmb_HKui_Direct(0) = Cmb_HKui12_Direct
        Cmb_HKui_Direct(1) = Cmb_HKui34_Direct

        Cmb_HKui_Keiretu(0) = Cmb_HKui12_Keiretu
        Cmb_HKui_Keiretu(1) = Cmb_HKui34_Keiretu

        '2013/3/9
        Btn_HKui_Katalog(0) = Btn_HKui12_Katalog
        Btn_HKui_Katalog(1) = Btn_HKui34_Katalog

        'H制桟橋コンボボックス内にカタログ一覧を格納する
        For I = 0 To 1
            ' Each series combo is filled from its own catalogue. Selecting its first entry raises
            ' the handler that fills the size combos.
            Call Set_Cmb_H_Sers(KJ.Hgata(I), Cmb_HKui_Keiretu(I))
        Next I

        '２）角鋼管矢板 'コンボボックス識別番号：１２，３４　ずつ
        ReDim Cmb_KadoHari_Type(2)
        ReDim Txt_KadoHari_H(2)
        ReDim Txt_KadoHari_B(2)
        ReDim Txt_KadoHari_t(2)
        ReDim Txt_KadoHari_r(2)

        Cmb_KadoHari_Type(0) = Cmb_KadoHari1_Type
        Cmb_KadoHari_Type(1) = Cmb_KadoHari2_Type

        Txt_KadoHari_H(0) = Txt_KadoHari1_H
        Txt_KadoHari_H(1) = Txt_KadoHari2_H

        Txt_KadoHari_B(0) = Txt_KadoHari1_B
        Txt_KadoHari_B(1) = Txt_KadoHari2_B

        Txt_KadoHari_t(0) = Txt_KadoHari1_t
        Txt_KadoHari_t(1) = Txt_KadoHari2_t

        Txt_KadoHari_r(0) = Txt_KadoHari1_r
        Txt_KadoHari_r(1) = Txt_KadoHari2_r

        '３）H形鋼 'コンボボックス識別番号：１２，３４　ずつ 'HP-T 2013/3/22
        ReDim Cmb_HHari_Type(2)
        '2013/3/9
        ReDim Txt_HHari_H(2)
        ReDim Txt_HHari_B(2)
        ReDim Txt_HHari_t1(2)
        ReDim Txt_HHari_t2(2)
        '2013/3/9
        ReDim Cmb_HHari_H(2)
        ReDim Cmb_HHari_B(2)
        ReDim Cmb_HHari_t1(2)
        ReDim Cmb_HHari_t2(2)
        ReDim Cmb_HHari_Keiretu(2)
        '2013/3/9
        ReDim Btn_HHari_Katalog(2)

        Cmb_HHari_Type(0) = Cmb_HHari1_Type
        Cmb_HHari_Type(1) = Cmb_HHari2_Type
        '2013/3/9
        Txt_HHari_H(0) = Txt_HHari1_H
        Txt_HHari_H(1) = Txt_HHari2_H

        Txt_HHari_B(0) = Txt_HHari1_B
        Txt_HHari_B(1) = Txt_HHari2_B

        Txt_HHari_t1(0) = Txt_HHari1_t1
        Txt_HHari_t1(1) = Txt_HHari2_t1

        Txt_HHari_t2(0) = Txt_HHari1_t2
        Txt_HHari_t2(1) = Txt_HHari2_t2

        '2013/3/9
        Cmb_HHari_H(0) = Cmb_HHari1_H
        Cmb_HHari_H(1) = Cmb_HHari2_H

        Cmb_HHari_B(0) = Cmb_HHari1_B
        Cmb_HHari_B(1) = Cmb_HHari2_B

        Cmb_HHari_t1(0) = Cmb_HHari1_t1
        Cmb_HHari_t1(1) = Cmb_HHari2_t1

        Cmb_HHari_t2(0) = Cmb_HHari1_t2
        Cmb_HHari_t2(1) = Cmb_HHari2_t2

        Cmb_HHari_Keiretu(0) = Cmb_HHari1_Keiretu
        Cmb_HHari_Keiretu(1) = Cmb_HHari2_Keiretu
        '2013/3/9
        Btn_HHari_Katalog(0) = Btn_HHari1_Katalog
        Btn_HHari_Katalog(1) = Btn_HHari2_Katalog
        'H制桟橋コンボボックス内にカタログ一覧を格納する
        For I = 0 To 1
            ' The beam series combos use the HJ catalogue, not KJ, so the two parts can hold
            ' different catalogue entries.
            Call Set_Cmb_H_Sers(HJ.Hgata(I), Cmb_HHari_Keiretu(I))
        Next I


        ' Both sheet-pile grids are set up after all section arrays are in place.
        Call Set_Grid_Fsk_Genkyo(GridofFsk0)                    'Add 2017/03
        Call Set_Grid_Fsk_Taiyo(GridofFsk1)

    End Sub
    '------------------------------------------------
    '　土質条件タブの配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Dos()
        Call Set_Grid_Doso(GridofDoso)
    End Sub
    '------------------------------------------------
    '　模式図の配置　ユーザーコントロール
    '------------------------------------------------
    Public Sub Set_Control_Msk()

    End Sub


    '-------------------------------------------------------------------
    '　コンボボックス　名称：Cmb_Kokn_Kuikei_SelectedIndexChanged
    '-------------------------------------------------------------------
    '　鋼管杭　鋼管径
    '-------------------------------------------------------------------
    Private Sub Set_Cmb_KuiKei(ByVal Kokn As KoknKui, ByVal Cmb As ComboBox)

        Dim i As Integer

        '初期化
        Cmb.Items.Clear()

        ' One item per catalogue entry, formatted to one decimal, so 600 shows as "600.0". With
        ' Ktlg_Num 0 the list stays empty, and setting SelectedIndex to 0 then throws.
        For i = 0 To Kokn.Ktlg_Num - 1
            Cmb.Items.Add(Format(Kokn.Ktlg_Kui(i).Kuikei, "##0.0"))
        Next i
        Cmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' One handler serves both diameter combos; the control name decides which pair is updated.
    ''' </summary>
    Private Sub Cmb_Kokn_Kuikei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_KKui34_D.SelectedIndexChanged, Cmb_KKui12_D.SelectedIndexChanged

        Dim sCmb As ComboBox = CType(sender, ComboBox)

        ' Characters 9 and 10 of "Cmb_KKui12_D" are "12", so that combo updates pair 0;
        ' "Cmb_KKui34_D" gives 34 and updates pair 1.
        If CInt(Val(Mid(sCmb.Name, 9, 2))) = 12 Then
            '肉厚更新
            Call Set_Cmb_Atsu(Cmb_KKui12_t, Val(sCmb.Text), KJ.Kokn(0))
        Else
            '肉厚更新
            Call Set_Cmb_Atsu(Cmb_KKui34_t, Val(sCmb.Text), KJ.Kokn(1))
        End If
    End Sub

    ''' <summary>
    ''' Finds the catalogue entry whose diameter matches Kei, then lists that entry's wall
    ''' thicknesses.
    ''' </summary>
    Private Sub Set_Cmb_Atsu(ByVal Cmb As ComboBox, ByVal Kei As Double, kokn As KoknKui)
        Dim i As Integer
        Dim j As Integer
        Dim iNum As Integer

        For i = 0 To kokn.Ktlg_Num - 1
            ' A tolerance is used because Kei comes from one-decimal combo text parsed by Val. If
            ' nothing matches, the loop ends with i equal to Ktlg_Num, and that index is used
            ' below.
            If Math.Abs(kokn.Ktlg_Kui(i).Kuikei - Kei) < 0.0001 Then
                Exit For
            End If
        Next i

        iNum = i

        '初期化
        Cmb.Items.Clear()

        ' Lists the entry's ns thicknesses and selects the first, so a diameter change always
        ' resets the thickness choice.
        For j = 0 To kokn.Ktlg_Kui(iNum).ns - 1
            Cmb.Items.Add(Format(kokn.Ktlg_Kui(iNum).Atsu(j), "##0.0"))
        Next j
        Cmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Lists series names in catalogue order and selects the first, which raises the series change
    ''' handler.
    ''' </summary>
    Private Sub Set_Cmb_H_Sers(ByVal Hgata As HgataKui, ByVal Cmb As ComboBox)

        Dim i As Integer
        '初期化
        Cmb.Items.Clear()

        For i = 0 To Hgata.Ktlg_Num - 1
            Cmb.Items.Add(Hgata.Ktlg_Kui(i).Sers)
        Next i

        Cmb.SelectedIndex = 0

    End Sub

    'H形鋼 系列コンボボックス選択
    Private Sub Cmb_Kui_Hgata_Keiretu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_HKui12_Keiretu.SelectedIndexChanged, Cmb_HKui34_Keiretu.SelectedIndexChanged

        Dim sCmb As ComboBox = CType(sender, ComboBox)

        '2013/3/9
        If CInt(Val(Mid(sCmb.Name, 9, 2))) = 12 Then
            '肉厚更新
            Call Set_Cmb_H_Data(Cmb_HKui12_H, Cmb_HKui12_B, Cmb_HKui12_t1, Cmb_HKui12_t2, sCmb.Text, KJ.Hgata(0))
        Else
            '肉厚更新
            Call Set_Cmb_H_Data(Cmb_HKui34_H, Cmb_HKui34_B, Cmb_HKui34_t1, Cmb_HKui34_t2, sCmb.Text, KJ.Hgata(1))
        End If

    End Sub

    '  3）Ｈ形鋼:系列のコンボボックス選択変更: 2013/3/11
    Private Sub Cmb_Hari_Hgata_Keiretu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_HHari2_Keiretu.SelectedIndexChanged, Cmb_HHari1_Keiretu.SelectedIndexChanged
        Dim sCmb As ComboBox = CType(sender, ComboBox)
        ' Character 10 of "Cmb_HHari1_Keiretu" is "1", so it updates the first set of beam combos;
        ' any other digit updates the second.
        If CInt(Val(Mid(sCmb.Name, 10, 1))) = 1 Then '2015/04/15
            '肉厚更新
            Call Set_Cmb_H_Data(Cmb_HHari1_H, Cmb_HHari1_B, Cmb_HHari1_t1, Cmb_HHari1_t2, sCmb.Text, HJ.Hgata(0))
        Else
            '肉厚更新
            Call Set_Cmb_H_Data(Cmb_HHari2_H, Cmb_HHari2_B, Cmb_HHari2_t1, Cmb_HHari2_t2, sCmb.Text, HJ.Hgata(1))
        End If

    End Sub

    ''' <summary>
    ''' Fills the H, B, t1 and t2 combos with the values of one catalogue series at one placement
    ''' position.
    ''' </summary>
    Private Sub Set_Cmb_H_Data(ByVal Cmb1 As ComboBox, ByVal Cmb2 As ComboBox, ByVal Cmb3 As ComboBox, ByVal Cmb4 As ComboBox, ByVal mj As String, Hgata As HgataKui)

        Dim Cmb_Buff(3) As ComboBox
        Dim i As Integer
        Dim iNum As Integer
        Dim wpp As Integer
        Dim sers As String

        Const NUM_CHRENS As Integer = 7

        ' Series text whose second-to-last character is ")" carries a position digit. For a
        ' 12-character text with "2" in position 10 and ")" in position 11, sers is the first
        ' seven characters and wpp is 1. Any other text is used whole, with wpp 0.
        If Mid(mj, mj.Length - 1, 1) = ")" Then '形鋼は２個以上の場合が有る。
            sers = Mid(mj, 1, NUM_CHRENS)       '形鋼種名のキャラクタ文字数
            wpp = CInt(Val(Mid(mj, 10, 1)) - 1) '形鋼を配置する場所番号
        Else
            sers = mj
            wpp = 0
        End If

        ' Exact name match. If no name matches, i ends at Ktlg_Num.
        For i = 0 To Hgata.Ktlg_Num - 1
            If Hgata.Ktlg_Kui(i).Sers = sers Then
                Exit For
            End If
        Next i

        iNum = i
        ' Any index of 31 or more is reduced by one, so a match at 31, or a failed search in a
        ' catalogue of 31 entries, reads entry 30.
        If iNum >= 31 Then
            iNum = iNum - 1 '2015/04/15
        End If

        Cmb_Buff(0) = Cmb1
        Cmb_Buff(1) = Cmb2
        Cmb_Buff(2) = Cmb3
        Cmb_Buff(3) = Cmb4


        ' Each of the four combos is cleared and gets a single value at position wpp, then that
        ' value is selected, so only the catalogue size can be chosen.
        For i = 0 To 3
            Cmb_Buff(i).Items.Clear()
            Select Case i

                Case 0
                    Cmb_Buff(i).Items.Add(Hgata.Ktlg_Kui(iNum).H(wpp))
                Case 1
                    Cmb_Buff(i).Items.Add(Hgata.Ktlg_Kui(iNum).B(wpp))
                Case 2
                    Cmb_Buff(i).Items.Add(Hgata.Ktlg_Kui(iNum).t1(wpp))
                Case 3
                    Cmb_Buff(i).Items.Add(Hgata.Ktlg_Kui(iNum).t2(wpp))
            End Select

            Cmb_Buff(i).SelectedIndex = 0

        Next i

    End Sub

End Class
