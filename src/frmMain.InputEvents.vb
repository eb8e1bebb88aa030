' Handlers for the main form's input controls. Radio buttons and check boxes switch which groups,
' combo boxes and text boxes are shown or enabled. Case and pile combo boxes load the selected
' record from GAI, FSK or DOS into grids and text boxes, and the arrow buttons only move the combo
' selection, which then triggers that load. Grid CellLeave and the copy buttons write the edited
' values back into those shared records; the copy buttons then duplicate the active record into
' the others. The Active*Index fields hold the record on screen, and every read-back indexes
' through them, so the combo handlers must set them first.
Imports System.Windows.Forms.DataGridView
Imports System.Text
Imports System.Linq

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each change to any of these radio buttons recomputes all three codes from the current state
    ''' of every button, not from the sender. WinForms raises CheckedChanged both for the button
    ''' being cleared and for the one being set, so one click runs this twice; because only current
    ''' state is read, the second run gives the same result.
    ''' </summary>
    Private Sub Rdb_Dasetu_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_Dasetu_Uchi.CheckedChanged, _
        Rdb_Dasetu_Naka24.CheckedChanged, Rdb_Dasetu_Naka29.CheckedChanged, _
        Rdb_Naka24_Dageki.CheckedChanged, Rdb_Naka24_Semeto1.CheckedChanged, _
        Rdb_Naka24_Semeto2.CheckedChanged, Rdb_Naka24_Concre1.CheckedChanged, _
        Rdb_Naka24_Concre2.CheckedChanged, Rdb_Naka24_Concre3.CheckedChanged, _
        Rdb_UchiN_Jidou.CheckedChanged, Rdb_UchiN_Inval.CheckedChanged
        'タイプ指定
        Dim BTType As RadioButton = DirectCast(sender, RadioButton)

        ' Kui is 0 for Uchi and 1 for Naka24. It is 2 in every other case, including Naka29 or no
        ' button checked.
        Dim Kui As Integer

        ' Exactly one of the three group boxes stays enabled, matching the pile type chosen.
        If Rdb_Dasetu_Uchi.Checked Then
            Gpb_Naka24.Enabled = False
            Gpb_Naka29.Enabled = False
            Gpb_UchiN.Enabled = True
            Kui = 0
        ElseIf Rdb_Dasetu_Naka24.Checked Then
            Gpb_Naka24.Enabled = True
            Gpb_Naka29.Enabled = False
            Gpb_UchiN.Enabled = False
            Kui = 1
        Else
            Gpb_Naka24.Enabled = False
            Gpb_Naka29.Enabled = True
            Gpb_UchiN.Enabled = False
            Kui = 2
        End If

        ' Taipu keeps the Integer default of 0 when none of the six Naka24 buttons is checked, so
        ' that state reads the same as Dageki.
        Dim Taipu As Integer

        If Rdb_Naka24_Dageki.Checked Then
            Taipu = 0
        ElseIf Rdb_Naka24_Semeto1.Checked Then
            Taipu = 1
        ElseIf Rdb_Naka24_Semeto2.Checked Then
            Taipu = 2
        ElseIf Rdb_Naka24_Concre1.Checked Then
            Taipu = 3
        ElseIf Rdb_Naka24_Concre2.Checked Then
            Taipu = 4
        ElseIf Rdb_Naka24_Concre3.Checked Then
            Taipu = 5
        End If

        ' Jid is 0 only while Inval is checked; any other state of the pair gives 1.
        Dim Jid As Integer
        If Rdb_UchiN_Inval.Checked Then
            Jid = 0
        Else
            Jid = 1
        End If

        ' The last argument is 2 while Chk_Sji_Sntn is unchecked and 4 while it is checked.
        ' Set_Grid_KuiSeko_Visible decides from these four codes which GridofKuiSeko parts to
        ' show.
        If Not Chk_Sji_Sntn.Checked Then
            Set_Grid_KuiSeko_Visible(GridofKuiSeko, Kui, Taipu, Jid, 2)
        Else
            Set_Grid_KuiSeko_Visible(GridofKuiSeko, Kui, Taipu, Jid, 4)
        End If

    End Sub

    ''' <summary>
    ''' Shows exactly one of the two menu group boxes: Grp_Fmnu while Futai is checked, Grp_Pmnu
    ''' otherwise.
    ''' </summary>
    Private Sub Rdb_NamiSki_CheckedChanged(sender As Object, e As EventArgs) Handles Rdb_NamiSki_Futai.CheckedChanged, _
        Rdb_NamiSki_Pleasure.CheckedChanged

        If Rdb_NamiSki_Futai.Checked Then
            Grp_Fmnu.Visible = True : Grp_Pmnu.Visible = False
        Else
            Grp_Fmnu.Visible = False : Grp_Pmnu.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' ActiveHgaiIndex is stored before the grids are filled. GridofGPow_CellLeave writes the grids
    ''' back into GAI.Hgai(ActiveHgaiIndex), so the index must name the case that is on screen.
    ''' </summary>
    Private Sub Cmb_Hgai_CaseNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Hgai_CaseNo.SelectedIndexChanged

        Dim stCB As ComboBox = DirectCast(sender, ComboBox)

        ActiveHgaiIndex = stCB.SelectedIndex
        Set_Grid_Hgai_Data(Me.GridofGPow1, GridofGPow2, GAI.Hgai(ActiveHgaiIndex))

    End Sub

    ''' <summary>
    ''' Writes both grids back into the current case on every cell leave, so the stored record
    ''' follows what is displayed even if the user switches cases without another save step.
    ''' </summary>
    Private Sub GridofGPow_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGPow1.CellLeave, GridofGPow2.CellLeave

        Get_Grid_Hgai_Data(GridofGPow1, GridofGPow2, GAI.Hgai(ActiveHgaiIndex))

    End Sub

    ''' <summary>
    ''' Case navigation reads the button by its Name. It maps to first (0), previous (1), next (2)
    ''' or last (3); any unmatched name falls to last. Previous and next clamp at the ends and do
    ''' not wrap. For example, with 10 items at index 9, Right gives 10, which is clamped back to 9.
    ''' </summary>
    Private Sub Btn_Hgai_Click(sender As Object, e As EventArgs) Handles Btn_Hgai_LLeft.Click, Btn_Hgai_Left.Click, Btn_Hgai_Right.Click, Btn_Hgai_RRight.Click

        Dim BTType As Button = DirectCast(sender, Button)
        Dim Num As Integer = Cmb_Hgai_CaseNo.SelectedIndex
        Dim iLR As Integer

        If BTType.Name = "Btn_Hgai_LLeft" Then
            iLR = 0
        ElseIf BTType.Name = "Btn_Hgai_Left" Then
            iLR = 1
        ElseIf BTType.Name = "Btn_Hgai_Right" Then
            iLR = 2
        Else
            iLR = 3
        End If

        ' With nothing selected (-1) the buttons do nothing. Setting SelectedIndex to a new value
        ' raises SelectedIndexChanged, which reloads the grids; setting the same value does not.
        If Not Num = -1 Then
            Select Case iLR
                Case 0
                    Num = 0
                Case 1
                    Num = Num - 1
                    ' From index 0, Left gives -1, which is clamped back to 0.
                    If Num <= 0 Then Num = 0
                Case 2
                    Num = Num + 1
                    If Num >= Cmb_Hgai_CaseNo.Items.Count Then Num = Cmb_Hgai_CaseNo.Items.Count - 1
                Case 3
                    Num = Cmb_Hgai_CaseNo.Items.Count - 1
            End Select
            Cmb_Hgai_CaseNo.SelectedIndex = Num
        End If


    End Sub

    ''' <summary>
    ''' Mid(Name, 9, 2) reads the two pile digits after "Btn_KKui": "12" selects array slot 0, and
    ''' "34" or anything else selects slot 1. While checked, the catalog combo boxes for D and t are
    ''' shown and the free-entry text boxes are hidden; unchecking reverses this.
    ''' </summary>
    Private Sub Btn_KKui_Katalog_CheckedChanged(sender As Object, e As EventArgs) Handles Btn_KKui12_Katalog.CheckedChanged, Btn_KKui34_Katalog.CheckedChanged

        Dim CB As CheckBox = DirectCast(sender, CheckBox)

        If CInt(Val(Mid(CB.Name, 9, 2))) = 12 Then
            Me.Cmb_KKui_D(0).Visible = CB.Checked
            Me.Cmb_KKui_t(0).Visible = CB.Checked
            Me.Txt_KKui_D(0).Visible = Not CB.Checked
            Me.Txt_KKui_t(0).Visible = Not CB.Checked
        Else
            Me.Cmb_KKui_D(1).Visible = CB.Checked
            Me.Cmb_KKui_t(1).Visible = CB.Checked
            Me.Txt_KKui_D(1).Visible = Not CB.Checked
            Me.Txt_KKui_t(1).Visible = Not CB.Checked
        End If


    End Sub
    ''' <summary>
    ''' Same digit extraction: characters 9 and 10 of "Btn_HKui12_Katalog" give "12", which selects
    ''' slot 0. Only the B, H, t1 and t2 combo boxes change visibility, and Keiretu is enabled
    ''' rather than shown. No text boxes are toggled here.
    ''' </summary>
    Private Sub Btn_HKui_Katalog_CheckedChanged(sender As Object, e As EventArgs) Handles Btn_HKui12_Katalog.CheckedChanged, Btn_HKui34_Katalog.CheckedChanged

        Dim CB As CheckBox = DirectCast(sender, CheckBox)

        If CInt(Val(Mid(CB.Name, 9, 2))) = 12 Then
            Cmb_HKui_B(0).Visible = CB.Checked
            Cmb_HKui_H(0).Visible = CB.Checked
            Cmb_HKui_t1(0).Visible = CB.Checked
            Cmb_HKui_t2(0).Visible = CB.Checked
            Cmb_HKui_Keiretu(0).Enabled = CB.Checked
        Else
            Cmb_HKui_B(1).Visible = CB.Checked
            Cmb_HKui_H(1).Visible = CB.Checked
            Cmb_HKui_t1(1).Visible = CB.Checked
            Cmb_HKui_t2(1).Visible = CB.Checked
            Cmb_HKui_Keiretu(1).Enabled = CB.Checked
        End If

    End Sub
    ''' <summary>
    ''' The beam number is the single character at position 10, after "Btn_HHari": "1" selects slot
    ''' 0 and any other value selects slot 1. The toggling otherwise matches the pile handler above.
    ''' </summary>
    Private Sub Btn_HHari_Katalog_CheckedChanged(sender As Object, e As EventArgs) Handles Btn_HHari1_Katalog.CheckedChanged, _
            Btn_HHari2_Katalog.CheckedChanged

        Dim CB As CheckBox = DirectCast(sender, CheckBox)

        If CInt(Val(Mid(CB.Name, 10, 1))) = 1 Then
            Cmb_HHari_B(0).Visible = CB.Checked
            Cmb_HHari_H(0).Visible = CB.Checked
            Cmb_HHari_t1(0).Visible = CB.Checked
            Cmb_HHari_t2(0).Visible = CB.Checked
            Cmb_HHari_Keiretu(0).Enabled = CB.Checked
        Else
            Cmb_HHari_B(1).Visible = CB.Checked
            Cmb_HHari_H(1).Visible = CB.Checked
            Cmb_HHari_t1(1).Visible = CB.Checked
            Cmb_HHari_t2(1).Visible = CB.Checked
            Cmb_HHari_Keiretu(1).Enabled = CB.Checked
        End If

    End Sub
    ''' <summary>
    ''' Two data layouts depend on FSK.FskFlg. With 0, there are two records indexed by pile pair (0
    ''' = piles 1,2; 1 = piles 3,4), and Gate holds the grid data. With any other value, there are
    ''' four per-pile records in FSK.Kui, while years, protection rate and beam values still come
    ''' from the pair record GK.
    ''' </summary>
    Private Sub Cmb_Fsk_Kui_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Fsk_Kui.SelectedIndexChanged

        Dim stCB As ComboBox = DirectCast(sender, ComboBox)
        Dim GK As Integer = 0

        ' In this branch ActiveFskIndex is the pair index that Btn_Fsk_Copy_Click later reads
        ' back. The else branch sets ActiveKfskIndex instead and leaves ActiveFskIndex unchanged.
        If FSK.FskFlg = 0 Then

            ActiveFskIndex = stCB.SelectedIndex
            ' "##0" shows the years as a whole number, "0.00" shows the rate with two decimals,
            ' and "##0.000" shows the beam corrosion amount and speed with three.
            Txt_Fsk_Nensu.Text = Format(FSK.Tai(ActiveFskIndex), "##0")
            Txt_FskKui_Taiyou_Dnen.Text = Format(FSK.TaiDbNen(ActiveFskIndex), "##0")
            Txt_FskKui_Taiyou_Dbouritu.Text = Format(FSK.TaiDb(ActiveFskIndex), "0.00")
            Set_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(ActiveFskIndex))
            Txt_FskHari_Fskryo.Text = Format(FSK.Hari(ActiveFskIndex).GenFsk, "##0.000")
            Txt_FskHari_Fskspeed.Text = Format(FSK.Hari(ActiveFskIndex).TaiV, "##0.000")

            ' Only this mode relabels the copy button so that it names the other pair as the
            ' target. Both modes relabel the group boxes and the labels showing pile head
            ' elevation from Khn.Hari_H.
            Select Case ActiveFskIndex
                Case 0
                    Btn_Fsk_Copy.Text = "杭No3,4へ一括コピー"
                    Grp_FskKui.Text = "杭No1,2"
                    Grp_FskHari.Text = "横梁(1)"
                    Lbl_Kuitou.Text = "杭No1,2の杭頭標高は" & " " & Format(Khn.Hari_H(ActiveFskIndex), "##0.000") & " " & "(m)"
                    Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2)" & " " & "(年)"
                    Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2)" & " " & "(年)"
                    Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
                Case 1
                    Btn_Fsk_Copy.Text = "杭No1,2へ一括コピー"
                    Grp_FskKui.Text = "杭No3,4"
                    Grp_FskHari.Text = "横梁(2)"
                    Lbl_Kuitou.Text = "杭No3,4の杭頭標高は" & " " & Format(Khn.Hari_H(ActiveFskIndex), "##0.000") & " " & "(m)"
                    Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No3,4)" & " " & "(年)"
                    Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No3,4)" & " " & "(年)"
                    Lbl_Fsk_Denbou.Text = "電気防食率(杭No3,4)"

            End Select


        Else
            ActiveKfskIndex = stCB.SelectedIndex

            ' The pile index maps to its pair. For example, selecting index 2 (pile 3) gives GK =
            ' 1, so the grid shows FSK.Kui(2) while the years and beam values come from pair
            ' record 1.
            If ActiveKfskIndex = 0 Or ActiveKfskIndex = 1 Then
                GK = 0
            Else
                GK = 1
            End If

            Txt_Fsk_Nensu.Text = Format(FSK.Tai(GK), "##0")
            Set_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Kui(ActiveKfskIndex))
            Txt_FskKui_Taiyou_Dnen.Text = Format(FSK.TaiDbNen(GK), "##0")
            Txt_FskKui_Taiyou_Dbouritu.Text = Format(FSK.TaiDb(GK), "0.00")
            Txt_FskHari_Fskryo.Text = Format(FSK.Hari(GK).GenFsk, "##0.000")
            Txt_FskHari_Fskspeed.Text = Format(FSK.Hari(GK).TaiV, "##0.000")
            If ActiveKfskIndex = 0 Then
                Grp_FskKui.Text = "杭No1"
            ElseIf ActiveKfskIndex = 1 Then
                Grp_FskKui.Text = "杭No2"
            ElseIf ActiveKfskIndex = 2 Then
                Grp_FskKui.Text = "杭No3"
            Else
                Grp_FskKui.Text = "杭No4"
            End If


            Select Case GK
                Case 0
                    Grp_FskHari.Text = "横梁(1)"
                    Lbl_Kuitou.Text = "杭No1,2の杭頭標高は" & " " & Format(Khn.Hari_H(GK), "##0.000") & " " & "(m)"
                    Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2)" & " " & "(年)"
                    Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2)" & " " & "(年)"
                    Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
                Case 1
                    Grp_FskHari.Text = "横梁(2)"
                    Lbl_Kuitou.Text = "杭No3,4の杭頭標高は" & " " & Format(Khn.Hari_H(GK), "##0.000") & " " & "(m)"
                    Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No3,4)" & " " & "(年)"
                    Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No3,4)" & " " & "(年)"
                    Lbl_Fsk_Denbou.Text = "電気防食率(杭No3,4)"

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Unlike case navigation, this wraps around. In pair mode (FskFlg = 0), Left from 0 goes to 1
    ''' and Right from 1 goes to 0. In per-pile mode, Left from 0 goes to 3 and Right from 3 goes to
    ''' 0. The bounds are fixed at 2 and 4 rather than read from the item count, so the combo must
    ''' hold exactly that many entries for the mode.
    ''' </summary>
    Private Sub Btn_Fsk_Kui_Click(sender As Object, e As EventArgs) Handles Btn_Fsk_Left.Click, Btn_Fsk_Right.Click

        Dim BTType As Button = DirectCast(sender, Button)
        Dim Num As Integer = Cmb_Fsk_Kui.SelectedIndex
        Dim iLR As Integer

        If BTType.Name = "Btn_Fsk_Left" Then
            iLR = 1
        Else
            iLR = 2
        End If

        If FSK.FskFlg = 0 Then
            If Not Num = -1 Then
                Select Case iLR
                    Case 1
                        Num = Num - 1
                        If Num < 0 Then Num = 1
                    Case 2
                        Num = Num + 1
                        If Num >= 2 Then Num = 0
                End Select
                Cmb_Fsk_Kui.SelectedIndex = Num
            End If
        Else
            If Not Num = -1 Then
                Select Case iLR
                    Case 1
                        Num = Num - 1
                        If Num < 0 Then Num = 3
                    Case 2
                        Num = Num + 1
                        If Num >= 4 Then Num = 0
                End Select
                Cmb_Fsk_Kui.SelectedIndex = Num
            End If
        End If


    End Sub

    ''' <summary>
    ''' Soil layers follow the same split on DOS.JibFlg: two pair records in DOS.Jib indexed by
    ''' ActiveJibIndex, or four per-pile records in DOS.Kjib indexed by ActiveKjibIndex. Only pair
    ''' mode relabels the copy button.
    ''' </summary>
    Private Sub Cmb_Doso_Kui_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Doso_Kui.SelectedIndexChanged

        Dim stCB As ComboBox = DirectCast(sender, ComboBox)

        If DOS.JibFlg = 0 Then
            ActiveJibIndex = stCB.SelectedIndex
            Set_Grid_Dos_Data(GridofDoso, DOS.Jib(ActiveJibIndex))
            Select Case ActiveJibIndex
                Case 0
                    Btn_Doso_Copy.Text = "杭No3,4へ一括コピー"
                Case 1
                    Btn_Doso_Copy.Text = "杭No1,2へ一括コピー"
            End Select
        Else

            ActiveKjibIndex = stCB.SelectedIndex
            Set_Grid_Dos_Data(GridofDoso, DOS.Kjib(ActiveKjibIndex))

        End If

    End Sub


    ''' <summary>
    ''' Wrap-around navigation for the soil combo, with the same fixed bounds of 2 or 4 as the
    ''' corrosion navigation.
    ''' </summary>
    Private Sub Btn_Doso_Kui_Click(sender As Object, e As EventArgs) Handles Btn_Doso_Left.Click, Btn_Doso_Right.Click

        Dim BTType As Button = DirectCast(sender, Button)
        Dim Num As Integer = Cmb_Doso_Kui.SelectedIndex
        Dim iLR As Integer

        If BTType.Name = "Btn_Doso_Left" Then
            iLR = 1
        Else
            iLR = 2
        End If

        If DOS.JibFlg = 0 Then
            If Not Num = -1 Then
                Select Case iLR
                    Case 1
                        Num = Num - 1
                        If Num < 0 Then Num = 1
                    Case 2
                        Num = Num + 1
                        If Num >= 2 Then Num = 0
                End Select
                Cmb_Doso_Kui.SelectedIndex = Num
            End If
        Else
            If Not Num = -1 Then
                Select Case iLR
                    Case 1
                        Num = Num - 1
                        If Num < 0 Then Num = 3
                    Case 2
                        Num = Num + 1
                        If Num >= 4 Then Num = 0
                End Select
                Cmb_Doso_Kui.SelectedIndex = Num
            End If
        End If


    End Sub

    ''' <summary>
    ''' Asks for Yes/No confirmation. On Yes, it re-reads the active case from the combo and saves
    ''' the grids into it first, so the latest unsaved cell edit is included. It then copies that
    ''' case into every other case from 0 to MAXKNTNUM - 1.
    ''' </summary>
    Private Sub Btn_Hgai_Copy_Click(sender As Object, e As EventArgs) Handles Btn_Hgai_Copy.Click

        Dim msg As String = "データのコピー"
        Dim myStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
        Dim Res As MsgBoxResult
        Dim Num, Cnt, Cas As Integer

        Res = MsgBox("現在の他外力をすべてのCaseに適用します。" & vbCr & "よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msg)
        If Res = MsgBoxResult.Yes Then
            ActiveHgaiIndex = Cmb_Hgai_CaseNo.SelectedIndex
            Get_Grid_Hgai_Data(GridofGPow1, GridofGPow2, GAI.Hgai(ActiveHgaiIndex))
            For Num = 0 To MAXKNTNUM - 1 '最大10
                If Not Num = ActiveHgaiIndex Then
                    ' All four H entries and all four V entries are copied field by field. KUIFlg
                    ' is copied element by element into each target's own array, so the targets do
                    ' not end up pointing at the source array. The grids are not refreshed; other
                    ' cases show the copied values the next time they are selected.
                    For Cnt = 0 To 3
                        GAI.Hgai(Num).H(Cnt).Check = GAI.Hgai(ActiveHgaiIndex).H(Cnt).Check
                        GAI.Hgai(Num).H(Cnt).BziFlg = GAI.Hgai(ActiveHgaiIndex).H(Cnt).BziFlg
                        GAI.Hgai(Num).H(Cnt).KntFlg = GAI.Hgai(ActiveHgaiIndex).H(Cnt).KntFlg
                        GAI.Hgai(Num).H(Cnt).Name = GAI.Hgai(ActiveHgaiIndex).H(Cnt).Name
                        GAI.Hgai(Num).H(Cnt).Y = GAI.Hgai(ActiveHgaiIndex).H(Cnt).Y
                        GAI.Hgai(Num).H(Cnt).Pow = GAI.Hgai(ActiveHgaiIndex).H(Cnt).Pow
                        For Cas = 0 To 3
                            GAI.Hgai(Num).H(Cnt).KUIFlg(Cas) = GAI.Hgai(ActiveHgaiIndex).H(Cnt).KUIFlg(Cas)
                        Next
                    Next

                    For Cnt = 0 To 3
                        GAI.Hgai(Num).V(Cnt).Check = GAI.Hgai(ActiveHgaiIndex).V(Cnt).Check
                        GAI.Hgai(Num).V(Cnt).BziFlg = GAI.Hgai(ActiveHgaiIndex).V(Cnt).BziFlg
                        GAI.Hgai(Num).V(Cnt).KntFlg = GAI.Hgai(ActiveHgaiIndex).V(Cnt).KntFlg
                        GAI.Hgai(Num).V(Cnt).Name = GAI.Hgai(ActiveHgaiIndex).V(Cnt).Name
                        GAI.Hgai(Num).V(Cnt).X = GAI.Hgai(ActiveHgaiIndex).V(Cnt).X
                        GAI.Hgai(Num).V(Cnt).Pow = GAI.Hgai(ActiveHgaiIndex).V(Cnt).Pow
                        For Cas = 0 To 3
                            GAI.Hgai(Num).V(Cnt).KUIFlg(Cas) = GAI.Hgai(ActiveHgaiIndex).V(Cnt).KUIFlg(Cas)
                        Next
                    Next
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Before copying, the text boxes and grid are saved into pair record ActiveFskIndex. Val
    ''' returns 0 for text with no leading number. The loop over 0 to 1 then copies into the other
    ''' pair record only; the per-pile FSK.Kui records are not touched.
    ''' </summary>
    Private Sub Btn_Fsk_Copy_Click(sender As Object, e As EventArgs) Handles Btn_Fsk_Copy.Click

        Dim msg As String = "データのコピー"
        Dim myStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
        Dim Res As MsgBoxResult
        Dim Num As Integer

        Res = MsgBox("杭の腐食データを現在表示している腐食データでコピーします" & vbCr & "よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msg)
        If Res = MsgBoxResult.Yes Then
            FSK.Tai(ActiveFskIndex) = Val(Txt_Fsk_Nensu.Text)
            Get_Grid_Fsk_Data(GridofFsk0, GridofFsk1, FSK.Gate(ActiveFskIndex))
            FSK.TaiDbNen(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dnen.Text)
            FSK.TaiDb(ActiveFskIndex) = Val(Txt_FskKui_Taiyou_Dbouritu.Text)
            FSK.Hari(ActiveFskIndex).GenFsk = Val(Txt_FskHari_Fskryo.Text)
            FSK.Hari(ActiveFskIndex).TaiV = Val(Txt_FskHari_Fskspeed.Text)

            For Num = 0 To 1
                If Not Num = ActiveFskIndex Then
                    FSK.Tai(Num) = FSK.Tai(ActiveFskIndex)
                    FSK.Gate(Num).GenNum = FSK.Gate(ActiveFskIndex).GenNum
                    ' The arrays are cloned so the two pair records get separate arrays. A later
                    ' edit to one pair then does not change the other.
                    FSK.Gate(Num).GenH = FSK.Gate(ActiveFskIndex).GenH.Clone
                    FSK.Gate(Num).GenFsk = FSK.Gate(ActiveFskIndex).GenFsk.Clone
                    FSK.Gate(Num).TaiNum = FSK.Gate(ActiveFskIndex).TaiNum
                    FSK.Gate(Num).TaiH = FSK.Gate(ActiveFskIndex).TaiH.Clone
                    FSK.Gate(Num).TaiV = FSK.Gate(ActiveFskIndex).TaiV.Clone
                    FSK.Gate(Num).TaiBou = FSK.Gate(ActiveFskIndex).TaiBou.Clone
                    FSK.TaiDbNen(Num) = FSK.TaiDbNen(ActiveFskIndex)
                    FSK.TaiDb(Num) = FSK.TaiDb(ActiveFskIndex)
                    FSK.Hari(Num).GenFsk = FSK.Hari(ActiveFskIndex).GenFsk
                    FSK.Hari(Num).TaiV = FSK.Hari(ActiveFskIndex).TaiV

                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' The soil grid is saved into DOS.Jib(ActiveJibIndex) first. Its counts are then copied by
    ''' value and its layer arrays by Clone into the other pair record, so the two do not share
    ''' arrays. DOS.Kjib is not touched.
    ''' </summary>
    Private Sub Btn_Doso_Copy_Click(sender As Object, e As EventArgs) Handles Btn_Doso_Copy.Click

        Dim msg As String = "データのコピー"
        Dim myStyle As MsgBoxStyle = MsgBoxStyle.OkCancel
        Dim Res As MsgBoxResult
        Dim Num As Integer

        Res = MsgBox("杭の土層データを現在表示している土層データでコピーします" & vbCr & "よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msg)
        If Res = MsgBoxResult.Yes Then
            Get_Grid_Doso_Data(GridofDoso, DOS.Jib(ActiveJibIndex))

            For Num = 0 To 1
                If Not Num = ActiveJibIndex Then
                    DOS.Jib(Num).cokjn = DOS.Jib(ActiveJibIndex).cokjn
                    DOS.Jib(Num).ns = DOS.Jib(ActiveJibIndex).ns
                    DOS.Jib(Num).hh = DOS.Jib(ActiveJibIndex).hh.Clone
                    DOS.Jib(Num).c0 = DOS.Jib(ActiveJibIndex).c0.Clone
                    DOS.Jib(Num).kk = DOS.Jib(ActiveJibIndex).kk.Clone
                    DOS.Jib(Num).fsw = DOS.Jib(ActiveJibIndex).fsw.Clone
                    DOS.Jib(Num).Ksw = DOS.Jib(ActiveJibIndex).Ksw.Clone
                    DOS.Jib(Num).nn = DOS.Jib(ActiveJibIndex).nn.Clone
                    DOS.Jib(Num).kh = DOS.Jib(ActiveJibIndex).kh.Clone
                    DOS.Jib(Num).ee = DOS.Jib(ActiveJibIndex).ee.Clone
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Cuts the name to at most 60 bytes as Shift_JIS counts them. A name of 30 double-byte
    ''' characters therefore fits exactly.
    ''' </summary>
    Private Sub Text_LeaveMoji(sender As Object, e As EventArgs) Handles Txt_GyomName.Leave

        Dim Tx As TextBox = DirectCast(sender, TextBox)
        Tx.Text = Set_Moji(Tx.Text, 60)

    End Sub

    ''' <summary>
    ''' Rounds to a whole number on leaving the box. For example, "12.6" becomes "13", and text with
    ''' no leading number becomes "0".
    ''' </summary>
    Private Sub Text_Leave(sender As Object, e As EventArgs) Handles Txt_FskKui_Taiyou_Dnen.Leave, Txt_Fsk_Nensu.Leave

        Dim Tx As TextBox = DirectCast(sender, TextBox)
        Tx.Text = Format(Val(Tx.Text), "0")

    End Sub

    ''' <summary>
    ''' Reformats to one decimal. For example, "3.14" becomes "3.1", and an empty box becomes "0.0".
    ''' </summary>
    Private Sub Text_Leave0(sender As Object, e As EventArgs) Handles Txt_HKui12_B.Leave, Txt_HKui12_H.Leave, Txt_HKui12_t1.Leave, _
       Txt_HKui12_t2.Leave, Txt_HKui34_B.Leave, Txt_HKui34_H.Leave, Txt_HKui34_t1.Leave, Txt_HKui34_t2.Leave, Txt_HHari1_B.Leave, _
       Txt_HHari1_H.Leave, Txt_HHari1_t1.Leave, Txt_HHari1_t2.Leave, Txt_HHari2_B.Leave, Txt_HHari2_H.Leave, Txt_HHari2_t1.Leave, Txt_HHari2_t2.Leave, _
       Txt_KKui12_D.Leave, Txt_KKui12_t.Leave, Txt_KKui34_D.Leave, Txt_KKui34_t.Leave, Txt_RrkKaze_Gasuto.Leave, Txt_Pmnu_S_ShipL.Leave, Txt_Calqu_X.Leave, Txt_KhAlfa_Nkh.Leave, _
       Txt_KhAlfa_E0kh.Leave, _
       Txt_KadoHari1_B.Leave, Txt_KadoHari1_H.Leave, Txt_KadoHari1_r.Leave, Txt_KadoHari1_t.Leave, Txt_KadoHari2_B.Leave, _
       Txt_KadoHari2_H.Leave, Txt_KadoHari2_r.Leave, Txt_KadoHari2_t.Leave

        Dim Tx As TextBox = DirectCast(sender, TextBox)
        Tx.Text = Format(Val(Tx.Text), "0.0")

    End Sub

    ''' <summary>
    ''' Reformats to two decimals. For example, "0.5" becomes "0.50".
    ''' </summary>
    Private Sub Text_Leave00(sender As Object, e As EventArgs) Handles Txt_BbnSijiOshi_m2.Leave, Txt_BbnSijiOshi_Teiko2.Leave, Txt_BbnSijiOshi_Kjyu2.Leave, _
        Txt_BbnSijiOshi_m1.Leave, Txt_BbnSijiOshi_Teiko1.Leave, Txt_BbnSijiOshi_Kjyu1.Leave, Txt_BbnOryk_m2.Leave, Txt_BbnOryk_Teiko2.Leave, Txt_BbnOryk_Kjyu2.Leave, _
        Txt_BbnOryk_m1.Leave, Txt_BbnOryk_Teiko1.Leave, Txt_BbnOryk_Kjyu1.Leave, Txt_Neire_Xval.Leave, Txt_Lbuntan_Kui2.Leave, Txt_Lbuntan_Kui1.Leave, Txt_Lbuntan_Kui4.Leave, _
        Txt_Lbuntan_Kui3.Leave, Txt_BbnSijiHiki_m2.Leave, Txt_BbnSijiHiki_Teiko2.Leave, Txt_BbnSijiHiki_Kjyu2.Leave, Txt_BbnSijiHiki_m1.Leave, Txt_BbnSijiHiki_Teiko1.Leave, _
        Txt_BbnSijiHiki_Kjyu1.Leave, Txt_FskKui_Taiyou_Dbouritu.Leave, Txt_Sbuntan_Kui2.Leave, Txt_Sbuntan_Kui4.Leave, Txt_Sbuntan_Kui1.Leave, _
        Txt_Sbuntan_Kui3.Leave, Txt_RrkKaze_A.Leave, Txt_Kenin_Pow.Leave, Txt_Setugan_Pow.Leave

        Dim Tx As TextBox = DirectCast(sender, TextBox)
        Tx.Text = Format(Val(Tx.Text), "0.00")

    End Sub

    ''' <summary>
    ''' Reformats to three decimals. For example, "1.2" becomes "1.200".
    ''' </summary>
    Private Sub Text_Leave000(sender As Object, e As EventArgs) Handles Txt_Choi_HWL.Leave, Txt_Choi_LWL.Leave, Txt_Choi_Nini.Leave, _
        Txt_Uki_Kangen.Leave, Txt_Uki_Kissui.Leave, Txt_Uki_Long.Leave, Txt_Uki_Short.Leave, Txt_Hari1_Takasa.Leave, _
        Txt_Hari2_Takasa.Leave, Txt_GaiY_NiniTakasa.Leave, Txt_FskHari_Fskryo.Leave, Txt_FskHari_Fskspeed.Leave, _
        Txt_Doso_NenKijyun.Leave, Txt_HKui1_L.Leave, Txt_HKui3_L.Leave, Txt_Hari2_L.Leave, Txt_Hari1_L.Leave, _
        Txt_Umi_Tanjyu.Leave, _
       Txt_Tenba_HHWL.Leave, Txt_Tenba_Yoyu.Leave, Txt_Tenba_Hako.Leave, Txt_RrkKaze_Keisu.Leave, Txt_Kaze_Density.Leave, _
       Txt_UkiKaze_Keisu.Leave, Txt_Kaze_Speed.Leave, Txt_Cyoryu_Keisu.Leave, Txt_Cyoryu_Speed.Leave, Txt_RenketuChk_Kyoheni.Leave, _
       Txt_Pmnu_Kissui.Leave, Txt_KKui1_L.Leave, Txt_KKui2_L.Leave, Txt_KKui3_L.Leave, Txt_KKui4_L.Leave, _
       Txt_HKui2_L.Leave, Txt_HKui4_L.Leave, Txt_Fmnu_Add_L.Leave, Txt_Fmnu_Add_S.Leave, Txt_UkiKaze_Add_L.Leave, Txt_UkiKaze_Add_S.Leave

        Dim Tx As TextBox = DirectCast(sender, TextBox)
        Tx.Text = Format(Val(Tx.Text), "0.000")

    End Sub

    ''' <summary>
    ''' Character 16 of "Btn_Calgrid_DelN" is the digit N, so each button clears row 0 through 9 of
    ''' GridofCombi000. Each cell's image flag in that row is cleared and its image reapplied,
    ''' column 1's text is blanked, and Set_GridofCellEditData runs once after the loop.
    ''' </summary>
    Private Sub Btn_Calgrid_Del1_Click(sender As Object, e As EventArgs) Handles Btn_Calgrid_Del0.Click, Btn_Calgrid_Del1.Click, _
            Btn_Calgrid_Del2.Click, Btn_Calgrid_Del3.Click, Btn_Calgrid_Del4.Click, Btn_Calgrid_Del5.Click, Btn_Calgrid_Del6.Click, _
            Btn_Calgrid_Del7.Click, Btn_Calgrid_Del8.Click, Btn_Calgrid_Del9.Click

        Dim BTType As Button = DirectCast(sender, Button)
        Dim Num As Integer = Val(Mid(BTType.Name, 16, 1))
        Dim cnt As Integer

        For cnt = 0 To GridofCombi000.ColumnCount - 1
            GridofCombi000.ImgValue(Num, cnt) = False
            GridofCombi000.AEC_Set_Image(Num, cnt)
            If cnt = 1 Then
                GridofCombi000.Rows(Num).Cells(1).Value = ""
            End If
        Next

        GridofCombi000.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' Toggles MD_TXT_SEL_FLG on each mouse down, and Txt_gm_Enter resets it to False. The first
    ''' click after entering a box therefore sets it True and selects all the text. A second click
    ''' sets it False and leaves the caret where the click put it, and a third click selects all
    ''' again.
    ''' </summary>
    Private Sub Txt_MouseDown(sender As Object, e As EventArgs) Handles Txt_Choi_Nini.MouseDown, Txt_Choi_HWL.MouseDown, Txt_Choi_LWL.MouseDown, _
        Txt_Uki_Kissui.MouseDown, Txt_Uki_Kangen.MouseDown, Txt_Uki_Short.MouseDown, Txt_Uki_Long.MouseDown, Txt_Hari1_Takasa.MouseDown, Txt_Hari2_Takasa.MouseDown, _
        Txt_BbnSijiOshi_m2.MouseDown, Txt_BbnSijiOshi_Teiko2.MouseDown, Txt_BbnSijiOshi_Kjyu2.MouseDown, Txt_BbnSijiOshi_m1.MouseDown, Txt_BbnSijiOshi_Teiko1.MouseDown, _
        Txt_BbnSijiOshi_Kjyu1.MouseDown, Txt_BbnOryk_m2.MouseDown, Txt_BbnOryk_Teiko2.MouseDown, Txt_BbnOryk_Kjyu2.MouseDown, Txt_BbnOryk_m1.MouseDown, _
        Txt_BbnOryk_Teiko1.MouseDown, Txt_BbnOryk_Kjyu1.MouseDown, Txt_Neire_Xval.MouseDown, Txt_GaiY_NiniTakasa.MouseDown, Txt_Lbuntan_Kui2.MouseDown, _
        Txt_Lbuntan_Kui1.MouseDown, Txt_Lbuntan_Kui4.MouseDown, Txt_Lbuntan_Kui3.MouseDown, Txt_BbnSijiHiki_m2.MouseDown, Txt_BbnSijiHiki_Teiko2.MouseDown, _
        Txt_BbnSijiHiki_Kjyu2.MouseDown, Txt_BbnSijiHiki_m1.MouseDown, Txt_BbnSijiHiki_Teiko1.MouseDown, Txt_BbnSijiHiki_Kjyu1.MouseDown, Txt_Calqu_X.MouseDown, _
        Txt_KhAlfa_E0kh.MouseDown, Txt_KhAlfa_Nkh.MouseDown, Txt_FskKui_Taiyou_Dnen.MouseDown, Txt_FskKui_Taiyou_Dbouritu.MouseDown, Txt_Fsk_Nensu.MouseDown, _
        Txt_FskHari_Fskryo.MouseDown, Txt_FskHari_Fskspeed.MouseDown, Txt_Doso_NenKijyun.MouseDown, Txt_HKui12_t2.MouseDown, Txt_HKui12_t1.MouseDown, _
        Txt_HKui12_B.MouseDown, Txt_HKui12_H.MouseDown, Txt_HKui1_L.MouseDown, Txt_HKui34_t2.MouseDown, Txt_HKui34_t1.MouseDown, Txt_HKui34_B.MouseDown, _
        Txt_HKui34_H.MouseDown, Txt_HKui3_L.MouseDown, Txt_Sbuntan_Kui2.MouseDown, Txt_Sbuntan_Kui4.MouseDown, Txt_Sbuntan_Kui1.MouseDown, Txt_Sbuntan_Kui3.MouseDown, _
        Txt_Hari2_L.MouseDown, Txt_Hari1_L.MouseDown, Txt_Umi_Tanjyu.MouseDown, Txt_Tenba_HHWL.MouseDown, Txt_Tenba_Yoyu.MouseDown, Txt_Tenba_Hako.MouseDown, _
        Txt_RrkKaze_Keisu.MouseDown, Txt_RrkKaze_Gasuto.MouseDown, Txt_RrkKaze_A.MouseDown, Txt_Kaze_Density.MouseDown, Txt_UkiKaze_Keisu.MouseDown, _
        Txt_Kaze_Speed.MouseDown, Txt_Kenin_Pow.MouseDown, Txt_Setugan_Pow.MouseDown, Txt_Cyoryu_Keisu.MouseDown, Txt_Cyoryu_Speed.MouseDown, _
        Txt_RenketuChk_Kyoheni.MouseDown, Txt_Fmnu_Add_L.MouseDown, Txt_Fmnu_Add_S.MouseDown, Txt_UkiKaze_Add_L.MouseDown, Txt_UkiKaze_Add_S.MouseDown, _
        Txt_Pmnu_S_ShipL.MouseDown, Txt_Pmnu_Kissui.MouseDown, Txt_HKui2_L.MouseDown, Txt_HKui4_L.MouseDown, Txt_KKui4_L.MouseDown, Txt_KKui34_t.MouseDown, _
        Txt_KKui34_D.MouseDown, Txt_KKui3_L.MouseDown, Txt_KKui2_L.MouseDown, Txt_KKui12_t.MouseDown, Txt_KKui12_D.MouseDown, Txt_KKui1_L.MouseDown, _
        Txt_HHari2_t2.MouseDown, Txt_HHari2_t1.MouseDown, Txt_HHari2_B.MouseDown, Txt_HHari2_H.MouseDown, Txt_HHari1_H.MouseDown, Txt_HHari1_t1.MouseDown, Txt_HHari1_t2.MouseDown, _
        Txt_HHari1_B.MouseDown, Txt_KadoHari1_r.MouseDown, Txt_KadoHari1_t.MouseDown, Txt_KadoHari1_B.MouseDown, Txt_KadoHari1_H.MouseDown, _
        Txt_KadoHari2_r.MouseDown, Txt_KadoHari2_t.MouseDown, Txt_KadoHari2_B.MouseDown, Txt_KadoHari2_H.MouseDown

        Dim Tx As TextBox = DirectCast(sender, TextBox)

        If Not MD_TXT_SEL_FLG Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG Then Tx.SelectAll()


    End Sub

    ''' <summary>
    ''' Resetting the flag here makes the next MouseDown select all. The status strip label tssl1 is
    ''' overwritten with Disp_Msg's result each time a box gets focus.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_Choi_Nini.Enter, Txt_Choi_HWL.Enter, Txt_Choi_LWL.Enter, _
        Txt_Uki_Kissui.Enter, Txt_Uki_Kangen.Enter, Txt_Uki_Short.Enter, Txt_Uki_Long.Enter, Txt_Hari1_Takasa.Enter, Txt_Hari2_Takasa.Enter, _
        Txt_BbnSijiOshi_m2.Enter, Txt_BbnSijiOshi_Teiko2.Enter, Txt_BbnSijiOshi_Kjyu2.Enter, Txt_BbnSijiOshi_m1.Enter, Txt_BbnSijiOshi_Teiko1.Enter, _
        Txt_BbnSijiOshi_Kjyu1.Enter, Txt_BbnOryk_m2.Enter, Txt_BbnOryk_Teiko2.Enter, Txt_BbnOryk_Kjyu2.Enter, Txt_BbnOryk_m1.Enter, _
        Txt_BbnOryk_Teiko1.Enter, Txt_BbnOryk_Kjyu1.Enter, Txt_Neire_Xval.Enter, Txt_GaiY_NiniTakasa.Enter, Txt_Lbuntan_Kui2.Enter, _
        Txt_Lbuntan_Kui1.Enter, Txt_Lbuntan_Kui4.Enter, Txt_Lbuntan_Kui3.Enter, Txt_BbnSijiHiki_m2.Enter, Txt_BbnSijiHiki_Teiko2.Enter, _
        Txt_BbnSijiHiki_Kjyu2.Enter, Txt_BbnSijiHiki_m1.Enter, Txt_BbnSijiHiki_Teiko1.Enter, Txt_BbnSijiHiki_Kjyu1.Enter, Txt_Calqu_X.Enter, _
        Txt_KhAlfa_E0kh.Enter, Txt_KhAlfa_Nkh.Enter, Txt_FskKui_Taiyou_Dnen.Enter, Txt_FskKui_Taiyou_Dbouritu.Enter, Txt_Fsk_Nensu.Enter, _
        Txt_FskHari_Fskryo.Enter, Txt_FskHari_Fskspeed.Enter, Txt_Doso_NenKijyun.Enter, Txt_HKui12_t2.Enter, Txt_HKui12_t1.Enter, _
        Txt_HKui12_B.Enter, Txt_HKui12_H.Enter, Txt_HKui1_L.Enter, Txt_HKui34_t2.Enter, Txt_HKui34_t1.Enter, Txt_HKui34_B.Enter, _
        Txt_HKui34_H.Enter, Txt_HKui3_L.Enter, Txt_Sbuntan_Kui2.Enter, Txt_Sbuntan_Kui4.Enter, Txt_Sbuntan_Kui1.Enter, Txt_Sbuntan_Kui3.Enter, _
        Txt_Hari2_L.Enter, Txt_Hari1_L.Enter, Txt_Umi_Tanjyu.Enter, Txt_Tenba_HHWL.Enter, Txt_Tenba_Yoyu.Enter, Txt_Tenba_Hako.Enter, _
        Txt_RrkKaze_Keisu.Enter, Txt_RrkKaze_Gasuto.Enter, Txt_RrkKaze_A.Enter, Txt_Kaze_Density.Enter, Txt_UkiKaze_Keisu.Enter, _
        Txt_Kaze_Speed.Enter, Txt_Kenin_Pow.Enter, Txt_Setugan_Pow.Enter, Txt_Cyoryu_Keisu.Enter, Txt_Cyoryu_Speed.Enter, _
        Txt_RenketuChk_Kyoheni.Enter, Txt_Fmnu_Add_L.Enter, Txt_Fmnu_Add_S.Enter, Txt_UkiKaze_Add_L.Enter, Txt_UkiKaze_Add_S.Enter, _
        Txt_Pmnu_S_ShipL.Enter, Txt_Pmnu_Kissui.Enter, Txt_HKui2_L.Enter, Txt_HKui4_L.Enter, Txt_KKui4_L.Enter, Txt_KKui34_t.Enter, _
        Txt_KKui34_D.Enter, Txt_KKui3_L.Enter, Txt_KKui2_L.Enter, Txt_KKui12_t.Enter, Txt_KKui12_D.Enter, Txt_KKui1_L.Enter, _
        Txt_HHari2_t2.Enter, Txt_HHari2_t1.Enter, Txt_HHari2_B.Enter, Txt_HHari2_H.Enter, Txt_HHari1_H.Enter, Txt_HHari1_t1.Enter, Txt_HHari1_t2.Enter, _
        Txt_HHari1_B.Enter, Txt_KadoHari1_r.Enter, Txt_KadoHari1_t.Enter, Txt_KadoHari1_B.Enter, Txt_KadoHari1_H.Enter, _
        Txt_KadoHari2_r.Enter, Txt_KadoHari2_t.Enter, Txt_KadoHari2_B.Enter, Txt_KadoHari2_H.Enter

        MD_TXT_SEL_FLG = False
        tssl1.Text = Disp_Msg(sender)

    End Sub

    ''' <summary>
    ''' For a TextBox, the message is looked up by control name through Disp_Msg_Txt. For every
    ''' other sender type, including the ones listed with empty branches, the message stays an empty
    ''' string.
    ''' </summary>
    Public Function Disp_Msg(sender As Object) As String

        Dim MSG As String = ""

        If TypeOf sender Is TextBox Then
            Dim StrTextBox As TextBox = DirectCast(sender, TextBox)
            MSG = Disp_Msg_Txt(StrTextBox.Name)
        ElseIf TypeOf sender Is RadioButton Then
        ElseIf TypeOf sender Is ComboBox Then
        ElseIf TypeOf sender Is CheckBox Then
        ElseIf TypeOf sender Is GroupBox Then
        ElseIf TypeOf sender Is Button Then
        End If

        Disp_Msg = MSG

    End Function

    Private Function Disp_Msg_Txt(ObjName As String) As String


        Disp_Msg_Txt = ""

    End Function

    ''' <summary>
    ''' ToolBt are toggle buttons and ToolBL records which tab is active. The first branch runs only
    ''' when the button is now checked and was not already the active one. The loop uses
    ''' Tab_gm.Length to index ToolBt and ToolBL as well, so both arrays must be at least that long.
    ''' </summary>
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)

        Dim Num As Integer

        ' For example, with tab 2 active: clicking tool 3 finds it checked while ToolBL(3) is
        ' False, so it switches tabs. Clicking tool 2 again unchecks it while ToolBL(2) is True,
        ' so the ElseIf branch re-checks it and one tab always stays selected.
        If ToolBt(Index).Checked And ToolBt(Index).Checked = Not ToolBL(Index) Then

            ToolBL(Index) = True

            ' Every tab is hidden and disabled, and every other tool button is unchecked and
            ' marked inactive, before the chosen tab is shown and focused.
            For Num = 0 To Tab_gm.Length - 1
                Tab_gm(Num).Enabled = False : Tab_gm(Num).Visible = False
                If Not Index = Num Then
                    ToolBL(Num) = False : ToolBt(Num).Checked = False
                End If
            Next
            Tab_gm(Index).Enabled = True : Tab_gm(Index).Visible = True : Tab_gm(Index).Focus()

            SetTabData(Index)
            ' Enabled and Visible are applied again after SetTabData, so the chosen tab ends up
            ' shown whatever state SetTabData leaves it in. SelPtnB then records the index.
            Tab_gm(Index).Enabled = True : Tab_gm(Index).Visible = True
            SelPtnB = Index

        ElseIf Not ToolBt(Index).Checked And ToolBL(Index) Then
            ToolBt(Index).Checked = True
        End If


    End Sub

    ''' <summary>
    ''' Builds the result one character at a time while keeping a running Shift_JIS byte count: 2
    ''' for each double-byte character and 1 otherwise. It stops at the first character that would
    ''' push the count past p, so a double-byte character is never split. The result is trimmed, so
    ''' it can end up shorter than p bytes. An empty input returns an empty string.
    ''' </summary>
    Private Function Set_Moji(Moji As String, p As Integer) As String
        ' Static keeps the encoding lookup to once per form instance instead of once per call.
        Static enc As Encoding = Encoding.GetEncoding("Shift_JIS")

        Dim SubM, strSet As String
        Dim Num, Cnt As Integer
        Dim Flg As Boolean = False

        strSet = ""
        Cnt = 0

        For Num = 0 To Moji.Length - 1
            SubM = Mid(Moji, Num + 1, 1)
            If enc.GetByteCount(SubM) = 2 Then
                Cnt = Cnt + 2
            Else
                Cnt = Cnt + 1
            End If

            ' For example, with p = 60 and 58 bytes already used, "A" brings the count to 59 and
            ' is kept. A double-byte character would instead bring it to 61 and end the loop.
            If Cnt <= p Then
                strSet = strSet + SubM
            Else
                Exit For
            End If

        Next

        Return Trim(strSet)

    End Function

End Class
