' Copies the loaded quay-condition data into this form's tab controls. SetTabData_Gai is the entry
' point: it fills text boxes and radio buttons from the shared GAI structure, then calls
' Set_Grid_Wave_Data_Goda for the wave heights and Set_Grid_Hgai_Data for the external-load case
' chosen by ActiveHgaiIndex. Each grid routine first blanks every cell, then writes formatted
' values by fixed row and column positions, so the grids must already have the expected shape.
' Set_Grid_KuiSeko_Data fills one column per pile entry and hides the rest, while
' Set_Grid_KuiSeko_Visible shows only the rows for the selected calculation and sizes the grid to
' fit them.
Option Strict Off
Option Explicit On

Imports MRP_GATE.include
Imports MRP_GATE.include.Calc_Joken.kui_sekou
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    '-------------------------------------------------------------------------------
    '   杭夾角の作成(Gridに設定)
    '
    '   【引数】 Sntn() As kui_Sji_Sntn     : 杭夾角配列
    '            num As Integer             : 船体横断(1,3段),船体横断(4,6段)=2
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID, ByVal Sntn() As kui_Sji_Sntn, ByVal num As Integer)

        Dim NODE1 As Integer
        Dim COLUMN1 As Integer


        '値クリア
        For NODE1 = 0 To Grid.Rows.Count - 1
            ' Every cell is blanked first, so columns from num onward hold no values from an
            ' earlier call before they are hidden below.
            For COLUMN1 = 0 To Grid.Columns.Count - 1
                Grid.Rows(NODE1).Cells(COLUMN1).Value = ""
            Next
        Next

        '値設定
        For NODE1 = 0 To num - 1
            ' Sntn must have at least num elements, and the grid at least num columns and 11 rows,
            ' because the loop indexes all three directly.
            Grid.Columns(NODE1).Visible = True
            ' When num is 2, each column covers two piles: column 0 is headed "杭No1,2" and column
            ' 1 "杭No3,4". Otherwise column 2, for example, is headed "杭No3".
            If num = 2 Then
                Grid.Columns(NODE1).HeaderCell.Value = "杭No" & (NODE1 * 2 + 1) & "," & (NODE1 * 2 + 2)
            Else
                Grid.Columns(NODE1).HeaderCell.Value = "杭No" & (NODE1 + 1)
            End If
            ' The format strings round for display only; a u_n1 of 3.14159 shows as "3.1" here,
            ' and a two-decimal value such as 0.456 shows as "0.46".
            Grid.Rows(0).Cells(NODE1).Value = Format(Sntn(NODE1).u_n1, "#0.0")      'K&M船率（１側)
            Grid.Rows(1).Cells(NODE1).Value = Format(Sntn(NODE1).u_n2, "#0.0")      'K&M船率（２側)
            Grid.Rows(2).Cells(NODE1).Value = Format(Sntn(NODE1).u_a1, "#0.00")     '罫線表（１ 船体横断(1,3段) 船体横断(4,6段)
            Grid.Rows(3).Cells(NODE1).Value = Format(Sntn(NODE1).nk_kr, "#0.00")    '罫線表（２ 船体横断(1,3段) 船体横断(4,6段)
            Grid.Rows(4).Cells(NODE1).Value = Format(Sntn(NODE1).nk_kn, "##0.0")    '繋船力（１K&M船率の場合
            Grid.Rows(5).Cells(NODE1).Value = Format(Sntn(NODE1).nk_n1, "##0.0")    '繋船力（２K&M船率の場合
            Grid.Rows(6).Cells(NODE1).Value = Format(Sntn(NODE1).nk_n2, "##0.0")    '繋船力（３ 船体横断(1,3段) 船体横断(4,6段)
            Grid.Rows(7).Cells(NODE1).Value = Format(Sntn(NODE1).nk_qu, "#0.00")     ' 繋船力の割増し率
            Grid.Rows(8).Cells(NODE1).Value = Format(Sntn(NODE1).ng_it, "#0.00")     ' 杭径 (㎝)(1,3段) 船体横断(4,6段)
            Grid.Rows(9).Cells(NODE1).Value = Format(Sntn(NODE1).ng_nn, "##0.0")   ' 杭根入れ長(m)(1,3段) 船体横断(4,6段)
            ' Row 10 is the row that Set_Grid_KuiSeko_Visible shows for Index 2.
            Grid.Rows(10).Cells(NODE1).Value = Format(Sntn(NODE1).nk_kn_29, "##0.0")   '繋船力（２K&M船率の場合

        Next
        ' Hides every column past the ones filled; when num is at least ColumnCount this loop does
        ' nothing.
        For NODE1 = num To Grid.ColumnCount - 1
            Grid.Columns(NODE1).Visible = False
        Next

    End Sub

    '-------------------------------------------------------------------------------
    '   Gridの表示設定(支持力)
    '
    '   【引数】 Grid As AEC_GRID       : 対象GRID
    '            Index As Integer       : CheckedListBoxのインデクス
    '            p As Integer           : データ点
    '            q As Integer           : データ点
    '            retu As Integer        : 表示列数
    '
    '
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_KuiSeko_Visible(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal q As Integer, ByVal retu As Integer)

        Dim NODE1 As Integer

        ' Holds the number of rows the chosen case shows. It is used only to compute the grid
        ' height and stays 0 for an Index or p value not listed below.
        Dim ROW_VISIBLE As Integer
        Dim GWID As Single
        Dim GHET As Single

        '可視定義
        Grid.Visible = True
        Grid.Enabled = True

        ' This first Select only sets the row count and handles the early exit. Which rows are
        ' shown is chosen in the second Select, after all rows have been hidden.
        Select Case Index
            Case 0        '杭の許容支持力
                ROW_VISIBLE = 3
            Case 1        '鋼管杭・摩擦杭の許容引抜き力
                Select Case p
                    Case 0
                        ROW_VISIBLE = 2
                    Case 1, 2, 5
                        ROW_VISIBLE = 1
                    Case 3, 4
                        ' For p of 3 or 4 the grid is hidden and disabled, and the method returns
                        ' before any widths, heights or sizes are set.
                        Grid.Visible = False
                        Grid.Enabled = False
                        Exit Sub
                End Select
            Case 2     '杭の許容横加重
                ROW_VISIBLE = 1
        End Select

        '列幅定義
        For NODE1 = 0 To Grid.Columns.Count - 1
            ' Every column gets the same width of 75, and the width calculation below relies on
            ' this when it multiplies Columns(0).Width by retu.
            Grid.Columns(NODE1).Width = 75
        Next

        '行幅定義
        For NODE1 = 0 To Grid.RowCount - 1
            Grid.Rows(NODE1).Height = 21
            ' All rows are hidden first, so only the rows selected below end up visible.
            Grid.Rows(NODE1).Visible = False
        Next

        Grid.TopLeftHeaderCell.Value = "支持力計算の設定　"                  '集計(ヘッダータイトル追加)

        Select Case Index
            Case 0        '杭の許容支持力
                ' For q of 1 only row 2 is shown, but ROW_VISIBLE was set to 3 for Index 0
                ' whatever q is, so the height is computed for three rows.
                Select Case q  'データ点
                    Case 0  '杭の全幅を有効として計算する
                        Grid.Rows(0).Visible = True
                        Grid.Rows(1).Visible = True
                        Grid.Rows(2).Visible = True
                    Case 1  '杭の根入れ長を有効として計算する
                        Grid.Rows(2).Visible = True
                End Select
            Case 1        '鋼管杭・摩擦杭の許容引抜き力
                ' With Index 1, p picks the rows: 0 shows rows 3 and 4, 1 shows row 5, 2 shows row
                ' 6 and 5 shows row 7, matching the counts set above. Rows 8 and 9 are never shown
                ' by this method.
                Select Case p  'データ点
                    Case 0 '鋼管杭（砂・粘土地盤）
                        Grid.Rows(3).Visible = True
                        Grid.Rows(4).Visible = True
                    Case 1 '鋼管杭（粘土地盤で軟弱地盤を除く）
                        Grid.Rows(5).Visible = True
                    Case 2 '鋼管杭（軟弱地盤の粘土）
                        Grid.Rows(6).Visible = True
                    Case 5 '摩擦杭の場合
                        Grid.Rows(7).Visible = True
                End Select
            Case 2     '杭の許容横加重
                Grid.Rows(10).Visible = True
        End Select

        GWID = Grid.RowHeadersWidth
        GHET = Grid.ColumnHeadersHeight

        ' The width comes from retu rather than from the number of visible columns. For example, a
        ' RowHeadersWidth of 100 with retu 3 gives 100 + 75 × 3 = 325.
        GWID = GWID + Grid.Columns(0).Width * retu
        ' The height covers the visible rows plus one extra row height of 21. For example, a
        ' ColumnHeadersHeight of 25 with ROW_VISIBLE 2 gives 25 + 21 × 2 + 21 = 88.
        GHET = GHET + (Grid.Rows(0).Height * ROW_VISIBLE + 21)

        ' CInt rounds the Single totals to whole pixels.
        Grid.Width = CInt(GWID)
        Grid.Height = CInt(GHET)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    '行ヘッダー右寄せ
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'ヘッダーサイズ変更不可

    End Sub

    '-------------------------------------------------------------------------------
    '  「岸壁条件」タブデータセット
    '-------------------------------------------------------------------------------
    Private Sub SetTabData_Gai()


        'ステータスバーのテキストをクリアする
        tssl1.Text = ""
        ' Both status bar panels are cleared each time the tab is refilled.
        tssl2.Text = ""

        '水位データセット
        Txt_HWL.Text = Txt_Choi_HWL.Text
        ' The water levels are copied from the other text boxes on the form, not read from GAI.
        Txt_LWL.Text = Txt_Choi_LWL.Text
        Txt_nini.Text = Txt_Choi_Nini.Text
        ' The wave-height grid is filled before the other wave fields.
        Set_Grid_Wave_Data_Goda(GridofWave)

        '波データ
        If GAI.Nami.NamiSkiFlg = 0 Then
            Rdb_NamiSki_Futai.Checked = True
        Else
            Rdb_NamiSki_Pleasure.Checked = True
        End If

        ' Element 0 goes to the _L box and element 1 to the _S box. "##0.000" always shows three
        ' decimals, so 1.5 becomes "1.500".
        Txt_Fmnu_Add_L.Text = Format(GAI.Nami.Fmnu_Add(0), "##0.000")
        Txt_Fmnu_Add_S.Text = Format(GAI.Nami.Fmnu_Add(1), "##0.000")

        Txt_Pmnu_Kissui.Text = Format(GAI.Nami.Pmnu_Kissui, "##0.000")
        Txt_Pmnu_S_ShipL.Text = Format(GAI.Nami.Pmnu_ShipL, "##0.0")

        '風データ
        Txt_Kaze_Speed.Text = Format(GAI.Kaze.Kv, "##0.000")
        Txt_Kaze_Density.Text = Format(GAI.Kaze.Airρ, "##0.000")
        '浮標による風圧
        Txt_UkiKaze_Keisu.Text = Format(GAI.Kaze.UkiKaze_Keisu, "##0.000")
        ' Uses the same 0 → _L and 1 → _S element order as the wave additions above.
        Txt_UkiKaze_Add_L.Text = Format(GAI.Kaze.UkiKaze_Add(0), "##0.000")
        Txt_UkiKaze_Add_S.Text = Format(GAI.Kaze.UkiKaze_Add(1), "##0.000")
        '陸上構造物による風圧
        Txt_RrkKaze_A.Text = Format(GAI.Kaze.RrkKaze_A, "##0.00")
        Txt_RrkKaze_Gasuto.Text = Format(GAI.Kaze.RrkKaze_Gasuto, "##0.0")
        Txt_RrkKaze_Keisu.Text = Format(GAI.Kaze.RrkKaze_Keisu, "##0.000")
        If GAI.Kaze.RrkKazeKntFlg = 0 Then
            Rdb_RrkKaze_Direct_Long.Checked = True
        Else
            Rdb_RrkKaze_Direct_Short.Checked = True
        End If


        '潮流データ
        Txt_Cyoryu_Speed.Text = Format(GAI.Cyoryu.Speed, "##0.000")
        Txt_Cyoryu_Keisu.Text = Format(GAI.Cyoryu.Keisu, "##0.000")
        If GAI.Cyoryu.KntFlg = 0 Then
            Rdb_Cyoryu_Long.Checked = True
        Else
            Rdb_Cyoryu_Short.Checked = True
        End If

        '接岸力・牽引力
        Txt_Setugan_Pow.Text = Format(GAI.Ship.SetuganPow, "##0.00")
        Txt_Kenin_Pow.Text = Format(GAI.Ship.Kenin_Pow, "##0.00")

        '外力荷重データ
        Cmb_Hgai_CaseNo.SelectedIndex = ActiveHgaiIndex      'Caseセット
        Set_Grid_Hgai_Data(GridofGPow1, GridofGPow2, GAI.Hgai(ActiveHgaiIndex))

    End Sub

    '-------------------------------------------------------------------------------
    '   波高データの設定(Gridに設定)
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_Wave_Data_Goda(ByVal Grid As AEC_GRID)

        Dim NODE1 As Integer

        ' Rows 0 to 2 take GAI.Nami.H(0) to H(2), so the grid needs at least three rows and only
        ' column 0 is written.
        For NODE1 = 0 To 2
            Grid.Rows(NODE1).Cells(0).Value = Format(GAI.Nami.H(NODE1), "##0.000")
        Next
        ' Called once, after all three values are in the cells.
        Grid.Set_GridofCellEditData()

    End Sub

    '-------------------------------------------------------------------------------
    '   外力荷重データの設定(Gridに設定)
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_Hgai_Data(ByVal Grid1 As AEC_GRID, ByVal Grid2 As AEC_GRID, ByVal Hgai As HokaGai_Joken)

        Dim NODE1 As Integer
        Dim COLUMN1 As Integer

        '値クリア
        For NODE1 = 0 To Grid1.Rows.Count - 1
            For COLUMN1 = 0 To Grid1.Columns.Count - 1
                Grid1.Rows(NODE1).Cells(COLUMN1).Value = ""
            Next
        Next

        '値設定
        For NODE1 = 0 To Grid1.Rows.Count - 1
            For COLUMN1 = 0 To Grid1.Columns.Count - 1
                Select Case COLUMN1
                    Case 0
                        ' Image columns (0 and 6 to 9) are updated only while visible. A stored
                        ' value of 0 maps to False and any other value to True before
                        ' AEC_Set_Image is called for that cell.
                        If Grid1.Columns(COLUMN1).Visible Then
                            If Hgai.H(NODE1).Check = 0 Then
                                Grid1.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid1.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid1.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 1
                        ' BziFlg 0 and 1 each have a label, and any other value leaves the cell
                        ' blank.
                        If Hgai.H(NODE1).BziFlg = 0 Then
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = "浮桟橋"
                        ElseIf Hgai.H(NODE1).BziFlg = 1 Then
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = "係留杭"
                        Else
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = ""
                        End If
                    Case 2
                        ' KntFlg selects the direction label in the same way, with values other
                        ' than 0 and 1 shown as blank.
                        If Hgai.H(NODE1).KntFlg = 0 Then
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = "長手直角方向"
                        ElseIf Hgai.H(NODE1).KntFlg = 1 Then
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = "短手直角方向"
                        Else
                            Grid1.Rows(NODE1).Cells(COLUMN1).Value = ""
                        End If
                    Case 3
                        Grid1.Rows(NODE1).Cells(COLUMN1).Value = Hgai.H(NODE1).Name
                    Case 4
                        ' Grid1 rows show the Y position, while Grid2 shows X in the same column.
                        Grid1.Rows(NODE1).Cells(COLUMN1).Value = Format(Hgai.H(NODE1).Y, "##0.000")
                    Case 5
                        Grid1.Rows(NODE1).Cells(COLUMN1).Value = Format(Hgai.H(NODE1).Pow, "##0.000")
                    Case 6
                        If Grid1.Columns(COLUMN1).Visible Then
                            ' Columns 6 to 9 show KUIFlg(0) to KUIFlg(3) in order, that is, flag
                            ' index = column − 6.
                            If Hgai.H(NODE1).KUIFlg(0) = 0 Then
                                Grid1.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid1.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid1.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 7
                        If Grid1.Columns(COLUMN1).Visible Then
                            If Hgai.H(NODE1).KUIFlg(1) = 0 Then
                                Grid1.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid1.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid1.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 8
                        If Grid1.Columns(COLUMN1).Visible Then
                            If Hgai.H(NODE1).KUIFlg(2) = 0 Then
                                Grid1.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid1.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid1.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 9
                        If Grid1.Columns(COLUMN1).Visible Then
                            If Hgai.H(NODE1).KUIFlg(3) = 0 Then
                                Grid1.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid1.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid1.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                End Select
            Next
        Next
        ' Called once after every row of Grid1 has been written, and before Grid2 is touched.
        Grid1.Set_GridofCellEditData()

        '値クリア
        For NODE1 = 0 To Grid2.Rows.Count - 1
            For COLUMN1 = 0 To Grid2.Columns.Count - 1
                Grid2.Rows(NODE1).Cells(COLUMN1).Value = ""
            Next
        Next

        '値設定
        For NODE1 = 0 To Grid2.Rows.Count - 1
            For COLUMN1 = 0 To Grid2.Columns.Count - 1
                Select Case COLUMN1
                    Case 0
                        If Grid2.Columns(COLUMN1).Visible Then
                            If Hgai.V(NODE1).Check = 0 Then
                                Grid2.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid2.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid2.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 1
                        ' Unlike Grid1, Grid2 has three member labels, for BziFlg values 0, 1 and
                        ' 2. Any other value leaves the cell blank.
                        If Hgai.V(NODE1).BziFlg = 0 Then
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = "横梁(1)"
                        ElseIf Hgai.V(NODE1).BziFlg = 1 Then
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = "横梁(2)"
                        ElseIf Hgai.V(NODE1).BziFlg = 2 Then
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = "係留杭"
                        Else
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = ""
                        End If
                    Case 2
                        If Hgai.V(NODE1).KntFlg = 0 Then
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = "長手直角方向"
                        ElseIf Hgai.V(NODE1).KntFlg = 1 Then
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = "短手直角方向"
                        Else
                            Grid2.Rows(NODE1).Cells(COLUMN1).Value = ""
                        End If
                    Case 3
                        Grid2.Rows(NODE1).Cells(COLUMN1).Value = Hgai.V(NODE1).Name
                    Case 4
                        ' Column 4 here shows the X position of the V entry.
                        Grid2.Rows(NODE1).Cells(COLUMN1).Value = Format(Hgai.V(NODE1).X, "##0.000")
                    Case 5
                        Grid2.Rows(NODE1).Cells(COLUMN1).Value = Format(Hgai.V(NODE1).Pow, "##0.000")
                    Case 6
                        ' Columns 6 to 9 map to KUIFlg(0) to KUIFlg(3) exactly as in Grid1, again
                        ' only for visible columns.
                        If Grid2.Columns(COLUMN1).Visible Then
                            If Hgai.V(NODE1).KUIFlg(0) = 0 Then
                                Grid2.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid2.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid2.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 7
                        If Grid2.Columns(COLUMN1).Visible Then
                            If Hgai.V(NODE1).KUIFlg(1) = 0 Then
                                Grid2.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid2.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid2.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 8
                        If Grid2.Columns(COLUMN1).Visible Then
                            If Hgai.V(NODE1).KUIFlg(2) = 0 Then
                                Grid2.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid2.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid2.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                    Case 9
                        If Grid2.Columns(COLUMN1).Visible Then
                            If Hgai.V(NODE1).KUIFlg(3) = 0 Then
                                Grid2.ImgValue(NODE1, COLUMN1) = False
                            Else
                                Grid2.ImgValue(NODE1, COLUMN1) = True
                            End If
                            Grid2.AEC_Set_Image(NODE1, COLUMN1)
                        End If
                End Select
            Next
        Next
        ' Called once after every row of Grid2 has been written.
        Grid2.Set_GridofCellEditData()

    End Sub

End Class
