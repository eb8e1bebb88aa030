' Builds world-coordinate outlines for a plan view and two side views, fits a view window around
' them, and paints them with GDI+ onto a caller's Graphics. The body is an Sl-wide rectangle, with
' four piles (杭) and two joining rectangles in the plan view. Draw_MSK is the entry point. It
' checks the inputs, reads the picture box size and empties every outline with Init, then runs a
' builder (Msk_Soku_xy or Msk_Heimen_xy), Msk_Pic_Min_Max, Msk_Pic_Scl and a display routine, in
' that order. The builders fill the module-level point lists (cwall_zahyo) and segment lists
' (cwall_line). The window fields x_min..y_max and pd.scl, kx, ky, Gx and Gy carry the
' world-to-pixel mapping from step to step. Points are mapped as gx = Int((x - x_min) * pd.scl)
' and gy = Int((y_max - y) * pd.scl), so world y grows upward while pixel y grows downward.
Imports System.Math
Module Dsp_Msk

#Region "定義"
    ''' <summary>
    ''' Point list for one outline. np counts the filled entries of x and y, and segment records
    ''' refer to points by their index here. Init must run before any point is written, since the
    ''' arrays are not allocated until then.
    ''' </summary>
    Public Structure cwall_zahyo
        Public np As Integer                 '座標点数
        Public x() As Double                 '左から右へのX座標
        Public y() As Double                 '右から左へのY座標
        Public SW(,) As Integer               '＋側:0  －側:1
        ''' <summary>
        ''' ReDim without Preserve allocates and zeroes both coordinate arrays, so points from an
        ''' earlier drawing are discarded; Draw_MSK calls it on every outline before a builder runs.
        ''' </summary>
        Sub Init()
            ReDim x(PLMAX)          '座標配列　値10.0 -999.9
            ReDim y(PLMAX)          '座標配列　値10.0 -999.9
            ReDim SW(PLMAX, 20)                '＋側:0  －側:1
        End Sub
    End Structure

    ''' <summary>
    ''' Segment list paired with a cwall_zahyo: segment k joins points ps(k) and pe(k) of that
    ''' outline, and nl counts the filled segments. The display routines pick a pen from tp: 0 draws
    ''' a solid white line, 2 and 3 use the routine's p1 and p2 pens, and any other value, including
    ''' 1, draws nothing.
    ''' </summary>
    Public Structure cwall_line
        Public nl As Integer
        Public tp() As Integer    '0:範囲外　1:範囲線　2:描画範囲線　3:寸法線
        Public SW() As Integer                '＋側:0  －側:1
        Public ps() As Integer    '開始座標点番号
        Public pe() As Integer    '終了座標点番号
        ''' <summary>
        ''' Allocates PLMAX + 1 entries for each segment field and zeroes them; builders then fill
        ''' from index 0 upward while advancing nl.
        ''' </summary>
        Sub Init()
            ReDim tp(PLMAX)
            ReDim SW(PLMAX)
            ReDim ps(PLMAX)
            ReDim pe(PLMAX)
        End Sub
    End Structure

    Public Const PAI = 3.14159265358979
    ''' <summary>
    ''' Highest index that Init allocates for points and segments; the builders here store at most
    ''' 12 points and 12 segments per outline, far inside this bound.
    ''' </summary>
    Const PLMAX = 1024

    ''' <summary>
    ''' World-coordinate window mapped onto the picture box. Msk_Pic_Min_Max and Msk_Pic_Scl set it,
    ''' Big_Disp and Small_Disp reshape it, and each display routine rebuilds it from pd before
    ''' drawing; x_min and y_max are the origin of the pixel mapping.
    ''' </summary>
    Dim x_min As Double              '表示範囲座標 X最小 
    Dim x_max As Double              '表示範囲座標 X最大 
    Dim y_min As Double              '表示範囲座標 Y最小 
    Dim y_max As Double              '表示範囲座標 Y最大 

    ''' <summary>
    ''' Pixel extent of the drawing area, read from the picture box client rectangle in Draw_MSK;
    ''' zx_max and zy_max hold the width and height, and Msk_Pic_Scl subtracts the minimums to get
    ''' pixel spans.
    ''' </summary>
    Dim zx_min As Integer            '描画エリア 左上座標 
    Dim zx_max As Integer            '描画エリア 右下座標 
    Dim zy_min As Integer            '描画エリア 左上座標 
    Dim zy_max As Integer            '描画エリア 右下座標 

    ''' <summary>
    ''' Fill colours for soil layers in the side views, indexed directly by the brush numbers
    ''' Set_Dos_BrushNumber assigns; Set_Color must have filled it before a side view is drawn.
    ''' </summary>
    Dim Ds_Color() As Color
    Dim Choi As Double
    ''' <summary>
    ''' One flag per level row (0, 1, 2) that Msk_Soku_Disp sets to 1 when any pile row has that
    ''' level switched on together with KNTPT; only flagged levels get a cyan line and label. The
    ''' array is module state, so it is cleared at the start of every side-view drawing.
    ''' </summary>
    Dim ChoiFlg(2) As Integer

    ''' <summary>
    ''' Outline of the main body: four corner points stored by whichever builder ran last, with
    ''' Ukiln holding the four segments that close them.
    ''' </summary>
    Dim Ukizh As cwall_zahyo
    ''' <summary>
    ''' Per side-view pile, the indices of its two right-hand corners: column 0 is the bottom-right
    ''' corner and column 1 the top-right corner, set by Msk_Soku_xy and used for elevation labels
    ''' and pile names.
    ''' </summary>
    Dim kizh_np(2, 1) As Integer
    ''' <summary>
    ''' Indices of the bottom-left and top-left corners of the side-view body, whose heights
    ''' Msk_Soku_Disp prints on the left.
    ''' </summary>
    Dim ukizh_np(1) As Integer

    Public Ukiln As cwall_line
    ''' <summary>
    ''' Pile outlines with their segment lists in Kiln: entries 0 to 3 are the four plan-view piles,
    ''' while side views use only entries 0 and 1. A circular plan-view pile stores just one anchor
    ''' point and no segments.
    ''' </summary>
    Dim Kizh(4) As cwall_zahyo
    ''' <summary>
    ''' Two rectangles joining the upper and lower pile on each side of the plan view, with segments
    ''' in Hriln; they are built and drawn only while Khn.HariFlg is not 2.
    ''' </summary>
    Dim Hrizh(2) As cwall_zahyo
    Public Kiln(4) As cwall_line
    Public Hriln(2) As cwall_line
    Public PW_np As Integer

    'カラー変更用
    Public Pcw(3) As Integer
    ''' <summary>
    ''' Hcw holds one colour selector per plan-view rectangle, copied from the chosen member's
    ''' TypeFlg in Msk_Heimen_xy: 0 picks a half-transparent DeepSkyBlue fill, and any other value
    ''' picks a half-transparent DodgerBlue. Pcw, just above, holds the selector for each pile, with
    ''' values 0 to 3.
    ''' </summary>
    Public Hcw(1) As Integer
    Public Kcw() As Integer

#End Region

