Imports MRP_GATE

<Collection("App")>
Public Class LicenceTests

    ''' <summary>
    ''' Started without a licence, SP_MODE stays -1. All the save commands are off, while 計算 実行
    ''' remains available.
    ''' </summary>
    <Fact>
    Public Sub Start_WithoutLicence_EndsAtMinusOneWithSavingOff()
        Dim f As frmMain = App.MainForm()
        Assert.Equal(-1, License.SP_MODE)
        Assert.False(f.MenuItem_Save.Enabled)
        Assert.False(f.MenuItem_SaveAs.Enabled)
        Assert.False(f.ToolStripButton3.Enabled)
        Assert.True(f.MenuItem_CalRun.Enabled)
    End Sub

    <Fact>
    Public Sub MenuCheck_WithLicence_TurnsSavingOn()
        Dim f As frmMain = App.MainForm()
        Try
            License.SP_MODE = 1
            sppckmnu.Sp_Pro_Menu_Check()
            Assert.True(f.MenuItem_Save.Enabled)
            Assert.True(f.MenuItem_SaveAs.Enabled)
            Assert.True(f.ToolStripButton3.Enabled)
        Finally
            License.SP_MODE = -1
            sppckmnu.Sp_Pro_Menu_Check()
        End Try
        Assert.False(f.MenuItem_Save.Enabled)
    End Sub

    <Fact>
    Public Sub ExpiryMsg_FutureLimit_TellsDaysLeftAndKeepsRunning()
        Dim f As frmMain = App.MainForm()
        Dim shown As String = Nothing
        Try
            License.SP_MODE = 1
            ' From TDDate to LMDate is 10 days, so the message captured by AnswerMessage must
            ' mention 10, and the form must not close.
            License.TDDate = "2030/01/01"
            License.LMDate = "2030/01/11"
            shown = App.AnswerMessage(Sub() License.Expiry_Msg(f))
        Finally
            License.SP_MODE = -1
            License.TDDate = Nothing
            License.LMDate = Nothing
        End Try
        Assert.Contains("10", shown)
        Assert.True(f.Visible)
    End Sub

End Class
