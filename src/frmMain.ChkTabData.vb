' Detects whether the user has edited input data since the last check, and drives the
' basic-condition controls on the form. The ChkTabData_ functions for Cal, Gai, Kui and Dos
' compare a working data set (CJ, GAI, KJ/HJ/FSK, DOS) field by field against its C_ counterpart.
' Each returns -1 if any field differs and 0 if all match, and it checks every field instead of
' stopping at the first difference. ChkTabData_Cal and ChkTabData_Gai then copy the working data
' into the C_ objects, so a repeat call with no edits in between returns 0. The event handlers
' show or hide group boxes, images, label texts and the Tab_P103 page according to the radio
' buttons, and the tool button handler collects the current data with ChkMrpData before acting.
Option Strict Off
Option Explicit On


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
    '****************************
    '全データ不一致チェック
    '****************************
    Private Function ChkTabData_Cal() As Integer
        ' Returns -1 when any ground-related value in CJ differs from C_CJ and 0 when all match;
        ' cnt is only ever set to -1, so one mismatch anywhere fixes the result while the
        ' remaining comparisons still run.
        Dim I As Integer
        Dim J As Integer
        Dim cnt As Integer

        '地盤関連チェック
        cnt = 0
        ' Both bounds come from CJ.KjFlag itself, so the loop covers the whole 2-D array whatever
        ' its size; C_CJ.KjFlag is indexed with the same values and must be at least as large in
        ' each dimension.
        For I = 0 To CJ.KjFlag.GetUpperBound(0)
            For J = 0 To CJ.KjFlag.GetUpperBound(1)
                If J = 1 Then
                    If CJ.KjFlag(I, J) <> C_CJ.KjFlag(I, J) Then cnt = -1
                Else
                    If CJ.KjFlag(I, J) <> C_CJ.KjFlag(I, J) Then cnt = -1
                End If
            Next
        Next

        If CJ.HFlg <> C_CJ.HFlg Then cnt = -1
        If CJ.NiniH <> C_CJ.NiniH Then cnt = -1
        If CJ.SntnFlg <> C_CJ.SntnFlg Then cnt = -1
        If CJ.Dmn1Flg <> C_CJ.Dmn1Flg Then cnt = -1
        If CJ.OrykFlg <> C_CJ.OrykFlg Then cnt = -1
        If CJ.Dmn2Flg <> C_CJ.Dmn2Flg Then cnt = -1
        If CJ.ZktFlg <> C_CJ.ZktFlg Then cnt = -1
        If CJ.NeireFlg <> C_CJ.NeireFlg Then cnt = -1
        If CJ.Xval <> C_CJ.Xval Then cnt = -1
        If CJ.Hhwl <> C_CJ.Hhwl Then cnt = -1
        If CJ.Hko <> C_CJ.Hko Then cnt = -1
        If CJ.Yyh <> C_CJ.Yyh Then cnt = -1
        If CJ.ρg <> C_CJ.ρg Then cnt = -1
        If CJ.Kyoheni <> C_CJ.Kyoheni Then cnt = -1
        If CJ.KuiJijuFlg <> C_CJ.KuiJijuFlg Then cnt = -1

        ' BuntanL and BuntanS are compared at fixed indexes 0 to 3, so both arrays in both objects
        ' need at least four elements.
        For I = 0 To 3
            If CJ.BuntanL(I) <> C_CJ.BuntanL(I) Then cnt = -1
            If CJ.BuntanS(I) <> C_CJ.BuntanS(I) Then cnt = -1
        Next

        If CJ.Sj.dsw <> C_CJ.Sj.dsw Then cnt = -1
        If CJ.Sj.kuijsw(0) <> C_CJ.Sj.kuijsw(0) Then cnt = -1
        If CJ.Sj.kuijsw(1) <> C_CJ.Sj.kuijsw(1) Then cnt = -1
        If CJ.Sj.nk_sw <> C_CJ.Sj.nk_sw Then cnt = -1
        If CJ.Sj.nk_tp24 <> C_CJ.Sj.nk_tp24 Then cnt = -1
        If CJ.Sj.nk_tp29 <> C_CJ.Sj.nk_tp29 Then cnt = -1
        If CJ.Sj.sntn_sw <> C_CJ.Sj.sntn_sw Then cnt = -1

        ' Sntn is checked for two entries and Ksntn below for four; each entry's ten fields are
        ' compared one by one.
        For I = 0 To 1
            If CJ.Sj.Sntn(I).u_n1 <> C_CJ.Sj.Sntn(I).u_n1 Then cnt = -1
            If CJ.Sj.Sntn(I).u_n2 <> C_CJ.Sj.Sntn(I).u_n2 Then cnt = -1
            If CJ.Sj.Sntn(I).u_a1 <> C_CJ.Sj.Sntn(I).u_a1 Then cnt = -1
            If CJ.Sj.Sntn(I).nk_kr <> C_CJ.Sj.Sntn(I).nk_kr Then cnt = -1
            If CJ.Sj.Sntn(I).nk_kn <> C_CJ.Sj.Sntn(I).nk_kn Then cnt = -1
            If CJ.Sj.Sntn(I).nk_n1 <> C_CJ.Sj.Sntn(I).nk_n1 Then cnt = -1
            If CJ.Sj.Sntn(I).nk_n2 <> C_CJ.Sj.Sntn(I).nk_n2 Then cnt = -1
            If CJ.Sj.Sntn(I).nk_qu <> C_CJ.Sj.Sntn(I).nk_qu Then cnt = -1
            If CJ.Sj.Sntn(I).ng_it <> C_CJ.Sj.Sntn(I).ng_it Then cnt = -1
            If CJ.Sj.Sntn(I).ng_nn <> C_CJ.Sj.Sntn(I).ng_nn Then cnt = -1
        Next

        For I = 0 To 3
            If CJ.Sj.Ksntn(I).u_n1 <> C_CJ.Sj.Ksntn(I).u_n1 Then cnt = -1
            If CJ.Sj.Ksntn(I).u_n2 <> C_CJ.Sj.Ksntn(I).u_n2 Then cnt = -1
            If CJ.Sj.Ksntn(I).u_a1 <> C_CJ.Sj.Ksntn(I).u_a1 Then cnt = -1
            If CJ.Sj.Ksntn(I).nk_kr <> C_CJ.Sj.Ksntn(I).nk_kr Then cnt = -1
            If CJ.Sj.Ksntn(I).nk_kn <> C_CJ.Sj.Ksntn(I).nk_kn Then cnt = -1
            If CJ.Sj.Ksntn(I).nk_n1 <> C_CJ.Sj.Ksntn(I).nk_n1 Then cnt = -1
            If CJ.Sj.Ksntn(I).nk_n2 <> C_CJ.Sj.Ksntn(I).nk_n2 Then cnt = -1
            If CJ.Sj.Ksntn(I).nk_qu <> C_CJ.Sj.Ksntn(I).nk_qu Then cnt = -1
            If CJ.Sj.Ksntn(I).ng_it <> C_CJ.Sj.Ksntn(I).ng_it Then cnt = -1
            If CJ.Sj.Ksntn(I).ng_nn <> C_CJ.Sj.Ksntn(I).ng_nn Then cnt = -1
        Next

        ' Indexes 0 and 1 of GS, GR and mG are compared for each of KOK, KSO and KSH, giving 18
        ' comparisons per call.
        For I = 0 To 1
            If CJ.BK30.KOK.GS(I) <> C_CJ.BK30.KOK.GS(I) Then cnt = -1
            If CJ.BK30.KOK.GR(I) <> C_CJ.BK30.KOK.GR(I) Then cnt = -1
            If CJ.BK30.KOK.mG(I) <> C_CJ.BK30.KOK.mG(I) Then cnt = -1
            If CJ.BK30.KSO.GS(I) <> C_CJ.BK30.KSO.GS(I) Then cnt = -1
            If CJ.BK30.KSO.GR(I) <> C_CJ.BK30.KSO.GR(I) Then cnt = -1
            If CJ.BK30.KSO.mG(I) <> C_CJ.BK30.KSO.mG(I) Then cnt = -1
            If CJ.BK30.KSH.GS(I) <> C_CJ.BK30.KSH.GS(I) Then cnt = -1
            If CJ.BK30.KSH.GR(I) <> C_CJ.BK30.KSH.GR(I) Then cnt = -1
            If CJ.BK30.KSH.mG(I) <> C_CJ.BK30.KSH.mG(I) Then cnt = -1
        Next

        ' Copying after the comparisons makes the next call measure changes from this point on: if
        ' a field differs now, this call returns -1 and an immediate second call returns 0. If the
        ' copy ran before the checks, every call would return 0.
        C_CJ.Copy(CJ)
        Return cnt
    End Function


    ''' <summary>
    ''' Applies the same -1/0 rule to wave, wind, current, ship and member load data in GAI against
    ''' C_GAI, and updates C_GAI piece by piece instead of in one copy.
    ''' </summary>
    Private Function ChkTabData_Gai() As Integer
        Dim I, J, K As Integer
        Dim cnt As Integer

        ChkTabData_Gai = cnt
        cnt = 0

        '波浪諸元チェック
        For I = 0 To 2
            If GAI.Nami.H(I) <> C_GAI.Nami.H(I) Then cnt = -1
        Next
        If GAI.Nami.NamiSkiFlg <> C_GAI.Nami.NamiSkiFlg Then cnt = -1
        If GAI.Nami.Fmnu_Add(0) <> C_GAI.Nami.Fmnu_Add(0) Then cnt = -1
        If GAI.Nami.Fmnu_Add(1) <> C_GAI.Nami.Fmnu_Add(1) Then cnt = -1
        If GAI.Nami.Pmnu_Kissui <> C_GAI.Nami.Pmnu_Kissui Then cnt = -1
        If GAI.Nami.Pmnu_ShipL <> C_GAI.Nami.Pmnu_ShipL Then cnt = -1

        '風荷重データのチェック
        If GAI.Kaze.Kv <> C_GAI.Kaze.Kv Then cnt = -1
        If GAI.Kaze.Airρ <> C_GAI.Kaze.Airρ Then cnt = -1

        If GAI.Kaze.UkiKaze_Keisu <> C_GAI.Kaze.UkiKaze_Keisu Then cnt = -1
        If GAI.Kaze.UkiKaze_Add(0) <> C_GAI.Kaze.UkiKaze_Add(0) Then cnt = -1
        If GAI.Kaze.UkiKaze_Add(1) <> C_GAI.Kaze.UkiKaze_Add(1) Then cnt = -1

        If GAI.Kaze.RrkKaze_A <> C_GAI.Kaze.RrkKaze_A Then cnt = -1
        If GAI.Kaze.RrkKaze_Gasuto <> C_GAI.Kaze.RrkKaze_Gasuto Then cnt = -1
        If GAI.Kaze.RrkKaze_Keisu <> C_GAI.Kaze.RrkKaze_Keisu Then cnt = -1
        If GAI.Kaze.RrkKazeKntFlg <> C_GAI.Kaze.RrkKazeKntFlg Then cnt = -1

        '潮流諸元のチェック
        If GAI.Cyoryu.Speed <> C_GAI.Cyoryu.Speed Then cnt = -1
        If GAI.Cyoryu.Keisu <> C_GAI.Cyoryu.Keisu Then cnt = -1
        If GAI.Cyoryu.KntFlg <> C_GAI.Cyoryu.KntFlg Then cnt = -1

        '付加荷重のチェック
        If GAI.Ship.SetuganPow <> C_GAI.Ship.SetuganPow Then cnt = -1
        If GAI.Ship.Kenin_Pow <> C_GAI.Ship.Kenin_Pow Then cnt = -1

        '杭水平材と垂直材の荷重計算データのチェック
        For I = 0 To MAXKNTNUM - 1
            ' Each index below MAXKNTNUM holds four horizontal members H(0..3) and four vertical
            ' members V(0..3), each with four KUIFlg entries; the horizontal members compare Y and
            ' the vertical ones compare X.
            For J = 0 To 3
                '水平材
                If GAI.Hgai(I).H(J).Check <> C_GAI.Hgai(I).H(J).Check Then cnt = -1
                If GAI.Hgai(I).H(J).BziFlg <> C_GAI.Hgai(I).H(J).BziFlg Then cnt = -1
                If GAI.Hgai(I).H(J).KntFlg <> C_GAI.Hgai(I).H(J).KntFlg Then cnt = -1
                If GAI.Hgai(I).H(J).Name <> C_GAI.Hgai(I).H(J).Name Then cnt = -1
                If GAI.Hgai(I).H(J).Y <> C_GAI.Hgai(I).H(J).Y Then cnt = -1
                If GAI.Hgai(I).H(J).Pow <> C_GAI.Hgai(I).H(J).Pow Then cnt = -1

                For K = 0 To 3
                    If GAI.Hgai(I).H(J).KUIFlg(K) <> C_GAI.Hgai(I).H(J).KUIFlg(K) Then cnt = -1
                Next
                ' Each member is copied right after its own fields are compared, so the copy
                ' cannot hide a difference from this call; for example, a changed Pow on H(2) sets
                ' cnt to -1 before H(2) is copied.
                C_GAI.Hgai(I).H(J).Copy(GAI.Hgai(I).H(J))
            Next

            For J = 0 To 3
                '垂直材
                If GAI.Hgai(I).V(J).Check <> C_GAI.Hgai(I).V(J).Check Then cnt = -1
                If GAI.Hgai(I).V(J).BziFlg <> C_GAI.Hgai(I).V(J).BziFlg Then cnt = -1
                If GAI.Hgai(I).V(J).KntFlg <> C_GAI.Hgai(I).V(J).KntFlg Then cnt = -1
                If GAI.Hgai(I).V(J).Name <> C_GAI.Hgai(I).V(J).Name Then cnt = -1
                If GAI.Hgai(I).V(J).X <> C_GAI.Hgai(I).V(J).X Then cnt = -1
                If GAI.Hgai(I).V(J).Pow <> C_GAI.Hgai(I).V(J).Pow Then cnt = -1

                For K = 0 To 3
                    If GAI.Hgai(I).V(J).KUIFlg(K) <> C_GAI.Hgai(I).V(J).KUIFlg(K) Then cnt = -1
                Next
                ' Uses the same compare-then-copy order as the horizontal members.
                C_GAI.Hgai(I).V(J).Copy(GAI.Hgai(I).V(J))

            Next
        Next

        ' Nami, Kaze, Cyoryu and Ship are copied at the end.
        C_GAI.Nami.Copy(GAI.Nami)
        C_GAI.Kaze.Copy(GAI.Kaze)
        C_GAI.Cyoryu.Copy(GAI.Cyoryu)
        C_GAI.Ship.Copy(GAI.Ship)

        Return cnt

    End Function

    ''' <summary>
    ''' Compares pile, cross beam and FSK data in KJ, HJ and FSK against C_KJ, C_HJ and C_FSK with
    ''' the same -1/0 rule.
    ''' </summary>
    Private Function ChkTabData_Kui() As Integer
        Dim I, J As Integer
        Dim cnt As Integer

        ChkTabData_Kui = cnt
        cnt = 0

        ' Only the fields of the pile type selected by Khn.KuiFlg are compared: 0 checks Kokn and
        ' Kokn4, and any other value checks Hgata and Hgata4, so edits to the unselected type
        ' never change the result.
        If Khn.KuiFlg = 0 Then
            For I = 0 To 1
                If KJ.Kokn(I).TypeFlg <> C_KJ.Kokn(I).TypeFlg Then cnt = -1
                If KJ.Kokn(I).Sg <> C_KJ.Kokn(I).Sg Then cnt = -1
                If KJ.Kokn(I).Ta <> C_KJ.Kokn(I).Ta Then cnt = -1
                If KJ.Kokn(I).KtlgFlg <> C_KJ.Kokn(I).KtlgFlg Then cnt = -1
            Next
            For I = 0 To 3
                If KJ.Kokn4(I).Sb <> C_KJ.Kokn4(I).Sb Then cnt = -1
            Next
        Else
            For I = 0 To 1
                If KJ.Hgata(I).TypeFlg <> C_KJ.Hgata(I).TypeFlg Then cnt = -1
                If KJ.Hgata(I).H <> C_KJ.Hgata(I).H Then cnt = -1
                If KJ.Hgata(I).B <> C_KJ.Hgata(I).B Then cnt = -1
                If KJ.Hgata(I).t1 <> C_KJ.Hgata(I).t1 Then cnt = -1
                If KJ.Hgata(I).t2 <> C_KJ.Hgata(I).t2 Then cnt = -1
                If KJ.Hgata(I).KtlgFlg <> C_KJ.Hgata(I).KtlgFlg Then cnt = -1
            Next
            For I = 0 To 3
                If KJ.Hgata4(I).L <> C_KJ.Hgata4(I).L Then cnt = -1
            Next

        End If

        ' Khn.HariFlg selects the beam section the same way: 0 checks HJ.Kado and any other value
        ' checks HJ.Hgata.
        If Khn.HariFlg = 0 Then
            For I = 0 To 1
                If HJ.Kado(I).TypeFlg <> C_HJ.Kado(I).TypeFlg Then cnt = -1
                If HJ.Kado(I).H <> C_HJ.Kado(I).H Then cnt = -1
                If HJ.Kado(I).B <> C_HJ.Kado(I).B Then cnt = -1
                If HJ.Kado(I).t <> C_HJ.Kado(I).t Then cnt = -1
                If HJ.Kado(I).R <> C_HJ.Kado(I).R Then cnt = -1
                If HJ.Kado(I).KtlgFlg <> C_HJ.Kado(I).KtlgFlg Then cnt = -1
            Next
        Else
            For I = 0 To 1
                If HJ.Hgata(I).TypeFlg <> C_HJ.Hgata(I).TypeFlg Then cnt = -1
                If HJ.Hgata(I).H <> C_HJ.Hgata(I).H Then cnt = -1
                If HJ.Hgata(I).B <> C_HJ.Hgata(I).B Then cnt = -1
                If HJ.Hgata(I).t1 <> C_HJ.Hgata(I).t1 Then cnt = -1
                If HJ.Hgata(I).t2 <> C_HJ.Hgata(I).t2 Then cnt = -1
                If HJ.Hgata(I).KtlgFlg <> C_HJ.Hgata(I).KtlgFlg Then cnt = -1
            Next
        End If


        For I = 0 To 1
            If FSK.FskFlg <> C_FSK.FskFlg Then cnt = -1
            If FSK.Tai(I) <> C_FSK.Tai(I) Then cnt = -1
            If FSK.TaiDbNen(I) <> C_FSK.TaiDbNen(I) Then cnt = -1
            If FSK.TaiDb(I) <> C_FSK.TaiDb(I) Then cnt = -1

            ' The upper bounds come from the working data's GenNum and TaiNum and are inclusive,
            ' so GenNum = 2 compares entries 0, 1 and 2; the C_FSK arrays must reach the same
            ' indexes.
            For J = 0 To FSK.Gate(I).GenNum
                If FSK.Gate(I).GenH(J) <> C_FSK.Gate(I).GenH(J) Then cnt = -1
                If FSK.Gate(I).GenFsk(J) <> C_FSK.Gate(I).GenFsk(J) Then cnt = -1
            Next

            For J = 0 To FSK.Gate(I).TaiNum
                If FSK.Gate(I).TaiH(J) <> C_FSK.Gate(I).TaiH(J) Then cnt = -1
                If FSK.Gate(I).TaiV(J) <> C_FSK.Gate(I).TaiV(J) Then cnt = -1
                If FSK.Gate(I).TaiBou(J) <> C_FSK.Gate(I).TaiBou(J) Then cnt = -1
            Next

            ' Each Hari entry holds a single GenFsk value and a single TaiV value rather than
            ' arrays.
            If FSK.Hari(I).GenFsk <> C_FSK.Hari(I).GenFsk Then cnt = -1
            If FSK.Hari(I).TaiV <> C_FSK.Hari(I).TaiV Then cnt = -1

        Next

        Return cnt

    End Function
    ''' <summary>
    ''' Compares the layer tables in DOS against C_DOS under the same -1/0 rule.
    ''' </summary>
    Private Function ChkTabData_Dos() As Integer
        Dim I, J As Integer
        Dim cnt As Integer

        ChkTabData_Dos = cnt
        cnt = 0

        If DOS.JibFlg <> C_DOS.JibFlg Then cnt = -1

        For I = 0 To 1
            If DOS.Jib(I).cokjn <> C_DOS.Jib(I).cokjn Then cnt = -1
            ' The layer count ns of the working entry sets the range 0 to ns - 1, which is
            ' exclusive, unlike the FSK loops; with ns = 0 the inner loop is skipped and only
            ' cokjn is compared for that entry.
            For J = 0 To DOS.Jib(I).ns - 1
                If DOS.Jib(I).hh(J) <> C_DOS.Jib(I).hh(J) Then cnt = -1
                If DOS.Jib(I).c0(J) <> C_DOS.Jib(I).c0(J) Then cnt = -1
                If DOS.Jib(I).kk(J) <> C_DOS.Jib(I).kk(J) Then cnt = -1
                If DOS.Jib(I).fsw(J) <> C_DOS.Jib(I).fsw(J) Then cnt = -1
                If DOS.Jib(I).Ksw(J) <> C_DOS.Jib(I).Ksw(J) Then cnt = -1
                If DOS.Jib(I).nn(J) <> C_DOS.Jib(I).nn(J) Then cnt = -1
                If DOS.Jib(I).kh(J) <> C_DOS.Jib(I).kh(J) Then cnt = -1
                If DOS.Jib(I).ee(J) <> C_DOS.Jib(I).ee(J) Then cnt = -1
            Next
        Next

        ' Kjib has four entries, against two in Jib, and each is compared the same way.
        For I = 0 To 3
            If DOS.Kjib(I).cokjn <> C_DOS.Kjib(I).cokjn Then cnt = -1
            For J = 0 To DOS.Kjib(I).ns - 1
                If DOS.Kjib(I).hh(J) <> C_DOS.Kjib(I).hh(J) Then cnt = -1
                If DOS.Kjib(I).c0(J) <> C_DOS.Kjib(I).c0(J) Then cnt = -1
                If DOS.Kjib(I).kk(J) <> C_DOS.Kjib(I).kk(J) Then cnt = -1
                If DOS.Kjib(I).fsw(J) <> C_DOS.Kjib(I).fsw(J) Then cnt = -1
                If DOS.Kjib(I).Ksw(J) <> C_DOS.Kjib(I).Ksw(J) Then cnt = -1
                If DOS.Kjib(I).nn(J) <> C_DOS.Kjib(I).nn(J) Then cnt = -1
                If DOS.Kjib(I).kh(J) <> C_DOS.Kjib(I).kh(J) Then cnt = -1
                If DOS.Kjib(I).ee(J) <> C_DOS.Kjib(I).ee(J) Then cnt = -1
            Next
        Next

        If DOS.Dalph(0) <> C_DOS.Dalph(0) Then cnt = -1
        If DOS.Dalph(1) <> C_DOS.Dalph(1) Then cnt = -1
        If DOS.Qu_Bunbo <> C_DOS.Qu_Bunbo Then cnt = -1

        Return cnt

    End Function

    Private Function ChkTabData_Msk() As Integer
        Dim I, J As Integer
        Dim cnt As Integer

        ChkTabData_Msk = cnt
        cnt = 0

    End Function

#Region "基本プロパティイベント定義"

    '----------------------------------------------------------------------
    '基本プロパティ関連イベント(設計条件)
    '----------------------------------------------------------------------
    '①新旧区分-----------------------------------------------------------------------------
    Private Sub Tool_Bt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Bt00.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, Tool_Bt03.CheckedChanged, Tool_Bt04.CheckedChanged, Tool_Bt05.CheckedChanged
        Dim RdoBtn As ToolStripButton = DirectCast(sender, ToolStripButton)
        ' Option Strict Off lets sender.name bind late. Mid from character 8 takes the digits
        ' after "Tool_Bt", so Tool_Bt03 gives "03", Val turns it into 3, and that index selects
        ' ToolBt and ToolBL.
        Dim RdoBtnNo As Integer = CInt(Val(Mid(sender.name, 8)))
        Dim j As Integer

        ' The status strip text is cleared on every change, including the event raised when a
        ' button is unchecked.
        tssl1.Text = ""
        ' CheckedChanged is raised both when a button turns on and when it turns off; only the
        ' button that became checked goes on to do the work.
        If RdoBtn.Checked = True Then

            '現在のデータを吸い上げ
            Call ChkMrpData()

            ' Set_Tool_Bt_Click runs only after ChkMrpData has collected the current data, and
            ' only when ToolBt or ToolBL for this index is True.
            If ToolBt(RdoBtnNo).Checked = True OrElse ToolBL(RdoBtnNo) = True Then Call Set_Tool_Bt_Click(RdoBtnNo)

        End If

    End Sub

    '②設計条件（新設・既設・技管協）------------------------------------------------------------
    Private Sub Rdb_Sekkei_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Sekkei_Kown.CheckedChanged, Rdb_Sekkei_Gyo.CheckedChanged
        Dim Rdb_Sekkei As RadioButton = DirectCast(sender, RadioButton)
        Dim i As Integer
        Dim Chk_P103 As Integer

        ' Gpb_Bbn is enabled only when the sender is Rdb_Sekkei_Kown; the choice depends on the
        ' sender's name, not on its Checked value.
        If Rdb_Sekkei.Name = "Rdb_Sekkei_Kown" Then
            Gpb_Bbn.Enabled = True
        Else
            Gpb_Bbn.Enabled = False
        End If

        ' The tab pages are searched by name so that Tab_P103 is added only when absent and
        ' removed only when present.
        Chk_P103 = 0
        For i = 0 To Tab_C001.TabPages.Count - 1
            If Tab_C001.TabPages(i).Name = "Tab_P103" Then Chk_P103 = 1
        Next

        ' Tab_P103 is kept only for Rdb_Sekkei_Kown with Khn.BbnFlg = 0; any other combination
        ' removes it.
        If Rdb_Sekkei.Name = "Rdb_Sekkei_Kown" And Khn.BbnFlg = 0 Then
            If Chk_P103 = 0 Then
                Tab_C001.TabPages.Add(Tab_P103)
            End If
        Else
            If Chk_P103 = 1 Then
                Tab_C001.TabPages.Remove(Tab_P103)
            End If
        End If

    End Sub

    '②－２設計条件（鉄道・港湾関連標準）------------------------------------------------------------
    Private Sub Rdb_Bbn_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Bbn_No.CheckedChanged, Rdb_Bbn_Yes.CheckedChanged
        Dim Rdb_Bbn As RadioButton = DirectCast(sender, RadioButton)
        Dim i, Chk_P103 As Integer

        Chk_P103 = 0
        For i = 0 To Tab_C001.TabPages.Count - 1
            If Tab_C001.TabPages(i).Name = "Tab_P103" Then Chk_P103 = 1
        Next

        ' This handler reads Rdb_Bbn_Yes.Checked rather than the sender, so both buttons' events
        ' lead to the same outcome: the page is shown when Khn.SkjFlg = 0 and Yes is checked, and
        ' removed otherwise.
        If Khn.SkjFlg = 0 And Rdb_Bbn_Yes.Checked Then
            If Chk_P103 = 0 Then
                Tab_C001.TabPages.Add(Tab_P103)
            End If
        Else
            If Chk_P103 = 1 Then
                Tab_C001.TabPages.Remove(Tab_P103)
            End If
        End If

    End Sub


    '③杭仕様---------------------------------------------------------------------------------
    Private Sub Rdb_Kui_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Kui_Kokn.CheckedChanged, Rdb_Kui_Hgata.CheckedChanged
        Dim Rdb_Kui As RadioButton = DirectCast(sender, RadioButton)

        ' Both group boxes are placed at the same point, so they overlap and only Visible decides
        ' which one the user sees.
        Gpb_KKui.Location = New Point(12, 3)
        Gpb_HKui.Location = New Point(12, 3)

        If Rdb_Kui.Name = "Rdb_Kui_Kokn" Then
            ' Each pile type shows its own dimension image, loaded from a file under
            ' MRP_GATE_PATH.
            Pic_Kui.ImageLocation = MRP_GATE_PATH & "\杭寸法_鋼管杭.png"
            Gpb_KKui.Visible = True
            Gpb_HKui.Visible = False
        Else
            Pic_Kui.ImageLocation = MRP_GATE_PATH & "\杭寸法_H形鋼杭.png"
            Gpb_KKui.Visible = False
            Gpb_HKui.Visible = True
        End If

    End Sub

    '④横梁仕様-------------------------------------------------------------------------------
    Private Sub Rdb_Hari_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Hari_Nasi.CheckedChanged, Rdb_Hari_Hgata.CheckedChanged, Rdb_Hari_Kaku.CheckedChanged
        Dim Rdb_Hari As RadioButton = DirectCast(sender, RadioButton)

        ' The two beam boxes also share one position at (12, 291) and are told apart only by
        ' Visible.
        Gpb_KadoHari.Location = New Point(12, 291)
        Gpb_HgataHari.Location = New Point(12, 291)

        ' Rdb_Hari_Kaku and Rdb_Hari_Hgata enable Grp_FskHari and show a beam picture; any other
        ' sender hides both beam boxes, disables Grp_FskHari and hides Pic_Hari.
        If Rdb_Hari.Name = "Rdb_Hari_Kaku" Then
            Gpb_KadoHari.Enabled = True
            Gpb_HgataHari.Enabled = True
            Gpb_KadoHari.Visible = True
            Gpb_HgataHari.Visible = False
            Grp_FskHari.Enabled = True

            '画像イメージ
            Pic_KhnJoken.ImageLocation = MRP_GATE_PATH & "\基本条件_横梁あり.png"
            Pic_Hari.Visible = True
            Pic_Hari.ImageLocation = MRP_GATE_PATH & "\杭寸法_角形鋼管.png"

            '間隔
            Lbl_Hari1_L.Text = "b：横梁(1)の長さ"
            ' With a beam, labels b and d describe the lengths of beams (1) and (2).
            Lbl_Hari2_L.Text = "d：横梁(2)の長さ"

        ElseIf Rdb_Hari.Name = "Rdb_Hari_Hgata" Then
            Gpb_KadoHari.Enabled = True
            Gpb_HgataHari.Enabled = True
            Gpb_KadoHari.Visible = False
            Gpb_HgataHari.Visible = True
            Grp_FskHari.Enabled = True

            '画像イメージ
            Pic_KhnJoken.ImageLocation = MRP_GATE_PATH & "\基本条件_横梁あり.png"
            Pic_Hari.Visible = True
            Pic_Hari.ImageLocation = MRP_GATE_PATH & "\杭寸法_H形鋼杭.png"

            '間隔
            Lbl_Hari1_L.Text = "b：横梁(1)の長さ"
            Lbl_Hari2_L.Text = "d：横梁(2)の長さ"

        Else
            ' Only visibility changes in this branch; the Enabled state of the two beam boxes
            ' stays as it was.
            Gpb_KadoHari.Visible = False
            Gpb_HgataHari.Visible = False
            Grp_FskHari.Enabled = False

            '画像イメージ
            Pic_KhnJoken.ImageLocation = MRP_GATE_PATH & "\基本条件_横梁なし.png"
            Pic_Hari.Visible = False

            '間隔
            Lbl_Hari1_L.Text = "b：杭No1と杭No2の間隔"
            ' Without a beam, the same labels describe the spacing between piles 1 and 2 and
            ' between piles 3 and 4.
            Lbl_Hari2_L.Text = "d：杭No3と杭No4の間隔"

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Keeps two groups of columns mutually exclusive within the clicked row: columns 2 and 3 form
    ''' one pair, and columns 4, 5 and 6 form one trio.
    ''' </summary>
    Private Sub GRID_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofCombi000.CellClick
        Dim CHK_E As AEC_GRID = DirectCast(sender, AEC_GRID)
        Dim CHK_CK(CHK_E.RowCount - 1, CHK_E.ColumnCount - 1) As Boolean
        Dim j, i As Integer

        ' A header click has RowIndex -1 and is skipped entirely, including the edit-data update.
        If e.RowIndex >= 0 Then
            Select Case e.ColumnIndex
                ' Clicking column 2 clears column 3 of the same row and clicking column 3 clears
                ' column 2; each cleared cell is passed to AEC_Set_Image after its ImgValue
                ' changes.
                Case 2
                    '基本
                    CHK_E.ImgValue(e.RowIndex, 3) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 3)
                Case 3
                    CHK_E.ImgValue(e.RowIndex, 2) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 2)
            End Select

            Select Case e.ColumnIndex
                ' For example, a click on row 1, column 5 sets ImgValue(1, 4) and ImgValue(1, 6)
                ' to False; the clicked column itself is not changed here.
                Case 4
                    CHK_E.ImgValue(e.RowIndex, 5) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 5)
                    CHK_E.ImgValue(e.RowIndex, 6) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 6)
                Case 5
                    CHK_E.ImgValue(e.RowIndex, 4) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 4)
                    CHK_E.ImgValue(e.RowIndex, 6) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 6)
                Case 6
                    CHK_E.ImgValue(e.RowIndex, 4) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 4)
                    CHK_E.ImgValue(e.RowIndex, 5) = False
                    CHK_E.AEC_Set_Image(e.RowIndex, 5)
            End Select


            ''編集データ更新
            Call CHK_E.Set_GridofCellEditData()

        End If

    End Sub

    ''' <summary>
    ''' Txt_GaiY_NiniTakasa is enabled only when the sender is Rdb_GaiY_Nini; the Rdb_GaiY_Kangen
    ''' event disables it.
    ''' </summary>
    Private Sub Rdb_GaiY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_GaiY_Kangen.CheckedChanged, Rdb_GaiY_Nini.CheckedChanged
        Dim Rdb_GaiY As RadioButton = DirectCast(sender, RadioButton)
        If Rdb_GaiY.Name = "Rdb_GaiY_Kangen" Then
            Txt_GaiY_NiniTakasa.Enabled = False
        Else
            Txt_GaiY_NiniTakasa.Enabled = True
        End If


    End Sub


End Class