#Region "平面図表示ルーチン"
    ''' <summary>
    ''' Paints the plan view from the outlines Msk_Heimen_xy built. It fills the body, piles and
    ''' rectangles first, draws all their edges on top, and then adds the overall-width,
    ''' overall-depth and per-side spacing dimensions. It relies on pd already holding the scale and
    ''' centre from Msk_Pic_Scl. It returns without clearing when the body has no segments, and
    ''' returns after only clearing when the scale is below 0.0001 or either Khn.Hari_L entry is
    ''' zero. Pic_gm is not read.
    ''' </summary>
    Sub Msk_Heimen_Disp(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)
        Dim x1 As Double    '始点のX
        Dim y1 As Double    '始点のY
        Dim x2 As Double    '終点のX
        Dim y2 As Double    '終点のY
        Dim gxa As Integer  '描画座標　始点
        Dim gya As Integer  '描画座標　始点
        Dim gxb As Integer  '描画座標　終点
        Dim gyb As Integer  '描画座標　終点
        Dim p1 As New Pen(Color.White, 1)   '描画ペン
        Dim p2 As New Pen(Color.White, 1)   '描画ペン
        Dim i As Integer
        Dim OBJ_np As Integer
        Dim Ens As Integer
        Dim Pts() As Point

        Dim obFnt As System.Drawing.Font
        Dim obFnt2 As System.Drawing.Font
        Dim N_Pixel As Single

        ' The pens are created before these checks, so every early exit disposes them as well as
        ' the normal end of the routine.
        If Ukiln.nl <= 0 Then p1.Dispose() : p2.Dispose() : Exit Sub
        Pic_bm.Clear(Color.Black)
        If pd.scl < 0.0001 Then p1.Dispose() : p2.Dispose() : Exit Sub
        For i = 0 To 1
            If Khn.Hari_L(i) = 0 Then p1.Dispose() : p2.Dispose() : Exit Sub
        Next
        ' Fonts are created only after the early exits and disposed at the end; obFnt carries the
        ' dimension text and obFnt2 the title.
        obFnt = New System.Drawing.Font("ＭＳ ゴシック", 11)
        obFnt2 = New System.Drawing.Font("ＭＳ ゴシック", 14)
        N_Pixel = 15
        Pic_bm.DrawString("平面図", obFnt2, Brushes.Yellow, 10, N_Pixel * 0.5)

        'スケール変換
        x_min = pd.kx - pd.Gx / pd.scl
        ' The window is rebuilt from pd's centre and half-size: for example kx 0, Gx 300 and scl
        ' 50 give x from -6 to 6. A window set directly by Big_Disp or Small_Disp is therefore
        ' replaced here unless Msk_Pic_Scl ran after it.
        y_min = pd.ky - pd.Gy / pd.scl
        x_max = pd.kx + pd.Gx / pd.scl
        y_max = pd.ky + pd.Gy / pd.scl

        ' Every stored body point becomes a polygon vertex in stored order, so the fill depends on
        ' the builder storing the corners in order around the rectangle.
        ReDim Pts(Ukizh.np - 1)
        For i = 0 To Ukizh.np - 1
            x1 = Ukizh.x(i)
            y1 = Ukizh.y(i)
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
            Pts(i).X = gxa
            Pts(i).Y = gya
        Next i
        Pic_bm.FillPolygon(Brushes.DimGray, Pts, Drawing2D.FillMode.Winding)

        ' KuiFlg 0 means each pile is a single anchor point drawn as a circle; any other value
        ' means each pile is a closed polygon with its own segment list.
        If Khn.KuiFlg = 0 Then
            For i = 0 To 3
                ' Piles 0 and 1 take their size from KJ entry 0, and piles 2 and 3 from entry 1.
                If i = 0 Or i = 1 Then OBJ_np = 0 Else OBJ_np = 1       '１本目：０　２本目：１
                ReDim Pts(Kizh(i).np - 1)
                For j As Integer = 0 To Kizh(i).np - 1
                    x1 = Kizh(i).x(j)
                    y1 = Kizh(i).y(j)
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                    ' Circle diameter in pixels is the stored size divided by 1000, times the
                    ' scale; for example, Sg 500 at scl 40 gives 20 px. The anchor x moves left by
                    ' half of that so the circle is centred on it horizontally, while gya stays
                    ' the circle's top edge, as Msk_Heimen_xy expects.
                    Ens = Int(KJ.Kokn(OBJ_np).Sg / 1000 * pd.scl)
                    gxa = Int(gxa - Int(Ens * 0.5))
                    ' A Pcw value outside 0 to 3 leaves the circle unfilled; its white outline is
                    ' still drawn in the edge pass below.
                    If Pcw(i) = 0 Then
                        Pic_bm.FillEllipse(Brushes.DeepSkyBlue, gxa, gya, Ens, Ens)
                    ElseIf Pcw(i) = 1 Then
                        Pic_bm.FillEllipse(Brushes.DodgerBlue, gxa, gya, Ens, Ens)
                    ElseIf Pcw(i) = 2 Then
                        Pic_bm.FillEllipse(Brushes.DarkTurquoise, gxa, gya, Ens, Ens)
                    ElseIf Pcw(i) = 3 Then
                        Pic_bm.FillEllipse(Brushes.SteelBlue, gxa, gya, Ens, Ens)
                    End If
                Next
            Next
        Else
            For i = 0 To 3
                If i = 0 Or i = 1 Then OBJ_np = 0 Else OBJ_np = 1       '１本目：０　２本目：１
                ReDim Pts(Kizh(i).np - 1)
                For j As Integer = 0 To Kizh(i).np - 1
                    x1 = Kizh(i).x(j)
                    y1 = Kizh(i).y(j)
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                    Pts(j).X = gxa
                    Pts(j).Y = gya
                Next j

                ' Polygon piles only tell Pcw 0 apart from every other value.
                If Pcw(i) = 0 Then
                    Pic_bm.FillPolygon(Brushes.DeepSkyBlue, Pts, Drawing2D.FillMode.Winding)
                Else
                    Pic_bm.FillPolygon(Brushes.DodgerBlue, Pts, Drawing2D.FillMode.Winding)
                End If
            Next
        End If

        ' HariFlg 2 means no rectangles were built, so both their fill here and their edge pass
        ' further down are skipped.
        If Khn.HariFlg <> 2 Then
            For i = 0 To 1
                ReDim Pts(Hrizh(i).np - 1)
                For j As Integer = 0 To Hrizh(i).np - 1
                    x1 = Hrizh(i).x(j)
                    y1 = Hrizh(i).y(j)
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                    Pts(j).X = gxa
                    Pts(j).Y = gya
                Next j

                ' Alpha 128 makes each rectangle half transparent so the piles and body beneath
                ' stay visible; the brush is disposed straight after its fill.
                Dim SB As SolidBrush
                If Hcw(i) = 0 Then
                    SB = New SolidBrush(Color.FromArgb(128, Color.DeepSkyBlue))
                Else
                    SB = New SolidBrush(Color.FromArgb(128, Color.DodgerBlue))
                End If
                Pic_bm.FillPolygon(SB, Pts, Drawing2D.FillMode.Winding)
                SB.Dispose()
            Next
        End If


        'まず、範囲外を白抜き
        For i = 0 To Ukiln.nl - 1
            ' Edges are drawn only after all fills so that no fill can cover them; each segment
            ' looks up its two endpoints by index in Ukizh.
            x1 = Ukizh.x(Ukiln.ps(i))
            y1 = Ukizh.y(Ukiln.ps(i))
            x2 = Ukizh.x(Ukiln.pe(i))
            y2 = Ukizh.y(Ukiln.pe(i))
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
            gxb = Int((x2 - x_min) * pd.scl)        '描画座標　X
            gyb = Int((y_max - y2) * pd.scl)        '描画座標　Y

            ' In this view p1 and p2 keep the default solid style, so types 0, 2 and 3 all come
            ' out as solid white lines, and type 1 draws nothing.
            If Ukiln.tp(i) = 0 Then
                Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)
            ElseIf Ukiln.tp(i) = 2 Then
                Pic_bm.DrawLine(p1, gxa, gya, gxb, gyb)
            ElseIf Ukiln.tp(i) = 3 Then
                Pic_bm.DrawLine(p2, gxa, gya, gxb, gyb)
            End If

        Next

        ' Circular piles get a white circle outline, computed exactly like their fill so it lines
        ' up with it.
        If Khn.KuiFlg = 0 Then
            For k As Integer = 0 To 3
                If k = 0 Or k = 1 Then OBJ_np = 0 Else OBJ_np = 1       '１本目：０　２本目：１

                ReDim Pts(Kizh(k).np - 1)
                For i = 0 To Kizh(k).np - 1
                    x1 = Kizh(k).x(i)
                    y1 = Kizh(k).y(i)
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y

                    Ens = Int(KJ.Kokn(OBJ_np).Sg / 1000 * pd.scl)
                    gxa = Int(gxa - Int(Ens * 0.5))
                    Pic_bm.DrawEllipse(Pens.White, gxa, gya, Ens, Ens)
                Next

            Next k
        Else
            ' Polygon pile edges are drawn from each pile's own segment list over the earlier
            ' fill.
            For k As Integer = 0 To 3
                For i = 0 To Kiln(k).nl - 1
                    x1 = Kizh(k).x(Kiln(k).ps(i))
                    y1 = Kizh(k).y(Kiln(k).ps(i))
                    x2 = Kizh(k).x(Kiln(k).pe(i))
                    y2 = Kizh(k).y(Kiln(k).pe(i))
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                    gxb = Int((x2 - x_min) * pd.scl)        '描画座標　X
                    gyb = Int((y_max - y2) * pd.scl)        '描画座標　Y

                    If Kiln(k).tp(k) = 0 Then
                        Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)
                    ElseIf Kiln(k).tp(k) = 2 Then
                        Pic_bm.DrawLine(p1, gxa, gya, gxb, gyb)
                    ElseIf Kiln(k).tp(k) = 3 Then
                        Pic_bm.DrawLine(p2, gxa, gya, gxb, gyb)
                    End If
                Next
            Next k
        End If

        If Khn.HariFlg <> 2 Then
            For k As Integer = 0 To 1
                For i = 0 To Hriln(k).nl - 1
                    x1 = Hrizh(k).x(Hriln(k).ps(i))
                    y1 = Hrizh(k).y(Hriln(k).ps(i))
                    x2 = Hrizh(k).x(Hriln(k).pe(i))
                    y2 = Hrizh(k).y(Hriln(k).pe(i))
                    gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                    gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                    gxb = Int((x2 - x_min) * pd.scl)        '描画座標　X
                    gyb = Int((y_max - y2) * pd.scl)        '描画座標　Y

                    If Hriln(k).tp(k) = 0 Then
                        Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)
                    ElseIf Hriln(k).tp(k) = 2 Then
                        Pic_bm.DrawLine(p1, gxa, gya, gxb, gyb)
                    ElseIf Hriln(k).tp(k) = 3 Then
                        Pic_bm.DrawLine(p2, gxa, gya, gxb, gyb)
                    End If
                Next
            Next k

        End If

        '全巾寸法線 / 天端部寸法表示　敷高
        gxa = Int((Khn.Sl * 0.5 - x_min) * pd.scl)
        gya = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 20
        gxb = Int((-Khn.Sl * 0.5 - x_min) * pd.scl)
        gyb = gya
        Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

        gxa = Int((Khn.Sl * 0.5 - x_min) * pd.scl)
        gya = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 5
        gxb = gxa
        gyb = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 40
        Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

        gxa = Int((-Khn.Sl * 0.5 - x_min) * pd.scl)
        gya = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 5
        gxb = gxa
        gyb = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 40
        Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

        Dim sWk As String
        ' The value is printed with three decimals, e.g. 4 becomes "4.000".
        sWk = Format(Khn.Sl, "0.000")

        ' The width text is placed at world x = 0, moved up and left by N_Pixel so it sits above
        ' the middle of the line.
        gxa = Int(-x_min * pd.scl)
        gya = Int((y_max - Khn.Sb * 0.5) * pd.scl) - 20
        Pic_bm.DrawString(sWk, obFnt, Brushes.White, gxa - N_Pixel, gya - N_Pixel)

        '中端部寸法表示　敷高
        Dim Ens2 As Double
        ' One pass per side: i = 0 handles the left pile pair plus the overall-depth dimension,
        ' and i = 1 the right pair. Ens2 is the pile width in world units (the diameter, or B or H
        ' of the H shape according to KJ.Hgata(0).DirectFlg for both sides), so that the
        ' dimensions start outside the piles.
        For i = 0 To 1
            If Khn.KuiFlg = 0 Then
                Ens2 = KJ.Kokn(i).Sg / 1000
            Else
                If KJ.Hgata(0).DirectFlg = 0 Then
                    Ens2 = KJ.Hgata(i).B / 1000
                Else
                    Ens2 = KJ.Hgata(i).H / 1000
                End If
            End If

            ' Z mirrors the x offsets: 1 keeps them on the left at negative x, and -1 flips them
            ' to the right.
            Dim Z As Integer
            If i = 0 Then
                Z = 1
                ' Overall-depth dimension on the far left: ticks from Sl/2 + Ens2 + 1.5 to Sl/2 +
                ' Ens2 + 3 out, at y = Sb/2 and y = -Sb/2, joined by a vertical 2.25 out. With Sl
                ' 4 and Ens2 0.5, the ticks span x -4.0 to -5.5 and the vertical sits at -4.25;
                ' the pixel form y_max + Sb/2 is world y = -Sb/2.
                gxa = Int((-Khn.Sl * 0.5 - Ens2 - 1.5 - x_min) * pd.scl)
                gya = Int((y_max - Khn.Sb * 0.5) * pd.scl)
                gxb = Int((-Khn.Sl * 0.5 - Ens2 - 3 - x_min) * pd.scl)
                gyb = gya
                Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

                gxa = Int((-Khn.Sl * 0.5 - Ens2 - 2.25 - x_min) * pd.scl)
                gya = Int((y_max - Khn.Sb * 0.5) * pd.scl)
                gxb = gxa
                gyb = Int((y_max + Khn.Sb * 0.5) * pd.scl)
                Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

                gxa = Int((-Khn.Sl * 0.5 - Ens2 - 1.5 - x_min) * pd.scl)
                gya = Int((y_max + Khn.Sb * 0.5) * pd.scl)
                gxb = Int((-Khn.Sl * 0.5 - Ens2 - 3 - x_min) * pd.scl)
                gyb = gya
                Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

                sWk = Format(Khn.Sb, "0.000")

                ' The depth value is printed at world y = 0, 60 px (4 × N_Pixel) to the left of
                ' the vertical.
                gxa = Int((-Khn.Sl * 0.5 - Ens2 - 2.25 - x_min) * pd.scl)
                gya = Int(y_max * pd.scl)
                Pic_bm.DrawString(sWk, obFnt, Brushes.White, gxa - N_Pixel * 4, gya - N_Pixel * 0.5)
            Else
                Z = -1
            End If

            ' Spacing dimension for side i: ticks from Sl/2 + Ens2 to Sl/2 + Ens2 + 1.5 out, at y
            ' = ±(Hari_L(i)/2 + Ens2/2), which is the centre height of the circular piles, joined
            ' by a vertical 0.75 out. With Sl 4, Ens2 0.5 and Hari_L 3, the left ticks run from x
            ' -2.5 to -4.0 at y ±1.75, and the right ones mirror to 2.5 to 4.0, just inside the
            ' depth dimension.
            gxa = Int((Z * -(Khn.Sl * 0.5 + Ens2) - x_min) * pd.scl)
            gya = Int((y_max - (Khn.Hari_L(i) * 0.5 + Ens2 * 0.5)) * pd.scl)
            gxb = Int((Z * -(Khn.Sl * 0.5 + Ens2 + 1.5) - x_min) * pd.scl)
            gyb = gya
            Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

            gxa = Int((Z * -(Khn.Sl * 0.5 + Ens2 + 0.75) - x_min) * pd.scl)
            gya = Int((y_max - (Khn.Hari_L(i) * 0.5 + Ens2 * 0.5)) * pd.scl)
            gxb = gxa
            gyb = Int((y_max + (Khn.Hari_L(i) * 0.5 + Ens2 * 0.5)) * pd.scl)
            Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

            gxa = Int((Z * -(Khn.Sl * 0.5 + Ens2) - x_min) * pd.scl)
            gya = Int((y_max + (Khn.Hari_L(i) * 0.5 + Ens2 * 0.5)) * pd.scl)
            gxb = Int((Z * -(Khn.Sl * 0.5 + Ens2 + 1.5) - x_min) * pd.scl)
            gyb = gya
            Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)

            ' The spacing value is printed at world y = 0, just right of the vertical on either
            ' side.
            sWk = Format(Khn.Hari_L(i), "0.000")

            gxa = Int((Z * -(Khn.Sl * 0.5 + Ens2 + 0.75) - x_min) * pd.scl)
            gya = Int(y_max * pd.scl)
            Pic_bm.DrawString(sWk, obFnt, Brushes.White, gxa, gya - N_Pixel * 0.5)
        Next

        ' Every font and pen created by this routine is released here on the normal path.
        obFnt.Dispose()
        obFnt2.Dispose()
        p1.Dispose()
        p2.Dispose()
    End Sub
