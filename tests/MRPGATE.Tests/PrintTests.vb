Imports MRP_GATE

''' <summary>
''' 帳票印刷's check of the calculated data: OutFile_mrp writes MRP_GATE.CAL as the job does and
''' OpenFileAs_CHK compares it with MRP_GATE_SI.CAL, written by 計算 実行.
''' </summary>
<Collection("App")>
Public Class PrintTests

    Private Function Chk() As Integer
        Return FILE_IO_Chk.OpenFileAs_CHK(include.MRP_GATE_PATH & "\MRP_GATE.CAL", include.MRP_GATE_PATH & "\MRP_GATE_SI.CAL")
    End Function

    <Fact>
    Public Sub OpenFileAsChk_SameData0_ChangedData3()
        App.MainForm()
        FILE_IO.OutFile_mrp("MRP_GATE_SI.CAL", 1)
        FILE_IO.OutFile_mrp("MRP_GATE.CAL", 1)
        Assert.Equal(0, Chk())

        Dim sl As Double = include.Khn.Sl
        Try
            include.Khn.Sl = sl + 1
            FILE_IO.OutFile_mrp("MRP_GATE.CAL", 1)
            Assert.Equal(3, Chk())
        Finally
            include.Khn.Sl = sl
        End Try
    End Sub

    <Fact>
    Public Sub OpenFileAsChk_NoCalculation4()
        App.MainForm()
        File.Delete("MRP_GATE_SI.CAL")
        FILE_IO.OutFile_mrp("MRP_GATE.CAL", 1)
        Assert.Equal(4, Chk())
    End Sub

End Class
