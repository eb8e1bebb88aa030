' Handles the mask drawing view and several option toggles on the main form. Mouse clicks drive a
' small state machine: Btn_ExpRdn_Click arms an enlarge or reduce mode (Disp_mode), a first left
' click fixes one corner, a yellow rubber-band rectangle follows the pointer, and a second left
' click passes both corners to Dsp_Msk. Every redraw branches on MSKPICFLG: 0 or 1 goes to
' Msk_Soku_Disp and anything else to Msk_Heimen_Disp. The view choosers and Show All reset
' Disp_mode and Mouse_sw to -1 and redraw from scratch. The wheel rescales pd around the pointer,
' and the form is held at a fixed size.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Pic_Msk_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseDown

        ' Mouse_sw -1 means the view was just reset, so it becomes 0 (waiting for a start corner),
        ' but only while a mode is armed. This is how a mode chosen after a reset starts cleanly.
        If (Mouse_sw < 0) Then
            If Disp_mode < 0 Then Exit Sub
            Mouse_sw = 0
        End If
        ' Disp_mode -1 means no region mode is active, so clicks are ignored.
        If Disp_mode = -1 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Mouse_sw 0 takes the start corner. Both corners begin at the same point so the
            ' rubber band starts with zero size.
            If Mouse_sw = 0 Then
                Mouse_xa = e.X
                Mouse_ya = e.Y
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Mouse_sw = 1
                Raver_DispSW = True
                Select Case Disp_mode
                    Case 0
                        tssl1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                    Case 1
                        tssl1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                End Select

            Else
                ' A second left click takes the end corner and returns to state 0, ready for
                ' another region in the same mode.
                Mouse_xb = e.X      ' SvKx
                Mouse_yb = e.Y      '  SvKy
                Mouse_sw = 0
                If Disp_mode = 0 Then
                    tssl1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                    Raver_DispSW = False
                    Call Dsp_Msk.Big_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
                Else
                    tssl1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                    Raver_DispSW = False
                    Call Dsp_Msk.Small_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
                End If

            End If

        Else    '(right button)
            ' If no start corner is pending, a right click leaves region mode entirely. If one is
            ' pending, the click only discards it and asks again for a start corner.
            If Mouse_sw = 0 Then        'no start disp_mode off
                Disp_mode = -1
                tssl1.Text = ""
                Me.ActiveControl = Nothing
            Else                    '    start on     Redo
                Mouse_sw = 0
                Raver_DispSW = False
                Select Case Disp_mode
                    Case 0
                        tssl1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                    Case 1
                        tssl1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                End Select

            End If
        End If
        ' Runs after every handled click, including a cancel, so the picture is rebuilt and any
        ' rubber band is erased.
        Dsp_Msk.Msk_Pic_Scl()

        If MSKPICFLG = 0 Or MSKPICFLG = 1 Then
            Call Dsp_Msk.Msk_Soku_Disp(MSKPICFLG, Pic_bm, Pic_gm)
        Else
            Call Dsp_Msk.Msk_Heimen_Disp(Pic_bm, Pic_gm)
        End If

        Pic_gm.Refresh()
    End Sub

    Private Sub Pic_Msk_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseMove
        Dim kx As Double
        Dim ky As Double

        kx = (e.X - pd.Gx) / pd.scl
        ky = (e.Y - pd.Gy) / pd.scl

        tssl2.Text = " "

        ' The rubber band is drawn only between the first and second clicks. The redraw is skipped
        ' when the pointer has not moved to a new pixel.
        If Mouse_sw = 1 Then
            If Mouse_xb <> e.X Or Mouse_yb <> e.Y Then
                Mouse_xb = e.X
                Mouse_yb = e.Y

                ' The base drawing is repainted first, which wipes the previous rectangle before
                ' the new one is drawn.
                If MSKPICFLG = 0 Or MSKPICFLG = 1 Then
                    Call Dsp_Msk.Msk_Soku_Disp(MSKPICFLG, Pic_bm, Pic_gm)
                Else
                    Call Dsp_Msk.Msk_Heimen_Disp(Pic_bm, Pic_gm)
                End If

                If Raver_DispSW = True Then
                    ' These four segments join the anchor (Mouse_xa, Mouse_ya) and the pointer
                    ' (Mouse_xb, Mouse_yb) into a closed rectangle in either drag direction.
                    Pic_bm.DrawLine(System.Drawing.Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                    Pic_bm.DrawLine(System.Drawing.Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                    Pic_bm.DrawLine(System.Drawing.Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                    Pic_bm.DrawLine(System.Drawing.Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
                End If
                Pic_gm.Refresh()
            End If
        End If

    End Sub

    Private Sub Btn_ExpRdn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Msk_Rdn.Click, Btn_Msk_Exp.Click
        Dim bb As System.Windows.Forms.Button

        bb = CType(sender, System.Windows.Forms.Button)
        ' The mode is chosen by button name, so renaming either button changes which mode it arms.
        ' Mouse_sw is left as it is; MouseDown turns -1 into 0 on the next click.
        If bb.Name = "Btn_Msk_Exp" Then
            Disp_mode = 0
            tssl1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
        Else
            Disp_mode = 1
            tssl1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
        End If
    End Sub

    Private Sub Rdb_Pic_Heimen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Pic_Heimen.Click
        MSKPICFLG = 2
        Call Dsp_Msk.Draw_MSK(MSKPICFLG, Pic_bm, Pic_gm)

        Disp_mode = -1
        Mouse_sw = -1
        ' Puts the drawing origin at the centre of the picture box, with 28 pixels taken off the
        ' height before halving.
        pd.Gx = CInt(Pic_Msk.Width * 0.5)
        pd.Gy = CInt((Pic_Msk.Height - 28) * 0.5)
        Pic_gm.Refresh()
    End Sub

    Private Sub Cmb_Pic_Soku_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Pic_Soku.SelectedIndexChanged
        Dim bb As System.Windows.Forms.ComboBox

        bb = CType(sender, System.Windows.Forms.ComboBox)
        ' Only index 0 maps to 0. Every other index maps to 1, including -1 when nothing is
        ' selected.
        If bb.SelectedIndex = 0 Then
            MSKPICFLG = 0
        Else
            MSKPICFLG = 1
        End If
        Call Dsp_Msk.Draw_MSK(MSKPICFLG, Pic_bm, Pic_gm)

        Disp_mode = -1
        Mouse_sw = -1
        pd.Gx = CInt(Pic_Msk.Width * 0.5)
        pd.Gy = CInt((Pic_Msk.Height - 28) * 0.5)
        Pic_gm.Refresh()
    End Sub

    Private Sub Bt_Help0000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Bt_Help0000.Click, Bt_Help0100.Click, Bt_Help0103.Click, Bt_Help0102.Click, Bt_Help0101.Click, Bt_Help0200.Click, Bt_Help0201.Click, Bt_Help0202.Click,
        Bt_Help0203.Click, Bt_Help0204.Click, Bt_Help0300.Click, Bt_Help0301.Click, Bt_Help0400.Click, Bt_Help0500.Click
        Dim bb As System.Windows.Forms.Button
        Dim kk As Integer
        Dim ff As Integer
        Dim nm1 As String

        bb = CType(sender, System.Windows.Forms.Button)
        ' Digits are read by position in the button name. For "Bt_Help0103", characters 8–9 give
        ' "01" so kk = 1, and character 11 gives "3" so ff = 3. Character 10 is never read.
        kk = CInt(Val(Mid(bb.Name, 8, 2)))
        ff = CInt(Val(Mid(bb.Name, 11, 1)))
        nm1 = Msg_Lst.HlpNm(kk, ff)
        Process.Start(Msg_Lst.HlpEXE, nm1)
    End Sub

    Private Sub Chk_Sji_Sntn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Sji_Sntn.CheckedChanged
        Dim ss As Integer

        If Chk_Sji_Sntn.Checked = False Then
            CJ.Sj.sntn_sw = 0
            Call Set_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Sntn, 2)
            ss = GridofKuiSeko.RowHeadersWidth
            ' Width is the row header plus the first column's width times the shown column count.
            ' For example, header 40 and column 60 give 40 + 60*2 = 160 for two columns.
            ss = ss + GridofKuiSeko.Columns(0).Width * 2 + 0
            GridofKuiSeko.Width = ss
        Else
            CJ.Sj.sntn_sw = 1
            Call Set_Grid_KuiSeko_Data(GridofKuiSeko, CJ.Sj.Ksntn, 4)
            ss = GridofKuiSeko.RowHeadersWidth
            ss = ss + GridofKuiSeko.Columns(0).Width * 4 + 0
            GridofKuiSeko.Width = ss
        End If
    End Sub

    Private Sub Chk_Fsk_Kui_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Fsk_Kui.CheckedChanged
        Dim kuiNo As Integer = 0

        Dim S1() As String = {"杭No1,2", "杭No3,4"}
        Dim S2() As String = {"杭No1", "杭No2", "杭No3", "杭No4"}

        ' Unchecked means pile pairs (two entries, data from FSK.Gate); checked means single piles
        ' (four entries, data from FSK.Kui). Text fields are filled from entry 0 in both cases.
        If Chk_Fsk_Kui.Checked = False Then
            FSK.FskFlg = 0
            Btn_Fsk_Copy.Visible = True
            ActiveFskIndex = 0

            ' Clearing the items removes the current selection. SelectedIndex is set again at the
            ' end so the first entry is selected after the list is rebuilt.
            Cmb_Fsk_Kui.Items.Clear()
            For Each buf As String In S1
                Cmb_Fsk_Kui.Items.Add(buf)
            Next
            Txt_Fsk_Nensu.Text = Format$(FSK.Tai(kuiNo), "##0")
            Txt_FskKui_Taiyou_Dnen.Text = Format$(FSK.TaiDbNen(kuiNo), "##0")
            Txt_FskKui_Taiyou_Dbouritu.Text = Format$(FSK.TaiDb(kuiNo), "0.00")
            Call Set_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(kuiNo))
            Txt_FskHari_Fskryo.Text = Format$(FSK.Hari(kuiNo).GenFsk, "##0.000")
            Txt_FskHari_Fskspeed.Text = Format$(FSK.Hari(kuiNo).TaiV, "##0.000")

            Lbl_Kuitou.Text = "杭No1,2の杭頭標高は " & Format$(Khn.Hari_H(kuiNo), "##0.000") & " (m)"

            Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2) (年)"
            Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2) (年)"
            Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"

            Cmb_Fsk_Kui.SelectedIndex = ActiveFskIndex
        Else
            FSK.FskFlg = 1
            Btn_Fsk_Copy.Visible = False
            ActiveKfskIndex = 0

            Cmb_Fsk_Kui.Items.Clear()
            For Each buf As String In S2
                Cmb_Fsk_Kui.Items.Add(buf)
            Next
            Txt_Fsk_Nensu.Text = Format$(FSK.Tai(kuiNo), "##0")
            Txt_FskKui_Taiyou_Dnen.Text = Format$(FSK.TaiDbNen(kuiNo), "##0")
            Txt_FskKui_Taiyou_Dbouritu.Text = Format$(FSK.TaiDb(kuiNo), "0.00")
            Call Set_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Kui(kuiNo))

            Txt_FskHari_Fskryo.Text = Format$(FSK.Hari(kuiNo).GenFsk, "##0.000")
            Txt_FskHari_Fskspeed.Text = Format$(FSK.Hari(kuiNo).TaiV, "##0.000")

            Lbl_Kuitou.Text = "杭No1,2の杭頭標高は " & Format$(Khn.Hari_H(kuiNo), "##0.000") & " (m)"

            Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2) (年)"
            Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2) (年)"
            Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
            Cmb_Fsk_Kui.SelectedIndex = ActiveKfskIndex
        End If
    End Sub

    Private Sub Chk_Doso_Kui_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Doso_Kui.CheckedChanged
        Dim S1() As String = {"杭No1,2", "杭No3,4"}
        Dim S2() As String = {"杭No1", "杭No2", "杭No3", "杭No4"}
        ' Same pattern as the pile toggle above: unchecked lists two paired entries backed by
        ' DOS.Jib, and checked lists four single entries backed by DOS.Kjib. Each starts at index
        ' 0.
        If Chk_Doso_Kui.Checked = False Then
            DOS.JibFlg = 0
            Btn_Doso_Copy.Visible = True
            ActiveJibIndex = 0

            Cmb_Doso_Kui.Items.Clear()
            For Each buf As String In S1
                Cmb_Doso_Kui.Items.Add(buf)
            Next
            Call Set_Grid_Dos_Data(GridofDoso, DOS.Jib(ActiveJibIndex))
            Cmb_Doso_Kui.SelectedIndex = ActiveJibIndex
        Else
            DOS.JibFlg = 1
            Btn_Doso_Copy.Visible = False
            ActiveKjibIndex = 0

            Cmb_Doso_Kui.Items.Clear()
            For Each buf As String In S2
                Cmb_Doso_Kui.Items.Add(buf)
            Next
            Call Set_Grid_Dos_Data(GridofDoso, DOS.Kjib(ActiveKjibIndex))
            Cmb_Doso_Kui.SelectedIndex = ActiveKjibIndex
        End If
    End Sub

    Private Sub Btn_PicSoku_Left_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Btn_PicSoku_Right.Click, Btn_PicSoku_Left.Click
        Dim bb As System.Windows.Forms.Button
        Dim objindx As Integer
        Dim rrjF As Integer

        bb = CType(sender, System.Windows.Forms.Button)
        objindx = Cmb_Pic_Soku.SelectedIndex
        If bb.Name = "Btn_PicSoku_Left" Then
            rrjF = 1
        Else
            rrjF = 2
        End If
        ' Left selects entry 0 and Right selects entry 1, but only when the combo already has a
        ' selection. Setting a different index raises SelectedIndexChanged, which redraws the
        ' view; setting the same index raises nothing and so does not redraw.
        If objindx <> -1 Then
            Select Case rrjF
                Case 1 : objindx = 0
                Case 2 : objindx = 1
            End Select
            Cmb_Pic_Soku.SelectedIndex = objindx
        End If
    End Sub

    Private Sub Btn_Showall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Msk_Showall.Click
        tssl1.Text = ""
        tssl2.Text = ""
        ' Resets both state fields to -1, like the view choosers, so any armed mode or pending
        ' corner is dropped before the full redraw.
        Mouse_sw = -1
        Disp_mode = -1
        Call Dsp_Msk.Draw_MSK(MSKPICFLG, Pic_bm, Pic_gm)
        Pic_gm.Refresh()
        Me.ActiveControl = Nothing
    End Sub


    Private Sub Pic_Msk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic_Msk.MouseEnter

        ' Mono sends the wheel to the focused control: focus the drawing so that it zooms.
        Pic_Msk.Focus()

    End Sub

    Private Sub Pic_Msk_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseWheel

        ' A positive delta (wheel forward) zooms in by 1.2; anything else zooms out by 0.8,
        ' centred on the pointer.
        If e.Delta > 0 Then
            Call Set_Dan_scl(0, e.X, e.Y)

        Else
            Call Set_Dan_scl(1, e.X, e.Y)
        End If


        If MSKPICFLG = 0 Or MSKPICFLG = 1 Then
            Call Dsp_Msk.Msk_Soku_Disp(MSKPICFLG, Pic_bm, Pic_gm)
        Else
            Call Dsp_Msk.Msk_Heimen_Disp(Pic_bm, Pic_gm)
        End If

        Pic_Msk.Refresh()

    End Sub

    ''' <summary>
    ''' Multiplies pd.scl by 1.2 (SclSw 0) or 0.8 (SclSw 1), and then moves pd.kx/pd.ky toward or
    ''' away from the pointer's offset from the origin (Gx, Gy).
    ''' </summary>
    Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        Dim rate As Double

        If SclSw = 0 Then
            rate = 1.2
        Else
            rate = 0.8
        End If

        ' A step that would leave the range [2.5, 10000] is skipped and nothing changes. For
        ' example, scl 9000 * 1.2 = 10800, so no further zoom-in happens there.
        If pd.scl * rate <= 10000 And pd.scl * rate >= 2.5 Then
            pd.scl = pd.scl * rate
            If SclSw = 0 Then
                ' The shift is computed with the new scale, at one fifth of the offset. The y
                ' shift has the opposite sign to the x shift. Zooming out reverses both signs.
                pd.kx = pd.kx + (kx - pd.Gx) / pd.scl / 5
                pd.ky = pd.ky - (ky - pd.Gy) / pd.scl / 5
            Else
                pd.kx = pd.kx - (kx - pd.Gx) / pd.scl / 5
                pd.ky = pd.ky + (ky - pd.Gy) / pd.scl / 5
            End If
        End If
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The splash form is disposed only once the main form is on screen.
        Call My.Forms.frmSplash.Dispose()
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Any other size is set back to 960 x 720. Setting the size raises Resize again, but the
        ' check then fails, so there is no loop.
        If Me.Height < 720 Or Me.Height > 720 Then Me.Height = 720
        If Me.Width > 960 Or Me.Width < 960 Then Me.Width = 960
    End Sub
End Class
