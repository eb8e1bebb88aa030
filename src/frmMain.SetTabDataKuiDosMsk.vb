' Copies design data between module-level records (Khn, KJ, HJ, FSK, DOS) and the controls of
' several tabs. SetTabData_Kui and SetTabData_Dos fill their tabs by choosing a record set from
' flags such as KuiFlg, HariFlg, FskFlg and JibFlg, and both rely on shared grid fillers that
' write the rows and blank any leftover ones. SetTabData_Msk centres the drawing origin on the
' picture box and redraws it. ChkMrpData runs the other way: it reads the tab selected by SelPtnB
' back into the records, then calls the check routine. Each filler reads the Active*Index fields
' and the records as they are, so the records must be loaded and the indexes valid before a filler
' is called.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Ｗｉｎｄｏｗｓフォームデザイナーで生成されたコード "

#End Region


#Region "鍵入データの表示と取得講座 ===================================================="
	'((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((
	'
	'		タブデータセット
	'		タブデータ取得
	'
	'))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))
	Private Sub SetTabData_Kui()

		' Both status strip labels are cleared each time the tab is filled.
		tssl1.Text = ""
		tssl2.Text = ""

		Dim i, j As Integer

		' KuiFlg 0 fills the Kokn controls from KJ.Kokn and KJ.Kokn4. Any other value fills the
		' Hgata controls from KJ.Hgata and KJ.Hgata4, and leaves the Kokn controls unchanged.
		If (Khn.KuiFlg = 0) Then

			For i = 0 To 1
				' TypeFlg values 0, 1 and 2 map straight to combo indexes. Every other value,
				' negatives included, selects index 3, so the combo needs at least four items.
				If (KJ.Kokn(i).TypeFlg = 0) Then
					Me.Cmb_KKui_Type(i).SelectedIndex = 0
				ElseIf (KJ.Kokn(i).TypeFlg = 1) Then
					Me.Cmb_KKui_Type(i).SelectedIndex = 1
				ElseIf (KJ.Kokn(i).TypeFlg = 2) Then
					Me.Cmb_KKui_Type(i).SelectedIndex = 2
				Else
					Me.Cmb_KKui_Type(i).SelectedIndex = 3
				End If
				' KtlgFlg 0 hides the catalog combos and shows Sg and Ta with one decimal. A
				' nonzero value shows the combos, selects the matching items and sets both text
				' boxes to 0.0.
				If (KJ.Kokn(i).KtlgFlg = 0) Then
					Me.Btn_KKui_Katalog(i).Checked = False
					Me.Cmb_KKui_D(i).Visible = False
					Me.Cmb_KKui_t(i).Visible = False
					Me.Txt_KKui_D(i).Text = Format$(KJ.Kokn(i).Sg, "0.0")
					Me.Txt_KKui_t(i).Text = Format$(KJ.Kokn(i).Ta, "0.0")
				Else
					Me.Btn_KKui_Katalog(i).Checked = True
					Me.Cmb_KKui_D(i).Visible = True
					Me.Cmb_KKui_t(i).Visible = True

					' Finds the first item whose Val equals Sg exactly; with items "400.0" and
					' "500.0" and Sg of 500, it selects index 1. With no match the loop ends with
					' j equal to Items.Count, which is reset to 0, so the first entry is selected.
					For j = 0 To Me.Cmb_KKui_D(i).Items.Count - 1
						If (Val(Me.Cmb_KKui_D(i).Items(j)) = KJ.Kokn(i).Sg) Then Exit For
					Next
					If (j >= Me.Cmb_KKui_D(i).Items.Count) Then j = 0
					Me.Cmb_KKui_D(i).SelectedIndex = j
					For j = 0 To Me.Cmb_KKui_t(i).Items.Count - 1
						If (Val(Me.Cmb_KKui_t(i).Items(j)) = KJ.Kokn(i).Ta) Then Exit For
					Next
					If (j >= Me.Cmb_KKui_t(i).Items.Count) Then j = 0
					Me.Cmb_KKui_t(i).SelectedIndex = j

					Me.Txt_KKui_D(i).Text = Format$(0, "0.0")
					Me.Txt_KKui_t(i).Text = Format$(0, "0.0")

				End If
				Me.Btn_KKui_Katalog(i).Checked = (KJ.Kokn(i).KtlgFlg <> 0)
			Next

			' The four lengths come from the separate four-entry Kokn4 array and are shown with
			' three decimals.
			For i = 0 To 3
				Me.Txt_KKui_L(i).Text = Format$(KJ.Kokn4(i).Sb, "0.000")
			Next

		Else

			For i = 0 To 1
				If (KJ.Hgata(i).TypeFlg = 0) Then
					Me.Cmb_HKui_Type(i).SelectedIndex = 0
				ElseIf (KJ.Hgata(i).TypeFlg = 1) Then
					Me.Cmb_HKui_Type(i).SelectedIndex = 1
				ElseIf (KJ.Hgata(i).TypeFlg = 2) Then
					Me.Cmb_HKui_Type(i).SelectedIndex = 2
				Else
					Me.Cmb_HKui_Type(i).SelectedIndex = 3
				End If

				' DirectFlg 0 selects index 0; any nonzero value selects index 1.
				If (KJ.Hgata(i).DirectFlg = 0) Then
					Me.Cmb_HKui_Direct(i).SelectedIndex = 0
				Else
					Me.Cmb_HKui_Direct(i).SelectedIndex = 1
				End If

				If (KJ.Hgata(i).KtlgFlg = 0) Then

					Me.Btn_HKui_Katalog(i).Checked = False
					Me.Cmb_HKui_Keiretu(i).Enabled = False
					Me.Cmb_HKui_H(i).Visible = False
					Me.Cmb_HKui_B(i).Visible = False
					Me.Cmb_HKui_t1(i).Visible = False
					Me.Cmb_HKui_t2(i).Visible = False
					Me.Txt_HKui_H(i).Text = Format$(KJ.Hgata(i).H, "0.0")
					Me.Txt_HKui_B(i).Text = Format$(KJ.Hgata(i).B, "0.0")
					Me.Txt_HKui_t1(i).Text = Format$(KJ.Hgata(i).t1, "0.0")
					Me.Txt_HKui_t2(i).Text = Format$(KJ.Hgata(i).t2, "0.0")

				Else

					Me.Btn_HKui_Katalog(i).Checked = True
					Me.Cmb_HKui_Keiretu(i).Enabled = True
					Me.Cmb_HKui_H(i).Visible = True
					Me.Cmb_HKui_B(i).Visible = True
					Me.Cmb_HKui_t1(i).Visible = True
					Me.Cmb_HKui_t2(i).Visible = True
					Me.Txt_HKui_H(i).Text = Format$(0, "0.0")
					Me.Txt_HKui_B(i).Text = Format$(0, "0.0")
					Me.Txt_HKui_t1(i).Text = Format$(0, "0.0")
					Me.Txt_HKui_t2(i).Text = Format$(0, "0.0")
					' Kr is used directly as the combo index, so it must lie within the combo's
					' item range, or the SelectedIndex setter throws.
					Me.Cmb_HKui_Keiretu(i).SelectedIndex = KJ.Hgata(i).Kr

				End If
			Next

			For i = 0 To 3
				Me.Txt_HKui_L(i).Text = Format$(KJ.Hgata4(i).L, "0.000")
			Next
		End If

		' HariFlg 0 fills the Kado controls. Any other value fills the HJ.Hgata controls,
		' including 2, which GetTabData_Khn stores when neither of the first two radio buttons is
		' checked.
		If (Khn.HariFlg = 0) Then

			For i = 0 To 1
				If (HJ.Kado(i).TypeFlg = 0) Then
					Me.Cmb_KadoHari_Type(i).SelectedIndex = 0
				Else
					Me.Cmb_KadoHari_Type(i).SelectedIndex = 1
				End If
				Me.Txt_KadoHari_H(i).Text = Format$(HJ.Kado(i).H, "0.0")
				Me.Txt_KadoHari_B(i).Text = Format$(HJ.Kado(i).B, "0.0")
				Me.Txt_KadoHari_t(i).Text = Format$(HJ.Kado(i).t, "0.0")
				Me.Txt_KadoHari_r(i).Text = Format$(HJ.Kado(i).R, "0.0")
			Next

		Else

			For i = 0 To 1
				If (HJ.Hgata(i).TypeFlg = 0) Then
					Me.Cmb_HHari_Type(i).SelectedIndex = 0
				ElseIf (HJ.Hgata(i).TypeFlg = 1) Then
					Me.Cmb_HHari_Type(i).SelectedIndex = 1
				ElseIf (HJ.Hgata(i).TypeFlg = 2) Then
					Me.Cmb_HHari_Type(i).SelectedIndex = 2
				Else
					Me.Cmb_HHari_Type(i).SelectedIndex = 3
				End If
				If (HJ.Hgata(i).KtlgFlg = 0) Then

					Me.Btn_HHari_Katalog(i).Checked = False
					Me.Cmb_HHari_Keiretu(i).Enabled = False
					Me.Cmb_HHari_H(i).Visible = False
					Me.Cmb_HHari_B(i).Visible = False
					Me.Cmb_HHari_t1(i).Visible = False
					Me.Cmb_HHari_t2(i).Visible = False
					Me.Txt_HHari_H(i).Text = Format$(HJ.Hgata(i).H, "0.0")
					Me.Txt_HHari_B(i).Text = Format$(HJ.Hgata(i).B, "0.0")
					Me.Txt_HHari_t1(i).Text = Format$(HJ.Hgata(i).t1, "0.0")
					Me.Txt_HHari_t2(i).Text = Format$(HJ.Hgata(i).t2, "0.0")

				Else

					Me.Btn_HHari_Katalog(i).Checked = True
					Me.Cmb_HHari_Keiretu(i).Enabled = True
					Me.Cmb_HHari_H(i).Visible = True
					Me.Cmb_HHari_B(i).Visible = True
					Me.Cmb_HHari_t1(i).Visible = True
					Me.Cmb_HHari_t2(i).Visible = True
					Me.Txt_HHari_H(i).Text = Format$(0, "0.0")
					Me.Txt_HHari_B(i).Text = Format$(0, "0.0")
					Me.Txt_HHari_t1(i).Text = Format$(0, "0.0")
					Me.Txt_HHari_t2(i).Text = Format$(0, "0.0")
					Me.Cmb_HHari_Keiretu(i).SelectedIndex = HJ.Hgata(i).Kr

				End If
			Next

		End If

		' FskFlg 0 shows one data set per pile pair, chosen by ActiveFskIndex from FSK.Gate. A
		' nonzero value shows one set per pile from FSK.Kui, chosen by ActiveKfskIndex (0 to 3),
		' while the year, rate and beam values still come from the pair.
		If (FSK.FskFlg = 0) Then

			Me.Chk_Fsk_Kui.Checked = False
			Me.Cmb_Fsk_Kui.SelectedIndex = ActiveFskIndex

			' ActiveFskIndex indexes Tai, Gate, TaiDbNen, TaiDb, Hari and Khn.Hari_H, so it must
			' be a valid index into every one of those arrays.
			Me.Txt_Fsk_Nensu.Text = Format$(FSK.Tai(ActiveFskIndex), "##0")
			Set_Grid_Fsk_Data(Me.GridofFsk0, Me.GridofFsk1, FSK.Gate(ActiveFskIndex))

			Me.Txt_FskKui_Taiyou_Dnen.Text = Format$(FSK.TaiDbNen(ActiveFskIndex), "##0")
			Me.Txt_FskKui_Taiyou_Dbouritu.Text = Format$(FSK.TaiDb(ActiveFskIndex), "0.00")

			Me.Txt_FskHari_Fskryo.Text = Format$(FSK.Hari(ActiveFskIndex).GenFsk, "##0.000")
			Me.Txt_FskHari_Fskspeed.Text = Format$(FSK.Hari(ActiveFskIndex).TaiV, "##0.000")

			' Index 0 labels everything for piles 1,2 and beam (1), and the copy button names the
			' other pair. Any other index gets the labels for piles 3,4.
			If (ActiveFskIndex = 0) Then
				Me.Btn_Fsk_Copy.Text = "杭No3,4へ一括コピー"
				Me.Grp_FskKui.Text = "杭No1,2"
				Me.Grp_FskHari.Text = "横梁(1)"
				Me.Lbl_Kuitou.Text = "杭No1,2の杭頭標高は " & Format$(Khn.Hari_H(ActiveFskIndex), "##0.000") & " (m)"
				Me.Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2) (年)"
				Me.Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2) (年)"
				Me.Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
			Else
				Me.Btn_Fsk_Copy.Text = "杭No1,2へ一括コピー"
				Me.Grp_FskKui.Text = "杭No3,4"
				Me.Grp_FskHari.Text = "横梁(2)"
				Me.Lbl_Kuitou.Text = "杭No3,4の杭頭標高は " & Format$(Khn.Hari_H(ActiveFskIndex), "##0.000") & " (m)"
				Me.Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No3,4) (年)"
				Me.Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No3,4) (年)"
				Me.Lbl_Fsk_Denbou.Text = "電気防食率(杭No3,4)"
			End If

		Else

			Me.Chk_Fsk_Kui.Checked = True
			Me.Cmb_Fsk_Kui.SelectedIndex = ActiveKfskIndex

			Dim Indx As Integer
			' Maps piles 0 and 1 to pair 0 and all others to pair 1. For example, ActiveKfskIndex
			' 3 gives Indx 1, so FSK.Tai(1) is read while the grids show FSK.Kui(3).
			If (ActiveKfskIndex = 0 Or ActiveKfskIndex = 1) Then
				Indx = 0
			Else
				Indx = 1
			End If

			Me.Txt_Fsk_Nensu.Text = Format$(FSK.Tai(Indx), "##0")
			Set_Grid_Fsk_Data(Me.GridofFsk0, Me.GridofFsk1, FSK.Kui(ActiveKfskIndex))

			Me.Txt_FskKui_Taiyou_Dnen.Text = Format$(FSK.TaiDbNen(Indx), "##0")
			Me.Txt_FskKui_Taiyou_Dbouritu.Text = Format$(FSK.TaiDb(Indx), "0.00")

			Me.Txt_FskHari_Fskryo.Text = Format$(FSK.Hari(Indx).GenFsk, "##0.000")
			Me.Txt_FskHari_Fskspeed.Text = Format$(FSK.Hari(Indx).TaiV, "##0.000")

			If (ActiveKfskIndex = 0) Then
				Me.Grp_FskKui.Text = "杭No1"
			ElseIf (ActiveKfskIndex = 1) Then
				Me.Grp_FskKui.Text = "杭No2"
			ElseIf (ActiveKfskIndex = 2) Then
				Me.Grp_FskKui.Text = "杭No3"
			Else
				Me.Grp_FskKui.Text = "杭No4"
			End If

			' Indx is always 0 or 1 here, so the two cases cover every path.
			Select Case Indx
				Case 0
					Me.Grp_FskHari.Text = "横梁(1)"
					Me.Lbl_Kuitou.Text = "杭No1,2の杭頭標高は " & Format$(Khn.Hari_H(Indx), "##0.000") & " (m)"
					Me.Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2) (年)"
					Me.Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2) (年)"
					Me.Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
				Case 1
					Me.Grp_FskHari.Text = "横梁(2)"
					Me.Lbl_Kuitou.Text = "杭No3,4の杭頭標高は " & Format$(Khn.Hari_H(Indx), "##0.000") & " (m)"
					Me.Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No3,4) (年)"
					Me.Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No3,4) (年)"
					Me.Lbl_Fsk_Denbou.Text = "電気防食率(杭No3,4)"
			End Select

		End If

	End Sub

	''' <summary>
	''' Grid1 receives GenH and GenFsk pairs for GenNum rows, and Grid2 receives TaiH, TaiV and the
	''' TaiBou label for TaiNum rows, with 1-based header numbers. Rows past each count are blanked
	''' so nothing from a previously shown record remains. No rows are added, so each grid must
	''' already have at least that many rows. The count is stored in AEC_RowCount before
	''' Set_GridofCellEditData is called.
	''' </summary>
	Private Sub Set_Grid_Fsk_Data(ByVal Grid1 As AEC.Grid.AEC_GRID, ByVal Grid2 As AEC.Grid.AEC_GRID, ByVal FskKui As FskKui_Joken)

		Dim i, j As Integer

		For i = 0 To FskKui.GenNum - 1
			Grid1.Rows(i).HeaderCell.Value = CStr(i + 1)
			Grid1.Rows(i).Cells(0).Value = Format$(FskKui.GenH(i), "#0.000")
			Grid1.Rows(i).Cells(1).Value = Format$(FskKui.GenFsk(i), "#0.000")
		Next
		For i = FskKui.GenNum To Grid1.Rows.Count - 1
			Grid1.Rows(i).HeaderCell.Value = ""
			For j = 0 To Grid1.Columns.Count - 1
				Grid1.Rows(i).Cells(j).Value = ""
			Next
		Next
		Grid1.AEC_RowCount = FskKui.GenNum
		Grid1.Set_GridofCellEditData()

		For i = 0 To FskKui.TaiNum - 1
			Grid2.Rows(i).HeaderCell.Value = CStr(i + 1)
			Grid2.Rows(i).Cells(0).Value = Format$(FskKui.TaiH(i), "#0.000")
			Grid2.Rows(i).Cells(1).Value = Format$(FskKui.TaiV(i), "#0.000")
			' TaiBou 0 shows "防食なし"; any nonzero value shows "電気防食".
			If (FskKui.TaiBou(i) = 0) Then
				Grid2.Rows(i).Cells(2).Value = "防食なし"
			Else
				Grid2.Rows(i).Cells(2).Value = "電気防食"
			End If
		Next i
		For i = FskKui.TaiNum To Grid2.Rows.Count - 1
			Grid2.Rows(i).HeaderCell.Value = ""
			For j = 0 To Grid2.Columns.Count - 1
				Grid2.Rows(i).Cells(j).Value = ""
			Next
		Next
		Grid2.AEC_RowCount = FskKui.TaiNum
		Grid2.Set_GridofCellEditData()

	End Sub

	''' <summary>
	''' Both active indexes are reset to 0 on every call, so the tab always opens on the first data
	''' set, whatever was shown before.
	''' </summary>
	Private Sub SetTabData_Dos()

		tssl1.Text = ""
		tssl2.Text = ""

		ActiveJibIndex = 0
		ActiveKjibIndex = 0

		' JibFlg 0 shows DOS.Jib; any other value shows DOS.Kjib. Index 0 is used in both cases
		' because of the reset above.
		If (DOS.JibFlg = 0) Then

			Me.Cmb_Doso_Kui.SelectedIndex = ActiveJibIndex
			Me.Chk_Doso_Kui.Checked = False
			Set_Grid_Dos_Data(Me.GridofDoso, DOS.Jib(ActiveJibIndex))

		Else

			Me.Cmb_Doso_Kui.SelectedIndex = ActiveKjibIndex
			Me.Chk_Doso_Kui.Checked = True
			Set_Grid_Dos_Data(Me.GridofDoso, DOS.Kjib(ActiveKjibIndex))

		End If

		' These three values are shared and are filled the same way whichever data set was chosen.
		Me.Txt_KhAlfa_Nkh.Text = Format$(DOS.Dalph(0), "##0.0")
		Me.Txt_KhAlfa_E0kh.Text = Format$(DOS.Dalph(1), "##0.0")
		Me.Txt_Calqu_X.Text = Format$(DOS.Qu_Bunbo, "##0.0")

	End Sub

	''' <summary>
	''' Also writes cokjn into Txt_Doso_NenKijyun, so each call changes that text box as well as the
	''' grid. Rows beyond ns are blanked, and ns becomes the grid's AEC_RowCount.
	''' </summary>
	Private Sub Set_Grid_Dos_Data(ByVal Grid As AEC.Grid.AEC_GRID, ByVal jib As Jiban_Joken)

		Me.Txt_Doso_NenKijyun.Text = Format$(jib.cokjn, "##0.000")
		Dim i, j As Integer
		For i = 0 To jib.ns - 1
			Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
			Grid.Rows(i).Cells(0).Value = Format$(jib.hh(i), "##0.000")
			Grid.Rows(i).Cells(1).Value = Format$(jib.c0(i), "##0.000")
			Grid.Rows(i).Cells(2).Value = Format$(jib.kk(i), "##0.000")
			' fsw 0 and 1 get their own labels; every other value shows "支持地盤".
			If (jib.fsw(i) = 0) Then
				Grid.Rows(i).Cells(3).Value = "支持力○"
			ElseIf (jib.fsw(i) = 1) Then
				Grid.Rows(i).Cells(3).Value = "支持力×"
			Else
				Grid.Rows(i).Cells(3).Value = "支持地盤"
			End If
			' Ksw values 1 to 7 are written as digits. Any other value writes nothing to cell 4
			' for that row.
			If (jib.Ksw(i) = 1) Then
				Grid.Rows(i).Cells(4).Value = "1"
			ElseIf (jib.Ksw(i) = 2) Then
				Grid.Rows(i).Cells(4).Value = "2"
			ElseIf (jib.Ksw(i) = 3) Then
				Grid.Rows(i).Cells(4).Value = "3"
			ElseIf (jib.Ksw(i) = 4) Then
				Grid.Rows(i).Cells(4).Value = "4"
			ElseIf (jib.Ksw(i) = 5) Then
				Grid.Rows(i).Cells(4).Value = "5"
			ElseIf (jib.Ksw(i) = 6) Then
				Grid.Rows(i).Cells(4).Value = "6"
			ElseIf (jib.Ksw(i) = 7) Then
				Grid.Rows(i).Cells(4).Value = "7"
			End If

			Grid.Rows(i).Cells(5).Value = Format$(jib.nn(i), "##0.0")
			Grid.Rows(i).Cells(6).Value = Format$(jib.kh(i), "##0.0")
			Grid.Rows(i).Cells(7).Value = Format$(jib.ee(i), "##0.0")
		Next
		For i = jib.ns To Grid.Rows.Count - 1
			Grid.Rows(i).HeaderCell.Value = ""
			For j = 0 To Grid.Columns.Count - 1
				Grid.Rows(i).Cells(j).Value = ""
			Next
		Next
		Grid.AEC_RowCount = jib.ns
		Grid.Set_GridofCellEditData()

	End Sub

	Private Sub SetTabData_Msk()

		' The centre is half the width and half of (height minus 28). For example, a 400 x 328
		' picture gives Gx 200 and Gy 150.
		pd.Gx = CInt(Pic_Msk.Width * 0.5)
		pd.Gy = CInt((Pic_Msk.Height - 28) * 0.5)

		Me.Cmb_Pic_Soku.SelectedIndex = 0

		Call Dsp_Msk.Draw_MSK(MSKPICFLG, Pic_bm, Pic_gm)

		' Both modes are set to -1 after drawing, and Pic_gm is then refreshed so the new image is
		' painted.
		Disp_mode = -1
		Mouse_sw = -1
		Me.Pic_gm.Refresh()

	End Sub

#End Region

#Region "鍵入データの表示と取得 ======================================================"
	'((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((((
	'
	'		タブデータセット
	'		タブデータ取得
	'
	'))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))))
	Public Sub ChkMrpData()

		' Reading must come first so ChkTabData checks the values now in the controls, not the
		' older record contents.
		Call GetTabData(SelPtnB)
		Call ChkTabData(SelPtnB)

	End Sub
	Private Sub GetTabData(ByVal Index As Integer)

		' Only indexes 0 to 4 are handled; any other value reads nothing.
		Select Case Index
			Case 0
				Call GetTabData_Khn()
			Case 1
				Call GetTabData_Cal()
			Case 2
				Call GetTabData_Gai()
			Case 3
				Call GetTabData_kui()
			Case 4
				Call GetTabData_Dos()
		End Select

	End Sub
	Private Sub GetTabData_Khn()

		' The result of Set_Moji is written back to the box as well as to Khn.Title, so the box
		' shows what was stored.
		Me.Txt_GyomName.Text = Set_Moji(Me.Txt_GyomName.Text, 60)
		Khn.Title = Me.Txt_GyomName.Text

		' These radio pairs store 0 when the first button is checked and 1 otherwise.
		If (Me.Rdb_Sekkei_Kown.Checked) Then
			Khn.SkjFlg = 0
		Else
			Khn.SkjFlg = 1
		End If

		If (Me.Rdb_Bbn_Yes.Checked) Then
			Khn.BbnFlg = 0
		Else
			Khn.BbnFlg = 1
		End If

		' Unlike the radio flags, these check boxes store 1 when checked and 0 when not.
		If (Me.Chk_Direct_Long.Checked) Then
			Khn.ChkDirectFlg(0) = 1
		Else
			Khn.ChkDirectFlg(0) = 0
		End If

		If (Me.Chk_Direct_Short.Checked) Then
			Khn.ChkDirectFlg(1) = 1
		Else
			Khn.ChkDirectFlg(1) = 0
		End If

		' Val reads the leading number and ignores what follows: "12.5m" gives 12.5, and text with
		' no leading number gives 0.
		Khn.Hari_H(0) = Val(Me.Txt_Hari1_Takasa.Text)
		Khn.Hari_L(0) = Val(Me.Txt_Hari1_L.Text)
		Khn.Hari_H(1) = Val(Me.Txt_Hari2_Takasa.Text)
		Khn.Hari_L(1) = Val(Me.Txt_Hari2_L.Text)

		Khn.Sl = Val(Me.Txt_Uki_Long.Text)
		Khn.Sb = Val(Me.Txt_Uki_Short.Text)
		Khn.Sk = Val(Me.Txt_Uki_Kangen.Text)
		Khn.Kisui = Val(Me.Txt_Uki_Kissui.Text)

		If (Me.Rdb_Kui_Kokn.Checked) Then
			Khn.KuiFlg = 0
		Else
			Khn.KuiFlg = 1
		End If
		' HariFlg takes three values. SetTabData_Kui only tests for 0, so values 1 and 2 display
		' the same way.
		If (Me.Rdb_Hari_Kaku.Checked) Then
			Khn.HariFlg = 0
		ElseIf (Me.Rdb_Hari_Hgata.Checked) Then
			Khn.HariFlg = 1
		Else
			Khn.HariFlg = 2
		End If

		Khn.Choi(0) = Val(Me.Txt_Choi_HWL.Text)
		Khn.Choi(1) = Val(Me.Txt_Choi_LWL.Text)
		Khn.Choi(2) = Val(Me.Txt_Choi_Nini.Text)
		' Handled like the title, but with 8 passed to Set_Moji, and the result written back to
		' the box before it is stored.
		Me.Txt_Choi_NiniName.Text = Set_Moji(Me.Txt_Choi_NiniName.Text, 8)
		Khn.NiniName = Me.Txt_Choi_NiniName.Text

	End Sub

#End Region

End Class
