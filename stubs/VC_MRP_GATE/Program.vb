' Stand-in for VC_MRP_GATE.exe, the calculation engine of MRP_GATE. It does no design calculation.
' It reads MRP_GATE.CAL in the current folder (Shift-JIS, the layout FILE_IO.OutFile_mrp writes;
' fields cut by column as OpenFile_mrp cuts them) and writes CalData.txt (Shift-JIS) in the layout
' FILE_IO.GetRstData reads. Every figure follows from the input by these plain rules:
'   P, W  接岸力 plus the Pow of the case's checked horizontal loads; the Pow of its checked
'         vertical loads (kN)
'   s     the pile's share: its 分担 (BuntanL for 長手直角方向, BuntanS for 短手直角方向) over the
'         sum of the four; 1/4 each when they sum to 0
'   A     the pile's section area (cm2) from its sizes in mm: pipe π(D-t)t, H-section
'         2B·t2 + (H-2t2)·t1; a beam's likewise (box H·B - (H-2t)(B-2t))
'   D, L  the pile's width (pipe diameter or H height, m) and its length (m)
'   E     embedment: top of the pair's first soil layer minus the pile tip (head - L) (m)
'   応力度 s·P against A; 横梁(n) P/2 · the beam's length against its A; 支持力 s·W against π·D·E;
'   変位 s·P/A · L/100 against 許容変位; 根入れ f = D, required X·D against E;
'   杭天端 the direction's largest 変位 against 許容変位.
' A flag is 0 when the figure is within its limit, 1 when over it, -1 when the limit is 0.
Imports System.IO
Imports System.Text
Imports System.Globalization

Module Program

    Dim L() As String

    ' The number in columns col to col + w - 1 of CAL line n (from 1).
    Function F(ByVal n As Integer, Optional ByVal col As Integer = 1, Optional ByVal w As Integer = 11) As Double
        Return Val(Mid(L(n - 1), col, w))
    End Function

    ' The line number (from 1) of a section header.
    Function Hd(ByVal s As String) As Integer
        Return Array.IndexOf(L, s) + 1
    End Function

    Function Flg(ByVal v As Double, ByVal lim As Double) As Integer
        If lim = 0 Then Return -1
        Return If(v <= lim, 0, 1)
    End Function

    Function N(ByVal x As Double) As String
        Return x.ToString("0.000", CultureInfo.InvariantCulture)
    End Function

    Function Row(ByVal v As Double, ByVal lim As Double) As String
        Return Flg(v, lim) & "," & N(v) & "," & N(lim)
    End Function

    Sub Main()
        Dim enc As Encoding = Encoding.GetEncoding("Shift-JIS")
        L = File.ReadAllLines("MRP_GATE.CAL", enc)

        Dim Kyo As Double = F(68), X As Double = F(63), NeireFlg As Integer = CInt(F(62))
        Dim hg As Integer = Hd("$他外力"), pk As Integer = Hd("$杭(鋼管杭)の形状寸法")
        Dim ph As Integer = Hd("$杭(H形鋼杭)の形状寸法"), so As Integer = Hd("$土層(門型杭毎)")
        Dim i, j, k As Integer

        ' Top of the first soil layer of each pile pair.
        Dim Top(1) As Double, r As Integer = so + 1
        For i = 0 To 1
            If F(r + 1) > 0 Then Top(i) = F(r + 3)
            r += 3 + CInt(F(r + 1))
        Next

        Dim A(3), D(3), Ln(3), E(3) As Double
        For k = 0 To 3
            Dim p As Integer = k \ 2
            If F(16) = 0 Then
                D(k) = F(pk + 2 + 4 * p)
                A(k) = Math.PI * (D(k) - F(pk + 3 + 4 * p)) * F(pk + 3 + 4 * p) / 100
                Ln(k) = F(pk + 9 + k)
            Else
                D(k) = F(ph + 2 + 8 * p)
                A(k) = (2 * F(ph + 3 + 8 * p) * F(ph + 5 + 8 * p) + (D(k) - 2 * F(ph + 5 + 8 * p)) * F(ph + 4 + 8 * p)) / 100
                Ln(k) = F(ph + 17 + k)
            End If
            D(k) = D(k) / 1000
            E(k) = Top(p) - (F(8 + 2 * p) - Ln(k))
        Next

        ' Beam areas, box (HariFlg 0) or H-section (HariFlg 1).
        Dim Ab(1) As Double
        For i = 0 To 1
            If F(17) = 0 Then
                r = Hd("$横梁(角形鋼管)の形状寸法") + 5 * i
                Ab(i) = (F(r + 2) * F(r + 3) - (F(r + 2) - 2 * F(r + 4)) * (F(r + 3) - 2 * F(r + 4))) / 100
            Else
                r = Hd("$横梁(H形鋼)の形状寸法") + 7 * i
                Ab(i) = (2 * F(r + 3) * F(r + 5) + (F(r + 2) - 2 * F(r + 5)) * F(r + 4)) / 100
            End If
        Next

        Dim o As New List(Of String)
        o.Add(CInt(F(4)) & "," & CInt(F(5)) & "," & NeireFlg)
        Dim Tenb(1) As Double
        For i = 0 To 1
            If F(6 + i) <> 1 Then Continue For

            Dim s(3) As Double, sum As Double = 0
            For k = 0 To 3
                s(k) = F(70 + 4 * i + k)
                sum += s(k)
            Next
            For k = 0 To 3
                s(k) = If(sum = 0, 0.25, s(k) / sum)
            Next

            For j = 0 To 9
                If F(24 + 3 * j, 1, 5) <> 1 Then Continue For
                Dim P As Double = F(Hd("$船舶") + 1), W As Double = 0
                For k = 0 To 3
                    r = hg + 4 + 25 * j + 3 * k
                    If F(r) = 1 Then P += F(r, 45)
                    If F(r + 12) = 1 Then W += F(r + 12, 45)
                Next

                o.Add("$方向" & i + 1 & " Case" & j + 1)
                o.Add(Trim(L(24 + 3 * j)))
                o.Add("$応力度")
                For k = 0 To 3
                    o.Add(Row(s(k) * P, A(k)))
                Next
                If i = 0 And F(17) <> 2 Then
                    For k = 0 To 1
                        o.Add(Row(P / 2 * F(9 + 2 * k), Ab(k)))
                    Next
                End If
                o.Add("$支持力")
                For k = 0 To 3
                    o.Add(Row(s(k) * W, Math.PI * D(k) * E(k)))
                Next
                o.Add("$変位")
                For k = 0 To 3
                    Dim h As Double = If(A(k) = 0, 0, s(k) * P / A(k) * Ln(k) / 100)
                    o.Add(Row(h, Kyo))
                    Tenb(i) = Math.Max(Tenb(i), h)
                Next
            Next

            o.Add("$根入れ長")
            For k = 0 To 3
                o.Add(Flg(X * D(k), E(k)) & "," & N(D(k)) & "," & N(X * D(k)))
                If NeireFlg = 0 Then
                    o.Add(N(If(D(k) = 0, 0, E(k) / D(k))) & "," & N(E(k)))
                Else
                    o.Add(N(E(k)) & "," & N(X * D(k)))
                End If
            Next
        Next

        o.Add("$杭天端")
        For i = 0 To 1
            If F(6 + i) = 1 Then o.Add(Row(Tenb(i), Kyo)) Else o.Add("-1," & N(0) & "," & N(Kyo))
        Next
        File.WriteAllLines("CalData.txt", o, enc)
    End Sub

End Module
