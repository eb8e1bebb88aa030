' Builds the layout of the form's AEC_GRID tables and copies stored values into the controls of
' each tab. Each Set_Grid_* routine sets column count, headers, combo lists, check images from
' GcImg, number formats and pixel size. Each then calls Set_GridofCellEditData once that layout is
' finished, and several move the current cell to the top-left without leaving it highlighted.
' SetTabData sends a tab index to a loader that writes fields of Khn or CJ into text boxes, radio
' buttons, check boxes and grids, formatting numbers to fixed decimals. The grids send help
' messages to tssl1, which the loaders clear first, and Set_Grid_Combi_Data fills a grid in place,
' so that grid must already have its rows and columns.
Imports AECLicense2

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'**********************************************
	'　杭の根入れ長計算用マスタテーブル反映
	'**********************************************
	Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(杭根入れ長)
		'
		'各種プロパティ設定
		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		' Header height is fixed at 25 with resizing off, and the 350-pixel row header holds the
		' long row labels below. The grid is built with 20 text columns, but only the first two
		' get header text.
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.ColumnHeadersHeight = 25									'列ヘッダーの高さ
		Grid.RowHeadersWidth = 350										'行ヘッダーの幅
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		Grid.Set_GridofRowCount_TxtAll(20) 					'グリッドの列数設定
		'
		Grid.Columns(0).HeaderCell.Value = "杭No1,2"
		Grid.Columns(1).HeaderCell.Value = "杭No3,4"
		' Eleven rows, one per label below; the format loop further down addresses row indices 0
		' to 10, so this count and that loop must change together.
		Grid.RowCount = 11
		'
		Grid.Rows(0).HeaderCell.Value = "杭先端位置でのN値：N1"
		Grid.Rows(1).HeaderCell.Value = "杭先端から4×杭径の範囲内の平均N値：N2"
		Grid.Rows(2).HeaderCell.Value = "杭の閉塞率：α(閉端杭ではα=1.0)"
		Grid.Rows(3).HeaderCell.Value = "支持層への換算根入れ／杭径：a"
		Grid.Rows(4).HeaderCell.Value = "先端地盤平均N値：N"
		Grid.Rows(5).HeaderCell.Value = "先端地盤N値：N"
		Grid.Rows(6).HeaderCell.Value = "先端地盤N値：N"
		Grid.Rows(7).HeaderCell.Value = "一軸圧縮強度：qu"
		Grid.Rows(8).HeaderCell.Value = "開端杭の閉塞効力：η(閉端杭ではη=1.0)"
		Grid.Rows(9).HeaderCell.Value = "先端地盤抵抗N値：N"
		Grid.Rows(10).HeaderCell.Value = "先端地盤平均N値：N"
		'
		'   必要行のみ小数点以下の位数を設定
		Dim jc As Integer
		' Formats are set per cell across all 20 columns, not only the two labelled ones. The
		' format strings ask for two decimals in rows 2, 3, 7 and 8 and one decimal in every other
		' row, e.g. 3 is formatted as 3.00 with "#0.00" and as 3.0 with "##0.0".
		For jc = 0 To Grid.Columns.Count - 1
			Grid.Set_KetaMoji(jc, 0, "#0.0", True)
			Grid.Set_KetaMoji(jc, 1, "#0.0", True)
			Grid.Set_KetaMoji(jc, 2, "#0.00", True)
			Grid.Set_KetaMoji(jc, 3, "#0.00", True)

			Grid.Set_KetaMoji(jc, 4, "##0.0", True)
			Grid.Set_KetaMoji(jc, 5, "##0.0", True)
			Grid.Set_KetaMoji(jc, 6, "##0.0", True)

			Grid.Set_KetaMoji(jc, 7, "#0.00", True)
			Grid.Set_KetaMoji(jc, 8, "#0.00", True)
			Grid.Set_KetaMoji(jc, 9, "##0.0", True)
			Grid.Set_KetaMoji(jc, 10, "##0.0", True)
		Next
		' Called only after every row, column and format is in place, as in the other grid
		' routines here.
		Grid.Set_GridofCellEditData()
		'
		Grid.AEC_EnterFlg = True
		' Column 0, row 0 becomes the current cell, and then both cell and row selection are
		' cleared, leaving a current cell with nothing highlighted. Any exception from this step
		' is caught and dropped, so the grid keeps whatever selection it had.
		Try
			Grid.CurrentCell = Grid(0, 0)	'1列目をカレントセルに設定
			Grid.CurrentCell.Selected = False
			Grid.CurrentRow.Selected = False
		Catch ex As Exception
		End Try
	End Sub
	'*****************************************************
	'　浮桟橋の外力一覧(デフォルトデータ)を反映する
	'*****************************************************
	Private Sub Set_Grid_GPow1(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(外力一覧)
		'
		'各種プロパティ設定
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択

		' Ten columns. Combo lists are attached only to columns 1 and 2, and the check-image
		' columns are picked in the loop below.
		Grid.Set_GridofRowCount_TxtAll(10) 					'グリッドの列数設定
		'
		'   検討(チェックボックス)
		'   対象部材(コンボボックス:浮桟橋|係留杭)
		'   検討方向(コンボボックス:長手直角方向|短手直角方向)
		'   外力名称(選択要素0～19のコンボボックス)
		'   作用位置(標高 m)(テキストボックス)
		'   水平力(kN)(テキストボックス)
		'   杭No1(チェックボックス)
		'   杭No2(チェックボックス)
		'   杭No3(チェックボックス)
		'   杭No4(チェックボックス)
		'
		Grid.Set_GridofCol_ComboBox(1, "浮桟橋|係留杭")
		Grid.Set_GridofCol_ComboBox(2, "長手直角方向|短手直角方向")
		' Column 3 is not turned into a combo here; it only gets an 11.25-point font.
		Grid.Columns(3).DefaultCellStyle.Font = New Font("MS UI Gothic", 11.25F)
		' With StandardTab on, the Tab key moves focus to the next control instead of between
		' cells.
		Grid.StandardTab = True
		'
		'    列パラメータ初期設定
		'
		'    検討列=チェックボックス
		'   対象部材"=コンボボックス
		'   検討方向=コンボボックス
		'   水平力列のFALSE画像の設定
		'   杭No1～4列のFALSE画像の設定
		Dim ic As Integer
		' With 10 columns, Case 0, 6 To 9 selects columns 0, 6, 7, 8 and 9 as image columns, each
		' starting with the GcImg(0) image. Columns 1 to 5 keep their text or combo cells.
		For ic = 0 To Grid.ColumnCount - 1
			Select Case ic
					'チェックボックス
				Case 0, 6 To Grid.ColumnCount - 1
					Grid.Set_GridofCol_Image(ic, GcImg(0))
			End Select
		Next
		'
		'　画像プロパティの設定
		For ic = 0 To Grid.ColumnCount - 1
			' Every column, including the non-image ones, gets GcImg(0), GcImg(1) and GcImg(2) as
			' Img_Val_False, Img_Val_True and Img_Enb_False.
			Grid.Img_Val_False(ic) = GcImg(0)
			Grid.Img_Val_True(ic) = GcImg(1)
			Grid.Img_Enb_False(ic) = GcImg(2)
		Next
		'
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter						'行ヘッダーテキストの表示位置
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter					'列ヘッダーテキストの表示位置

		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersWidth = 35										'行ヘッダーの幅
		Grid.ColumnHeadersHeight = 69									'列ヘッダーの高さ
		' Four rows; the height loop below reads this count, so changing it also changes the
		' control height.
		Grid.RowCount = 4
		'
		'   幅・高さ計算初期値設定
		'
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		' sw sums heights and sh sums widths, and both are later used to size the control to
		' exactly fit its contents. Here the width is 35 + 41 + 78 + 114 + 169 + 78 + 78 + 4 × 41
		' = 757, and the height is 69 + 4 × 22 = 157.
		Dim sh As Single = Grid.RowHeadersWidth			'行ヘッダー部の幅
		'   列幅
		For ic = 0 To Grid.ColumnCount - 1
			' Columns 0 to 5 get their own widths. Every later column falls to the Else branch
			' with 41. Alignment is centred except for column 3 (left) and the numeric columns 4
			' and 5 (right).
			If ic = 0 Then
				Grid.Columns(ic).Width = 41							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				'                                   表示位置
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 1 Then
				Grid.Columns(ic).Width = 78							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 2 Then
				Grid.Columns(ic).Width = 114							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 3 Then
				Grid.Columns(ic).Width = 169							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 4 Then
				Grid.Columns(ic).Width = 78							'幅
				sh = sh + Grid.Columns(ic).Width
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			ElseIf ic = 5 Then
				Grid.Columns(ic).Width = 78							'幅
				sh = sh + Grid.Columns(ic).Width
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			Else
				Grid.Columns(ic).Width = 41							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			End If
		Next
		'
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 22
			sw = sw + Grid.Rows(ic).Height
		Next
		'
		Grid.Columns(0).HeaderCell.Value = "検討"
		Grid.Columns(1).HeaderCell.Value = "対象部材"
		Grid.Columns(2).HeaderCell.Value = "検討方向"
		Grid.Columns(3).HeaderCell.Value = "外力名称"
		Grid.Columns(4).HeaderCell.Value = "作用位置(標高 m)"
		Grid.Columns(5).HeaderCell.Value = "水平力(kN)"
		Grid.Columns(6).HeaderCell.Value = "杭No1"
		Grid.Columns(7).HeaderCell.Value = "杭No2"
		Grid.Columns(8).HeaderCell.Value = "杭No3"
		Grid.Columns(9).HeaderCell.Value = "杭No4"

		'
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True

		' CInt converts the Single sums; with these whole-number widths the control becomes 757 by
		' 157.
		Grid.Width = CInt(sh)
		Grid.Height = CInt(sw)
		' Columns 4 and 5 ask for three decimals, e.g. 1.5 formatted as 1.500.
		Grid.Set_KetaMoji(4, "#0.000", True)
		Grid.Set_KetaMoji(5, "#0.000", True)
		'   検討欄全てのFALSEを設定
		Grid.Set_CellTVal(1, 0, "False")	'浮桟橋:長手直角方向:"浮桟橋自外力"
		Grid.Set_CellTVal(2, 0, "False")	'浮桟橋:短手直角方向:"浮桟橋自外力"
		Grid.Set_CellTVal(3, 0, "False")	'浮桟橋:長手直角方向:"浮桟橋上載荷重"
		Grid.Set_CellTVal(4, 0, "False")	'浮桟橋:短手直角方向:"浮桟橋上載荷重"
		Grid.Set_CellTVal(5, 0, "False")	'浮桟橋:長手直角方向:"係留力(1)"
		Grid.Set_CellTVal(6, 0, "False")	'浮桟橋:短手直角方向:"係留力(1)"
		Grid.Set_CellTVal(7, 0, "False")	'浮桟橋:長手直角方向:"係留力(2)"
		Grid.Set_CellTVal(8, 0, "False")	'浮桟橋:長手直角方向:"波力(7)"
		Grid.Set_CellTVal(9, 0, "False")	'浮桟橋:短手直角方向:"波力(7)"
		'   対象部材:浮桟橋のコンボ表示項目を変更(初期化)
		Grid.Set_CellTVal(4, 1, "浮桟橋")
		Grid.Set_CellTVal(1, 4, "浮桟橋")
		'
		Grid.AEC_Gyo_CFlg = True
		Grid.AEC_SelectCellColor_Flg = True
		Grid.AEC_Img_Enb_Change = 1
		'
		Grid.Set_GridofCellEditData()
		'
		Grid.CurrentCell = Grid(0, 0)	'1列目をカレントセルに設定
		' Grid(0, 0) is column 0, row 0. This step has no Try block, so an exception here goes to
		' the caller.
		Grid.CurrentCell.Selected = False
		Grid.CurrentRow.Selected = False
	End Sub
	'*****************************************************
	'　係留杭の外力一覧(デフォルトデータ)を反映する
	'*****************************************************
	Private Sub Set_Grid_GPow2(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(外力一覧)
		'
		'各種プロパティ設定
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' Same layout and sizes as the floating-pier table; only the member list, the headers of
		' columns 4 and 5, and the default texts written at the end differ.
		Grid.Set_GridofRowCount_TxtAll(10) 					'グリッドの列数設定
		'
		'   検討(チェックボックス)
		'   対象部材(コンボボックス:横梁(1)|横梁(2)|係留杭)
		'   検討方向(コンボボックス:長手直角方向|短手直角方向)
		'   外力名称(選択要素0～19のコンボボックス)
		'   作用位置(m)(テキストボックス)
		'   鉛直力(kN)(テキストボックス)
		'   杭No1(チェックボックス)
		'   杭No2(チェックボックス)
		'   杭No3(チェックボックス)
		'   杭No4(チェックボックス)
		'
		Grid.Set_GridofCol_ComboBox(1, "横梁(1)|横梁(2)|係留杭")
		Grid.Set_GridofCol_ComboBox(2, "長手直角方向|短手直角方向")
		' Column 3 again only gets a font, not a combo list.
		Grid.Columns(3).DefaultCellStyle.Font = New Font("MS UI Gothic", 11.25F)
		Grid.StandardTab = True
		'
		'    列パラメータ初期設定
		'
		'    検討列=チェックボックス
		'   対象部材"=コンボボックス
		'   検討方向=コンボボックス
		'   水平力列のFALSE画像の設定
		'   杭No1～4列のFALSE画像の設定
		Dim ic As Integer
		' Case 0, 6 To 9 again marks columns 0 and 6 to 9 as image columns starting with GcImg(0).
		For ic = 0 To Grid.ColumnCount - 1
			Select Case ic
					'チェックボックス
				Case 0, 6 To Grid.ColumnCount - 1
					Grid.Set_GridofCol_Image(ic, GcImg(0))
			End Select
		Next
		'
		'　画像プロパティの設定
		For ic = 0 To Grid.ColumnCount - 1
			Grid.Img_Val_False(ic) = GcImg(0)
			Grid.Img_Val_True(ic) = GcImg(1)
			Grid.Img_Enb_False(ic) = GcImg(2)
		Next
		'
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter						'行ヘッダーテキストの表示位置
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter					'列ヘッダーテキストの表示位置

		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersWidth = 35										'行ヘッダーの幅
		Grid.ColumnHeadersHeight = 69									'列ヘッダーの高さ
		Grid.RowCount = 4
		'
		'   幅・高さ計算初期値設定
		'
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		' Same totals as the floating-pier table: 757 wide and 157 high.
		Dim sh As Single = Grid.RowHeadersWidth			'行ヘッダー部の幅
		'   列幅
		For ic = 0 To Grid.ColumnCount - 1
			If ic = 0 Then
				Grid.Columns(ic).Width = 41							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				'                                   表示位置
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 1 Then
				Grid.Columns(ic).Width = 78							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 2 Then
				Grid.Columns(ic).Width = 114							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 3 Then
				Grid.Columns(ic).Width = 169							'幅                             表示位置
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				sh = sh + Grid.Columns(ic).Width
			ElseIf ic = 4 Then
				Grid.Columns(ic).Width = 78							'幅
				sh = sh + Grid.Columns(ic).Width
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			ElseIf ic = 5 Then
				Grid.Columns(ic).Width = 78							'幅
				sh = sh + Grid.Columns(ic).Width
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			Else
				Grid.Columns(ic).Width = 41							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				sh = sh + Grid.Columns(ic).Width
			End If
		Next
		'
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 22
			sw = sw + Grid.Rows(ic).Height
		Next
		'
		Grid.Columns(0).HeaderCell.Value = "検討"
		Grid.Columns(1).HeaderCell.Value = "対象部材"
		Grid.Columns(2).HeaderCell.Value = "検討方向"
		Grid.Columns(3).HeaderCell.Value = "外力名称"
		Grid.Columns(4).HeaderCell.Value = "作用位置(m)"
		Grid.Columns(5).HeaderCell.Value = "鉛直力(kN)"
		Grid.Columns(6).HeaderCell.Value = "杭No1"
		Grid.Columns(7).HeaderCell.Value = "杭No2"
		Grid.Columns(8).HeaderCell.Value = "杭No3"
		Grid.Columns(9).HeaderCell.Value = "杭No4"

		'
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True

		Grid.Width = CInt(sh)
		Grid.Height = CInt(sw)
		Grid.Set_KetaMoji(4, "#0.000", True)
		Grid.Set_KetaMoji(5, "#0.000", True)
		'   検討欄全てのFALSEを設定
		Grid.Set_CellTVal(1, 0, "False")
		Grid.Set_CellTVal(2, 0, "False")
		Grid.Set_CellTVal(3, 0, "False")
		Grid.Set_CellTVal(4, 0, "False")
		Grid.Set_CellTVal(5, 0, "False")
		Grid.Set_CellTVal(6, 0, "False")
		Grid.Set_CellTVal(7, 0, "False")
		Grid.Set_CellTVal(8, 0, "False")
		Grid.Set_CellTVal(9, 0, "False")
		'   対象部材のコンボ表示項目を変更(初期化)
		Grid.Set_CellTVal(4, 1, "係留杭")
		Grid.Set_CellTVal(1, 4, "係留杭")
		' The same index pairs, (2, 1) through (1, 9), are passed first with 横梁(1) and then again
		' with 横梁(2). Calls run in order, so for each pair 横梁(2) is written after 横梁(1).
		Grid.Set_CellTVal(2, 1, "横梁(1)")
		Grid.Set_CellTVal(1, 2, "横梁(1)")
		Grid.Set_CellTVal(6, 1, "横梁(1)")
		Grid.Set_CellTVal(1, 6, "横梁(1)")
		Grid.Set_CellTVal(7, 1, "横梁(1)")
		Grid.Set_CellTVal(1, 7, "横梁(1)")
		Grid.Set_CellTVal(8, 1, "横梁(1)")
		Grid.Set_CellTVal(1, 8, "横梁(1)")
		Grid.Set_CellTVal(9, 1, "横梁(1)")
		Grid.Set_CellTVal(1, 9, "横梁(1)")
		Grid.Set_CellTVal(2, 1, "横梁(2)")
		Grid.Set_CellTVal(1, 2, "横梁(2)")
		Grid.Set_CellTVal(6, 1, "横梁(2)")
		Grid.Set_CellTVal(1, 6, "横梁(2)")
		Grid.Set_CellTVal(7, 1, "横梁(2)")
		Grid.Set_CellTVal(1, 7, "横梁(2)")
		Grid.Set_CellTVal(8, 1, "横梁(2)")
		Grid.Set_CellTVal(1, 8, "横梁(2)")
		Grid.Set_CellTVal(9, 1, "横梁(2)")
		Grid.Set_CellTVal(1, 9, "横梁(2)")
		'
		Grid.AEC_Gyo_CFlg = True
		Grid.AEC_SelectCellColor_Flg = True
		Grid.AEC_Img_Enb_Change = 1
		'
		Grid.Set_GridofCellEditData()
		'
		Grid.CurrentCell = Grid(0, 0)	'1列目をカレントセルに設定
		Grid.CurrentCell.Selected = False
		Grid.CurrentRow.Selected = False
	End Sub
	'*************************************************************************************************
	'arg1 - Format(0) : タブ番号
	'Remark - 各タブにデータを反映する
	'*************************************************************************************************
	Private Sub SetTabData(ByVal Index As Integer)
		' Indices 0 to 5 each call one loader. Any other index, including a negative one, falls to
		' Case Else and does nothing.
		Select Case Index
			Case 0 : Call SetTabData_Khn()	'工事
			Case 1 : Call SetTabData_Cal()	'計算条件
			Case 2 : Call SetTabData_Gai()	'外力明細
			Case 3 : Call SetTabData_Kui()	'杭反力
			Case 4 : Call SetTabData_Dos()	'撓み
			Case 5 : Call SetTabData_Msk()
			Case Else
		End Select
	End Sub
	'*****************************************
	'　基本条件データ表示
	'*****************************************
	Private Sub SetTabData_Khn()
		' Both status texts are cleared first, so no message from an earlier tab stays visible.
		tssl1.Text = ""
		tssl2.Text = ""

		Txt_GyomName.Text = Khn.Title
		' Each two-way flag picks a radio button: 0 picks the first and any other value the
		' second. Only Checked = True is ever set here; the partner button is never set to False
		' directly.
		If Khn.SkjFlg = 0 Then
			Rdb_Sekkei_Kown.Checked = True
		Else
			Rdb_Sekkei_Gyo.Checked = True
		End If
		If Khn.BbnFlg = 0 Then
			Rdb_Bbn_Yes.Checked = True
		Else
			Rdb_Bbn_No.Checked = True
		End If
		' Check boxes use the same rule: 0 clears, and any nonzero value checks.
		If Khn.ChkDirectFlg(0) = 0 Then	'長手
			Chk_Direct_Long.Checked = False
		Else
			Chk_Direct_Long.Checked = True
		End If
		If Khn.ChkDirectFlg(1) = 0 Then	'短手
			Chk_Direct_Short.Checked = False
		Else
			Chk_Direct_Short.Checked = True
		End If
		' "##0.000" always gives three decimals and at least one integer digit, e.g. 2.5 becomes
		' 2.500 and 0.25 becomes 0.250.
		Txt_Hari1_Takasa.Text = Format(Khn.Hari_H(0), "##0.000")	'横梁(1)高さ
		Txt_Hari1_L.Text = Format(Khn.Hari_L(0), "##0.000")	'横梁(1)長さ
		Txt_Hari2_Takasa.Text = Format(Khn.Hari_H(1), "##0.000")	'横梁(2)高さ
		Txt_Hari2_L.Text = Format(Khn.Hari_L(1), "##0.000")	'横梁(2)長さ
		'
		Txt_Uki_Long.Text = Format(Khn.Sl, "##0.000")	'全長
		Txt_Uki_Short.Text = Format(Khn.Sb, "##0.000")	'全幅
		Txt_Uki_Kangen.Text = Format(Khn.Sk, "##0.000")
		Txt_Uki_Kissui.Text = Format(Khn.Kisui, "##0.000")
		'
		If Khn.KuiFlg = 0 Then	'杭径
			Rdb_Kui_Kokn.Checked = True
		Else
			Rdb_Kui_Hgata.Checked = True
		End If
		' Three-way: 0 and 1 each pick a button, and every other value selects Rdb_Hari_Nasi.
		If Khn.HariFlg = 0 Then	'梁構造
			Rdb_Hari_Kaku.Checked = True
		ElseIf Khn.HariFlg = 1 Then
			Rdb_Hari_Hgata.Checked = True
		Else
			Rdb_Hari_Nasi.Checked = True
		End If
		Txt_Choi_HWL.Text = Format(Khn.Choi(0), "##0.000")	'潮位HWL
		Txt_Choi_LWL.Text = Format(Khn.Choi(1), "##0.000")	'潮位LWL
		Txt_Choi_Nini.Text = Format(Khn.Choi(2), "##0.000")
		Txt_Choi_NiniName.Text = Khn.NiniName	'任意ラベル名称
	End Sub
	'***************************************************
	'　計算条件データ表示
	'***************************************************
	Private Sub SetTabData_Cal()
		' Refreshes the combination grid from CJ.KjFlag first. It then copies CJ fields into radio
		' buttons and text boxes, using the same 0-versus-other rule as the basic tab.
		Dim i As Integer

		tssl1.Text = ""
		tssl2.Text = ""

		'   計算条件一覧表データ
		Set_Grid_Combi_Data(GridofCombi000)
		'
		If CJ.HFlg = 0 Then
			Rdb_GaiY_Kangen.Checked = True
		Else
			Rdb_GaiY_Nini.Checked = True
		End If
		Txt_GaiY_NiniTakasa.Text = Format(CJ.NiniH, "##0.000")
		'
		If CJ.SntnFlg = 0 Then	'杭先端条件
			Rdb_Sentan_Kotei.Checked = True
		Else
			Rdb_Sentan_Hinji.Checked = True
		End If
		If CJ.Dmn1Flg = 0 Then
			Rdb_Dmn1_Fskmae.Checked = True
		Else
			Rdb_Dmn1_Fskato.Checked = True
		End If
		If CJ.OrykFlg = 0 Then
			Rdb_Caloryk_Mom.Checked = True
		Else
			Rdb_Caloryk_Dan.Checked = True
		End If
		If CJ.Dmn2Flg = 0 Then
			Rdb_Dmn2_Fskmae.Checked = True
		Else
			Rdb_Dmn2_Fskato.Checked = True
		End If
		If CJ.ZktFlg = 0 Then	'座屈照査時の座屈長
			Rdb_Zakutu_Tosutu.Checked = True
		Else
			Rdb_Zakutu_TosutuB.Checked = True
		End If
		If CJ.NeireFlg = 0 Then	'根入れ照査用の設計震度
			Rdb_Neire_BL.Checked = True
		Else
			Rdb_Neire_L.Checked = True
		End If
		' Xval is shown with two decimals, and the tide, height and unit-weight values with three.
		Txt_Neire_Xval.Text = Format(CJ.Xval, "##0.00")
		Txt_Tenba_HHWL.Text = Format(CJ.Hhwl, "##0.000")	'潮位HHWL
		Txt_Tenba_Hako.Text = Format(CJ.Hko, "##0.000")	'hk
		Txt_Tenba_Yoyu.Text = Format(CJ.Yyh, "##0.000")	'余裕高
		Txt_Umi_Tanjyu.Text = Format(CJ.ρg, "##0.000")	'海水の単位体積重量

		' Indices 0 to 3 copy four entries each from BuntanL and BuntanS into the matching
		' text-box arrays, with two decimals.
		For i = 0 To 3
			Txt_Lbuntan_Kui(i).Text = Format(CJ.BuntanL(i), "##0.00")	'L方向の杭負担幅
			Txt_Sbuntan_Kui(i).Text = Format(CJ.BuntanS(i), "##0.00")	'S方向の杭負担幅
		Next
		Txt_RenketuChk_Kyoheni.Text = Format(CJ.Kyoheni, "##0.000")	'継手位置照査用の許容変位(m)

		If CJ.KuiJijuFlg = 0 Then	'杭支持条件
			Rdb_KuiJiju_Yes.Checked = True
		Else
			Rdb_KuiJiju_No.Checked = True
		End If

		' sntn_sw chooses which data goes into GridofKuiSeko. A value of 0 passes Sntn and the
		' number 2, and any other value passes Ksntn and 4. The visibility call also receives dsw,
		' nk_tp24 and nk_sw.
		If CJ.Sj.sntn_sw = 0 Then

			Chk_Sji_Sntn.Checked = False
			Set_Grid_KuiSeko_Visible(GridofKuiSeko, CJ.Sj.dsw, CJ.Sj.nk_tp24, CJ.Sj.nk_sw, 2)
			Set_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Sntn, 2)
		Else
			Chk_Sji_Sntn.Checked = True
			Set_Grid_KuiSeko_Visible(GridofKuiSeko, CJ.Sj.dsw, CJ.Sj.nk_tp24, CJ.Sj.nk_sw, 4)
			Set_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Ksntn, 4)
		End If
		' Enabling is decided from Khn before any button is checked. With SkjFlg 0, a BbnFlg of 0
		' disables Rdb_Dasetu_Naka24 and any other BbnFlg disables Rdb_Dasetu_Naka29. A nonzero
		' SkjFlg enables all three.
		If Khn.SkjFlg = 0 Then
			If Khn.BbnFlg = 0 Then
				Rdb_Dasetu_Uchi.Enabled = True
				Rdb_Dasetu_Naka24.Enabled = False
				Rdb_Dasetu_Naka29.Enabled = True
			Else
				Rdb_Dasetu_Uchi.Enabled = True
				Rdb_Dasetu_Naka24.Enabled = True
				Rdb_Dasetu_Naka29.Enabled = False
			End If
		Else
			Rdb_Dasetu_Uchi.Enabled = True
			Rdb_Dasetu_Naka24.Enabled = True
			Rdb_Dasetu_Naka29.Enabled = True
		End If
		' The choice below does not look at Enabled, so a disabled button can still end up
		' checked. For example, SkjFlg 0, BbnFlg 0 and dsw 1 checks the disabled
		' Rdb_Dasetu_Naka24. Any dsw other than 0 or 1 selects Naka29.
		If CJ.Sj.dsw = 0 Then	'施工時条件(打設時条件) 0:打設内 1:打設中24 2:打設中29

			Rdb_Dasetu_Uchi.Checked = True
		ElseIf CJ.Sj.dsw = 1 Then
			Rdb_Dasetu_Naka24.Checked = True
		Else
			Rdb_Dasetu_Naka29.Checked = True
		End If

		' kuijsw entries 0 and 1 each choose between two buttons: 0 the first, and any other value
		' the second.
		If CJ.Sj.kuijsw(0) = 0 Then
			Gpb_Sijijyu_Oshi_FskMae.Checked = True
		Else
			Gpb_Sijijyu_Oshi_FskAto.Checked = True
		End If
		If CJ.Sj.kuijsw(1) = 0 Then
			Gpb_Sijijyu_Hiki_FskMae.Checked = True
		Else
			Gpb_Sijijyu_Hiki_FskAto.Checked = True
		End If

		If CJ.Sj.nk_sw = 0 Then
			Rdb_UchiN_Inval.Checked = True
		Else
			Rdb_UchiN_Jidou.Checked = True
		End If

		' Values 0 to 4 each pick one button. Anything else, such as 5 or a negative value, falls
		' through to Rdb_Naka24_Concre3.
		If CJ.Sj.nk_tp24 = 0 Then
			Rdb_Naka24_Dageki.Checked = True
		ElseIf CJ.Sj.nk_tp24 = 1 Then
			Rdb_Naka24_Semeto1.Checked = True
		ElseIf CJ.Sj.nk_tp24 = 2 Then
			Rdb_Naka24_Semeto2.Checked = True
		ElseIf CJ.Sj.nk_tp24 = 3 Then
			Rdb_Naka24_Concre1.Checked = True
		ElseIf CJ.Sj.nk_tp24 = 4 Then
			Rdb_Naka24_Concre2.Checked = True
		Else
			Rdb_Naka24_Concre3.Checked = True
		End If

		' Same pattern for 0 to 2; any other value selects Rdb_Naka29_Sement2.
		If CJ.Sj.nk_tp29 = 0 Then
			Rdb_Naka29_Dageki1.Checked = True
		ElseIf CJ.Sj.nk_tp29 = 1 Then
			Rdb_Naka29_Dageki2.Checked = True
		ElseIf CJ.Sj.nk_tp29 = 2 Then
			Rdb_Naka29_Sement1.Checked = True
		Else
			Rdb_Naka29_Sement2.Checked = True
		End If

		' Three groups under CJ.BK30 (KOK, KSO and KSH) each give GS, GR and mG at indices 0 and
		' 1, which fill eighteen text boxes with two decimals.
		Txt_BbnOryk_Kjyu1.Text = Format(CJ.BK30.KOK.GS(0), "##0.00")
		Txt_BbnOryk_Kjyu2.Text = Format(CJ.BK30.KOK.GS(1), "##0.00")
		Txt_BbnOryk_Teiko1.Text = Format(CJ.BK30.KOK.GR(0), "##0.00")
		Txt_BbnOryk_Teiko2.Text = Format(CJ.BK30.KOK.GR(1), "##0.00")
		Txt_BbnOryk_m1.Text = Format(CJ.BK30.KOK.mG(0), "##0.00")
		Txt_BbnOryk_m2.Text = Format(CJ.BK30.KOK.mG(1), "##0.00")
		Txt_BbnSijiOshi_Kjyu1.Text = Format(CJ.BK30.KSO.GS(0), "##0.00")
		Txt_BbnSijiOshi_Kjyu2.Text = Format(CJ.BK30.KSO.GS(1), "##0.00")
		Txt_BbnSijiOshi_Teiko1.Text = Format(CJ.BK30.KSO.GR(0), "##0.00")
		Txt_BbnSijiOshi_Teiko2.Text = Format(CJ.BK30.KSO.GR(1), "##0.00")
		Txt_BbnSijiOshi_m1.Text = Format(CJ.BK30.KSO.mG(0), "##0.00")
		Txt_BbnSijiOshi_m2.Text = Format(CJ.BK30.KSO.mG(1), "##0.00")
		Txt_BbnSijiHiki_Kjyu1.Text = Format(CJ.BK30.KSH.GS(0), "##0.00")
		Txt_BbnSijiHiki_Kjyu2.Text = Format(CJ.BK30.KSH.GS(1), "##0.00")
		Txt_BbnSijiHiki_Teiko1.Text = Format(CJ.BK30.KSH.GR(0), "##0.00")
		Txt_BbnSijiHiki_Teiko2.Text = Format(CJ.BK30.KSH.GR(1), "##0.00")
		Txt_BbnSijiHiki_m1.Text = Format(CJ.BK30.KSH.mG(0), "##0.00")
		Txt_BbnSijiHiki_m2.Text = Format(CJ.BK30.KSH.mG(1), "##0.00")

	End Sub
	''' <summary>
	''' Copies CJ.KjFlag into an already built grid, cell by cell. In columns 0 and 2 onward, a
	''' visible column gets image value False for a flag of 0 and True for any other value, and
	''' AEC_Set_Image is then called for that cell. Hidden columns are skipped and keep their
	''' current image value. Column 1 receives the raw KjFlag value. KjFlag must hold every row and
	''' column index of the grid, and an empty grid leaves everything untouched.
	''' </summary>
	Private Sub Set_Grid_Combi_Data(ByVal Grid As AEC_GRID)
		Dim ir As Integer
		Dim ic As Integer
		For ir = 0 To Grid.Rows.Count - 1
			For ic = 0 To Grid.Columns.Count - 1
				Select Case ic
					Case 0, 2 To Grid.Columns.Count - 1
						If Grid.Columns(ic).Visible Then
							If CJ.KjFlag(ir, ic) = 0 Then
								Grid.ImgValue(ir, ic) = False
							Else
								Grid.ImgValue(ir, ic) = True
							End If
							Grid.AEC_Set_Image(ir, ic)
						End If
					Case 1
						Grid.Rows(ir).Cells(ic).Value = CJ.KjFlag(ir, ic)
				End Select
			Next
		Next
		' Run once, after every cell has been written.
		Grid.Set_GridofCellEditData()
	End Sub
	'*****************************************************
	'　計算条件の組み合わせ一覧のグリッド設定
	'*****************************************************
	Private Sub Set_Grid_Combi(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(組み合わせ)
		'
		'各種プロパティ設定
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' Fourteen columns: column 1 stays a text column for the name, and all the others become
		' image check columns in the loop below.
		Grid.Set_GridofRowCount_TxtAll(14) 					'グリッドの列数設定
		'
		'   検討(チェックボックス)
		'   名称(テキストボックス)
		'   常時・異常時・H.W.L・L.W.L・任意潮位・波力・風荷重・流体力・牽引力・接岸力・連絡橋 風荷重・他外力(チェックボックス)
		'
		Dim ic As Integer
		' Case 0, 2 To ColumnCount - 1 gives every column except column 1 the GcImg(0) image.
		For ic = 0 To Grid.ColumnCount - 1
			Select Case ic
					'チェックボックス
				Case 0, 2 To Grid.ColumnCount - 1
					Grid.Set_GridofCol_Image(ic, GcImg(0))
			End Select
		Next
		'
		'　画像プロパティの設定
		For ic = 0 To Grid.ColumnCount - 1
			Grid.Img_Val_False(ic) = GcImg(0)
			Grid.Img_Val_True(ic) = GcImg(1)
			Grid.Img_Enb_False(ic) = GcImg(2)
		Next
		'
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter					'列ヘッダーテキストの表示位置
		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersVisible = False									'行ヘッダー非表示(Case1～10はパネル)
		Grid.ColumnHeadersHeight = 85									'列ヘッダーの高さ
		' The row count comes from MAXKNTNUM, and the height below grows by 22 for each row.
		Grid.RowCount = MAXKNTNUM
		'
		'   幅・高さ計算初期値設定
		'
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		' sh starts at 0 because the row headers are hidden. Column 1 is 142 wide, the last column
		' 42 and the other twelve 41 each, so the width is 142 + 42 + 12 × 41 = 676.
		Dim sh As Single = 0							'行ヘッダー部の幅
		'   列幅
		For ic = 0 To Grid.ColumnCount - 1
			If ic = 1 Then
				Grid.Columns(ic).Width = 142							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
			ElseIf ic = Grid.ColumnCount - 1 Then
				Grid.Columns(ic).Width = 42							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			Else
				Grid.Columns(ic).Width = 41							'幅
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			End If
			sh = sh + Grid.Columns(ic).Width
		Next
		'
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 22
			sw = sw + Grid.Rows(ic).Height
		Next
		'
		Grid.Columns(0).HeaderCell.Value = "検討"
		Grid.Columns(1).HeaderCell.Value = "名称"
		Grid.Columns(2).HeaderCell.Value = "常時"
		Grid.Columns(3).HeaderCell.Value = "異常時"
		Grid.Columns(4).HeaderCell.Value = "H.W.L"
		Grid.Columns(5).HeaderCell.Value = "L.W.L"
		Grid.Columns(6).HeaderCell.Value = "任意潮位"
		Grid.Columns(7).HeaderCell.Value = "波力"
		Grid.Columns(8).HeaderCell.Value = "風荷重"
		Grid.Columns(9).HeaderCell.Value = "流体力"
		Grid.Columns(10).HeaderCell.Value = "牽引力"
		Grid.Columns(11).HeaderCell.Value = "接岸力"
		Grid.Columns(12).HeaderCell.Value = "連絡橋 風荷重"
		Grid.Columns(13).HeaderCell.Value = "他外力"
		'
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True

		Grid.Width = CInt(sh)
		Grid.Height = CInt(sw)
		'
		Grid.AEC_SelectCellColor_Flg = True
		Grid.AEC_Img_Enb_Change = 1
		'
		Grid.Set_GridofCellEditData()
		'
		Grid.CurrentCell = Grid(1, 0)	'名称列をカレントセルに設定
		' Only the cell selection is cleared here; CurrentRow is left as it is, unlike the
		' external-force tables.
		Grid.CurrentCell.Selected = False
	End Sub
	'*****************************************************
	'　設計波高のグリッド設定
	'*****************************************************
	Private Sub Set_Grid_Wave(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(設計波高 H.W.L|L.W.L|任意潮位)
		'
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' One column and three rows, with the 78-pixel row header as the label area. The width is
		' 78 + 79 = 157 and the height 48 + 3 × 21 = 111.
		Grid.Set_GridofRowCount_TxtAll(1) 					'グリッドの列数設定
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersWidth = 78										'行ヘッダーの幅(潮位の表示パネル)
		Grid.ColumnHeadersHeight = 48									'列ヘッダーの高さ
		Grid.RowCount = 3
		'
		Grid.Columns(0).Width = 79
		Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		Grid.Columns(0).HeaderCell.Value = "設計波高(m)"
		Dim ic As Integer
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 21
			sw = sw + Grid.Rows(ic).Height
		Next
		' Both widths are Integers and are added directly; only the Single height sum needs CInt.
		Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width
		Grid.Height = CInt(sw)
		'
		Grid.Set_KetaMoji(0, "##0.000", True)
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True
		Grid.Set_GridofCellEditData()
	End Sub
	'*****************************************************
	'　腐食(現況)のグリッド設定
	'*****************************************************
	Private Sub Set_Grid_Fsk_Genkyo(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(範囲上限標高|腐食量)
		'
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' Two columns. The headers are set before Set_Grid_Fsk_Size, which then fixes the rows,
		' widths, alignment and help-message target.
		Grid.Set_GridofRowCount_TxtAll(2) 					'グリッドの列数設定
		Grid.Columns(0).HeaderCell.Value = "範囲上限標高(m)"
		Grid.Columns(1).HeaderCell.Value = "腐食量(mm)"
		Call Set_Grid_Fsk_Size(Grid)
		'
		Grid.Set_KetaMoji(0, "#0.000", True)
		' Both columns ask for three decimals.
		Grid.Set_KetaMoji(1, "#0.000", True)
		Grid.Set_GridofCellEditData()
	End Sub
	'*****************************************************
	'　腐食(耐用期間)のグリッド設定
	'*****************************************************
	Private Sub Set_Grid_Fsk_Taiyo(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(範囲上限標高|腐食速度|防食方法)
		'
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' Three columns, with a combo list in column 2. Set_Grid_Fsk_Size right-aligns every
		' column, the combo column included.
		Grid.Set_GridofRowCount_TxtAll(3) 					'グリッドの列数設定
		Grid.Set_GridofCol_ComboBox(2, "防食なし|電気防食")
		Grid.Columns(0).HeaderCell.Value = "範囲上限標高(m)"
		Grid.Columns(1).HeaderCell.Value = "腐食速度(mm/年)"
		Grid.Columns(2).HeaderCell.Value = "防食方法"
		Call Set_Grid_Fsk_Size(Grid)
		'
		Grid.Set_KetaMoji(0, "#0.000", True)
		Grid.Set_KetaMoji(1, "#0.000", True)
		Grid.Set_GridofCellEditData()
	End Sub
	'   腐食グリッド共通の大きさ(6行・行番号・列幅78、最終列79)
	Private Sub Set_Grid_Fsk_Size(ByVal Grid As AEC_GRID)
		' Shared by both corrosion grids, so it must run after the column count is set. Six rows
		' of 18 under a 48 header give a height of 156. The width is 59 plus 78 per column, with
		' 79 for the last column: 216 for two columns and 294 for three.
		Dim ic As Integer
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersWidth = 59										'行ヘッダーの幅
		Grid.ColumnHeadersHeight = 48									'列ヘッダーの高さ
		Grid.RowCount = 6
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		Dim sh As Single = Grid.RowHeadersWidth			'行ヘッダー部の幅
		For ic = 0 To Grid.ColumnCount - 1
			If ic = Grid.ColumnCount - 1 Then Grid.Columns(ic).Width = 79 Else Grid.Columns(ic).Width = 78
			Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			sh = sh + Grid.Columns(ic).Width
		Next
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 18
			sw = sw + Grid.Rows(ic).Height
		Next
		Grid.Width = CInt(sh)
		Grid.Height = CInt(sw)
		' Help messages are pointed at tssl1 here, so neither corrosion routine sets them itself.
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True
	End Sub
	'*****************************************************
	'　土層のグリッド設定
	'*****************************************************
	Private Sub Set_Grid_Doso(ByVal Grid As AEC_GRID)
		'
		'　グリッド設定(土層 最大16層)
		'
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect		'セル選択
		' Eight columns. Columns 3 and 4 get combo lists and centred text, and the others are
		' right-aligned in the loop below.
		Grid.Set_GridofRowCount_TxtAll(8) 					'グリッドの列数設定
		'
		'   層上限の標高(m)・粘着力 Co・粘着勾配 K(テキストボックス)
		'   支持力(コンボボックス:支持力○|支持力×|支持地盤)
		'   Kh値の計算方法(コンボボックス:1～7)
		'   N値・地盤反力係数 Kh・変形係数 E0(テキストボックス)
		'
		Grid.Set_GridofCol_ComboBox(3, "支持力○|支持力×|支持地盤")
		Grid.Set_GridofCol_ComboBox(4, "1|2|3|4|5|6|7")
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing					'列の高さを変更するときの動作を指定してください（不可）
		Grid.BorderStyle = BorderStyle.None								'枠線スタイル
		Grid.RowHeadersWidth = 62										'行ヘッダーの幅
		Grid.ColumnHeadersHeight = 59									'列ヘッダーの高さ
		' Sixteen rows of 17 under a 59 header give a height of 331. The width is 62 + 7 × 78 + 79
		' = 687.
		Grid.RowCount = 16
		'
		Dim ic As Integer
		Dim sw As Single = Grid.ColumnHeadersHeight		'列ヘッダー部の高さ
		Dim sh As Single = Grid.RowHeadersWidth			'行ヘッダー部の幅
		For ic = 0 To Grid.ColumnCount - 1
			If ic = Grid.ColumnCount - 1 Then Grid.Columns(ic).Width = 79 Else Grid.Columns(ic).Width = 78
			If ic = 3 Or ic = 4 Then
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			Else
				Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			End If
			sh = sh + Grid.Columns(ic).Width
		Next
		For ic = 0 To Grid.Rows.Count - 1
			Grid.Rows(ic).Height = 17
			sw = sw + Grid.Rows(ic).Height
		Next
		Grid.Width = CInt(sh)
		Grid.Height = CInt(sw)
		'
		Grid.Columns(0).HeaderCell.Value = "層上限の標高(m)"
		Grid.Columns(1).HeaderCell.Value = "粘着力 Co"
		Grid.Columns(2).HeaderCell.Value = "粘着勾配 K"
		Grid.Columns(3).HeaderCell.Value = "支持力"
		Grid.Columns(4).HeaderCell.Value = "Kh値の計算方法"
		Grid.Columns(5).HeaderCell.Value = "N値"
		Grid.Columns(6).HeaderCell.Value = "地盤反力係数 Kh"
		Grid.Columns(7).HeaderCell.Value = "変形係数 E0"
		'
		Grid.Set_KetaMoji(0, "##0.000", True)
		Grid.Set_KetaMoji(1, "##0.000", True)
		Grid.Set_KetaMoji(2, "##0.000", True)
		Grid.Set_KetaMoji(5, "##0.0", True)
		Grid.Set_KetaMoji(6, "##0.0", True)
		Grid.Set_KetaMoji(7, "##0.0", True)
		Grid.AEC_HelpMsgCtl = tssl1
		Grid.AEC_HelpMsgFlag = True
		' Called last, after headers, formats and help settings, as in the other grid routines.
		Grid.Set_GridofCellEditData()
	End Sub
End Class
