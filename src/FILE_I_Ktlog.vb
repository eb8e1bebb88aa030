Imports include
Imports System.IO
Imports System.Text

Module FILE_I_Ktlog

'----------------------------------------------------------------------
'   機能        : ラインカタログ鋼板データの取込み
'　 Input       : FileName                 ファイル名
'   Output      : Kokn
'                 Ktlg_Num                 鋼板数
'                 Ktlg_Kui(I).Kuikei       鋼材データ 形鋼径
'                            .ns           鋼材データ 形鋼数
'                            .Atsu         肉厚
'                            .Z            断面係数
'                            .r            断面二次半径
'----------------------------------------------------------------------
    Public Sub Read_KKui_Data(ByRef Kokn As KoknKui, ByVal FileName As String)

        ' File layout is a count line, then for each section a line holding Kuikei and ns,
        ' followed by ns lines of five 11-character fields. Any read or parse error is passed on
        ' to the caller.
        Dim i                As Integer      '配列のカウンタ
        Dim k                As Integer      '文字のカウンタ
        Dim s                As String       '文字列
        Dim l                As Integer

        Try
            '------------------------------------------
            '   テキストファイルの読込み
            '------------------------------------------
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '------------------------------------------
                '   見出し行と一覧行
                '------------------------------------------
                s = sr.ReadLine()
                Kokn.Ktlg_Num = Val(s)
                ' ReDim with the count makes Ktlg_Num+1 elements, but only indices 0 to Ktlg_Num-1
                ' are filled.
                ReDim Kokn.Ktlg_Kui(Kokn.Ktlg_Num)
                For l = 0 To Kokn.Ktlg_Num - 1
                    '   読み込み
                    s = sr.ReadLine()
                    '   情報の分離
                        '   鋼材材料
                        Kokn.Ktlg_Kui(l).Kuikei = Val(Mid(s, 1, 11))
                        Kokn.Ktlg_Kui(l).ns = Val(Mid(s, 12, 11))
                    ' Each array gets ns+1 slots and ns are used. When ns is 0, no detail lines
                    ' are read for this section.
                    ReDim Kokn.Ktlg_Kui(l).Atsu(Kokn.Ktlg_Kui(l).ns)
                    ReDim Kokn.Ktlg_Kui(l).A(Kokn.Ktlg_Kui(l).ns)
                    ReDim Kokn.Ktlg_Kui(l).Im(Kokn.Ktlg_Kui(l).ns)
                    ReDim Kokn.Ktlg_Kui(l).Z(Kokn.Ktlg_Kui(l).ns)
                    ReDim Kokn.Ktlg_Kui(l).r(Kokn.Ktlg_Kui(l).ns)

                    '   項目のカウンタの初期化
                    For i = 0 To Kokn.Ktlg_Kui(l).ns - 1
                        '   文字読込
                        k = 1
                        ' Fields start at columns 1, 12, 23, 34 and 45, each 11 characters wide,
                        ' so k steps 1, 12, 23, 34, 45. A short line yields 0 for the fields it
                        ' does not reach.
                        s = sr.ReadLine()

                        '   鋼材データ 厚さ
                        Kokn.Ktlg_Kui(l).Atsu(i) = Val(Mid(s, k, 11))
                        k = k + 11
                        '   鋼材データ 断面積
                        Kokn.Ktlg_Kui(l).A(i) = Val(Mid(s, k, 11))
                        k = k + 11
                        '   鋼材データ 断面二次モーメント
                        Kokn.Ktlg_Kui(l).Im(i) = Val(Mid(s, k, 11))
                        k = k + 11
                        '   鋼材データ 断面係数
                        Kokn.Ktlg_Kui(l).Z(i) = Val(Mid(s, k, 11))
                        k = k + 11
                        '   鋼材データ 断面二次半径
                        Kokn.Ktlg_Kui(l).r(i) = Val(Mid(s, k, 11))
                        k = k + 11
                    Next i
                Next l
                sr.Close()
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub
  
'----------------------------------------------------------------------
'   機能        : H形鋼データの取込み
'　 Input       : FileName         ファイル名
'   Output      : Hgata(Ktlg_Num)  H形鋼データ構造体配列
'----------------------------------------------------------------------
    Public Sub Read_H_ko_Data(ByRef Hgata As HgataKui, ByVal FileName As String)

        ' File layout is a group count line, then for each group a member count line, then for
        ' each member a line holding Sers and zz, followed by zz property lines in 10-character
        ' fields. Errors are passed on to the caller.
        Dim kui_num                 As Integer      '鋼材数
        Dim s                       As String       '文字列
        Dim j, l, m                 As Integer      'ループカウンタ
        Dim start_punt              As Integer      'ｽﾀｰﾄﾎﾟｲﾝﾄ
        Dim ketal                   As Integer      '項目数
        Dim zz                      As Integer      '変数

        start_punt = 0

        Try
            '------------------------------------------
            '   テキストファイルの読込み
            '------------------------------------------
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                s = sr.ReadLine()

                '   読込み (鋼材数)
                ketal = Val(Mid(s, 1, 10))

                ' Storage starts at indices 0 to 50 and grows when all groups together list more
                ' than 51 members.
                ReDim Hgata.Ktlg_Kui(50)

                For l = 0 To ketal - 1
                    '   ---
                    s = sr.ReadLine()
                    '   規格（Number) 15,8 15,10
                    kui_num = Val(Mid(s, 1, 10))
                    '  種類の設定
                    '   '-------------
                    For m = 0 To kui_num - 1

                        '   読み込み
                        s = sr.ReadLine()

                        If m + start_punt > UBound(Hgata.Ktlg_Kui) Then ReDim Preserve Hgata.Ktlg_Kui(m + start_punt)
                        '   鋼材材料
                        Hgata.Ktlg_Kui(m + start_punt).Sers = Trim(Mid(s, 1, 10))
                        '   要素数
                        zz = Val(Mid(s, 11, 10))
                        ' Property lines hold H, B, t1 and t2 in columns 1 to 40. Columns 41 to 50
                        ' are not read. A, Ix, Iy, zx and zy follow in columns 51 to 100.
                        Hgata.Ktlg_Kui(m + start_punt).ns = zz
                        '   配列サイズの変更
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).H(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).B(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).t1(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).t2(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).A(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).Ix(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).Iy(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).zx(zz)
                        ReDim Preserve Hgata.Ktlg_Kui(m + start_punt).zy(zz)

                        '   項目のカウンタの初期化
                        For j = 0 To zz - 1
                            '   読込み
                            s = sr.ReadLine()

                            '   鋼材データ 幅
                            Hgata.Ktlg_Kui(m + start_punt).H(j) = Val(Mid(s, 1, 10))
                            '   鋼材データ 
                            Hgata.Ktlg_Kui(m + start_punt).B(j) = Val(Mid(s, 11, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).t1(j) = Val(Mid(s, 21, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).t2(j) = Val(Mid(s, 31, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).A(j) = Val(Mid(s, 51, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).Ix(j) = Val(Mid(s, 61, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).Iy(j) = Val(Mid(s, 71, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).zx(j) = Val(Mid(s, 81, 10))
                            '   鋼材データ
                            Hgata.Ktlg_Kui(m + start_punt).zy(j) = Val(Mid(s, 91, 10))
                        Next j

                    Next m

                    '   次の規格Kuikeiへ
                    start_punt = start_punt + kui_num

                Next l

                sr.Close()

                ' Groups are packed one after another. For example, with groups of 3 and 4 members
                ' the second group fills indices 3 to 6, and Ktlg_Num becomes 7.
                Hgata.Ktlg_Num = start_punt
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Module
