''' <summary>
''' Checks that two text files agree: the first line of each is read as an integer version into the
''' public fields, then, after six more lines are skipped in both, each remaining line of the first
''' file must equal the matching line of the second. Returns 0 on agreement, 1 or 2 when the first
''' version is higher or lower, 3 at the first differing line and 4 on any error.
''' </summary>
Module FILE_IO_Chk
    Public CHK_SYS_VER As Integer         '****チェック用 システムVer
    Public CAL_SYS_VER As Integer         '****チェック用 計算書作成Ver

    Public Function OpenFileAs_CHK _
                  (ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String)

        Dim Read_Chk_Ret                As Object        '関数返り値
        Dim Read_i                      As Integer       'ループカウンター
        Dim Read_CHK_File               As Integer       '****ファイル番号
        Dim Read_CAL_File               As Integer       '****ファイル番号
        Dim Read_j                      As Integer       'ループカウンタ

        Dim Read_CHK_VER                As String        '****チェック用 システムVer(文字)
        Dim Read_CAL_VER                As String        '****チェック用 計算書作成Ver(文字)
        Read_Chk_Ret = 0
        Read_CHK_File = 10
        Read_CAL_File = 20
        Read_i = 0

        On Error GoTo err_FILE_CHECK

        '新評価用ファイルのオープン
        FileOpen(Read_CHK_File, Read_strFileName1, OpenMode.Input)
        '評価用文字列との整合確認のためのファイルオープン
        FileOpen(Read_CAL_File, Read_strFileName2, OpenMode.Input)

        'Added by 2009.01.30
        'システムＶｅｒのチェック
        CHK_SYS_VER = Val(LineInput(Read_CHK_File))
        Read_CAL_VER = LineInput(Read_CAL_File)
        CAL_SYS_VER = Val(Read_CAL_VER)
    
        Read_i = Read_i + 1
    
        ' Example: first lines "12" and "11" give 12 > 11, so the result is 1, but comparison
        ' still continues and a later differing line replaces it with 3.
        If CHK_SYS_VER > CAL_SYS_VER Then
            Read_Chk_Ret = 1 '文字定被消し
            GoTo FILE_CHECK
        ElseIf CHK_SYS_VER < CAL_SYS_VER Then
            Read_Chk_Ret = 2 'ファイル誤り
            GoTo FILE_CHECK
        End If
        GoTo FILE_CHECK
    
        '各システムＶＥＲ文字列の整合性チェック
SystemVerLoop:
        '新評価用ファイルのシステムＶｅｒ以降文字列を飛ばす
        If Read_j = 0 Then
            Read_j = 0
            Do
                LineInput(Read_CHK_File)
                Read_CAL_VER = LineInput(Read_CAL_File)
                Read_j = Read_j + 1
    
            Loop Until Read_j > 5
        End If
        Read_CHK_VER = LineInput(Read_CHK_File)
        Read_CAL_VER = LineInput(Read_CAL_File)
        Read_i = Read_i + 1
        If Read_CHK_VER <> Read_CAL_VER Then
            Read_Chk_Ret = 3 'ファイル誤り
            GoTo EndoFileLoopExit
        End If
FILE_CHECK:
        ' If the second file ends first, LineInput raises an error and the result becomes 4.
        If EOF(Read_CHK_File) = False Then GoTo SystemVerLoop
EndoFileLoopExit:
        FileClose(Read_CHK_File)
        FileClose(Read_CAL_File)
        OpenFileAs_CHK = Read_Chk_Ret
        Exit Function

err_FILE_CHECK:
        FileClose(Read_CHK_File)
        FileClose(Read_CAL_File)
        OpenFileAs_CHK = 4 '例外エラー
    End Function

End Module
