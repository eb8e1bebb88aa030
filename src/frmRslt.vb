''' <summary>
''' The results of the last calculation (Rst, filled by GetRstData), read-only. The blocks follow
''' the input flags GetRstData read them by; a flag of -1 (no result) shows as "－".
''' </summary>
Public Class frmRslt
    Inherits System.Windows.Forms.Form

    Private WithEvents Grid As New DataGridView
    Private WithEvents Btn_Close As New Button

    Public Sub New()
        Text = "計算結果"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ClientSize = New Size(760, 560)

        Grid.SetBounds(8, 8, 744, 506)
        Grid.ReadOnly = True
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.RowHeadersVisible = False
        For Each h As String In New String() {"項目", "フラグ", "値1", "値2", "値3", "値4"}
            Grid.Columns.Add(h, h)
        Next
        ' Column 0 holds the longest labels, such as the direction and name headings, so it gets a
        ' wider column while the other five keep their default width.
        Grid.Columns(0).Width = 220

        Btn_Close.Text = "閉じる"
        Btn_Close.SetBounds(672, 522, 80, 30)
        ' Esc clicks Btn_Close, so it closes the form through the same handler as a mouse click.
        CancelButton = Btn_Close
        Controls.Add(Grid)
        Controls.Add(Btn_Close)
    End Sub

    Private Sub frmRslt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Hoko() As String = {"長手直角方向", "短手直角方向"}
        Dim i, j, k As Integer

        ' Choose is one-based, hence the +1: flag 0 gives the first text and 1 the second, while a
        ' flag of -1 gives index 0, for which Choose returns Nothing, so that cell stays empty as
        ' Flg shows －.
        Grid.Rows.Add("設計法", Flg(Rst.SkiFlg), Choose(Rst.SkiFlg + 1, "港湾基準", "漁港基準"))
        Grid.Rows.Add("部分係数", Flg(Rst.BbnFlg), Choose(Rst.BbnFlg + 1, "検討する(H30基準)", "検討しない(H11基準)"))
        Grid.Rows.Add("根入れ長の照査法", Flg(Rst.NeireFlg), Choose(Rst.NeireFlg + 1, "Σβn・Ln ≧ X", "L ≧ X/β"))

        ' i picks the direction: it indexes Hoko, Khn.ChkDirectFlg and the first index of
        ' Rst.OrykShji and Rst.NirKui, so a direction whose flag is not 1 adds no rows in this
        ' loop.
        For i = 0 To 1
            If Khn.ChkDirectFlg(i) = 1 Then
                For j = 0 To MAXKNTNUM - 1
                    If CJ.KjFlag(j, 0) = 1 Then
                        With Rst.OrykShji(i, j)
                            Grid.Rows.Add("【" & Hoko(i) & "】 " & Rst.Name(j))
                            ' Rows.Add fills columns from the left, so this row relabels 値1 to 値3
                            ' for the rows under it.
                            Grid.Rows.Add("", "", "分子", "分母", "比率")
                            For k = 0 To 3
                                Grid.Rows.Add("杭No" & k + 1 & " 応力度", Flg(.Kui(k).Oryk_Flg), N(.Kui(k).Oryk_Bunsi), N(.Kui(k).Oryk_Bunbo), Ratio(.Kui(k).Oryk_Bunsi, .Kui(k).Oryk_Bunbo))
                            Next
                            ' Beam rows appear only in the first direction and only when
                            ' Khn.HariFlg is not 2.
                            If i = 0 And Khn.HariFlg <> 2 Then
                                For k = 0 To 1
                                    Grid.Rows.Add("横梁(" & k + 1 & ") 応力度", Flg(.Hari(k).Oryk_Flg), N(.Hari(k).Oryk_Bunsi), N(.Hari(k).Oryk_Bunbo), Ratio(.Hari(k).Oryk_Bunsi, .Hari(k).Oryk_Bunbo))
                                Next
                            End If
                            For k = 0 To 3
                                Grid.Rows.Add("杭No" & k + 1 & " 支持力", Flg(.Kui(k).Sji_Flg), N(.Kui(k).Sji_Bunsi), N(.Kui(k).Sji_Bunbo), Ratio(.Kui(k).Sji_Bunsi, .Kui(k).Sji_Bunbo))
                            Next
                            Grid.Rows.Add("", "", "変位", "許容変位", "比率")
                            For k = 0 To 3
                                Grid.Rows.Add("杭No" & k + 1 & " 変位", Flg(.Kui(k).Heni_Flg), N(.Kui(k).Heni), N(.Kui(k).KyoHeni), Ratio(.Kui(k).Heni, .Kui(k).KyoHeni))
                            Next
                        End With
                    End If
                Next

                Grid.Rows.Add("【" & Hoko(i) & "】 根入れ長")
                ' The heading here and the rows in the loop below pick their columns by the same
                ' CJ.NeireFlg test, so a change to one must be matched in the other or the labels
                ' stop fitting the values.
                If CJ.NeireFlg = 0 Then
                    Grid.Rows.Add("", "", "f", "必要根入れ長", "換算根入長/杭径", "根入れ長(m)")
                Else
                    Grid.Rows.Add("", "", "f", "必要根入れ長", "根入れ長(m)", "必要根入れ長(m)")
                End If
                For k = 0 To 3
                    With Rst.NirKui(i, k)
                        If CJ.NeireFlg = 0 Then
                            Grid.Rows.Add("杭No" & k + 1, Flg(.NeiFlg), N(.f), N(.NesNeire), N(.SgBL), N(.XVal))
                        Else
                            Grid.Rows.Add("杭No" & k + 1, Flg(.NeiFlg), N(.f), N(.NesNeire), N(.XVal), N(.NesXval))
                        End If
                    End With
                Next
            End If
        Next

        ' These rows come for both directions, whatever Khn.ChkDirectFlg holds.
        Grid.Rows.Add("【杭天端】")
        Grid.Rows.Add("", "", "杭頭変位", "必要杭頭変位(m)")
        For i = 0 To 1
            Grid.Rows.Add(Hoko(i), Flg(Rst.TenbFlg(i)), N(Rst.Tenb(i)), N(Rst.Nes_Tenb(i)))
        Next
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Close()
    End Sub

    Private Function Flg(ByVal v As Integer) As String
        ' Any flag other than -1 prints as its number, e.g. 1 gives "1".
        Return If(v = -1, "－", CStr(v))
    End Function

    Private Function N(ByVal v As Double) As String
        ' Three decimals, rounded: 1.23456 shows as 1.235.
        Return Format(v, "0.000")
    End Function

    Private Function Ratio(ByVal a As Double, ByVal b As Double) As String
        ' A zero denominator shows － rather than dividing; otherwise e.g. 12 and 48 give 0.250.
        Return If(b = 0, "－", Format(a / b, "0.000"))
    End Function

End Class
