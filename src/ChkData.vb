''' <summary>
''' Checks the structure's input data before a calculation and clears earlier result files from a
''' folder. Chk_Data runs its checks in a fixed order: basic conditions, calculation conditions,
''' member sizes, corrosion, soil layers, then other external forces. The first failing check fills
''' the shared ErrIndex, ErNumber, ErCode, ErMsgMoji and ErMsgTitl and returns 1, so only one error
''' is reported per call; 0 means every check passed. DelRSTFile deletes files with six extensions
''' under a folder and its subfolders. When a delete raises an IOException it fills the same message
''' globals, shows frmError modally and returns 1.
''' </summary>
Module ChkData
    Public Function Chk_Data() As Integer
        '関数名   :Chk_Data
        '機能説明 :入力条件のチェック
        '
        '返り値   :エラー判定（0:正常終了 / 1:エラー有り）
        '
        'エラーが存在する場合は[ErrMsgMoji]、[ErrMsgTitl]に値を代入する
        'また常に[ErrCode]にも値を代入する
        Dim i, j, k, m, n As Integer
        ' Holds the tip elevation of one pile in the horizontal force check near the end, found as
        ' head elevation minus pile length.
        Dim Sntn_H As Double

        '「検討方向」を選択していない場合
        If (Khn.ChkDirectFlg(0) = 0 And Khn.ChkDirectFlg(1) = 0) Then
            ' Every check in this function sets ErrIndex to 0. This first check fails only when
            ' both direction flags are 0, so one flag set to any value lets it pass.
            ErrIndex = 0
            ErNumber = 0
            ' The "#0000" format pads the error number to four digits, so 0 gives "GMPE0000" and
            ' 17 gives "GMPE0017"; the same pattern builds every code below.
            ErCode = "GMPE" & Format(ErNumber, "#0000")
            ErMsgMoji = "【基本条件】"
            ErMsgMoji = ErMsgMoji & vbCr & "検討方向にチェックを入れてください"
            ErMsgTitl = "入力エラー"
            Chk_Data = 1
            Exit Function
        End If

        '<条件入力:基本条件>
        'slab  標高前回との矛盾チェック
        If DOS.JibFlg = 0 Then
            For i = 0 To 1
                ' hh(0) is the top of the first layer, which the message treats as the seabed. The
                ' head elevation may equal it but must not lie below it.
                If (Khn.Hari_H(i) < DOS.Jib(i).hh(0)) Then
                    ErrIndex = 0
                    ErNumber = 1
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【基本条件】"
                    ' The pile numbers come from i: i = 0 names piles 1 and 2, and i = 1 names
                    ' piles 3 and 4.
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の杭頭位置は海底面より高く入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next i
        Else
            For i = 0 To 3
                ' Integer division maps pile i to its beam head, so i = 0 or 1 reads Hari_H(0) and
                ' i = 2 or 3 reads Hari_H(1). Each pile's own profile top Kjib(i).hh(0) is
                ' compared with that head.
                If Khn.Hari_H(i \ 2) < DOS.Kjib(i).hh(0) Then
                    ErrIndex = 0
                    ErNumber = 1
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【基本条件】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の杭頭位置は海底面より高く入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next i
        End If


        '横梁長さが入力されていない場合
        For i = 0 To 1
            ' A length of zero or less fails. The value is always Hari_L, but when HariFlg is 2 it
            ' is reported as the spacing between two piles (ErNumber 3), not as a beam length
            ' (ErNumber 2).
            If (Khn.Hari_L(i) <= 0.0#) Then
                ErrIndex = 0
                ErMsgMoji = "【基本条件】"
                If (Khn.HariFlg <> 2) Then
                    ErMsgMoji = ErMsgMoji & vbCr & "横梁(" & i + 1 & ")の長さを入力してください" & vbCr
                    ErNumber = 2
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                Else
                    ' For i = 1 the message names piles 3 and 4, the same pairing used for head
                    ' elevations.
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "と杭No" & i * 2 + 2 & "の間隔を入力してください" & vbCr
                    ErNumber = 3
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                End If
                ErMsgTitl = "入力エラー"
                Chk_Data = 1
                Exit Function
            End If
        Next

        '<条件入力:計算条件>
        '検討［○］がゼロの場合
        Dim KjCnt As Integer = 0
        Dim Ki, Kt, Ht, Bt As Integer
        ' The loop runs over the rows of the frmMain grid, so CJ.KjFlag must have at least that
        ' many rows. Cases beyond the grid are not counted here.
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            ' Any nonzero value in the KNTPT column marks a case as examined; the later case
            ' checks use the same test.
            If (CJ.KjFlag(i, KNTPT) <> 0) Then
                KjCnt = KjCnt + 1
            End If
        Next i
        ' The run stops with ErNumber 4 when no grid row is marked for examination.
        If (KjCnt = 0) Then
            ErrIndex = 0
            ErNumber = 4
            ErCode = "GMPE" & Format(ErNumber, "#0000")
            ErMsgMoji = "【計算条件－条件その1】"
            ErMsgMoji = ErMsgMoji & vbCr & "検討［○］のCaseがありません" & vbCr
            ErMsgTitl = "入力エラー"
            Chk_Data = 1
            Exit Function
        End If

        'ケース名が入力されていない場合
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            KjCnt = 0
            ' The NAMEPT column is compared with an empty string, while the other columns are
            ' compared with numbers. Only an examined case with a blank name fails, and the
            ' message gives the case number counted from 1.
            If (CJ.KjFlag(i, KNTPT) <> 0) And (CJ.KjFlag(i, NAMEPT) = "") Then
                ErrIndex = 0
                ErNumber = 5
                ErCode = "GMPE" & Format(ErNumber, "#0000")
                ErMsgMoji = "【計算条件－条件その1】"
                ErMsgMoji = ErMsgMoji & vbCr & "Caseの名称を入力してください"
                ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1
                ErMsgTitl = "入力エラー"
                Chk_Data = 1
                Exit Function
            End If
        Next i

        '常時または異常時が入力されていない場合
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            KjCnt = 0
            If (CJ.KjFlag(i, KNTPT) <> 0) Then   '検討:○
                ' Columns JYOJIPT through IJYOUPT hold the normal and abnormal condition
                ' selections. An examined case needs at least one of them nonzero, or ErNumber 6
                ' is raised.
                For j = JYOJIPT To IJYOUPT
                    If (CJ.KjFlag(i, j) <> 0) Then
                        KjCnt = KjCnt + 1
                    End If
                Next
                If (KjCnt = 0) Then
                    ErrIndex = 0
                    ErNumber = 6
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【計算条件－条件その1】"
                    ErMsgMoji = ErMsgMoji & vbCr & "常時または異常時を選択してください"
                    ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        Next i

        'いずれかの潮位が入力していない場合
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            KjCnt = 0
            If (CJ.KjFlag(i, KNTPT) <> 0) Then   '検討:○
                ' Columns HWLPT through NNIPT hold the tide levels. An examined case with every
                ' tide column at 0 fails with ErNumber 7.
                For j = HWLPT To NNIPT
                    If (CJ.KjFlag(i, j) <> 0) Then
                        KjCnt = KjCnt + 1
                    End If
                Next
                If (KjCnt = 0) Then
                    ErrIndex = 0
                    ErNumber = 7
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【計算条件－条件その1】"
                    ErMsgMoji = ErMsgMoji & vbCr & "［○］の潮位がありません"
                    ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        Next i

        '主たる外力の作用位置が杭の範囲外に入力されている場合
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            If (CJ.KjFlag(i, KNTPT) <> 0) Then  '検討:○
                For j = HWLPT To NNIPT
                    ' Only a tide column equal to exactly 1 is range-checked. Column j reads
                    ' Khn.Choi(j - HWLPT), e.g. column 5 uses Choi(1).
                    If (CJ.KjFlag(i, j) = 1) Then  '潮位部を詳細設定した場合
                        ' CJ.HFlg chooses the offset added to the tide level: 0 adds Khn.Sk, and
                        ' any other value adds CJ.NiniH. The sum may not exceed either head
                        ' elevation. For example, a tide of 1.5 plus an offset of 0.8 gives 2.3,
                        ' which fails against a head of 2.0.
                        If (CJ.HFlg = 0) Then   'nengaをHPの場合
                            If (Khn.Choi(j - HWLPT) + Khn.Sk > Khn.Hari_H(0)) Or (Khn.Choi(j - HWLPT) + Khn.Sk > Khn.Hari_H(1)) Then  '杭の範囲外に入力
                                ErrIndex = 0
                                ErNumber = 8
                                ErCode = "GMPE" & Format(ErNumber, "#0000")
                                ErMsgMoji = "【計算条件－条件その1】"
                                ErMsgMoji = ErMsgMoji & vbCr & "主たる外力の作用位置が杭の範囲外に入力されています"
                                ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1
                                ErMsgTitl = "入力エラー"
                                Chk_Data = 1
                                Exit Function
                            End If
                        Else                 'ねん着水位をHにした場合
                            ' This test matches the one above except for the CJ.NiniH offset. Both
                            ' branches report ErNumber 8 with the same message.
                            If (Khn.Choi(j - HWLPT) + CJ.NiniH > Khn.Hari_H(0)) Or (Khn.Choi(j - HWLPT) + CJ.NiniH > Khn.Hari_H(1)) Then  '杭の範囲外に入力
                                ErrIndex = 0
                                ErNumber = 8
                                ErCode = "GMPE" & Format(ErNumber, "#0000")
                                ErMsgMoji = "【計算条件－条件その1】"
                                ErMsgMoji = ErMsgMoji & vbCr & "主たる外力の作用位置が杭の範囲外に入力されています"
                                ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1
                                ErMsgTitl = "入力エラー"
                                Chk_Data = 1
                                Exit Function
                            End If
                        End If
                    End If
                Next
            End If
        Next i

        '杭への分担割合が入力されていない場合
        For i = 0 To frmMain.GridofCombi000.RowCount - 1
            If (CJ.KjFlag(i, KNTPT) <> 0) Then   '検討:○
                ' Column 12 is read by a fixed index. When it is 0, each enabled direction needs
                ' at least one nonzero share among the four piles.
                If (CJ.KjFlag(i, 12) = 0) Then

                    '港湾の施設の技術上の基準 GMPEマニュアルP2-7
                    '杭に作用する力及び杭の支持力極限を求める場合、一般には単杭構造の隅杭または端杭に対する方が大きくなる。
                    '杭の配置が千鳥配置の場合には実状に応じて検討する必要があるが、そのような場合機能照査天端エレベーションで照査する

                    '検討方向がある場合
                    If (Khn.ChkDirectFlg(0) = 1) Then
                        ' k counts the nonzero long-side shares. If all four are exactly 0.0,
                        ' ErNumber 9 is raised, and the message names the long-side perpendicular
                        ' direction.
                        k = 0
                        For j = 0 To 3
                            If (CJ.BuntanL(j) <> 0.0) Then
                                k = k + 1
                            End If
                        Next
                        If (k = 0) Then
                            ErrIndex = 0
                            ErNumber = 9
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【計算条件－条件その2】"
                            ErMsgMoji = ErMsgMoji & vbCr & "主たる外力からの各杭への分担割合を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "長手直角方向"
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    End If
                    If (Khn.ChkDirectFlg(1) = 1) Then
                        ' This repeats the count for the short-side shares in CJ.BuntanS. It runs
                        ' after the long side, so a case missing both is reported for the long
                        ' side.
                        k = 0
                        For j = 0 To 3
                            If (CJ.BuntanS(j) <> 0.0) Then
                                k = k + 1
                            End If
                        Next
                        If (k = 0) Then
                            ErrIndex = 0
                            ErNumber = 9
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【計算条件－条件その2】"
                            ErMsgMoji = ErMsgMoji & vbCr & "主たる外力からの各杭への分担割合を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "短手直角方向"
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    End If

                End If
            End If
        Next i

        '杭への分担割合が[0.00~1.00]の範囲外の場合
        For i = 0 To 3
            ' A share below 0.00 or above 1.00 fails. For example,
            ' -0.5 and 1.2 both fail. This runs for all four piles regardless of which cases
            ' are marked.
            If (Khn.ChkDirectFlg(0) = 1 And CJ.BuntanL(i) < 0.0) Or (Khn.ChkDirectFlg(0) = 1 And Math.Abs(CJ.BuntanL(i)) > 1.0) Then
                ErrIndex = 0
                ErNumber = 10
                ErCode = "GMPE" & Format(ErNumber, "#0000")
                ErMsgMoji = "【計算条件－条件その2】"
                ErMsgMoji = ErMsgMoji & vbCr & "主たる外力が長手直角方向に作用する場合、"
                ErMsgMoji = ErMsgMoji & vbCr & "杭への分担割合を 0.00 ～ 1.00 の範囲で入力してください。"
                ErMsgTitl = "入力エラー"
                Chk_Data = 1
                Exit Function
            End If
            ' This mirrors the long-side range test using BuntanS. Both report ErNumber 10. The
            ' first pile out of range stops the loop, and for one pile the long side is tested
            ' first.
            If (Khn.ChkDirectFlg(1) = 1 And CJ.BuntanS(i) < 0.0) Or (Khn.ChkDirectFlg(1) = 1 And Math.Abs(CJ.BuntanS(i)) > 1.0) Then
                ErrIndex = 0
                ErNumber = 10
                ErCode = "GMPE" & Format(ErNumber, "#0000")
                ErMsgMoji = "【計算条件－条件その2】"
                ErMsgMoji = ErMsgMoji & vbCr & "主たる外力が短手直角方向に作用する場合、"
                ErMsgMoji = ErMsgMoji & vbCr & "杭への分担割合を 0.00 ～ 1.00 の範囲で入力してください。"
                ErMsgTitl = "入力エラー"
                Chk_Data = 1
                Exit Function
            End If
        Next

        '杭の支持力にH12なのに港湾基準（H30)で計算しようとしている場合
        If Khn.SkjFlg = 0 Then
            If Khn.BbnFlg = 0 Then
                If CJ.Sj.dsw = 1 Then
                    ErrIndex = 0
                    ErNumber = 11
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【計算条件－支持力】"
                    ErMsgMoji = ErMsgMoji & vbCr & "港湾基準（H30）で中堀鋼管(H24)は選択できません" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Else
                If CJ.Sj.dsw = 2 Then
                    ErrIndex = 0
                    ErNumber = 12
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【計算条件－支持力】"
                    ErMsgMoji = ErMsgMoji & vbCr & "港湾基準（H11）で中堀鋼管(H29)は選択できません" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        End If

        '<部材条件入力:杭-諸元>
        '杭の寸法が０の場合
        For i = 0 To 1
            ' When Khn.KuiFlg is 0, the two KJ.Kokn sizes Sg and Ta are checked, and the message
            ' calls them steel pipe piles. Otherwise all four H-section sizes of KJ.Hgata are
            ' checked. Only an exact 0.0 fails, so negative sizes pass this check.
            If Khn.KuiFlg = 0 Then
                If KJ.Kokn(i).Sg = 0.0 Or KJ.Kokn(i).Ta = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 13
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭(鋼管杭)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Else
                ' If any one of B, H, t1 or t2 is zero, ErNumber 14 is raised for that entry.
                If KJ.Hgata(i).B = 0.0 Or KJ.Hgata(i).H = 0.0 Or KJ.Hgata(i).t1 = 0.0 Or KJ.Hgata(i).t2 = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 14
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭(H形鋼杭)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        Next


        '杭2本モデルの場合
        '杭の寸法が０の場合
        For i = 0 To 3
            If Khn.KuiFlg = 0 Then
                If KJ.Kokn4(i).Sb = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 13
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭(鋼管杭)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Else
                If KJ.Hgata4(i).L = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 14
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭(H形鋼杭)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        Next

        '<部材条件入力:横梁-諸元>
        '横梁の寸法がゼロの場合
        For i = 0 To 1
            ' HariFlg 0 checks the four sizes of a square steel tube beam, and 1 checks the four
            ' sizes of an H-section beam. Any other value, such as 2, skips the beam size check.
            If Khn.HariFlg = 0 Then
                If HJ.Kado(i).H = 0.0 Or HJ.Kado(i).B = 0.0 Or HJ.Kado(i).t = 0.0 Or HJ.Kado(i).R = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 15
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "横梁(角形鋼管)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            ElseIf Khn.HariFlg = 1 Then
                If HJ.Hgata(i).B = 0.0 Or HJ.Hgata(i).H = 0.0 Or HJ.Hgata(i).t1 = 0.0 Or HJ.Hgata(i).t2 = 0.0 Then
                    ErrIndex = 0
                    ErNumber = 16
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－部材諸元】"
                    ErMsgMoji = ErMsgMoji & vbCr & "横梁(H形鋼)の寸法を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            End If
        Next

        '<部材条件入力:腐食>
        '腐食代の寸法がＯＫでない場合
        For i = 0 To 1
            ' Each of the GenNum upper elevations in FSK.Gate(i) must not exceed the head
            ' elevation of beam i. A GenNum of 0 skips the loop, so an empty corrosion table
            ' passes.
            For j = 0 To FSK.Gate(i).GenNum - 1
                If FSK.Gate(i).GenH(j) > Khn.Hari_H(i) Then
                    ErrIndex = 0
                    ErNumber = 17
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－腐食】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の現況-範囲上限標高は" & vbCr
                    ' The head elevation is shown with three decimals, so 2.5 appears as "2.500"
                    ' in the message.
                    ErMsgMoji = ErMsgMoji & "杭頭標高(" & Format(Khn.Hari_H(i), "0.000") & ")以下で入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next j
        Next

        ' The same rule applies to the TaiNum upper elevations in TaiH, and a failure reports
        ' ErNumber 18.
        For i = 0 To 1
            For j = 0 To FSK.Gate(i).TaiNum - 1
                If FSK.Gate(i).TaiH(j) > Khn.Hari_H(i) Then
                    ErrIndex = 0
                    ErNumber = 18
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【部材条件－腐食】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の耐用期間-範囲上限標高は" & vbCr
                    ErMsgMoji = ErMsgMoji & "杭頭標高(" & Format(Khn.Hari_H(i), "0.000") & ")以下で入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next j
        Next

        '<地盤条件入力：土質諸元>
        '土層の情報が入力されていない場合
        If DOS.JibFlg = 0 Then
            For i = 0 To 1
                ' ns is the layer count. Testing it for zero first keeps the reads of hh(ns - 1)
                ' and fsw(ns - 1) below from using index -1.
                If DOS.Jib(i).ns = 0 Then
                    ErrIndex = 0
                    ErNumber = 19
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【土層条件】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の土質諸元を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
                ' Layer tops must fall strictly from one layer to the next. For example, hh = 0.0,
                ' -5.0, -5.0 fails at j = 2, which the message reports as layer 3.
                For j = 1 To DOS.Jib(i).ns - 1
                    If DOS.Jib(i).hh(j - 1) <= DOS.Jib(i).hh(j) Then
                        ErrIndex = 0
                        ErNumber = 20
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の以下の層上限の標高を正しく入力してください"
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                Next
                For j = 0 To DOS.Jib(i).ns - 1
                    ' The Ksw code decides which property must be set. Code 1 needs kh > 0 and
                    ' code 5 needs ee > 0. Code 6 needs nothing. Any other code fails only when
                    ' nn, c0 and kk are all exactly 0.0.
                    If DOS.Jib(i).Ksw(j) = 1 Then
                        If DOS.Jib(i).kh(j) <= 0.0 Then
                            ErrIndex = 0
                            ErNumber = 21
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    ElseIf DOS.Jib(i).Ksw(j) = 5 Then
                        If DOS.Jib(i).ee(j) <= 0.0 Then
                            ErrIndex = 0
                            ErNumber = 21
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    Else
                        If DOS.Jib(i).nn(j) = 0.0 And DOS.Jib(i).c0(j) = 0.0 And DOS.Jib(i).kk(j) = 0.0 And DOS.Jib(i).Ksw(j) <> 6 Then
                            ErrIndex = 0
                            ErNumber = 21
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    End If
                Next
                ' The bottom layer's fsw must be 2; the message asks for the supporting stratum to
                ' be chosen. In this layout it is checked for both profiles before any pile tip.
                If DOS.Jib(i).fsw(DOS.Jib(i).ns - 1) <> 2 Then
                    ErrIndex = 0
                    ErNumber = 23
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【土層条件】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i * 2 + 1 & "、" & i * 2 + 2 & "の土層最下層は支持地盤を選択してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next

            'slab  先端が杭先端打ち止めおの最下層に入っているかのチェック()
            For i = 0 To 3
                If (i = 0 Or i = 1) Then
                    m = 0
                Else
                    m = 1
                End If

                If (Khn.KuiFlg = 0) Then
                    ' The tip, head minus length, must lie strictly below the top of the bottom
                    ' layer. For example, head 2.0 and length 30.4 give -28.4. That passes against
                    ' a bottom-layer top of -25.0 and fails against -30.0.
                    If Khn.Hari_H(m) - KJ.Kokn4(i).Sb >= DOS.Jib(m).hh(DOS.Jib(m).ns - 1) Then
                        ErrIndex = 0
                        ErNumber = 22
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の先端が最下層の土層を貫入しておりません" & vbCr
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                Else
                    ' For H-section piles, Hgata4(i).L serves as the length in the same tip test.
                    If (Khn.Hari_H(m) - KJ.Hgata4(i).L >= DOS.Jib(m).hh(DOS.Jib(m).ns - 1)) Then
                        ErrIndex = 0
                        ErNumber = 22
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の先端が最下層の土層を貫入しておりません" & vbCr
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                End If
            Next
        Else

            ' In the per-pile layout, m still picks the head elevation Hari_H(m), but all layers
            ' come from the pile's own Kjib(i). Each pile runs all its checks before the next pile
            ' starts.
            For i = 0 To 3
                If (i = 0 Or i = 1) Then
                    m = 0
                Else
                    m = 1
                End If
                ' A zero layer count stops the run before any Kjib(i).hh(ns - 1) index is used.
                If DOS.Kjib(i).ns = 0 Then
                    ErrIndex = 0
                    ErNumber = 19
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【土層条件】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の土質諸元を入力してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
                ' The rule is the same as in the two-profile layout: tops must fall strictly, and
                ' the message gives the layer number counted from 1.
                For j = 1 To DOS.Kjib(i).ns - 1
                    If DOS.Kjib(i).hh(j - 1) <= DOS.Kjib(i).hh(j) Then
                        ErrIndex = 0
                        ErNumber = 20
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の以下の層上限の標高を正しく入力してください"
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                Next
                ' The property rules match the two-profile layout. Code 1 needs kh, code 5 needs
                ' ee, and code 6 is exempt.
                For j = 0 To DOS.Kjib(i).ns - 1
                    If DOS.Kjib(i).Ksw(j) = 1 Then
                        If DOS.Kjib(i).kh(j) <= 0.0 Then
                            ErrIndex = 0
                            ErNumber = 21   'LspFlg条件無し
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    ElseIf DOS.Kjib(i).Ksw(j) = 5 Then
                        If DOS.Kjib(i).ee(j) <= 0.0 Then
                            ErrIndex = 0
                            ErNumber = 21   'LspFlg条件無し
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    Else
                        If DOS.Kjib(i).nn(j) = 0.0 And DOS.Kjib(i).c0(j) = 0.0 And DOS.Kjib(i).kk(j) = 0.0 And DOS.Kjib(i).Ksw(j) <> 6 Then
                            ErrIndex = 0
                            ErNumber = 21
                            ErCode = "GMPE" & Format(ErNumber, "#0000")
                            ErMsgMoji = "【土層条件】"
                            ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の以下の層の土質諸元を入力してください"
                            ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                            ErMsgTitl = "入力エラー"
                            Chk_Data = 1
                            Exit Function
                        End If
                    End If
                Next
                'slab  先端が杭先端打ち止めおの最下層に入っているかのチェック(取り敢えず打ち止め標高で出力)
                If (Khn.KuiFlg = 0) Then
                    ' The tip is tested against the pile's own bottom-layer top. Here the tip
                    ' check comes before the supporting-stratum check, the reverse of the
                    ' two-profile order.
                    If Khn.Hari_H(m) - KJ.Kokn4(i).Sb >= DOS.Kjib(i).hh(DOS.Kjib(i).ns - 1) Then
                        ErrIndex = 0
                        ErNumber = 22
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の先端が最下層の土層を貫入しておりません" & vbCr
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                Else
                    If Khn.Hari_H(m) - KJ.Hgata4(i).L >= DOS.Kjib(i).hh(DOS.Kjib(i).ns - 1) Then
                        ErrIndex = 0
                        ErNumber = 22
                        ErCode = "GMPE" & Format(ErNumber, "#0000")
                        ErMsgMoji = "【土層条件】"
                        ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の先端が最下層の土層を貫入しておりません" & vbCr
                        ErMsgTitl = "入力エラー"
                        Chk_Data = 1
                        Exit Function
                    End If
                End If


                ' fsw = 2 is required on the last layer of each pile's profile.
                If DOS.Kjib(i).fsw(DOS.Kjib(i).ns - 1) <> 2 Then
                    ErrIndex = 0
                    ErNumber = 23
                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                    ErMsgMoji = "【土層条件】"
                    ErMsgMoji = ErMsgMoji & vbCr & "杭No" & i + 1 & "の土層最下層は支持地盤を選択してください" & vbCr
                    ErMsgTitl = "入力エラー"
                    Chk_Data = 1
                    Exit Function
                End If
            Next
        End If

        '水平力の作用位置が杭の範囲外に入力されている場合
        For i = 0 To MAXKNTNUM - 1
            If (CJ.KjFlag(i, KNTPT) = 1) Then  '検討:○
                For j = 0 To 3
                    ' Each of the four horizontal forces with Check = 1 is tested against every
                    ' pile k whose KUIFlg(k) is 1. The head is taken from beam k \ 2.
                    If GAI.Hgai(i).H(j).Check = 1 Then
                        For k = 0 To 3
                            If GAI.Hgai(i).H(j).KUIFlg(k) = 1 Then
                                If Khn.KuiFlg = 0 Then
                                    ' Sntn_H holds the tip elevation. For example, head 2.0 and
                                    ' length 30.4 give -28.4.
                                    Sntn_H = Khn.Hari_H(k \ 2) - KJ.Kokn4(k).Sb
                                Else
                                    Sntn_H = Khn.Hari_H(k \ 2) - KJ.Hgata4(k).L
                                End If

                                ' Y may equal the head or the tip and still pass; only a value
                                ' above the head or below the tip fails.
                                If (GAI.Hgai(i).H(j).Y > Khn.Hari_H(k \ 2)) Or (GAI.Hgai(i).H(j).Y < Sntn_H) Then  '杭の範囲外に入力
                                    ErrIndex = 0
                                    ErNumber = 24
                                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                                    ErMsgMoji = "【外力諸元－他外力】"
                                    ErMsgMoji = ErMsgMoji & vbCr & "水平力の作用位置は杭頭～杭先端の範囲内で入力してください"
                                    ' Both the case and the force are numbered from 1 in the
                                    ' message.
                                    ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1 & " 水平力 No." & j + 1
                                    ErMsgTitl = "入力エラー"
                                    Chk_Data = 1
                                    Exit Function
                                End If
                            End If
                        Next
                    End If
                Next
                ' Vertical forces with Check = 1 have their distance X tested only against an
                ' upper bound. A BziFlg of 0 selects Hari_L(0), and any other value selects
                ' Hari_L(1).
                For j = 0 To 3
                    If GAI.Hgai(i).V(j).Check = 1 Then
                        For k = 0 To 1
                            If (GAI.Hgai(i).V(j).BziFlg = 0) Then  '横梁(1)
                                ' X equal to the beam length passes, and a negative X is not
                                ' caught here.
                                If (GAI.Hgai(i).V(j).X > Khn.Hari_L(0)) Then  '横梁長さの範囲外に入力
                                    ErrIndex = 0
                                    ErNumber = 25
                                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                                    ErMsgMoji = "【外力諸元－他外力】"
                                    ErMsgMoji = ErMsgMoji & vbCr & "鉛直力の作用距離は横梁(1)長さの範囲内で入力してください"
                                    ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1 & " 鉛直力 No." & j + 1
                                    ErMsgTitl = "入力エラー"
                                    Chk_Data = 1
                                    Exit Function
                                End If
                            Else  '横梁(2)
                                If (GAI.Hgai(i).V(j).X > Khn.Hari_L(1)) Then  '横梁長さの範囲外に入力
                                    ErrIndex = 0
                                    ErNumber = 25
                                    ErCode = "GMPE" & Format(ErNumber, "#0000")
                                    ErMsgMoji = "【外力諸元－他外力】"
                                    ErMsgMoji = ErMsgMoji & vbCr & "鉛直力の作用距離は横梁(2)長さの範囲内で入力してください"
                                    ErMsgMoji = ErMsgMoji & vbCr & "Case" & i + 1 & " 鉛直力 No." & j + 1
                                    ErMsgTitl = "入力エラー"
                                    Chk_Data = 1
                                    Exit Function
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next
        ' This is reached only when every check passed. The error globals keep whatever they held
        ' before the call.
        Chk_Data = 0

    End Function

    ''' <summary>
    ''' Deletes files under PathName and all its subfolders, one extension at a time in this order:
    ''' CSV, txt, CAL, PDT, PFM, PZK. Returns 0 after all six, or 1 at the first IOException. Files
    ''' removed before that point stay removed.
    ''' </summary>
    Public Function DelRSTFile(ByVal PathName As String)
        Dim del_file As String
        ' Fname is set just before each delete, so after an exception it holds the name of the
        ' file that could not be removed.
        Dim Fname As String = ""

        '_フォルダのファイルを検索してから消去
        System.IO.Directory.GetFiles(PathName, "*", System.IO.SearchOption.AllDirectories)
        ' This listing runs before any Try, so a PathName that does not exist throws to the caller
        ' without showing frmError.
        Try
            ' Only IOException is caught. Other exceptions, such as UnauthorizedAccessException,
            ' go to the caller without setting the message globals.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.CSV", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ' The message says the named file may be open, and uses the same title as the input
            ' checks.
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        Try
            ' Text files are removed only after every CSV file is gone, so a failure here leaves
            ' the CSV deletions done.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.txt", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        Try
            ' CAL files follow, and they are handled and reported the same way.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.CAL", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        Try
            ' PDT files follow with the same handling.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.PDT", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        Try
            ' PFM files follow with the same handling.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.PFM", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        Try
            ' PZK files are the last extension removed.
            For Each del_file In System.IO.Directory.GetFiles(PathName, "*.PZK", System.IO.SearchOption.AllDirectories)
                Fname = System.IO.Path.GetFileName(del_file)
                System.IO.File.Delete(del_file)
            Next
        Catch ex As System.IO.IOException
            ErrIndex = 0
            ErMsgMoji = "「" & Fname & "」が開かれている可能性があるため処理が実行できません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            DelRSTFile = 1
            Exit Function
        End Try

        ' Reached only when all six passes finished without an IOException.
        DelRSTFile = 0

    End Function

End Module
