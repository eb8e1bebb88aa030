' Stand-in for AutoVerUp.exe, the maker's updater, which MRP_GATE's 最新バージョンの確認 starts and
' waits for (exit code 3: updated, the program quits). Its update server can't be had, so no newer
' version is ever found: it reads its settings file AutoVerUp.inf in the current folder (line 1
' the version to compare, line 3 the download address), says so, and exits 0; 1 when the file
' can't be read.
Module Program
    Function Main() As Integer
        Try
            Dim inf() As String = System.IO.File.ReadAllLines("AutoVerUp.inf")
            Console.WriteLine("Ver" & inf(0) & ": 更新サーバー " & inf(2) & " に問い合わせできないため、新しいバージョンはありません")
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("AutoVerUp.inf を読めません: " & ex.Message)
            Return 1
        End Try
    End Function
End Module
