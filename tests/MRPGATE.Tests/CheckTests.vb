Imports MRP_GATE

<Collection("App")>
Public Class CheckTests

    ''' <summary>
    ''' FileNew leaves neither direction checked, so the menu's check stops at its first fault,
    ''' GMPE0000, shows it in frmError and writes no MRP_GATE.CAL. After CB_Exit the main form must
    ''' be enabled again.
    ''' </summary>
    <Fact>
    Public Sub CalRun_WithNoDirection_ShowsFirstFaultAndGivesTheMainWindowBack()
        Dim f As frmMain = App.MainForm()
        FILE_IO.FileNew()
        Dim shown As String = Nothing
        App.Answer(Sub() f.MenuItem_CalRun.PerformClick(),
                   Function(box)
                       ' Any other open form, the main one included, makes the callback return
                       ' False, so Answer keeps polling.
                       Dim err As frmError = TryCast(box, frmError)
                       If err Is Nothing Then Return False
                       shown = err.Txt_ErrNum.Text & " " & err.Lbl_gm.Text
                       err.CB_Exit.PerformClick()
                       Return True
                   End Function)
        Assert.Equal("GMPE0000 【基本条件】" & vbCr & "検討方向にチェックを入れてください", shown)
        Assert.True(f.Enabled)
        Assert.False(File.Exists("MRP_GATE.CAL"))
    End Sub

    <Fact>
    Public Sub ChkData_PerPileSoil_NamesThePileWhoseHeadIsBelowTheSeabed()
        App.MainForm()
        Try
            FILE_IO.FileNew()
            ' With per-pile soil (JibFlg 1), pile 3 belongs to the second pair, whose head at -5
            ' lies below its soil top at -4, so the fault names 杭No3.
            include.Khn.ChkDirectFlg(0) = 1
            include.DOS.JibFlg = 1
            include.Khn.Hari_H(1) = -5
            include.DOS.Kjib(2).hh(0) = -4
            Assert.Equal(1, ChkData.Chk_Data())
            Assert.Equal(1, include.ErNumber)
            Assert.Contains("杭No3の杭頭位置", include.ErMsgMoji)
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub ChkData_NegativePileShare_IsRefused()
        App.MainForm()
        Try
            FILE_IO.FileNew()
            include.Khn.ChkDirectFlg(0) = 1
            include.Khn.Hari_L(0) = 5
            include.Khn.Hari_L(1) = 5
            include.CJ.KjFlag(0, 0) = 1
            include.CJ.KjFlag(0, 1) = "台風時"
            include.CJ.KjFlag(0, 2) = 1
            include.CJ.KjFlag(0, 4) = 2
            ' Pile 2's 分担 of -0.5 is refused as fault number 10.
            include.CJ.BuntanL(0) = 1
            include.CJ.BuntanL(1) = -0.5
            Assert.Equal(1, ChkData.Chk_Data())
            Assert.Equal(10, include.ErNumber)
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

End Class
