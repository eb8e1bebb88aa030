' Stand-in for ViewAEC2007.EXE, the maker's report viewer, which MRP_GATE's 帳票印刷 starts as
' "ViewAEC2007.EXE /NotEdit /PDTOPEN" and waits for. The renderer is not rebuilt: with /PDTOPEN
' it writes to its standard output the report of the last calculation, read from the result
' files in the current folder (the title in MRP_GATE_SI.CAL, TIMEDATE, the lines of CalData.txt),
' and exits 0; 1 when those files can't be read. /NotEdit opens the report for viewing only.
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

        If Array.IndexOf(args, "/PDTOPEN") < 0 Then
            Console.WriteLine("帳票: 開くファイルの指定がありません")
            Return 0
        End If

        Try
            Dim cal() As String = System.IO.File.ReadAllLines("MRP_GATE_SI.CAL", sjis)
            Dim tim() As String = System.IO.File.ReadAllLines("TIMEDATE", sjis)
            Dim rst() As String = System.IO.File.ReadAllLines("CalData.txt", sjis)

            Console.WriteLine("帳票 " & If(Array.IndexOf(args, "/NotEdit") >= 0, "(表示のみ)", "(編集可)"))
            Console.WriteLine("模型名: " & cal(2))
            Console.WriteLine("計算日時: " & tim(0) & " " & tim(1))
            For Each s As String In rst
                Console.WriteLine(s)
            Next
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("帳票を開けません: " & ex.Message)
            Return 1
        End Try
    End Function
End Module
