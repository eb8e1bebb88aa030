' Copies what the user has entered on the form into the shared CJ and GAI structures, so later
' code reads plain numbers and integer flags instead of controls. GetTabData_Cal fills CJ from
' radio buttons, text boxes and two grids, passing the grid parts to Get_Grid_Combi_Data and
' Get_Grid_KuiSeko_Data; GetTabData_Gai fills GAI the same way through Get_Grid_Nami_Data and
' Get_Grid_Hgai_Data. Text is converted with Val, so blank or non-numeric input becomes 0 instead
' of raising an error. Each grid reader calls EndEdit first so that a cell still being edited is
' included. The CellLeave handler re-reads GridofKuiSeko on its own, keeping CJ.Sj current between
' full reads.
Partial Public Class frmMain
    Inherits Form

    ''' <summary> 
    ''' 　関数名：　Private sub Get_TabData_Cal 
    ''' 　機能  ：　Combi000に表示されている項目から、外力、
    ''''            地盤条件、ケーソン条件、杭仕様条件をグリッドに記録　
    ''' </summary>
    Private Sub GetTabData_Cal()

        'Combi000　外力　土木工作物の高さ
        Get_Grid_Combi_Data(GridofCombi000)
        ' Each two-choice radio pair becomes 0 when the first button is checked and 1 otherwise,
        ' so if neither button is checked the flag still reads 1.
        If Rdb_GaiY_Kangen.Checked = True Then CJ.HFlg = 0 Else CJ.HFlg = 1
        ' Val reads the leading number and ignores the rest: "12.5m" gives 12.5, while an empty
        ' box or "abc" gives 0.
        CJ.NiniH = Val(Txt_GaiY_NiniTakasa.Text)

        '--ケーソン条件--------------------------------------------------------
        'ケーソン条件　浮遊／着床
        If Rdb_Sentan_Kotei.Checked = True Then CJ.SntnFlg = 0 Else CJ.SntnFlg = 1
        'ケーソン条件　Dmn曲線(1)
        If Rdb_Dmn1_Fskmae.Checked = True Then CJ.Dmn1Flg = 0 Else CJ.Dmn1Flg = 1
        'ケーソン条件　係柱力モーメント
        If Rdb_Caloryk_Mom.Checked = True Then CJ.OrykFlg = 0 Else CJ.OrykFlg = 1
        'ケーソン条件　Dmn曲線(2)
        If Rdb_Dmn2_Fskmae.Checked = True Then CJ.Dmn2Flg = 0 Else CJ.Dmn2Flg = 1
        'ケーソン条件　Zakkaku/Tositu曲線
        If Rdb_Zakutu_Tosutu.Checked = True Then CJ.ZktFlg = 0 Else CJ.ZktFlg = 1
        'ケーソン条件　根入れ中空
        If Rdb_Neire_BL.Checked = True Then CJ.NeireFlg = 0 Else CJ.NeireFlg = 1
        'ケーソン条件　根入れカット値(m)
        CJ.Xval = Val(Txt_Neire_Xval.Text)
        'ケーソン条件　天端高、水深、Ｈｂ、ρ's
        CJ.Hhwl = Val(Txt_Tenba_HHWL.Text)          '天端高(m)
        CJ.Hko = Val(Txt_Tenba_Hako.Text)            '水深Hfs(m)
        CJ.Yyh = Val(Txt_Tenba_Yoyu.Text)           '余裕高(m)
        CJ.ρg = Val(Txt_Umi_Tanjyu.Text)            '海水単重
        'ケーソン条件　部材条件
        For i As Integer = 0 To 3
            ' Four pairs of boxes fill indexes 0 to 3 of BuntanL and BuntanS, so both control
            ' arrays and both CJ arrays need at least four elements.
            CJ.BuntanL(i) = Val(Txt_Lbuntan_Kui(i).Text)                    '負担幅長手
            CJ.BuntanS(i) = Val(Txt_Sbuntan_Kui(i).Text)                    '負担幅短手
        Next
        '連結チェック　水深計算
        CJ.Kyoheni = Val(Txt_RenketuChk_Kyoheni.Text)                       '係船位置(Hhk)
        'ケーソン・杭間隔
        If Rdb_KuiJiju_Yes.Checked = True Then CJ.KuiJijuFlg = 0 Else CJ.KuiJijuFlg = 1

        '--杭仕様条件作用深度・内部状態--------------------------------------
        '作用深度
        If Rdb_Dasetu_Uchi.Checked = True Then
            ' Three-way choice: the Else branch gives 2 whenever neither of the first two buttons
            ' is checked, not only when the third one is.
            CJ.Sj.dsw = 0
        ElseIf Rdb_Dasetu_Naka24.Checked Then
            CJ.Sj.dsw = 1
        Else
            CJ.Sj.dsw = 2
        End If
        '内部状態
        If Rdb_UchiN_Inval.Checked = True Then CJ.Sj.nk_sw = 0 Else CJ.Sj.nk_sw = 1
        ' Six-way choice coded 0 to 5 in button order; the last code is also the fallback when
        ' none of the first five buttons is checked.
        If Rdb_Naka24_Dageki.Checked = True Then
            CJ.Sj.nk_tp24 = 0
        ElseIf Rdb_Naka24_Semeto1.Checked Then
            CJ.Sj.nk_tp24 = 1
        ElseIf Rdb_Naka24_Semeto2.Checked Then
            CJ.Sj.nk_tp24 = 2
        ElseIf Rdb_Naka24_Concre1.Checked Then
            CJ.Sj.nk_tp24 = 3
        ElseIf Rdb_Naka24_Concre2.Checked Then
            CJ.Sj.nk_tp24 = 4
        Else
            CJ.Sj.nk_tp24 = 5
        End If
        ' Same scheme with four codes, 0 to 3, where the last code is the fallback.
        If Rdb_Naka29_Dageki1.Checked = True Then
            CJ.Sj.nk_tp29 = 0
        ElseIf Rdb_Naka29_Dageki2.Checked Then
            CJ.Sj.nk_tp29 = 1
        ElseIf Rdb_Naka29_Sement1.Checked Then
            CJ.Sj.nk_tp29 = 2
        Else
            CJ.Sj.nk_tp29 = 3
        End If

        '--杭仕様条件杭打方式・杭頭条件・杭仕様の選択-----------------------------------
        '杭打方式
        If Gpb_Sijijyu_Oshi_FskMae.Checked = True Then CJ.Sj.kuijsw(0) = 0 Else CJ.Sj.kuijsw(0) = 1
        ' Slot 1 is read from a different control than slot 0, and both use the same rule of
        ' checked gives 0, otherwise 1.
        If Gpb_Sijijyu_Hiki_FskMae.Checked = True Then CJ.Sj.kuijsw(1) = 0 Else CJ.Sj.kuijsw(1) = 1
        '杭頭条件
        If Chk_Sji_Sntn.Checked = False Then
            ' The checkbox decides both the switch value and which array is filled: unchecked
            ' reads 2 grid columns into Sntn, checked reads 4 into Ksntn, and the other array
            ' keeps whatever it held before.
            CJ.Sj.sntn_sw = 0
            Get_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Sntn, 2)
        Else
            CJ.Sj.sntn_sw = 1
            Get_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Ksntn, 4)
        End If

        '--杭仕様条件　Kc30計算---------------------------------------------------------------
        'カスタム計算時は、押込 GSa・GSｂ・GRa・GRｂ・ｍa・ｍｂ/引抜 GSa・GSｂ・GRa・GRｂ・ｍa・ｍｂ入力
        CJ.BK30.KOK.GS(0) = Val(Txt_BbnOryk_Kjyu1.Text)     '押込　GSa入力
        ' These eighteen boxes fill three groups, KOK, KSO and KSH, each holding GS, GR and mG
        ' pairs at indexes 0 and 1. They are read on every call, whichever option is selected
        ' elsewhere on the tab.
        CJ.BK30.KOK.GS(1) = Val(Txt_BbnOryk_Kjyu2.Text)     '      GSｂ入力
        CJ.BK30.KOK.GR(0) = Val(Txt_BbnOryk_Teiko1.Text)    '    　GRa入力
        CJ.BK30.KOK.GR(1) = Val(Txt_BbnOryk_Teiko2.Text)    '      GRｂ入力
        CJ.BK30.KOK.mG(0) = Val(Txt_BbnOryk_m1.Text)        '      ma入力
        CJ.BK30.KOK.mG(1) = Val(Txt_BbnOryk_m2.Text)        '      mb入力     
        CJ.BK30.KSO.GS(0) = Val(Txt_BbnSijiOshi_Kjyu1.Text) '押込　GSa入力
        CJ.BK30.KSO.GS(1) = Val(Txt_BbnSijiOshi_Kjyu2.Text) '      GSｂ入力
        CJ.BK30.KSO.GR(0) = Val(Txt_BbnSijiOshi_Teiko1.Text) '    GRa入力
        CJ.BK30.KSO.GR(1) = Val(Txt_BbnSijiOshi_Teiko2.Text) '    GRｂ入力
        CJ.BK30.KSO.mG(0) = Val(Txt_BbnSijiOshi_m1.Text)    '      ma入力
        CJ.BK30.KSO.mG(1) = Val(Txt_BbnSijiOshi_m2.Text)    '      mb入力     
        CJ.BK30.KSH.GS(0) = Val(Txt_BbnSijiHiki_Kjyu1.Text) '引抜　GSa入力
        CJ.BK30.KSH.GS(1) = Val(Txt_BbnSijiHiki_Kjyu2.Text) '      GSｂ入力
        CJ.BK30.KSH.GR(0) = Val(Txt_BbnSijiHiki_Teiko1.Text) '    GRa入力
        CJ.BK30.KSH.GR(1) = Val(Txt_BbnSijiHiki_Teiko2.Text) '    GRｂ入力
        CJ.BK30.KSH.mG(0) = Val(Txt_BbnSijiHiki_m1.Text)    '      ma入力
        CJ.BK30.KSH.mG(1) = Val(Txt_BbnSijiHiki_m2.Text)    '      mb入力     

    End Sub

    ''' <summary> 
    ''' 　関数名：　Private sub Get_Grid_Combi_Data 
    ''' 　機能  ：　Combi000に表示されている項目から、
    ''''            外力、地盤条件、ケーソン条件のデータをグリッドに記録　
    ''' </summary>
    Private Sub Get_Grid_Combi_Data(ByVal Grid As AEC_GRID)

        ' EndEdit commits any value still in an edit control, so the loop sees what the user typed
        ' last.
        Grid.EndEdit()
        ' ReDim without Preserve replaces the array with one sized to the grid, so every flag
        ' starts at its default and entries for hidden columns stay at that default instead of
        ' keeping old values; a 3-row, 5-column grid gives indexes 0–2 by 0–4.
        ReDim CJ.KjFlag(Grid.Rows.Count - 1, Grid.Columns.Count - 1)

        Dim i As Integer, j As Integer
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Select Case j
                    ' Every column except 1 holds an image toggle read through ImgValue: False
                    ' stores 0, True stores 1, and columns whose Visible is False are skipped.
                    Case 0, 2 To Grid.Columns.Count - 1
                        If Grid.Columns(j).Visible = True Then
                            If Grid.ImgValue(i, j) = False Then
                                CJ.KjFlag(i, j) = 0
                            Else
                                CJ.KjFlag(i, j) = 1
                            End If
                        End If
                    Case 1
                        ' Column 1 is copied as the raw cell value and relies on implicit
                        ' conversion to the array's element type.
                        CJ.KjFlag(i, j) = Grid.Rows(i).Cells(j).Value   'check
                    Case Else

                End Select
            Next j
        Next i
    End Sub

    ''' <summary> 
    ''' 　関数名：　Private sub Get_Grid_KuiSeko_Data
    ''' 　機能  ：　杭仕様条件の杭頭条件をグリッドから抜き出し記録　
    ''' </summary>
    Private Sub Get_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID _
                                      , ByRef Sntn() As Calc_Joken.kui_sekou.kui_Sji_Sntn, ByVal num As Integer)
        Dim i As Integer = 0

        Grid.EndEdit()
        ' Each grid column becomes one entry of Sntn and each of rows 0 to 10 becomes one field,
        ' so the grid needs at least num columns and 11 rows, and Sntn needs at least num
        ' elements. With num = 2, columns 0 and 1 fill Sntn(0) and Sntn(1), and any further
        ' columns are ignored.
        For i = 0 To num - 1
            Sntn(i).u_n1 = Val(Grid.Rows(0).Cells(i).Value)
            Sntn(i).u_n2 = Val(Grid.Rows(1).Cells(i).Value)
            Sntn(i).u_a1 = Val(Grid.Rows(2).Cells(i).Value)
            Sntn(i).nk_kr = Val(Grid.Rows(3).Cells(i).Value)
            Sntn(i).nk_kn = Val(Grid.Rows(4).Cells(i).Value)
            Sntn(i).nk_n1 = Val(Grid.Rows(5).Cells(i).Value)
            Sntn(i).nk_n2 = Val(Grid.Rows(6).Cells(i).Value)
            Sntn(i).nk_qu = Val(Grid.Rows(7).Cells(i).Value)
            Sntn(i).ng_it = Val(Grid.Rows(8).Cells(i).Value)
            Sntn(i).ng_nn = Val(Grid.Rows(9).Cells(i).Value)

            ' Row 10 goes to nk_kn_29, a field separate from the row 4 value stored in nk_kn.
            Sntn(i).nk_kn_29 = Val(Grid.Rows(10).Cells(i).Value)
        Next i

    End Sub

    ''' <summary>
    ''' GridofKuiSekoのセルを離れた時に実行する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridofKuiSeko_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
                    GridofKuiSeko.CellLeave


        ' Same selection as in GetTabData_Cal, repeated so that CJ.Sj follows the grid after every
        ' cell the user leaves, not only when the full tab read runs. The EndEdit inside
        ' Get_Grid_KuiSeko_Data commits the cell being left before it is read.
        If Chk_Sji_Sntn.Checked = False Then
            CJ.Sj.sntn_sw = 0
            Get_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Sntn, 2)
        Else
            CJ.Sj.sntn_sw = 1
            Get_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Ksntn, 4)
        End If

    End Sub

    ''' <summary> 
    ''' 　関数名：　Private sub Get_TabData_Gai 
    ''' 　機能  ：　TabGairyokuに表示されている項目から、外力外力、船舶条件他
    ''''            データをグリッドに記録　
    ''' </summary>
    Private Sub GetTabData_Gai()

        '---Tab波---------------------------------------
        Call Get_Grid_Nami_Data(GridofWave)         '波高・波長・波形勾配・波による波力充実の範囲(1/4)
        ' Same flag rule as the CJ radio pairs: the first button checked gives 0, any other state
        ' gives 1.
        If Rdb_NamiSki_Futai.Checked = True Then GAI.Nami.NamiSkiFlg = 0 Else GAI.Nami.NamiSkiFlg = 1
        GAI.Nami.Fmnu_Add(0) = Val(Txt_Fmnu_Add_L.Text)
        GAI.Nami.Fmnu_Add(1) = Val(Txt_Fmnu_Add_S.Text)
        GAI.Nami.Pmnu_Kissui = Val(Txt_Pmnu_Kissui.Text)
        GAI.Nami.Pmnu_ShipL = Val(Txt_Pmnu_S_ShipL.Text)

        '---Tab風　潮流　船舶---------------------------
        GAI.Kaze.Kv = Val(Txt_Kaze_Speed.Text)          '平均風速(m/sec)
        GAI.Kaze.Airρ = Val(Txt_Kaze_Density.Text)
        GAI.Kaze.UkiKaze_Keisu = Val(Txt_UkiKaze_Keisu.Text)     '浮遊係数(kgf/m3)
        GAI.Kaze.UkiKaze_Add(0) = Val(Txt_UkiKaze_Add_L.Text)
        GAI.Kaze.UkiKaze_Add(1) = Val(Txt_UkiKaze_Add_S.Text)
        GAI.Kaze.RrkKaze_A = Val(Txt_RrkKaze_A.Text)
        GAI.Kaze.RrkKaze_Gasuto = Val(Txt_RrkKaze_Gasuto.Text)
        GAI.Kaze.RrkKaze_Keisu = Val(Txt_RrkKaze_Keisu.Text)
        If Rdb_RrkKaze_Direct_Long.Checked = True Then  '常時及び異常時繋船力方向　長手直角方向
            GAI.Kaze.RrkKazeKntFlg = 0
        Else                                            '常時及び異常時繋船力方向　短手直角方向
            GAI.Kaze.RrkKazeKntFlg = 1
        End If
        GAI.Cyoryu.Speed = Val(Txt_Cyoryu_Speed.Text)       '潮流速(m/sec)
        GAI.Cyoryu.Keisu = Val(Txt_Cyoryu_Keisu.Text)
        If Rdb_Cyoryu_Long.Checked = True Then
            GAI.Cyoryu.KntFlg = 0
        Else
            GAI.Cyoryu.KntFlg = 1
        End If
        GAI.Ship.SetuganPow = Val(Txt_Setugan_Pow.Text)     '接岸力
        GAI.Ship.Kenin_Pow = Val(Txt_Kenin_Pow.Text)         '牽引力

        '抗外力
        ActiveHgaiIndex = Cmb_Hgai_CaseNo.SelectedIndex
        ' SelectedIndex picks which element of GAI.Hgai receives the two grids, so only the case
        ' shown in the combo box is updated and the other cases keep their stored data.
        Call Get_Grid_Hgai_Data(GridofGPow1, GridofGPow2, GAI.Hgai(ActiveHgaiIndex))

    End Sub

    ''' <summary> 
    ''' 　関数名：　Private sub Get_Grid_Nami_Data 
    ''' 　機能  ：　波高・波長・波形勾配・波による波力充実の範囲Tabから
    ''''            データをグリッドに記録　
    ''' </summary>
    Private Sub Get_Grid_Nami_Data(ByVal Grid As AEC_GRID)
        ' j counts the leading non-empty rows of column 0.
        Dim i As Integer, j As Integer = 0
        Grid.EndEdit()
        ' Counting stops at the first row whose column-0 cell compares equal to an empty string,
        ' so rows after a gap are never read: values "2.0", "3.5", "", "4.0" give j = 2 and the
        ' 4.0 is dropped.
        For i = 0 To Grid.RowCount - 1
            'NのKey入力処理 ★一行あけて入力されている場合の処理は入れていない
            If Grid.Rows(i).Cells(0).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next
        ' After this line Ns always equals j. GAI.Nami.H needs at least j elements, and entries at
        ' index Ns and above keep their earlier values.
        If j <> GAI.Nami.Ns Then GAI.Nami.Ns = j
        For i = 0 To GAI.Nami.Ns - 1
            GAI.Nami.H(i) = Val(Grid.Rows(i).Cells(0).Value)
        Next

    End Sub
    ''' <summary> 
    ''' 　関数名：　Private sub Get_Grid_Hgai_Data 
    ''' 　機能  ：　抗外力のデータをグリッドに記録　
    ''' </summary>
    Private Sub Get_Grid_Hgai_Data(ByVal Grid1 As AEC_GRID, ByVal Grid2 As AEC_GRID _
                                      , ByRef Hgai As HokaGai_Joken)
        ' Hgai is ByRef, so the writes reach the caller's GAI.Hgai element even if HokaGai_Joken
        ' is a structure. Row i of Grid1 fills Hgai.H(i) and row i of Grid2 fills Hgai.V(i), so H
        ' and V need at least as many elements as their grid has rows.
        Dim i As Integer, j As Integer

        '******STEP2追加 20210909**************************************************************
        'Grid1(縁応力)
        For i = 0 To Grid1.Rows.Count - 1
            For j = 0 To Grid1.Columns.Count - 1

                '項目列でCaseに対して不要な求めない(計算自体を行なわない項目について)
                Select Case j
                    ' Image columns (0 and 6 to 9) are read only while visible. Unlike
                    ' Get_Grid_Combi_Data, nothing is reset first, so a hidden column leaves the
                    ' value from an earlier read in place.
                    Case 0
                        If Grid1.Columns(j).Visible = True Then
                            If Grid1.ImgValue(i, j) = False Then
                                Hgai.H(i).Check = 0         'Check項目
                            Else
                                Hgai.H(i).Check = 1
                            End If
                        End If

                    ' The text is matched exactly against the two choices; any other text,
                    ' including an empty cell, gives -1.
                    Case 1
                        '構造No
                        If Grid1.Rows(i).Cells(j).Value = "浮桟橋" Then
                            Hgai.H(i).BziFlg = 0       '構造No
                        ElseIf Grid1.Rows(i).Cells(j).Value = "係留杭" Then
                            Hgai.H(i).BziFlg = 1       '構造No
                        Else
                            Hgai.H(i).BziFlg = -1       '構造No
                        End If

                    Case 2
                        '梁種類
                        If Grid1.Rows(i).Cells(j).Value = "長手直角方向" Then
                            Hgai.H(i).KntFlg = 0       '梁種類縦/横
                        ElseIf Grid1.Rows(i).Cells(j).Value = "短手直角方向" Then
                            Hgai.H(i).KntFlg = 1       '梁種類縦/横
                        Else
                            Hgai.H(i).KntFlg = -1       '梁種類縦/横
                        End If

                    Case 3
                        ' Name takes the cell value without conversion, while columns 4 and 5 go
                        ' through Val, so blank cells there become 0.
                        Hgai.H(i).Name = Grid1.Rows(i).Cells(j).Value    '名称

                    Case 4
                        Hgai.H(i).Y = Val(Grid1.Rows(i).Cells(j).Value)    'Yk(m)

                    Case 5
                        Hgai.H(i).Pow = Val(Grid1.Rows(i).Cells(j).Value)    'Y(TON)

                    ' Columns 6 to 9 map in order to KUIFlg(0) through KUIFlg(3).
                    Case 6
                        If Grid1.Columns(j).Visible = True Then
                            If Grid1.ImgValue(i, j) = False Then
                                Hgai.H(i).KUIFlg(0) = 0     'KEN1ARM
                            Else
                                Hgai.H(i).KUIFlg(0) = 1     'KEN1ARM
                            End If
                        End If
                    Case 7
                        If Grid1.Columns(j).Visible = True Then
                            If Grid1.ImgValue(i, j) = False Then
                                Hgai.H(i).KUIFlg(1) = 0     'KEN2ARM
                            Else
                                Hgai.H(i).KUIFlg(1) = 1     'KEN2ARM
                            End If
                        End If
                    Case 8
                        If Grid1.Columns(j).Visible = True Then
                            If Grid1.ImgValue(i, j) = False Then
                                Hgai.H(i).KUIFlg(2) = 0     'KEN3ARM
                            Else
                                Hgai.H(i).KUIFlg(2) = 1     'KEN3ARM
                            End If
                        End If
                    Case 9
                        If Grid1.Columns(j).Visible = True Then
                            If Grid1.ImgValue(i, j) = False Then
                                Hgai.H(i).KUIFlg(3) = 0     'KEN4ARM
                            Else
                                Hgai.H(i).KUIFlg(3) = 1     'KEN4ARM
                            End If
                        End If
                    Case Else

                End Select
            Next
        Next
        'Grid2(面応力)
        For i = 0 To Grid2.Rows.Count - 1
            For j = 0 To Grid2.Columns.Count - 1

                '項目列でCaseに対して不要な求めない(計算自体を行なわない項目について)
                Select Case j
                    Case 0
                        If Grid2.Columns(j).Visible = True Then
                            If Grid2.ImgValue(i, j) = False Then
                                Hgai.V(i).Check = 0         'Check項目
                            Else
                                Hgai.V(i).Check = 1
                            End If
                        End If

                    ' Grid2 accepts three structure texts, coded 0 to 2, where Grid1 accepts two;
                    ' unmatched text still gives -1, and the direction column uses the same 0, 1,
                    ' -1 codes as Grid1.
                    Case 1
                        '構造No
                        If Grid2.Rows(i).Cells(j).Value = "横梁(1)" Then
                            Hgai.V(i).BziFlg = 0       '構造No
                        ElseIf Grid2.Rows(i).Cells(j).Value = "横梁(2)" Then
                            Hgai.V(i).BziFlg = 1       '構造No
                        ElseIf Grid2.Rows(i).Cells(j).Value = "係留杭" Then
                            Hgai.V(i).BziFlg = 2       '構造No
                        Else
                            Hgai.V(i).BziFlg = -1       '構造No
                        End If

                    Case 2
                        '梁種類
                        If Grid2.Rows(i).Cells(j).Value = "長手直角方向" Then
                            Hgai.V(i).KntFlg = 0       '梁種類縦/横
                        ElseIf Grid2.Rows(i).Cells(j).Value = "短手直角方向" Then
                            Hgai.V(i).KntFlg = 1       '梁種類縦/横
                        Else
                            Hgai.V(i).KntFlg = -1       '梁種類縦/横
                        End If

                    Case 3
                        Hgai.V(i).Name = Grid2.Rows(i).Cells(j).Value    '名称

                    Case 4
                        ' Grid2 fills X where Grid1 fills Y; all other columns follow the same
                        ' layout as Grid1.
                        Hgai.V(i).X = Val(Grid2.Rows(i).Cells(j).Value)  'Xk(m)

                    Case 5
                        Hgai.V(i).Pow = Val(Grid2.Rows(i).Cells(j).Value)    'X(TON)

                    Case 6
                        If Grid2.Columns(j).Visible = True Then
                            If Grid2.ImgValue(i, j) = False Then
                                Hgai.V(i).KUIFlg(0) = 0     'KEN1ARM
                            Else
                                Hgai.V(i).KUIFlg(0) = 1     'KEN1ARM
                            End If
                        End If
                    Case 7
                        If Grid2.Columns(j).Visible = True Then
                            If Grid2.ImgValue(i, j) = False Then
                                Hgai.V(i).KUIFlg(1) = 0     'KEN2ARM
                            Else
                                Hgai.V(i).KUIFlg(1) = 1     'KEN2ARM
                            End If
                        End If
                    Case 8
                        If Grid2.Columns(j).Visible = True Then
                            If Grid2.ImgValue(i, j) = False Then
                                Hgai.V(i).KUIFlg(2) = 0     'KEN3ARM
                            Else
                                Hgai.V(i).KUIFlg(2) = 1     'KEN3ARM
                            End If
                        End If
                    Case 9
                        If Grid2.Columns(j).Visible = True Then
                            If Grid2.ImgValue(i, j) = False Then
                                Hgai.V(i).KUIFlg(3) = 0     'KEN4ARM
                            Else
                                Hgai.V(i).KUIFlg(3) = 1     'KEN4ARM
                            End If
                        End If

                    Case Else

                End Select
            Next
        Next
        '******************************************************************************************

    End Sub


End Class
