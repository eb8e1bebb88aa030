Imports MRP_GATE

''' <summary>
''' 計算 実行 as the program joins it (input → MRP_GATE.CAL → VC_MRP_GATE.exe → CalData.txt →
''' GetRstData → Rst), and the branches GetRstData takes through CalData.txt.
''' </summary>
<Collection("App")>
Public Class CalcTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with the main form shown and
    ''' its data put back by Mrp_init.
    ''' </summary>
    Public Sub New()
        App.MainForm()
        FILE_IO.Mrp_init()
    End Sub

    ''' <summary>
    ''' After every test CalData.txt is removed, so no test can read results left by another, and
    ''' FileNew clears the input again. File.Delete does nothing when the file is absent.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete("CalData.txt")
        FILE_IO.FileNew()
    End Sub

    <Fact>
    Public Sub CalRun_WritesCalRunsEngineAndReadsItsResults()
        ' The /4 in the expected values is the engine's equal share of 1/4 per pile, which it uses
        ' when the four 分担 sum to 0. Both directions and cases 1 and 3 are checked, with the pile
        ' sizes and the soil set on pair 1.
        include.Khn.ChkDirectFlg(0) = 1
        include.Khn.ChkDirectFlg(1) = 1
        include.Khn.HariFlg = 0
        include.Khn.Hari_H(0) = 2
        include.Khn.Hari_L(0) = 5
        include.CJ.KjFlag(0, 0) = 1
        include.CJ.KjFlag(0, 1) = "台風時"
        include.CJ.KjFlag(2, 0) = 1
        include.CJ.KjFlag(2, 1) = "地震時"
        include.GAI.Ship.SetuganPow = 20
        include.GAI.Hgai(0).H(0).Check = 1
        include.GAI.Hgai(0).H(0).Pow = 100
        include.GAI.Hgai(2).H(1).Check = 1
        include.GAI.Hgai(2).H(1).Pow = 60
        include.KJ.Kokn(0).Sg = 318.5
        include.KJ.Kokn(0).Ta = 6.9
        include.KJ.Kokn4(0).Sb = 20
        include.DOS.Jib(0).ns = 1
        include.DOS.Jib(0).hh(0) = -5

        ' The engine reads MRP_GATE.CAL from its current folder, which it takes from this test
        ' process. Waiting for it to exit makes sure CalData.txt is fully written before
        ' GetRstData reads it.
        FILE_IO.OutFile_mrp("MRP_GATE.CAL", 1)
        Using p As Diagnostics.Process = Diagnostics.Process.Start("VC_MRP_GATE.exe")
            p.WaitForExit()
        End Using

        Assert.Equal(0, FILE_IO.GetRstData("CalData.txt"))
        Assert.Equal("台風時", include.Rst.Name(0))
        Assert.Equal("地震時", include.Rst.Name(2))
        Assert.Equal(30.0, include.Rst.OrykShji(0, 0).Kui(0).Oryk_Bunsi)      ' (20 + 100) / 4
        ' π × 311.6 × 6.9 / 100 is 67.5454…, and the engine writes three decimals, so the Double
        ' 67.545 comes back exactly.
        Assert.Equal(67.545, include.Rst.OrykShji(0, 0).Kui(0).Oryk_Bunbo)    ' π (318.5 - 6.9) 6.9 / 100
        Assert.Equal(300.0, include.Rst.OrykShji(0, 0).Hari(0).Oryk_Bunsi)    ' 120 / 2 × 5
        Assert.Equal(20.0, include.Rst.OrykShji(1, 2).Kui(0).Oryk_Bunsi)      ' (20 + 60) / 4
        ' XVal equals E whatever NeireFlg is. The engine writes E as the second embedment field
        ' under 0 and as the first under 1, and those are the fields GetRstData reads XVal from.
        Assert.Equal(13.0, include.Rst.NirKui(0, 0).XVal)                     ' -5 - (2 - 20)
    End Sub

    ''' <summary>
    ''' Each value read tells by its digits where it came from. 1061 is case 2's first bearing row,
    ''' column 1, so no beam rows were read in between, and the beam flag stays -1. 1132 is the last
    ''' displacement limit and 302 the limit on direction 1's pile-top line.
    ''' </summary>
    <Fact>
    Public Sub GetRstData_NoBeams_ReadsNoBeamRows()
        include.Khn.ChkDirectFlg(0) = 1
        include.Khn.HariFlg = 2
        include.CJ.KjFlag(1, 0) = 1
        WriteRst(New Integer() {0}, New Integer() {1}, False)

        Assert.Equal(0, FILE_IO.GetRstData("CalData.txt"))
        Assert.Equal(-1, include.Rst.OrykShji(0, 1).Hari(0).Oryk_Flg)
        Assert.Equal(1061.0, include.Rst.OrykShji(0, 1).Kui(0).Sji_Bunsi)
        Assert.Equal(1132.0, include.Rst.OrykShji(0, 1).Kui(3).KyoHeni)
        Assert.Equal(302.0, include.Rst.Nes_Tenb(0))
    End Sub

    ''' <summary>
    ''' Direction 2 gets no beam rows even with beams True, since both WriteRst and the engine write
    ''' them for direction 1 only. 12061 is direction 2, case 3, bearing column 1. 10271 is pile 4's
    ''' second embedment line, and 10300 is the flag of direction 2's pile-top line.
    ''' </summary>
    <Fact>
    Public Sub GetRstData_OnlySecondDirection_ReadsItWithoutBeamRows()
        include.Khn.ChkDirectFlg(1) = 1
        include.Khn.HariFlg = 0
        include.CJ.KjFlag(0, 0) = 1
        include.CJ.KjFlag(2, 0) = 1
        WriteRst(New Integer() {1}, New Integer() {0, 2}, True)

        Assert.Equal(0, FILE_IO.GetRstData("CalData.txt"))
        Assert.Equal("名2", include.Rst.Name(2))
        Assert.Equal(-1, include.Rst.OrykShji(0, 2).Kui(0).Oryk_Flg)
        Assert.Equal(12061.0, include.Rst.OrykShji(1, 2).Kui(0).Sji_Bunsi)
        Assert.Equal(10271.0, include.Rst.NirKui(1, 3).XVal)
        Assert.Equal(10300, include.Rst.TenbFlg(1))
    End Sub

    ''' <summary>
    ''' For pile 2 the embedment lines are rows 22 and 23. The first line's flag and third field are
    ''' read under either NeireFlg. The second line's two fields go to SgBL and XVal under 0, but to
    ''' XVal and NesXval under 1.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub GetRstData_NeireFlg_PicksTheEmbedmentFields(ByVal neire As Integer)
        include.Khn.ChkDirectFlg(0) = 1
        include.Khn.HariFlg = 2
        include.CJ.KjFlag(0, 0) = 1
        include.CJ.NeireFlg = neire
        WriteRst(New Integer() {0}, New Integer() {0}, False)

        Assert.Equal(0, FILE_IO.GetRstData("CalData.txt"))
        Dim n As Neire = include.Rst.NirKui(0, 1)
        Assert.Equal(220, n.NeiFlg)
        Assert.Equal(222.0, n.NesNeire)
        If neire = 0 Then
            Assert.Equal(230.0, n.SgBL)
            Assert.Equal(231.0, n.XVal)
        Else
            Assert.Equal(230.0, n.XVal)
            Assert.Equal(231.0, n.NesXval)
        End If
    End Sub

    ''' <summary>
    ''' A missing file and a file short by only its last pile-top line both give 1.
    ''' </summary>
    <Fact>
    Public Sub GetRstData_MissingOrShortFile_Returns1()
        include.Khn.ChkDirectFlg(0) = 1
        include.CJ.KjFlag(0, 0) = 1
        File.Delete("CalData.txt")
        Assert.Equal(1, FILE_IO.GetRstData("CalData.txt"))

        WriteRst(New Integer() {0}, New Integer() {0}, True)
        Dim lines() As String = File.ReadAllLines("CalData.txt")
        File.WriteAllLines("CalData.txt", lines.Take(lines.Length - 1))
        Assert.Equal(1, FILE_IO.GetRstData("CalData.txt"))
    End Sub

    ' Writes CalData.txt in GetRstData's layout for the directions and cases given. Every value
    ' tells its place: 10000 × direction + 1000 × case + 10 × row + column, where rows 0-3 are the
    ' pile stresses, 4-5 the beams, 6-9 bearing, 10-13 displacement, 20-27 embedment (case 0)
    ' and 30 the pile top.
    Private Sub WriteRst(ByVal dirs() As Integer, ByVal cases() As Integer, ByVal beams As Boolean)
        ' The first line mirrors the engine's three integers, the last of which is NeireFlg.
        Dim o As New List(Of String) From {"1,0,1"}
        Dim r As Integer
        For Each i As Integer In dirs
            For Each j As Integer In cases
                ' Each case opens with "$", its name and "$", the name sitting where the engine
                ' puts the case name between its case header and $応力度.
                o.AddRange({"$", "名" & j, "$"})
                For r = 0 To 3
                    o.Add(Vals(i, j, r, 3))
                Next
                ' Beam rows go only in direction 1, as the engine writes them only there and only
                ' when HariFlg isn't 2.
                If beams And i = 0 Then o.AddRange({Vals(i, j, 4, 3), Vals(i, j, 5, 3)})
                o.Add("$")
                For r = 6 To 9
                    o.Add(Vals(i, j, r, 3))
                Next
                o.Add("$")
                For r = 10 To 13
                    o.Add(Vals(i, j, r, 3))
                Next
            Next
            ' One embedment block follows all of a direction's cases, always numbered as case 0.
            o.Add("$")
            For r = 20 To 27
                ' 3 - r Mod 2 gives 3 values on even rows and 2 on odd ones: two lines per pile,
                ' for example rows 22 and 23 for pile 2.
                o.Add(Vals(i, 0, r, 3 - r Mod 2))
            Next
        Next
        ' Both pile-top lines are written whatever dirs holds, as the engine writes one per
        ' direction, checked or not.
        o.AddRange({"$", Vals(0, 0, 30, 3), Vals(1, 0, 30, 3)})
        File.WriteAllLines("CalData.txt", o, System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

    Private Function Vals(ByVal i As Integer, ByVal j As Integer, ByVal r As Integer, ByVal n As Integer) As String
        ' Vals(1, 2, 6, 3) gives "12060,12061,12062".
        Return String.Join(",", Enumerable.Range(0, n).Select(Function(c) CStr(10000 * i + 1000 * j + 10 * r + c)))
    End Function

End Class
