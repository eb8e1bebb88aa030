' Copies input from several tabs of frmMain into the shared structures KJ, HJ, FSK and DOS, and
' flags the file as changed when the basic data differ from a saved snapshot. GetTabData_kui and
' GetTabData_Dos read a whole tab at once. The CellLeave and Leave handlers re-read the same grids
' and text boxes as the user moves between fields. Grid data in every path goes through
' Get_Grid_Fsk_Data or Get_Grid_Doso_Data. Which array slot receives the data depends on check
' boxes and on ActiveFskIndex, ActiveKfskIndex, ActiveJibIndex and ActiveKjibIndex; only the first
' two are assigned in this file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO.File

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
    '**********************************************
    '         ƌ`l`FăȀ֐                 '
    '**********************************************

    '** {^ **

    '********************************************
    '           NC}N錾                 '
    '********************************************


    '** {^ **


    Private Sub GetTabData_kui()
        Dim ii, i As Integer

        '--------------------------------------------------------------------------------------------
        ' QDbAԂ̏
        '--------------------------------------------------------------------------------------------

        '** ԂȂO/Ԃȗ.RrtƂp.GLN **

        If Rdb_Kui_Kokn.Checked = True Then

            ' 僿_[
            For ii = 0 To 1

                 '' Grid̒l͗p{^OɔfĂȂ̂ p{^O̕\
                KJ.Kokn(ii).TypeFlg = Cmb_KKui_Type(ii).SelectedIndex

                '' Kui.KjsnKp{^O̔Form
                If Btn_KKui_Katalog(ii).Checked Then
                    ' KtlgFlg is stored as 1 or 0 and decides below which controls supply the
                    ' sizes, both here and for later readers of KJ.
                    KJ.Kokn(ii).KtlgFlg = 1
                Else
                    KJ.Kokn(ii).KtlgFlg = 0
                End If

                '' Kui.KjsnKmbɂTDb4ڎgp
                If KJ.Kokn(ii).KtlgFlg = 1 Then
                    ' With KtlgFlg 1 the sizes come from the combo boxes' text, otherwise from the
                    ' free text boxes. Val turns "12.5" into 12.5 and blank or non-numeric text
                    ' into 0, so an empty field becomes 0 rather than an error.
                    KJ.Kokn(ii).Sg = Val(Cmb_KKui_D(ii).Text)
                    KJ.Kokn(ii).Ta = Val(Cmb_KKui_t(ii).Text)
                Else   '' Kui.KjsnKɂTDb4ڎwgp
                    KJ.Kokn(ii).Sg = Val(Txt_KKui_D(ii).Text)
                    KJ.Kokn(ii).Ta = Val(Txt_KKui_t(ii).Text)
                End If

            Next ii

            ' Kokn4 has four entries, filled from the four Txt_KKui_L boxes independently of the
            ' two-entry loop above.
            For i = 0 To 3

                KJ.Kokn4(i).Sb = Val(Txt_KKui_L(i).Text)

            Next i

        Else

            ' sjs[
            For ii = 0 To 1

                ' TypeFlg and DirectFlg hold the combo's SelectedIndex, which is -1 when nothing
                ' is selected.
                KJ.Hgata(ii).TypeFlg = Cmb_HKui_Type(ii).SelectedIndex

                '' Kui.KjsnKp{^O̔Form
                KJ.Hgata(ii).DirectFlg = Cmb_HKui_Direct(ii).SelectedIndex

                '' Kui.KjsnKp{^O̔Form
                If Btn_HKui_Katalog(ii).Checked Then
                    KJ.Hgata(ii).KtlgFlg = 1
                Else
                    KJ.Hgata(ii).KtlgFlg = 0
                End If

                '' Kui.KjsnKmbɂTDb4ڎgp
                If KJ.Hgata(ii).KtlgFlg = 1 Then
                    ' Kr is written only on the combo path; with KtlgFlg 0 it keeps whatever value
                    ' it already held.
                    KJ.Hgata(ii).Kr = Cmb_HKui_Keiretu(ii).SelectedIndex
                    KJ.Hgata(ii).H = Val(Cmb_HKui_H(ii).Text)
                    KJ.Hgata(ii).B = Val(Cmb_HKui_B(ii).Text)
                    KJ.Hgata(ii).t1 = Val(Cmb_HKui_t1(ii).Text)
                    KJ.Hgata(ii).t2 = Val(Cmb_HKui_t2(ii).Text)
                Else   ' Kui.KjsnKɂTDb4ڎwgp
                    KJ.Hgata(ii).H = Val(Txt_HKui_H(ii).Text)
                    KJ.Hgata(ii).B = Val(Txt_HKui_B(ii).Text)
                    KJ.Hgata(ii).t1 = Val(Txt_HKui_t1(ii).Text)
                    KJ.Hgata(ii).t2 = Val(Txt_HKui_t2(ii).Text)
                End If


            Next ii

            ' As with Kokn4, Hgata4 takes four entries from its own set of text boxes.
            For i = 0 To 3

                KJ.Hgata4(i).L = Val(Txt_HKui_L(i).Text)

            Next i

        End If

        '--------------------------------------------------------------------------------------------
        ' AK[vcQ
        '--------------------------------------------------------------------------------------------

        '** ԂȂO/Ԃȗ.RrtƂp.GLN **
        If Rdb_Hari_Kaku.Checked = True Then

            ' The Kado branch reads every size from text boxes; unlike the Hgata branch it has no
            ' combo path and no KtlgFlg.
            For ii = 0 To 1

                HJ.Kado(ii).TypeFlg = Cmb_KadoHari_Type(ii).SelectedIndex

                HJ.Kado(ii).H = Val(Txt_KadoHari_H(ii).Text)
                HJ.Kado(ii).B = Val(Txt_KadoHari_B(ii).Text)
                HJ.Kado(ii).t = Val(Txt_KadoHari_t(ii).Text)
                HJ.Kado(ii).R = Val(Txt_KadoHari_r(ii).Text)

            Next ii

        Else

            For ii = 0 To 1

                HJ.Hgata(ii).TypeFlg = Cmb_HHari_Type(ii).SelectedIndex

                '' Kui.KjsnKp{^O̔Form
                If Btn_HHari_Katalog(ii).Checked Then
                    HJ.Hgata(ii).KtlgFlg = 1
                Else
                    HJ.Hgata(ii).KtlgFlg = 0
                End If

                '' Kui.KjsnKmbɂTDb4ڎgp
                If HJ.Hgata(ii).KtlgFlg = 1 Then
                    ' As for KJ.Hgata, Kr changes only when the combo path is taken.
                    HJ.Hgata(ii).Kr = Cmb_HHari_Keiretu(ii).SelectedIndex
                    HJ.Hgata(ii).H = Val(Cmb_HHari_H(ii).Text)
                    HJ.Hgata(ii).B = Val(Cmb_HHari_B(ii).Text)
                    HJ.Hgata(ii).t1 = Val(Cmb_HHari_t1(ii).Text)
                    HJ.Hgata(ii).t2 = Val(Cmb_HHari_t2(ii).Text)
                Else   ' Kui.KjsnKɂTDb4ڎwgp
                    HJ.Hgata(ii).H = Val(Txt_HHari_H(ii).Text)
                    HJ.Hgata(ii).B = Val(Txt_HHari_B(ii).Text)
                    HJ.Hgata(ii).t1 = Val(Txt_HHari_t1(ii).Text)
                    HJ.Hgata(ii).t2 = Val(Txt_HHari_t2(ii).Text)
                End If
            Next ii

        End If


        '--------------------------------------------------------------------------------------------
        ' {f[^ 
        '--------------------------------------------------------------------------------------------
        If Chk_Fsk_Kui.Checked = False Then

            ' FskFlg 0 means the values go to slots indexed directly by ActiveFskIndex, with the
            ' grids feeding FSK.Gate. FskFlg 1 below feeds FSK.Kui instead.
            FSK.FskFlg = 0

            ' agp̒lꍇ
            ActiveFskIndex = Cmb_Fsk_Kui.SelectedIndex

            ' ActiveFskIndex is read from the combo before any write. The Leave handlers below do
            ' not re-read it, so they write to the slot chosen here.
            FSK.Tai(ActiveFskIndex) = Val(Txt_Fsk_Nensu.Text)
            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(ActiveFskIndex))

            '' w^Df[^
            FSK.TaiDbNen(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            '' s
            FSK.Hari(ActiveFskIndex).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ActiveFskIndex).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        Else
            FSK.FskFlg = 1

            ActiveKfskIndex = Cmb_Fsk_Kui.SelectedIndex

            ' Combo entries fold onto two shared slots: indices 0 and 1 give ii = 0, any other
            ' gives ii = 1. For example, index 3 writes Tai(1), TaiDb(1) and Hari(1), but the grid
            ' data go to Kui(3).
            If ActiveKfskIndex = 0 Or ActiveKfskIndex = 1 Then
                ii = 0
            Else
                ii = 1
            End If

            FSK.Tai(ii) = Val(Txt_Fsk_Nensu.Text)
            FSK.TaiDbNen(ii) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ii) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Kui(ActiveKfskIndex))

            '' s
            FSK.Hari(ii).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ii).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        End If

    End Sub

    
    ''' <summary>
    ''' Reads the soil grid and the three text boxes into DOS. Chk_Doso_Kui picks Jib or Kjib as the
    ''' target and records the choice in JibFlg.
    ''' </summary>
    Private Sub GetTabData_Dos()

        If Chk_Doso_Kui.Checked = False Then

            DOS.JibFlg = 0
            ' ActiveJibIndex and ActiveKjibIndex are not set here, so the slot is whatever those
            ' fields currently hold.
            Get_Grid_Doso_Data(GridofDoso, DOS.Jib(ActiveJibIndex))

        Else

            DOS.JibFlg = 1
            Get_Grid_Doso_Data(GridofDoso, DOS.Kjib(ActiveKjibIndex))

        End If

        ' These three values are stored regardless of the check box.
        DOS.Dalph(0) = Val(Txt_KhAlfa_Nkh.Text)
        DOS.Dalph(1) = Val(Txt_KhAlfa_E0kh.Text)
        DOS.Qu_Bunbo = Val(Txt_Calqu_X.Text)

    End Sub

    
    ''' <summary>
    ''' Reads two grids into one FskKui_Joken. Grid1 gives the GenH/GenFsk pairs and Grid2 gives the
    ''' TaiH/TaiV/TaiBou rows. The argument is ByRef, so the writes land in the array element the
    ''' caller passed.
    ''' </summary>
    Private Sub Get_Grid_Fsk_Data(ByVal Grid1 As AEC_GRID, ByVal Grid2 As AEC_GRID, ByRef FskKui As include.FskKui_Joken)

        Dim ns As Integer
        Dim ii As Integer
        Dim i As Integer

        ' EndEdit commits a cell still being edited, so the value just typed is seen when this
        ' runs from a CellLeave event.
        Grid1.EndEdit()
        ns = 0

        ' Counts leading rows whose first cell is not empty and stops at the first empty one. With
        ' first cells "1", "2", "" and "4", ns is 2 and the row holding "4" is ignored.
        For i = 0 To Grid1.RowCount - 1

            If Grid1.Rows(i).Cells.Item(0).Value <> "" Then

                ns = ns + 1

            Else
                Exit For
            End If

        Next i

        ' The net effect is GenNum = ns, so rows beyond the new count remain in GenH/GenFsk but
        ' fall outside GenNum.
        If ns <> FskKui.GenNum Then
            FskKui.GenNum = ns
        End If

        ' GenH and GenFsk must hold at least GenNum entries.
        For ii = 0 To FskKui.GenNum - 1

            FskKui.GenH(ii) = Val(Grid1.Rows(ii).Cells.Item(0).Value)
            FskKui.GenFsk(ii) = Val(Grid1.Rows(ii).Cells.Item(1).Value)

        Next ii

        Grid2.EndEdit()
        ns = 0

        For i = 0 To Grid2.RowCount - 1

            If Grid2.Rows(i).Cells.Item(0).Value <> "" Then

                ns = ns + 1

            Else
                Exit For
            End If

        Next i

        If ns <> FskKui.TaiNum Then
            FskKui.TaiNum = ns
        End If

        For ii = 0 To FskKui.TaiNum - 1

            FskKui.TaiH(ii) = Val(Grid2.Rows(ii).Cells.Item(0).Value)
            FskKui.TaiV(ii) = Val(Grid2.Rows(ii).Cells.Item(1).Value)
            ' TaiBou is 1 only when the third cell exactly matches this label; any other text,
            ' including blank, gives 0.
            If Grid2.Rows(ii).Cells.Item(2).Value = "電気防食" Then
                FskKui.TaiBou(ii) = 1
            Else
                FskKui.TaiBou(ii) = 0
            End If

        Next ii

    End Sub
    
    ''' <summary>
    ''' On leaving a cell in either grid, re-reads both grids and the related text boxes into the
    ''' slot last chosen by GetTabData_kui. It does not change FskFlg or re-read the combo.
    ''' </summary>
    Private Sub GridofFsk_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofFsk0.CellLeave, GridofFsk1.CellLeave

        Dim ii As Integer

        If Chk_Fsk_Kui.Checked = False Then

            FSK.Tai(ActiveFskIndex) = Val(Txt_Fsk_Nensu.Text)
            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(ActiveFskIndex))

            '' w^Df[^
            FSK.TaiDbNen(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            '' s
            FSK.Hari(ActiveFskIndex).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ActiveFskIndex).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        Else

            If ActiveKfskIndex = 0 Or ActiveKfskIndex = 1 Then
                ii = 0
            Else
                ii = 1
            End If

            FSK.Tai(ii) = Val(Txt_Fsk_Nensu.Text)

            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Kui(ActiveKfskIndex))

            '' w^Df[^
            FSK.TaiDbNen(ii) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ii) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            '' s
            FSK.Hari(ii).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ii).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        End If

    End Sub

    ''' <summary>
    ''' Does the same re-read as the grid handler when any of the five related text boxes loses
    ''' focus, so FSK keeps up with edits before a full tab read.
    ''' </summary>
    Private Sub Text_Fsk_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_FskKui_Taiyou_Dnen.Leave, Txt_FskKui_Taiyou_Dbouritu.Leave, Txt_Fsk_Nensu.Leave, Txt_FskHari_Fskryo.Leave, Txt_FskHari_Fskspeed.Leave
        Dim ii As Integer

        If Chk_Fsk_Kui.Checked = False Then

            FSK.Tai(ActiveFskIndex) = Val(Txt_Fsk_Nensu.Text)
            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(ActiveFskIndex))

            '' w^Df[^
            FSK.TaiDbNen(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            '' s
            FSK.Hari(ActiveFskIndex).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ActiveFskIndex).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        Else

            If ActiveKfskIndex = 0 Or ActiveKfskIndex = 1 Then
                ii = 0
            Else
                ii = 1
            End If

            FSK.Tai(ii) = Val(Txt_Fsk_Nensu.Text)

            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Kui(ActiveKfskIndex))

            '' w^Df[^
            FSK.TaiDbNen(ii) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ii) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)

            '' s
            FSK.Hari(ii).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ii).TaiV = Val(Txt_FskHari_Fskspeed.Text)

        End If
    End Sub

    ''' <summary>
    ''' Fills a Jiban_Joken from the soil grid. It sets cokjn from a text box, counts rows as
    ''' Get_Grid_Fsk_Data does, and converts each of the ns rows. Text codes in columns 3 and 4
    ''' become numbers.
    ''' </summary>
    Private Sub Get_Grid_Doso_Data(ByVal Grid As AEC_GRID, ByRef jib As include.Jiban_Joken)

        Grid.EndEdit()
        jib.cokjn = Val(Txt_Doso_NenKijyun.Text)

        Dim ii, i As Integer

        ii = 0

        ' Row counting stops at the first row with an empty first cell, and jib.ns becomes that
        ' count.
        For i = 0 To Grid.RowCount - 1

            If Grid.Rows(i).Cells.Item(0).Value <> "" Then

                ii = ii + 1

            Else
                Exit For
            End If

        Next i

        If ii <> jib.ns Then
            jib.ns = ii
        End If

        For i = 0 To jib.ns - 1

            jib.hh(i) = Val(Grid.Rows(i).Cells.Item(0).Value)
            jib.c0(i) = Val(Grid.Rows(i).Cells.Item(1).Value)
            jib.kk(i) = Val(Grid.Rows(i).Cells.Item(2).Value)

            ' fsw becomes 0 or 1 for the two labels tested and 2 for anything else, including an
            ' empty cell.
            If Grid.Rows(i).Cells.Item(3).Value = "支持力○" Then
                jib.fsw(i) = 0
            ElseIf Grid.Rows(i).Cells.Item(3).Value = "支持力×" Then
                jib.fsw(i) = 1
            Else
                jib.fsw(i) = 2
            End If

            ' Texts "1" to "6" give Ksw 1 to 6, and anything else gives 7. For example, "3" gives
            ' 3, while "9" or blank gives 7.
            If Grid.Rows(i).Cells.Item(4).Value = "1" Then
                jib.Ksw(i) = 1
            ElseIf Grid.Rows(i).Cells.Item(4).Value = "2" Then
                jib.Ksw(i) = 2
            ElseIf Grid.Rows(i).Cells.Item(4).Value = "3" Then
                jib.Ksw(i) = 3
            ElseIf Grid.Rows(i).Cells.Item(4).Value = "4" Then
                jib.Ksw(i) = 4
            ElseIf Grid.Rows(i).Cells.Item(4).Value = "5" Then
                jib.Ksw(i) = 5
            ElseIf Grid.Rows(i).Cells.Item(4).Value = "6" Then
                jib.Ksw(i) = 6
            Else
                jib.Ksw(i) = 7
            End If

            jib.nn(i) = Val(Grid.Rows(i).Cells.Item(5).Value)
            jib.kh(i) = Val(Grid.Rows(i).Cells.Item(6).Value)
            jib.ee(i) = Val(Grid.Rows(i).Cells.Item(7).Value)
        Next i

    End Sub
    
    ''' <summary>
    ''' Re-reads the soil grid into the target chosen by Chk_Doso_Kui, using the current
    ''' ActiveJibIndex or ActiveKjibIndex. JibFlg is left unchanged.
    ''' </summary>
    Private Sub GridofDoso_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofDoso.CellLeave

        If Chk_Doso_Kui.Checked = False Then

            Get_Grid_Doso_Data(GridofDoso, DOS.Jib(ActiveJibIndex))

        Else

            Get_Grid_Doso_Data(GridofDoso, DOS.Kjib(ActiveKjibIndex))

        End If

    End Sub

    ''' <summary>
    ''' Runs the change check for tab Index (0 to 5). A negative index returns at once, and an index
    ''' above 5 leaves ret at 0, so nothing is flagged.
    ''' </summary>
    Private Sub ChkTabData(ByVal Index As Integer)

        Dim flg As Integer = 0
        Dim ret As Integer = 0

        If Index < 0 Then Exit Sub

        ' The body runs once, because flg is set to 1 after the first pass.
        Do While ret = 0 And flg = 0

            Select Case Index
                Case 0
                    ret = ChkTabData_Khn()
                Case 1
                    ret = ChkTabData_Cal()
                Case 2
                    ret = ChkTabData_Gai()
                Case 3
                    ret = ChkTabData_Kui()
                Case 4
                    ret = ChkTabData_Dos()
                Case 5
                    ret = ChkTabData_Msk()
            End Select

            flg = 1

        Loop

        ' A result of -1 sets Dirty and Cal to -1. Neither is cleared here, so an earlier flag
        ' survives a later check that finds no change.
        If ret = -1 Then
            FILE_IO.FState.Dirty = ret
            FILE_IO.FState.Cal = ret
        End If

    End Sub

    ''' <summary>
    ''' Returns -1 when any listed field of Khn differs from the snapshot C_Khn, otherwise 0. Fields
    ''' not listed are not compared.
    ''' </summary>
    Private Function ChkTabData_Khn() As Integer

        Dim ret As Integer = 0

        ' Every comparison runs, even after a difference is found. ret only ever moves to -1.
        If Khn.Title <> C_Khn.Title Then ret = -1
        If Khn.SkjFlg <> C_Khn.SkjFlg Then ret = -1
        If Khn.BbnFlg <> C_Khn.BbnFlg Then ret = -1
        If Khn.ChkDirectFlg(0) <> C_Khn.ChkDirectFlg(0) Then ret = -1
        If Khn.ChkDirectFlg(1) <> C_Khn.ChkDirectFlg(1) Then ret = -1
        If Khn.Hari_H(0) <> C_Khn.Hari_H(0) Then ret = -1
        If Khn.Hari_L(0) <> C_Khn.Hari_L(0) Then ret = -1
        If Khn.Hari_H(1) <> C_Khn.Hari_H(1) Then ret = -1
        If Khn.Hari_L(1) <> C_Khn.Hari_L(1) Then ret = -1
        If Khn.Sl <> C_Khn.Sl Then ret = -1
        If Khn.Sb <> C_Khn.Sb Then ret = -1
        If Khn.Sk <> C_Khn.Sk Then ret = -1
        If Khn.Kisui <> C_Khn.Kisui Then ret = -1
        If Khn.KuiFlg <> C_Khn.KuiFlg Then ret = -1
        If Khn.HariFlg <> C_Khn.HariFlg Then ret = -1
        If Khn.Choi(0) <> C_Khn.Choi(0) Then ret = -1
        If Khn.Choi(1) <> C_Khn.Choi(1) Then ret = -1
        If Khn.Choi(2) <> C_Khn.Choi(2) Then ret = -1
        If Khn.NiniName <> C_Khn.NiniName Then ret = -1

        ' The snapshot is refreshed after the comparisons, so a change is reported once and the
        ' next call compares against the current values. Copying first would make every comparison
        ' equal.
        C_Khn.Copy(Khn)

        Return ret

    End Function

	
End Class