#End Region

#Region "側面図表示1,2ルーチン"
    ''' <summary>
    ''' Paints one side view from the outlines Msk_Soku_xy built. The order is: soil layers, body
    ''' and pile fills, their edges, level lines, corner elevations and pile names. Flg chooses only
    ''' the title, the strata pair and the pile names: 0 gives piles 1 and 3, any other value gives
    ''' 2 and 4. The geometry is whatever the builder last stored. Pic_gm is only passed on to
    ''' Msk_Soku_Disp_Dos.
    ''' </summary>
    Sub Msk_Soku_Disp(ByVal Flg As Integer, ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)
        Dim x1 As Double
        Dim y1 As Double
        Dim x2 As Double
        Dim y2 As Double
        Dim gxa As Integer
        Dim gya As Integer
        Dim gxb As Integer
        Dim gyb As Integer
        Dim i As Integer
        Dim Dd(1) As Double
        ' Returns before creating or clearing anything when the body has no segments; the later
        ' exits dispose every pen, brush and font made so far.
        If Ukiln.nl <= 0 Then Exit Sub
        Dim p1 As New Pen(Color.White, 1)     '描画ペン（文字用で白くして抜く）
        Dim p2 As New Pen(Color.White, 1)   '描画ペン（文字用で白くして抜く）
        Dim Pts() As Point
        ' Unlike the plan view, segment types 2 and 3 are drawn dotted and dash-dot here.
        p1.DashStyle = Drawing2D.DashStyle.Dot
        p2.DashStyle = Drawing2D.DashStyle.DashDot
        Dim SB = New SolidBrush(Color.FromArgb(128, Color.DarkGray))
        Dim N_Pixel As Single
        N_Pixel = 15

        Dim obFnt As System.Drawing.Font
        Dim obFnt2 As System.Drawing.Font
        obFnt = New System.Drawing.Font("ＭＳ ゴシック", 11)
        obFnt2 = New System.Drawing.Font("ＭＳ ゴシック", 14)

        Pic_bm.Clear(Color.Black)

        For i = 0 To 1
            If Khn.Hari_L(i) = 0 Then p1.Dispose() : p2.Dispose() : SB.Dispose() : obFnt.Dispose() : obFnt2.Dispose() : Exit Sub
        Next

        If pd.scl < 0.0001 Then p1.Dispose() : p2.Dispose() : SB.Dispose() : obFnt.Dispose() : obFnt2.Dispose() : Exit Sub

        If Flg = 0 Then
            Pic_bm.DrawString("側面図(杭No1,3)", obFnt2, Brushes.Yellow, 10, N_Pixel * 0.5)
        Else
            Pic_bm.DrawString("側面図(杭No2,4)", obFnt2, Brushes.Yellow, 10, N_Pixel * 0.5)

        End If
        ' The window is rebuilt from pd exactly as in the plan view; the strata routine reads
        ' these fields, so this must come before it.
        x_min = pd.kx - pd.Gx / pd.scl
        y_min = pd.ky - pd.Gy / pd.scl
        x_max = pd.kx + pd.Gx / pd.scl
        y_max = pd.ky + pd.Gy / pd.scl

        ' Dd(i) is pile i's width in world units, chosen the same way as in Msk_Soku_xy. Dd(0)
        ' pushes the left-hand labels outside the left pile, and Dd(1) places the right-half soil
        ' text beyond the right pile.
        For i = 0 To 1
            If Khn.KuiFlg = 0 Then
                Dd(i) = KJ.Kokn(i).Sg / 1000
            Else
                If KJ.Hgata(0).DirectFlg = 0 Then
                    Dd(i) = KJ.Hgata(i).B / 1000
                Else
                    Dd(i) = KJ.Hgata(i).H / 1000
                End If
            End If
        Next

        ' Soil layers are painted first so the body and piles cover them. JibFlg 0 uses DOS.Jib
        ' with strata pair 0 and 1 for both views. Otherwise DOS.Kjib is used, with pair 0 and 2
        ' for Flg 0 and pair 1 and 3 for other Flg values.
        If DOS.JibFlg = 0 Then      '標準柵表示
            Call Msk_Soku_Disp_Dos(0, DOS.Jib, Dd, Pic_bm, Pic_gm, obFnt, N_Pixel)
        Else
            If Flg = 0 Then
                Call Msk_Soku_Disp_Dos(1, DOS.Kjib, Dd, Pic_bm, Pic_gm, obFnt, N_Pixel)
            Else
                Call Msk_Soku_Disp_Dos(2, DOS.Kjib, Dd, Pic_bm, Pic_gm, obFnt, N_Pixel)
            End If
        End If

        ReDim Pts(Ukizh.np - 1)
        For i = 0 To Ukizh.np - 1
            x1 = Ukizh.x(i)
            y1 = Ukizh.y(i)
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
            Pts(i).X = gxa
            Pts(i).Y = gya
        Next
        ' The length check keeps FillPolygon from being given an empty point array.
        If Pts.Length > 0 Then Pic_bm.FillPolygon(Brushes.DimGray, Pts, Drawing2D.FillMode.Winding)

        ' Only the two side-view piles are filled; a Pcw value outside 0 to 3 leaves a pile
        ' unfilled.
        For k As Integer = 0 To 1
            ReDim Pts(Kizh(k).np - 1)
            For i = 0 To Kizh(k).np - 1
                x1 = Kizh(k).x(i)
                y1 = Kizh(k).y(i)
                gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                Pts(i).X = gxa
                Pts(i).Y = gya
            Next

            If Pcw(k) = 0 Then
                Pic_bm.FillPolygon(Brushes.DeepSkyBlue, Pts, Drawing2D.FillMode.Winding)
            ElseIf Pcw(k) = 1 Then
                Pic_bm.FillPolygon(Brushes.DodgerBlue, Pts, Drawing2D.FillMode.Winding)
            ElseIf Pcw(k) = 2 Then
                Pic_bm.FillPolygon(Brushes.DarkTurquoise, Pts, Drawing2D.FillMode.Winding)
            ElseIf Pcw(k) = 3 Then
                Pic_bm.FillPolygon(Brushes.SteelBlue, Pts, Drawing2D.FillMode.Winding)
            End If
        Next

        'まず、範囲外を白抜き
        For i = 0 To Ukiln.nl - 1
            ' Edges are drawn over the fills, each segment taking its endpoints from Ukizh by
            ' index.
            x1 = Ukizh.x(Ukiln.ps(i))
            y1 = Ukizh.y(Ukiln.ps(i))
            x2 = Ukizh.x(Ukiln.pe(i))
            y2 = Ukizh.y(Ukiln.pe(i))
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
            gxb = Int((x2 - x_min) * pd.scl)        '描画座標　X
            gyb = Int((y_max - y2) * pd.scl)        '描画座標　Y
            If Ukiln.tp(i) = 0 Then
                Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)
            ElseIf Ukiln.tp(i) = 2 Then
                Pic_bm.DrawLine(p1, gxa, gya, gxb, gyb)
            ElseIf Ukiln.tp(i) = 3 Then
                Pic_bm.DrawLine(p2, gxa, gya, gxb, gyb)
            End If
        Next

        ' Pile edges come from each pile's own segment list, again on top of the fills.
        For k As Integer = 0 To 1
            For i = 0 To Kiln(k).nl - 1
                x1 = Kizh(k).x(Kiln(k).ps(i))
                y1 = Kizh(k).y(Kiln(k).ps(i))
                x2 = Kizh(k).x(Kiln(k).pe(i))
                y2 = Kizh(k).y(Kiln(k).pe(i))
                gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
                gxb = Int((x2 - x_min) * pd.scl)        '描画座標　X
                gyb = Int((y_max - y2) * pd.scl)        '描画座標　Y

                If Kiln(k).tp(k) = 0 Then
                    Pic_bm.DrawLine(Pens.White, gxa, gya, gxb, gyb)
                ElseIf Kiln(k).tp(k) = 2 Then
                    Pic_bm.DrawLine(p1, gxa, gya, gxb, gyb)
                ElseIf Kiln(k).tp(k) = 3 Then
                    Pic_bm.DrawLine(p2, gxa, gya, gxb, gyb)
                End If
            Next
        Next k


        '寸法
        For i = 0 To 2
            ' ChoiFlg is module state kept from the last call, so all three flags are cleared
            ' before being recomputed.
            ChoiFlg(i) = 0
        Next
        ' A level is shown if at least one row below MAXKNTNUM has both its KNTPT flag and that
        ' level's flag equal to 1.
        For i = 0 To MAXKNTNUM - 1      '杭No1,3の杭 
            If CJ.KjFlag(i, KNTPT) = 1 And CJ.KjFlag(i, HWLPT) = 1 Then ChoiFlg(0) = 1      'WH
            If CJ.KjFlag(i, KNTPT) = 1 And CJ.KjFlag(i, LWLPT) = 1 Then ChoiFlg(1) = 1      'ST
            If CJ.KjFlag(i, KNTPT) = 1 And CJ.KjFlag(i, NNIPT) = 1 Then ChoiFlg(2) = 1
        Next


        Dim dimName(3) As String
        Dim dimName2 As String = ""
        dimName(0) = "H.W.L   "
        dimName(1) = "L.W.L   "
        ' The third label comes from Khn.NiniName padded with spaces and cut to 8 characters, the
        ' same width as the two fixed labels.
        dimName(2) = Left(Khn.NiniName & "        ", 8)

        ' Level lines start 135 px (N_Pixel × 18 / 2) left of the area's right edge and end 8 px
        ' short of it, each at its height Khn.Choi(i), with the label just above the line's start.
        gxa = zx_max - N_Pixel * 18 / 2
        For i = 0 To 2              '全体寸法
            If ChoiFlg(i) = 1 Then
                gya = Int((y_max - Khn.Choi(i)) * pd.scl)                  '高さX    外側
                Pic_bm.DrawLine(Pens.Cyan, gxa, gya, zx_max - 8, gya)
                ' Negative values already get their minus sign from the format, so only zero and
                ' positive values get an explicit plus sign.
                If Khn.Choi(i) < 0 Then
                    dimName2 = dimName(i) + ValToStr(Khn.Choi(i), "0.000", 7)
                Else
                    dimName2 = dimName(i) + ValToStr(Khn.Choi(i), "+0.000", 7)
                End If
                Pic_bm.DrawString(dimName2, obFnt, Brushes.Cyan, gxa + N_Pixel / 2, gya - N_Pixel)
            End If
        Next

        ' Elevations of the body's bottom-left and top-left corners. The x is moved left by the
        ' left pile's width Dd(0), so the tick, drawn from 8 to 55 px further left, clears the
        ' pile that sits against the body's left side.
        For i = 0 To 1
            x1 = Ukizh.x(ukizh_np(i)) - Dd(0)
            y1 = Ukizh.y(ukizh_np(i))
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y
            Pic_bm.DrawLine(Pens.White, gxa - 8, gya, gxa - 55, gya)


            If y1 < 0 Then
                dimName2 = Format(y1, "0.000")
            Else
                dimName2 = Format(y1, "+0.000")
            End If
            Pic_bm.DrawString(dimName2, obFnt, Brushes.White, gxa - 40 - N_Pixel, gya - N_Pixel)
        Next

        ' Elevations of each pile's bottom-right and top-right corners, printed N_Pixel to the
        ' right of the corner and half a line up.
        For i = 0 To 1
            For j As Integer = 0 To 1
                x1 = Kizh(i).x(kizh_np(i, j))
                y1 = Kizh(i).y(kizh_np(i, j))
                gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
                gya = Int((y_max - y1) * pd.scl)        '描画座標　Y


                If y1 < 0 Then
                    dimName2 = Format(y1, "0.000")
                Else
                    dimName2 = Format(y1, "+0.000")
                End If

                Pic_bm.DrawString(dimName2, obFnt, Brushes.White, gxa + N_Pixel, gya - N_Pixel * 0.5)
            Next
        Next


        ' Pile names: the top-right corner x minus Dd(0) gives the top-left corner when both piles
        ' share one width. From there a short pink diagonal runs from 10 px below up to 10 px
        ' left, and the name is printed beyond its end.
        For i = 0 To 1
            x1 = Kizh(i).x(kizh_np(i, 1)) - Dd(0)
            y1 = Kizh(i).y(kizh_np(i, 1))
            gxa = Int((x1 - x_min) * pd.scl)        '描画座標　X
            gya = Int((y_max - y1) * pd.scl)        '描画座標　Y

            Pic_bm.DrawLine(Pens.LightPink, gxa, gya + 10, gxa - 10, gya)
            If i = 0 Then
                If Flg = 0 Then
                    dimName2 = "杭No1"
                Else
                    dimName2 = "杭No2"
                End If
            Else
                If Flg = 0 Then
                    dimName2 = "杭No3"
                Else
                    dimName2 = "杭No4"
                End If
            End If
            Pic_bm.DrawString(dimName2, obFnt, Brushes.LightPink, gxa - 10 - N_Pixel, gya - 10 - N_Pixel * 0.5)
        Next
        ' Every font, pen and brush created here is released on the normal path.
        obFnt.Dispose()
        obFnt2.Dispose()
        p1.Dispose()
        p2.Dispose()
        SB.Dispose()
    End Sub
#End Region

#Region "断面図を表示するルーチン"
    ''' <summary>
    ''' Entry point for all three views. Flg 0 and 1 build and draw a side view, and the flag picks
    ''' which pile-length entries Msk_Soku_xy reads; any other value draws the plan view. The margin
    ''' rate is 0.1 for the side views and 0.3 for the plan. The surface is cleared first, so failed
    ''' checks leave it black. The checks need Sb and Sl to be positive, each pile's Sg to be
    ''' positive (for H shapes, at least one of H and B), and all four Kokn4 Sb or Hgata4 L values
    ''' to be positive.
    ''' </summary>
    Sub Draw_MSK(ByVal Flg As Integer, ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)
        '入力データから描画に必要な座標を作る
        Pic_bm.Clear(Color.Black)
        If Khn.Sb <= 0 Then Exit Sub
        If Khn.Sl <= 0 Then Exit Sub
        For i As Integer = 0 To 1
            If Khn.KuiFlg = 0 Then
                If KJ.Kokn(i).Sg <= 0 Then Exit Sub
            Else
                If KJ.Hgata(i).H <= 0 And KJ.Hgata(i).B <= 0 Then Exit Sub
            End If
        Next
        For i As Integer = 0 To 3
            If Khn.KuiFlg = 0 Then
                If KJ.Kokn4(i).Sb <= 0 Then Exit Sub
            Else
                If KJ.Hgata4(i).L <= 0 Then Exit Sub
            End If
        Next
        '描画範囲の取得
        zx_min = Pic_gm.ClientRectangle.Left        '描画エリア 左上座標 
        ' zx_min and zy_min come from the client rectangle's origin, and zx_max and zy_max from
        ' its width and height; Msk_Pic_Scl turns these into pixel spans.
        zx_max = Pic_gm.ClientRectangle.Width       '描画エリア 右下座標 
        zy_min = Pic_gm.ClientRectangle.Top         '描画エリア 左上座標 
        zy_max = Pic_gm.ClientRectangle.Height      '描画エリア 右下座標 

        ' Init empties every outline, so counts and points left by the previously drawn view are
        ' gone before the builder fills only the outlines it needs.
        Ukizh.Init() : Ukiln.Init()
        For i As Integer = 0 To 3
            Kizh(i).Init() : Kiln(i).Init()
        Next i
        For i As Integer = 0 To 1
            Hrizh(i).Init() : Hriln(i).Init()
        Next i

        ' The order matters. The builder fills the outlines, Msk_Pic_Min_Max reads them to set the
        ' window, Msk_Pic_Scl derives pd from the window and pixel size, and the display routine
        ' then rebuilds the window from pd.
        Select Case Flg
            Case 0
                Msk_Soku_xy(Flg)                      '側面座標データを作成
                Msk_Pic_Min_Max(0.1)                  'picboxの座標上下限作る
                Msk_Pic_Scl()                         'picboxのスケール作る
                Msk_Soku_Disp(Flg, Pic_bm, Pic_gm)    '側面１図を表示するルーチン
            Case 1
                Msk_Soku_xy(Flg)                      '側面座標データを作成
                Msk_Pic_Min_Max(0.1)                  'picboxの座標上下限作る
                Msk_Pic_Scl()                         'picboxのスケール作る
                Msk_Soku_Disp(Flg, Pic_bm, Pic_gm)    '側面２図を表示するルーチン
            Case Else
                Msk_Heimen_xy()                       '平面部座標データを作成
                Msk_Pic_Min_Max(0.3)                  'picboxの座標上下限作る
                Msk_Pic_Scl()                         'picboxのスケール作る
                Msk_Heimen_Disp(Pic_bm, Pic_gm)       '平面図表示ルーチン
        End Select

    End Sub
#End Region

#Region "表示拡大縮小パラメータ"
    ''' <summary>
    ''' Zooms in to a dragged pixel rectangle. Both corners are converted back to world coordinates,
    ''' the window becomes their bounding box, and a small margin is added. A drag narrower than 0.3
    ''' world units in either direction is ignored. Only the window fields change and pd stays as it
    ''' was; because display routines rebuild the window from pd, the zoom shows only after
    ''' Msk_Pic_Scl recomputes pd from it.
    ''' </summary>
    Sub Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim kxa As Double
        Dim kya As Double
        Dim kxb As Double
        Dim kyb As Double

        If pd.scl <= 0 Then Exit Sub
        ' Same inverse mapping as GzToKz, applied to both drag corners.
        kxa = (gxa - zx_min) / pd.scl + x_min       '描画座標　X
        kya = -(gya - zy_min) / pd.scl + y_max      '描画座標　Y
        kxb = (gxb - zx_min) / pd.scl + x_min       '描画座標　X
        kyb = -(gyb - zy_min) / pd.scl + y_max      '描画座標　Y

        If Abs(kxa - kxb) < 0.3 Or Abs(kya - kyb) < 0.3 Then Exit Sub

        ' Sorting the corners lets the drag go in any direction.
        If kxa < kxb Then
            x_max = kxb
            x_min = kxa
        Else
            x_max = kxa
            x_min = kxb
        End If

        If kya < kyb Then
            y_max = kyb
            y_min = kya
        Else
            y_max = kya
            y_min = kyb
        End If

        Dim wx_min As Double        'スケール上下限（拡大限界設定用）
        Dim wx_max As Double        'スケール上下限（拡大限界設定用）
        Dim wy_min As Double        'スケール上下限（拡大限界設定用）
        Dim wy_max As Double        'スケール上下限（拡大限界設定用）


        ' Margin of 0.1 on each side for spans under 10, otherwise 1% of the span: a drag over x
        ' 2.0 to 4.0 becomes 1.9 to 4.1, and one over 0 to 20 becomes -0.2 to 20.2.
        If x_max - x_min < 10 Then
            wx_max = x_max + 0.1
            wx_min = x_min - 0.1
        Else
            wx_max = x_max + (x_max - x_min) * 0.01
            wx_min = x_min - (x_max - x_min) * 0.01
        End If

        If y_max - y_min < 10 Then
            wy_max = y_max + 0.1
            wy_min = y_min - 0.1
        Else
            wy_max = y_max + (y_max - y_min) * 0.01
            wy_min = y_min - (y_max - y_min) * 0.01
        End If
        x_min = wx_min
        y_min = wy_min
        x_max = wx_max
        y_max = wy_max
    End Sub

    ''' <summary>
    ''' Zooms out by a dragged pixel rectangle. The window grows by the inverse of the smaller
    ''' drag-to-window ratio, so a drag a fifth as wide as the window makes it five times wider. The
    ''' new edges sit around the old window centre, at the drag centre's distances to the old edges,
    ''' scaled up by that factor. A drag under 0.01 world units in either direction is ignored, and
    ''' as with Big_Disp only the window fields change.
    ''' </summary>
    Sub Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim kxa As Double
        Dim kya As Double
        Dim kxb As Double
        Dim kyb As Double
        Dim old_kx As Double
        Dim old_ky As Double
        Dim old_kwx As Double
        Dim old_kwy As Double
        Dim new_kx As Double
        Dim new_ky As Double
        Dim new_kwx As Double
        Dim new_kwy As Double
        Dim ScX As Double
        Dim ScY As Double
        Dim ScR As Double


        If pd.scl <= 0 Then Exit Sub
        kxa = (gxa - zx_min) / pd.scl + x_min       '描画座標　X
        kya = -(gya - zy_min) / pd.scl + y_max      '描画座標　Y
        kxb = (gxb - zx_min) / pd.scl + x_min       '描画座標　X
        kyb = -(gyb - zy_min) / pd.scl + y_max      '描画座標　Y
        ' Without this check a near-zero drag would make ScR close to zero and the division below
        ' would blow the window up without limit.
        If Abs(kxa - kxb) < 0.01 Or Abs(kya - kyb) < 0.01 Then Exit Sub

        ' old_kx and old_ky are the drag centre in world units, while old_kwx and old_kwy are the
        ' current window centre.
        old_kx = (kxa + kxb) / 2                  '中心に変換
        old_ky = (kya + kyb) / 2                  '中心に変換
        old_kwx = (x_min + x_max) / 2           'もとの中心座標
        old_kwy = (y_min + y_max) / 2           'もとの中心座標

        ' Distances from the drag centre to the current right and top edges, then to the left and
        ' bottom edges; these become the new half-extents once divided by ScR.
        new_kx = x_max - old_kx : new_ky = y_max - old_ky                 'もとの中央点からの拡大差

        new_kwx = old_kx - x_min : new_kwy = old_ky - y_min                 'もとの中央点からの拡大差

        ' Example: window x 0 to 10, drag 2 to 4, so ScX is 0.2, the drag centre is 3, and the
        ' distances are 7 and 3. If 0.2 is the smaller ratio, x becomes 5 + 35 = 40 and 5 - 15 =
        ' -10, a window 50 wide.
        ScX = Abs(kxa - kxb) / (x_max - x_min)
        ScY = Abs(kya - kyb) / (y_max - y_min)

        ' Taking the smaller ratio enlarges both axes by the larger factor.
        If ScX < ScY Then ScR = ScX Else ScR = ScY                  'スケールは小さい方にして座標を変換

        If kxa < kxb Then
            x_max = old_kwx + new_kx / ScR
            x_min = old_kwx - new_kwx / ScR
        Else
            x_max = old_kwx + new_kx / ScR
            x_min = old_kwx - new_kwx / ScR
        End If
        If kya < kyb Then
            y_max = old_kwy + new_ky / ScR
            y_min = old_kwy - new_kwy / ScR
        Else
            y_max = old_kwy + new_ky / ScR
            y_min = old_kwy - new_kwy / ScR
        End If
    End Sub
#End Region

#Region " 座標セット 側面図ルーチン"
    ''' <summary>
    ''' Builds the side-view outlines. The body is an Sl-wide rectangle whose bottom lies Kisui
    ''' below and whose top lies Sk above a reference level. Each of two piles is a rectangle beside
    ''' the body, running down from its top height Hari_H by its length. Flg 0 takes each length
    ''' from the even entries of KJ.Kokn4 or KJ.Hgata4 (0 and 2), and any other Flg from the odd
    ''' ones (1 and 3). The builder also records the corner indices used for labels and copies each
    ''' pile's TypeFlg into Pcw.
    ''' </summary>
    Sub Msk_Soku_xy(ByVal Flg As Integer)
        Dim Choi As Double

        ' Reference level: in each row with any flag from HWLPT to NNIPT set, Khn.Choi is read at
        ' the first set column minus 4, and the last such row wins. With no flag set the level
        ' stays 0. This local Choi hides the module field of the same name.
        For i As Integer = 0 To MAXKNTNUM - 1
            For j As Integer = HWLPT To NNIPT
                If CJ.KjFlag(i, j) = 1 Then
                    Choi = Khn.Choi(j - 4)
                    Exit For
                End If
            Next j
        Next i

        '敷高
        '座標点数 np
        '座標 x() y()
        '左側 SW() = 0
        '右側 SW() = 1

        '境界線 nl
        '座標点 ps  pe
        '線種　tp　0:ふつうの座標　1:赤線
        '左側 SW() = 0
        '右側 SW() = 1
        Ukizh.np = 0
        ' With Sl 4, reference level 1.0, Kisui 2 and Sk 0.5, the corners are (-2, -1), (-2, 1.5),
        ' (2, 1.5) and (2, -1). They are stored in that order so that the polygon goes round the
        ' rectangle, and all four segments are type 0.
        Ukiln.nl = 0

        Ukizh.x(Ukizh.np) = -Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Choi - Khn.Kisui      '始点 X.Y座標 
        Ukizh.np += 1

        ' Index 0 is the bottom-left corner; ukizh_np(1) below records the top-left corner.
        ukizh_np(0) = Ukizh.np - 1          '寸法打ち用
        Ukizh.x(Ukizh.np) = -Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Choi + Khn.Sk   '次の点 X.Y座標 
        Ukizh.np += 1

        ukizh_np(1) = Ukizh.np - 1          '寸法打ち用
        Ukiln.ps(Ukiln.nl) = 0          '始点番号
        Ukiln.pe(Ukiln.nl) = 1          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukizh.x(Ukizh.np) = Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Choi + Khn.Sk    '次の点 X.Y座標 
        Ukizh.np += 1
        Ukiln.ps(Ukiln.nl) = 1          '始点番号
        Ukiln.pe(Ukiln.nl) = 2          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukizh.x(Ukizh.np) = Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Choi - Khn.Kisui     '次の点 X.Y座標 
        Ukizh.np += 1
        Ukiln.ps(Ukiln.nl) = 2          '始点番号
        Ukiln.pe(Ukiln.nl) = 3          '終点番号
        Ukiln.tp(Ukiln.nl) = 0           '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukiln.ps(Ukiln.nl) = 3          '始点番号
        Ukiln.pe(Ukiln.nl) = 0          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数


        Dim Ix As Double
        Dim Iy As Double
        Dim ww As Double     '杭寸法
        Dim rr As Double     '簡易寸法
        Dim Vhe As Double


        ' For each pile, ww is the width in world units (the stored size divided by 1000), rr is
        ' the length taken as stored, and Vhe is the top height.
        For i As Integer = 0 To 1
            If Khn.KuiFlg = 0 Then                              '円柱の場合の杭巾
                ww = KJ.Kokn(i).Sg / 1000                       '円柱直径
                If Flg = 0 Then                                 '①施工中
                    rr = KJ.Kokn4(i * 2).Sb                     '杭天端寸法
                Else                                            '②施工後
                    rr = KJ.Kokn4(i * 2 + 1).Sb                 '杭天端寸法
                End If
                Vhe = Khn.Hari_H(i)
                Pcw(i) = KJ.Kokn(i).TypeFlg                      '形状区分
            Else                                                '角形の場合の杭巾
                If KJ.Hgata(i).DirectFlg = 0 Then               '角形BXH
                    ww = KJ.Hgata(i).B / 1000                   '角形
                Else                                            '角形HXB
                    ww = KJ.Hgata(i).H / 1000                   '角形
                End If
                If Flg = 0 Then
                    rr = KJ.Hgata4(i * 2).L                     '杭天端寸法
                Else
                    rr = KJ.Hgata4(i * 2 + 1).L                 '杭天端寸法
                End If
                Vhe = Khn.Hari_H(i)
                Pcw(i) = KJ.Hgata(i).TypeFlg
            End If
            ' Pile 0 sits against the body's left side (x from -Sl/2 - ww to -Sl/2), and pile 1
            ' against the right side (Sl/2 to Sl/2 + ww). With Sl 4 and ww 0.5, that is -2.5 to
            ' -2.0 and 2.0 to 2.5.
            If i = 0 Then
                Ix = -Khn.Sl * 0.5 - ww
                Iy = Vhe
            Else
                Ix = Khn.Sl * 0.5
                Iy = Vhe
            End If

            ' Counts restart at zero so the pile is rebuilt from scratch each time.
            Kizh(i).np = 0
            Kiln(i).nl = 0


            ' Corners go top-left, bottom-left, bottom-right, top-right; with top 3 and length 10,
            ' the pile runs from y 3 down to -7.
            Kizh(i).x(Kizh(i).np) = Ix
            Kizh(i).y(Kizh(i).np) = Iy                      '座標セット
            Kizh(i).np += 1

            Kizh(i).x(Kizh(i).np) = Ix
            Kizh(i).y(Kizh(i).np) = Iy - rr                 '座標セット
            Kizh(i).np += 1

            Kiln(i).ps(Kiln(i).nl) = 0
            Kiln(i).pe(Kiln(i).nl) = 1
            Kiln(i).tp(Kiln(i).nl) = 0
            Kiln(i).SW(Kiln(i).nl) = 1
            Kiln(i).nl += 1

            Kizh(i).x(Kizh(i).np) = Ix + ww
            Kizh(i).y(Kizh(i).np) = Iy - rr                 '座標セット
            Kizh(i).np += 1
            ' Point 2, the bottom-right corner, becomes column 0 of kizh_np; point 3, the
            ' top-right corner, becomes column 1.
            kizh_np(i, 0) = Kizh(i).np - 1          '寸法打ち用

            Kiln(i).ps(Kiln(i).nl) = 1
            Kiln(i).pe(Kiln(i).nl) = 2
            Kiln(i).tp(Kiln(i).nl) = 0
            Kiln(i).SW(Kiln(i).nl) = 1
            Kiln(i).nl += 1

            Kizh(i).x(Kizh(i).np) = Ix + ww
            Kizh(i).y(Kizh(i).np) = Iy              '座標セット
            Kizh(i).np += 1
            kizh_np(i, 1) = Kizh(i).np - 1          '寸法打ち用

            Kiln(i).ps(Kiln(i).nl) = 2
            Kiln(i).pe(Kiln(i).nl) = 3
            Kiln(i).tp(Kiln(i).nl) = 0
            Kiln(i).SW(Kiln(i).nl) = 1
            Kiln(i).nl += 1

            ' The fourth segment closes the rectangle from point 3 back to point 0.
            Kiln(i).ps(Kiln(i).nl) = 3
            Kiln(i).pe(Kiln(i).nl) = 0
            Kiln(i).tp(Kiln(i).nl) = 0
            Kiln(i).SW(Kiln(i).nl) = 1
            Kiln(i).nl += 1


        Next

    End Sub

#End Region

#Region " PicBox表示範囲取得 側面図・平面図共通ルーチン"
    ''' <summary>
    ''' Sets the window to the bounding box of every segment endpoint in the body outline and in
    ''' piles 0 and 1, then widens it. A point used by no segment, such as a circular plan-view
    ''' pile's single anchor, does not count, and neither do the plan-view rectangles. Rate is the
    ''' margin fraction for spans of 10 or more; smaller spans get a fixed margin of 1 on each side.
    ''' </summary>
    Sub Msk_Pic_Min_Max(ByVal Rate As Double)
        Dim wx_min As Double            'スケール上下限（拡大限界設定用）
        Dim wx_max As Double            'スケール上下限（拡大限界設定用）
        Dim wy_min As Double            'スケール上下限（拡大限界設定用）
        Dim wy_max As Double            'スケール上下限（拡大限界設定用）


        '座標の取得
        x_min = 999.9
        ' Each bound starts at a sentinel beyond the far side, so the first endpoint read replaces
        ' it.
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        For i As Integer = 0 To Ukiln.nl - 1
            If Ukizh.x(Ukiln.ps(i)) < x_min Then x_min = Ukizh.x(Ukiln.ps(i))
            If Ukizh.x(Ukiln.ps(i)) > x_max Then x_max = Ukizh.x(Ukiln.ps(i))
            If Ukizh.y(Ukiln.ps(i)) < y_min Then y_min = Ukizh.y(Ukiln.ps(i))
            If Ukizh.y(Ukiln.ps(i)) > y_max Then y_max = Ukizh.y(Ukiln.ps(i))
            If Ukizh.x(Ukiln.pe(i)) < x_min Then x_min = Ukizh.x(Ukiln.pe(i))
            If Ukizh.x(Ukiln.pe(i)) > x_max Then x_max = Ukizh.x(Ukiln.pe(i))
            If Ukizh.y(Ukiln.pe(i)) < y_min Then y_min = Ukizh.y(Ukiln.pe(i))
            If Ukizh.y(Ukiln.pe(i)) > y_max Then y_max = Ukizh.y(Ukiln.pe(i))
        Next
        For k As Integer = 0 To 1
            For i As Integer = 0 To Kiln(k).nl - 1
                If Kizh(k).x(Kiln(k).ps(i)) < x_min Then x_min = Kizh(k).x(Kiln(k).ps(i))
                If Kizh(k).x(Kiln(k).ps(i)) > x_max Then x_max = Kizh(k).x(Kiln(k).ps(i))
                If Kizh(k).y(Kiln(k).ps(i)) < y_min Then y_min = Kizh(k).y(Kiln(k).ps(i))
                If Kizh(k).y(Kiln(k).ps(i)) > y_max Then y_max = Kizh(k).y(Kiln(k).ps(i))
                If Kizh(k).x(Kiln(k).pe(i)) < x_min Then x_min = Kizh(k).x(Kiln(k).pe(i))
                If Kizh(k).x(Kiln(k).pe(i)) > x_max Then x_max = Kizh(k).x(Kiln(k).pe(i))
                If Kizh(k).y(Kiln(k).pe(i)) < y_min Then y_min = Kizh(k).y(Kiln(k).pe(i))
                If Kizh(k).y(Kiln(k).pe(i)) > y_max Then y_max = Kizh(k).y(Kiln(k).pe(i))
            Next
        Next


        ' With Rate 0.1, an x span of -2.5 to 2.5 (5 wide) becomes -3.5 to 3.5, while -10 to 10
        ' becomes -12 to 12; with the plan view's 0.3, the latter becomes -16 to 16.
        If x_max - x_min < 10 Then
            wx_max = x_max + 1
            wx_min = x_min - 1
        Else
            wx_max = x_max + (x_max - x_min) * Rate
            wx_min = x_min - (x_max - x_min) * Rate
        End If

        If y_max - y_min < 10 Then
            wy_max = y_max + 1
            wy_min = y_min - 1
        Else
            wy_max = y_max + (y_max - y_min) * Rate
            wy_min = y_min - (y_max - y_min) * Rate
        End If


        x_min = wx_min
        y_min = wy_min
        x_max = wx_max
        y_max = wy_max

        ' Any bound still exactly equal to its starting sentinel is replaced by 0 or 10.
        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10


    End Sub

    '表示範囲配列からの現在のスケール、中央、幅、高さを計算
    Sub Msk_Pic_Scl()
        ' Chooses pd.scl as the smaller of the pixels-per-unit ratios in x and y so that the whole
        ' window fits. It then centres the view on the window and re-derives the window from that
        ' scale, which widens the other axis to fill the box. For example, a 600 × 400 area with a
        ' window 12 wide and 4 high gives ratios 50 and 100. scl is then 50, Gx 300 and Gy 200,
        ' and y becomes -4 to 4 around a centre of 0.
        Dim Wzx As Integer              '描画画面幅
        Dim Wzy As Integer              '描画画面高
        Dim Wgx As Double               '表示範囲幅
        Dim Wgy As Double               '表示範囲高
        Wzx = zx_max - zx_min           '描画画面幅
        Wzy = zy_max - zy_min           '描画画面高
        Wgx = x_max - x_min             '表示範囲幅
        Wgy = y_max - y_min             '表示範囲高
        Dim R1 As Double                '振幅の比
        Dim R2 As Double                '振幅の比
        R1 = Wzx / Wgx                  '画面幅に対する表示幅の比
        R2 = Wzy / Wgy                  '画面高に対する表示高の比


        If R1 < R2 Then                 'どちらか小さい方を採用する
            pd.scl = R1
        Else
            pd.scl = R2
        End If

        pd.kx = (x_min + x_max) / 2           '中央座標
        pd.ky = (y_min + y_max) / 2           '中央座標

        ' Gx and Gy are half the pixel width and height, rounded by CInt; the display routines
        ' combine them with kx, ky and scl to rebuild the window.
        pd.Gx = CInt((Wzx) * 0.5)             '長さポイントに変換（描画座標）
        pd.Gy = CInt((Wzy) * 0.5)             '長さポイントに変換（描画座標）

        '表示範囲座標を再計算
        x_min = pd.kx - pd.Gx / pd.scl
        ' The window is recomputed so it matches the pixel area exactly at the chosen scale, which
        ' keeps these fields consistent with what the display routines derive from pd.
        y_min = pd.ky - pd.Gy / pd.scl
        x_max = pd.kx + pd.Gx / pd.scl
        y_max = pd.ky + pd.Gy / pd.scl
    End Sub
#End Region

#Region " 座標セット 平面図ルーチン"
    ''' <summary>
    ''' Builds the plan-view outlines. The body is an Sl × Sb rectangle centred on the origin. Four
    ''' piles sit just outside its left and right sides, offset beyond ±Hari_L/2. Unless Khn.HariFlg
    ''' is 2, two rectangles join the upper and lower pile on each side. Piles 0 and 1 use KJ entry
    ''' 0 and piles 2 and 3 use entry 1; pile 0 is upper-left, 1 lower-left, 2 upper-right and 3
    ''' lower-right. Member sizes are divided by 1000 before use.
    ''' </summary>
    Sub Msk_Heimen_xy()
        Dim Ix As Double            '杭中心座標 X
        Dim Iy As Double            '杭中心座標 Y
        Dim Px(4) As Double         '各杭の中心座標 X
        Dim Py(4) As Double         '各杭の中心座標 Y
        Dim t1 As Double            'ウェブ厚
        Dim t2 As Double            'フランジ厚
        Dim Wh As Double            '高さ
        Dim Wb As Double            '幅
        Dim OBJ_np As Integer

        Ukizh.np = 0
        Ukiln.nl = 0

        ' Corners are stored top-left, bottom-left, bottom-right, top-right, each joined to the
        ' next, with the fourth segment closing back to the first.
        Ukizh.x(Ukizh.np) = -Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Khn.Sb * 0.5        '始点 X.Y座標 
        Ukizh.np += 1

        Ukizh.x(Ukizh.np) = -Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = -Khn.Sb * 0.5       '次の点 X.Y座標 
        Ukizh.np += 1
        Ukiln.ps(Ukiln.nl) = 0          '始点番号
        Ukiln.pe(Ukiln.nl) = 1          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukizh.x(Ukizh.np) = Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = -Khn.Sb * 0.5       '次の点 X.Y座標 
        Ukizh.np += 1
        Ukiln.ps(Ukiln.nl) = 1          '始点番号
        Ukiln.pe(Ukiln.nl) = 2          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukizh.x(Ukizh.np) = Khn.Sl * 0.5
        Ukizh.y(Ukizh.np) = Khn.Sb * 0.5        '次の点 X.Y座標 
        Ukizh.np += 1
        Ukiln.ps(Ukiln.nl) = 2          '始点番号
        Ukiln.pe(Ukiln.nl) = 3          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        Ukiln.ps(Ukiln.nl) = 3          '始点番号
        Ukiln.pe(Ukiln.nl) = 0          '終点番号
        Ukiln.tp(Ukiln.nl) = 0          '種類
        Ukiln.SW(Ukiln.nl) = 1
        Ukiln.nl += 1               '境界数

        For i As Integer = 0 To 3
            Kizh(i).np = 0
            Kiln(i).nl = 0
            ' OBJ_np picks the KJ entry and Hari_L index shared by each left/right pair position:
            ' 0 for piles 0 and 1, 1 for piles 2 and 3.
            If i = 0 Or i = 1 Then OBJ_np = 0 Else OBJ_np = 1       '１本目：０　２本目：１

            If Khn.KuiFlg = 0 Then                              '円柱
                ' A circular pile stores one anchor. Its x is the circle centre, Sl/2 plus a
                ' radius; its y is the circle's top edge, because the display draws the circle
                ' downward from there. Upper piles sit a full diameter above Hari_L/2, and lower
                ' ones start at -Hari_L/2. With Hari_L 3 and Sg 500, the upper circle spans y 2.0
                ' to 1.5 and the lower one -1.5 to -2.0.
                Ix = Khn.Sl * 0.5 + KJ.Kokn(OBJ_np).Sg / 1000 * 0.5
                If i = 0 Or i = 2 Then
                    Iy = Khn.Hari_L(OBJ_np) * 0.5 + KJ.Kokn(OBJ_np).Sg / 1000
                Else
                    Iy = Khn.Hari_L(OBJ_np) * 0.5
                End If
                ' Sign pattern by index: 0 is (-, +), 1 is (-, -), 2 is (+, +) and 3 is (+, -).
                If i = 0 Then
                    Px(i) = -Ix
                    Py(i) = Iy
                ElseIf i = 1 Then
                    Px(i) = -Ix
                    Py(i) = -Iy
                ElseIf i = 2 Then
                    Px(i) = Ix
                    Py(i) = Iy
                Else
                    Px(i) = Ix
                    Py(i) = -Iy
                End If

                Kizh(i).x(Kizh(i).np) = Px(i)
                Kizh(i).y(Kizh(i).np) = Py(i)               '座標セット
                Kizh(i).np += 1
            Else                                                'H形
                t1 = KJ.Hgata(OBJ_np).t1 / 1000
                t2 = KJ.Hgata(OBJ_np).t2 / 1000
                Wb = KJ.Hgata(OBJ_np).B / 1000
                Wh = KJ.Hgata(OBJ_np).H / 1000
                ' For H shapes, Px and Py are the section centre, half a section outside the body
                ' edge and half a section beyond ±Hari_L/2. DirectFlg 0 lays B across x and H
                ' along y; any other value swaps them.
                If KJ.Hgata(OBJ_np).DirectFlg = 0 Then
                    Ix = Khn.Sl * 0.5 + Wb * 0.5
                    Iy = Khn.Hari_L(OBJ_np) * 0.5 + Wh * 0.5
                Else
                    Ix = Khn.Sl * 0.5 + Wh * 0.5
                    Iy = Khn.Hari_L(OBJ_np) * 0.5 + Wb * 0.5
                End If
                If i = 0 Then
                    Px(i) = -Ix
                    Py(i) = Iy
                ElseIf i = 1 Then
                    Px(i) = -Ix
                    Py(i) = -Iy
                ElseIf i = 2 Then
                    Px(i) = Ix
                    Py(i) = Iy
                Else
                    Px(i) = Ix
                    Py(i) = -Iy
                End If

                If KJ.Hgata(OBJ_np).DirectFlg = 0 Then
                    Kizh(i).np = 0
                    Kiln(i).nl = 0

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5
                    Kizh(i).np += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5 + t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 0
                    Kiln(i).pe(Kiln(i).nl) = 1
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - t1 * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5 + t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 1
                    Kiln(i).pe(Kiln(i).nl) = 2
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - t1 * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5 - t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 2
                    Kiln(i).pe(Kiln(i).nl) = 3
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5 - t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 3
                    Kiln(i).pe(Kiln(i).nl) = 4
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 4
                    Kiln(i).pe(Kiln(i).nl) = 5
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 5
                    Kiln(i).pe(Kiln(i).nl) = 6
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5 - t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 6
                    Kiln(i).pe(Kiln(i).nl) = 7
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + t1 * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wh * 0.5 - t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 7
                    Kiln(i).pe(Kiln(i).nl) = 8
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + t1 * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5 + t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 8
                    Kiln(i).pe(Kiln(i).nl) = 9
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5 + t2
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 9
                    Kiln(i).pe(Kiln(i).nl) = 10
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wb * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wh * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 10
                    Kiln(i).pe(Kiln(i).nl) = 11
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kiln(i).ps(Kiln(i).nl) = 11
                    Kiln(i).pe(Kiln(i).nl) = 0
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1
                Else
                    ' Rotated case: the same twelve-corner section turned a quarter turn. Flanges
                    ' of thickness t2 stand at x = ±Wh/2 and span Wb in y, with the web of
                    ' thickness t1 running along x.
                    Kizh(i).np = 0
                    Kiln(i).nl = 0

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 0
                    Kiln(i).pe(Kiln(i).nl) = 1
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 1
                    Kiln(i).pe(Kiln(i).nl) = 2
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5 + t2
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 2
                    Kiln(i).pe(Kiln(i).nl) = 3
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5 + t2
                    Kizh(i).y(Kizh(i).np) = Py(i) + t1 * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 3
                    Kiln(i).pe(Kiln(i).nl) = 4
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5 - t2
                    Kizh(i).y(Kizh(i).np) = Py(i) + t1 * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 4
                    Kiln(i).pe(Kiln(i).nl) = 5
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5 - t2
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 5
                    Kiln(i).pe(Kiln(i).nl) = 6
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) + Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 6
                    Kiln(i).pe(Kiln(i).nl) = 7
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 7
                    Kiln(i).pe(Kiln(i).nl) = 8
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5 - t2
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 8
                    Kiln(i).pe(Kiln(i).nl) = 9
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) + Wh * 0.5 - t2
                    Kizh(i).y(Kizh(i).np) = Py(i) - t1 * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 9
                    Kiln(i).pe(Kiln(i).nl) = 10
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5 + t2
                    Kizh(i).y(Kizh(i).np) = Py(i) - t1 * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 10
                    Kiln(i).pe(Kiln(i).nl) = 11
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1

                    Kizh(i).x(Kizh(i).np) = Px(i) - Wh * 0.5 + t2
                    Kizh(i).y(Kizh(i).np) = Py(i) - Wb * 0.5
                    Kizh(i).np += 1
                    Kiln(i).ps(Kiln(i).nl) = 11
                    Kiln(i).pe(Kiln(i).nl) = 0
                    Kiln(i).tp(Kiln(i).nl) = 0
                    Kiln(i).SW(Kiln(i).nl) = 1
                    Kiln(i).nl += 1
                End If
            End If
        Next i

        ' Each rectangle joins one side's upper and lower pile. It is centred in x on pile 0 or
        ' pile 2 and runs in y from Iy to -Iy. For circular piles, Iy is the upper anchor minus a
        ' radius, which is the circle centre; with Hari_L 3 and Sg 500 the rectangle spans y 1.75
        ' to -1.75. For H shapes, Iy is the section centre.
        If Khn.HariFlg <> 2 Then
            For i As Integer = 0 To 1
                Hrizh(i).np = 0
                Hriln(i).nl = 0
                ' HariFlg 0 takes the width and colour selector from HJ.Kado, and any other value
                ' (apart from 2) takes them from HJ.Hgata; in both cases only B shapes the
                ' rectangle.
                If Khn.HariFlg = 0 Then
                    Hcw(i) = HJ.Kado(i).TypeFlg
                    If Khn.KuiFlg = 0 Then
                        ' Rectangle 0 follows pile 0 on the left and rectangle 1 follows pile 2 on
                        ' the right, hence the index i * 2.
                        Ix = Px(i * 2)
                        Iy = Py(i * 2) - KJ.Kokn(i).Sg / 1000 * 0.5
                    Else
                        Ix = Px(i * 2)
                        Iy = Py(i * 2)
                    End If

                    ' Corners are stored right-top, right-bottom, left-bottom, left-top around Ix,
                    ' with the fourth segment closing to point 0.
                    Hrizh(i).x(Hrizh(i).np) = Ix + HJ.Kado(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = Iy
                    Hrizh(i).np += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix + HJ.Kado(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = -Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 0
                    Hriln(i).pe(Hriln(i).nl) = 1
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix - HJ.Kado(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = -Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 1
                    Hriln(i).pe(Hriln(i).nl) = 2
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix - HJ.Kado(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 2
                    Hriln(i).pe(Hriln(i).nl) = 3
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hriln(i).ps(Hriln(i).nl) = 3
                    Hriln(i).pe(Hriln(i).nl) = 0
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1
                Else
                    t1 = HJ.Hgata(i).t1 / 1000
                    t2 = HJ.Hgata(i).t2 / 1000
                    Wb = HJ.Hgata(i).B / 1000
                    Wh = HJ.Hgata(i).H / 1000
                    Hcw(i) = HJ.Hgata(i).TypeFlg
                    If Khn.KuiFlg = 0 Then
                        Ix = Px(i * 2)
                        Iy = Py(i * 2) - KJ.Kokn(i).Sg / 1000 * 0.5
                    Else
                        Ix = Px(i * 2)
                        Iy = Py(i * 2)
                    End If

                    Hrizh(i).x(Hrizh(i).np) = Ix + HJ.Hgata(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = Iy
                    Hrizh(i).np += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix + HJ.Hgata(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = -Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 0
                    Hriln(i).pe(Hriln(i).nl) = 1
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix - HJ.Hgata(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = -Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 1
                    Hriln(i).pe(Hriln(i).nl) = 2
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hrizh(i).x(Hrizh(i).np) = Ix - HJ.Hgata(i).B / 1000 * 0.5
                    Hrizh(i).y(Hrizh(i).np) = Iy
                    Hrizh(i).np += 1
                    Hriln(i).ps(Hriln(i).nl) = 2
                    Hriln(i).pe(Hriln(i).nl) = 3
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1

                    Hriln(i).ps(Hriln(i).nl) = 3
                    Hriln(i).pe(Hriln(i).nl) = 0
                    Hriln(i).tp(Hriln(i).nl) = 0
                    Hriln(i).SW(Hriln(i).nl) = 1
                    Hriln(i).nl += 1
                End If
            Next i
        End If
    End Sub
#End Region

#Region " 表示座標から実座標へのルーチン"
    ''' <summary>
    ''' Pixel to world, the inverse of the drawing map, using the current window and pd.scl; pd.scl
    ''' must be non-zero, or the division fails.
    ''' </summary>
    Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)

        kx = (Gx - zx_min) / pd.scl + x_min
        ky = -(Gy - zy_min) / pd.scl + y_max
    End Sub

    ''' <summary>
    ''' World to pixel with the same formula the display routines use; Int rounds toward negative
    ''' infinity before the value is stored as Integer.
    ''' </summary>
    Sub KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        Gx = Int((kx - x_min) * pd.scl)
        Gy = Int((y_max - ky) * pd.scl)
    End Sub
#End Region

#Region "側面図柵表示ルーチン"
    ''' <summary>
    ''' Paints the soil layers for a side view. The left half of the area (pixel 0 to world x = 0)
    ''' shows one strata set and the right half (world x = 0 to the area's right edge) shows
    ''' another. Each layer is a coloured band from its top height hh(i) down to the next layer's
    ''' top. Flg writes the pair of Jib entries into MSKDOSNO (0: 0 and 1, 1: 0 and 2, 2: 1 and 3),
    ''' which Set_Dos_BrushNumber also reads. The routine then draws each boundary with its height,
    ''' plus a strength label inside each layer that is tall enough.
    ''' </summary>
    Sub Msk_Soku_Disp_Dos(ByVal Flg As Integer, ByVal Jib() As Jiban_Joken, ByVal dd() As Double, ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal obFnt As System.Drawing.Font, ByVal N_Pixel As Single)
        'Flg=0　標準杭
        Dim i As Integer, j As Integer
        Dim x As Integer, y As Integer
        Dim y1 As Integer
        Dim pWave(3, 50) As Integer
        ' TP and TP1 hold pixel x and y per boundary: row j is the left x of half j, row j + 1 its
        ' right x, and TP1(j, ·) the boundary heights of half j. Index ns is an extra bottom
        ' boundary, so each set can hold at most 20 layers.
        Dim TP(3, 20) As Integer
        Dim TP1(3, 20) As Integer
        ' Dotted red pen used for every boundary below the top one.
        Dim p1 As New Pen(Color.Red)     '描画ペン（文字用で白くして抜く）
        p1.DashStyle = Drawing2D.DashStyle.Dot

        '変化点デフォルト座標の設定
        ReDim MSKDOSNO(2)
        If Flg = 0 Then
            MSKDOSNO(0) = 0 : MSKDOSNO(1) = 1
        ElseIf Flg = 1 Then
            MSKDOSNO(0) = 0 : MSKDOSNO(1) = 2
        Else
            MSKDOSNO(0) = 1 : MSKDOSNO(1) = 3
        End If

        ' Brush numbers must exist before the fill loop below indexes Ds_Color with them.
        Call Set_Dos_BrushNumber(Jib)

        'いったん座標をセットする
        For j = 0 To 1
            For i = 0 To Jib(MSKDOSNO(j)).ns - 1
                ' Both halves write row 1 with the same x (world 0). TP1(1, ·) ends up holding the
                ' right half's heights, and the left half's fill reads only TP1(0, ·).
                If j = 0 Then
                    TP(j, i) = 0
                    TP1(j, i) = Int((y_max - Jib(MSKDOSNO(j)).hh(i)) * pd.scl)
                    TP(j + 1, i) = Int((0 - x_min) * pd.scl)
                    TP1(j + 1, i) = TP1(j, i)
                Else
                    TP(j, i) = Int((0 - x_min) * pd.scl)
                    TP1(j, i) = Int((y_max - Jib(MSKDOSNO(j)).hh(i)) * pd.scl)
                    TP(j + 1, i) = zx_max
                    TP1(j + 1, i) = TP1(j, i)
                End If
            Next
            ' The extra boundary at index ns lies at world y = -999, so the last layer's band
            ' extends well below anything visible.
            If Jib(MSKDOSNO(j)).ns > 0 Then
                TP(j, Jib(MSKDOSNO(j)).ns) = TP(j, Jib(MSKDOSNO(j)).ns - 1)
                TP1(j, Jib(MSKDOSNO(j)).ns) = Int((y_max + 999) * pd.scl)
                TP(j + 1, Jib(MSKDOSNO(j)).ns) = TP(j + 1, Jib(MSKDOSNO(j)).ns - 1)
                TP1(j + 1, Jib(MSKDOSNO(j)).ns) = Int((y_max + 999) * pd.scl)
            End If
        Next

        'まずは
        '拡張座標　断面形状による
        '１：　同じ形状の断面は、同じブラシ
        '２：　vbcolorは、最後に見つかった色を使用
        '      複数色を持つ色は最後の色を使用
        '３：面倒なので以前の色は捨てた
        '４：１重ループになる　断面変化点は切れてしまう
        Dim Pts2() As Point
        ' Each band is a four-corner polygon from its top boundary to the next one, filled with
        ' the layer's brush colour; Pts2 is resized to four points on each pass.
        For j = 0 To 1
            For i = 0 To Jib(MSKDOSNO(j)).ns - 1
                ReDim Preserve Pts2(3)
                x = TP(j, i) : y = TP1(j, i)
                Pts2(0) = New Point(x, y)
                x = TP(j + 1, i) : y = TP1(j, i)
                Pts2(1) = New Point(x, y)
                x = TP(j + 1, i + 1) : y = TP1(j, i + 1)
                Pts2(2) = New Point(x, y)
                x = TP(j, i + 1) : y = TP1(j, i + 1)
                Pts2(3) = New Point(x, y)
                ' Ds_Color has 50 entries, so a brush number must lie between 0 and 49.
                Dim SB As New SolidBrush(Ds_Color(Jib(MSKDOSNO(j)).BrushNum(i)))
                Pic_bm.FillPolygon(SB, Pts2, Drawing2D.FillMode.Winding)
                SB.Dispose()
            Next
        Next
        Dim d As Integer
        For j = 0 To 1
            For i = 0 To Jib(MSKDOSNO(j)).ns - 1
                Dim text2 As String
                ' Left-half heights print 10 px from the left edge and right-half heights 70 px
                ' from the right edge, N_Pixel above the line. The first boundary is solid white;
                ' the rest are dotted red.
                y = Int((y_max - Jib(MSKDOSNO(j)).hh(i)) * pd.scl)        '描画座標　Y
                If j = 0 Then                                           '描画座標　X  
                    pWave(j, i) = 10
                Else
                    pWave(j, i) = zx_max - 70
                End If
                If i = 0 Then
                    Pic_bm.DrawLine(Pens.White, TP(j, i), y, TP(j + 1, i), y)
                Else
                    Pic_bm.DrawLine(p1, TP(j, i), y, TP(j + 1, i), y)
                End If
                ' Negative heights already carry a minus sign from the format, so only
                ' non-negative ones get an explicit plus.
                If Jib(MSKDOSNO(j)).hh(i) < 0 Then
                    text2 = ValToStr(Jib(MSKDOSNO(j)).hh(i), "0.000", 7)
                Else
                    text2 = ValToStr(Jib(MSKDOSNO(j)).hh(i), "+0.000", 7)
                End If
                Pic_bm.DrawString(text2, obFnt, Brushes.Lime, pWave(j, i) - 2, y - N_Pixel)

                ' y1 is where the strength label goes: midway between this boundary and the next
                ' in pixels, or 35 px below the last boundary. d keeps the next boundary's pixel y
                ' for the height test below.
                If i < Jib(MSKDOSNO(j)).ns - 1 Then
                    d = Int((y_max - Jib(MSKDOSNO(j)).hh(i + 1)) * pd.scl)
                    y1 = CInt((y + d) / 2)
                Else
                    y1 = y + 35
                End If


                ' A label is drawn for the last layer, or for any layer at least 30 px tall (2 ×
                ' N_Pixel), so thin layers stay unlabelled. A c0 within 0.0001 of zero prints the
                ' N value; otherwise the C = c0 + kk·Z form is printed.
                If i = Jib(MSKDOSNO(j)).ns - 1 Or (d - y >= N_Pixel * 2) Then
                    '条件,N
                    If Abs(Jib(MSKDOSNO(j)).c0(i) - 0) < 0.0001 Then
                        text2 = "N=" & Format(Jib(MSKDOSNO(j)).nn(i), "0.0")
                    Else
                        text2 = "C=" & Format(Jib(MSKDOSNO(j)).c0(i), "0.00") & "+" & Format(Jib(MSKDOSNO(j)).kk(i), "0.00") & "Z"
                    End If

                    ' Left-half labels start 10 px inside the body's left edge. Right-half labels
                    ' start 10 px beyond the right pile, using its width dd(1).
                    If j = 0 Then
                        x = Int((-Khn.Sl * 0.5 - x_min) * pd.scl) + 10
                    Else
                        x = Int((Khn.Sl * 0.5 + dd(j) - x_min) * pd.scl) + 10
                    End If
                    Pic_bm.DrawString(text2, obFnt, Brushes.Yellow, x, y1 - N_Pixel * 0.5)
                End If
            Next
        Next
        p1.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Fills Ds_Color with 50 layer colours in index order, in five blocks of ten, all with alpha
    ''' 165 so the soil bands are drawn partly transparent. It must run before any side view is
    ''' drawn, because the strata fill indexes this array directly.
    ''' </summary>
    Sub Set_Color()
        ReDim Ds_Color(49)
        Dim i As Integer
        Dim c2 As Integer
        c2 = 165
        i = 0
        Ds_Color(i) = Color.FromArgb(c2, 255, 127, 39) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 181, 230, 29) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 255, 201, 14) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 153, 217, 234) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 185, 122, 87) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 112, 146, 190) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 168, 84, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 168, 249) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 226, 206, 109) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 255, 128) : i += 1

        Ds_Color(i) = Color.FromArgb(c2, 255, 155, 89) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 205, 238, 104) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 255, 215, 74) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 185, 230, 240) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 202, 154, 128) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 149, 173, 206) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 223, 112, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 79, 198, 255) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 232, 216, 140) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 104, 255, 180) : i += 1

        Ds_Color(i) = Color.FromArgb(c2, 227, 91, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 159, 205, 22) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 227, 176, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 111, 201, 223) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 154, 97, 63) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 85, 124, 179) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 128, 64, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 128, 192) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 219, 193, 74) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 234, 117) : i += 1

        Ds_Color(i) = Color.FromArgb(c2, 255, 198, 159) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 234, 248, 190) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 255, 236, 168) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 217, 241, 247) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 224, 196, 180) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 201, 214, 231) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 242, 186, 90) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 168, 226, 255) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 239, 228, 176) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 162, 255, 208) : i += 1

        Ds_Color(i) = Color.FromArgb(c2, 189, 75, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 132, 169, 18) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 179, 138, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 67, 184, 214) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 112, 70, 46) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 64, 98, 145) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 98, 49, 0) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 91, 136) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 199, 171, 39) : i += 1
        Ds_Color(i) = Color.FromArgb(c2, 0, 176, 88) : i += 1

    End Sub
    ''' <summary>
    ''' Gives the layers of both strata sets named by MSKDOSNO the same brush number when c0, kk,
    ''' fsw, Ksw, nn, kh and ee are all equal, across both sets. On its turn, each layer takes the
    ''' next fresh number and then copies the number of any already-numbered exact match, itself
    ''' included; the last match wins. The counter advances for every layer, so numbers can skip,
    ''' e.g. sets [A, B] and [A] get 0, 1 and 0. Element writes reach the caller's strata array.
    ''' </summary>
    Private Sub Set_Dos_BrushNumber(ByRef jib() As Jiban_Joken)
        Dim i As Integer
        Dim j As Integer
        Dim t As Integer

        '柵番号を求める
        Dim BrushN As Integer         'ブラシ番号            
        ' The counter starts at 0 on each call, so the largest number handed out is one less than
        ' the total layer count of the two sets.
        BrushN = 0

        '同じ地質は同じ色
        '地質条件は同じでも地下水条件が異なれば色を変える

        For t = 0 To 1
            ' Every layer starts unnumbered (-1), so numbers from an earlier call cannot count as
            ' matches.
            For i = 0 To jib(MSKDOSNO(t)).ns - 1
                jib(MSKDOSNO(t)).BrushNum(i) = -1
            Next
        Next

        For t = 0 To 1
            i = 0
            Do While i < jib(MSKDOSNO(t)).ns

                ' Only unnumbered layers get a number; a numbered layer is just skipped.
                If jib(MSKDOSNO(t)).BrushNum(i) = -1 Then
                    jib(MSKDOSNO(t)).BrushNum(i) = BrushN
                    ' The scan covers both sets and skips layers still at -1, i.e. those not yet
                    ' reached in this pass.
                    For j = 0 To 1
                        For j1 As Integer = 0 To jib(MSKDOSNO(j)).ns - 1
                            If jib(MSKDOSNO(j)).BrushNum(j1) <> -1 Then '設定済のほかの柵
                                ' Values are compared with exact equality, so layers that differ
                                ' only by rounding get separate colours.
                                If jib(MSKDOSNO(t)).c0(i) = jib(MSKDOSNO(j)).c0(j1) And
                                    jib(MSKDOSNO(t)).kk(i) = jib(MSKDOSNO(j)).kk(j1) And
                                    jib(MSKDOSNO(t)).fsw(i) = jib(MSKDOSNO(j)).fsw(j1) And
                                    jib(MSKDOSNO(t)).Ksw(i) = jib(MSKDOSNO(j)).Ksw(j1) And
                                    jib(MSKDOSNO(t)).nn(i) = jib(MSKDOSNO(j)).nn(j1) And
                                    jib(MSKDOSNO(t)).kh(i) = jib(MSKDOSNO(j)).kh(j1) And
                                    jib(MSKDOSNO(t)).ee(i) = jib(MSKDOSNO(j)).ee(j1) Then
                                    jib(MSKDOSNO(t)).BrushNum(i) = jib(MSKDOSNO(j)).BrushNum(j1)
                                End If
                            End If
                        Next
                    Next
                    ' The index and the counter both advance, even when a match replaced the fresh
                    ' number.
                    i += 1
                    BrushN += 1
                Else
                    i += 1
                End If
            Loop
        Next
    End Sub

End Module
