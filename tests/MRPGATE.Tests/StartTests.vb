Imports MRP_GATE

<Collection("App")>
Public Class StartTests

    <Fact>
    Public Sub Start_OpensMainWindowUntitledOnFirstScreen()
        Dim f As frmMain = App.MainForm()
        Assert.Equal("門型係留杭 Ver" & SysVer.SYSTEM_VER & " - 無題", f.Text)
        Assert.True(f.Tab_C000.Visible)
        Assert.False(f.Tab_C001.Visible)
        Assert.True(f.Tool_Bt00.Checked)
    End Sub

End Class
