Imports MRP_GATE

<Collection("App")>
Public Class StartTests

    <Fact>
    Public Sub Start_OpensMainWindowUntitledOnFirstScreen()
        ' The title carries the version and 無題 for a file not yet saved, and the first tab is the
        ' one shown.
        Dim f As frmMain = App.MainForm()
        Assert.Equal("門型係留杭 Ver" & SysVer.SYSTEM_VER & " - 無題", f.Text)
        Assert.True(f.Tab_C000.Visible)
        Assert.False(f.Tab_C001.Visible)
        Assert.True(f.Tool_Bt00.Checked)
    End Sub

    <Fact>
    Public Sub Start_ReadsTheSavedStartUpVersionCheck()
        ' MyApplication_Startup is called directly with an empty command line. The second call,
        ' made after the setting is written back as "False", shows that the flag is read again
        ' from the saved setting on each start.
        Dim start As New Global.MRP_GATE.My.MyApplication()
        Dim e As New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))
        Try
            SaveSetting("MRP_GATE", "Settings", "VerCheckFlag", "True")
            start.MyApplication_Startup(start, e)
            Assert.True(include.g_VerCheckFlag)
            Assert.False(e.Cancel)
        Finally
            SaveSetting("MRP_GATE", "Settings", "VerCheckFlag", "False")
        End Try
        start.MyApplication_Startup(start, e)
        Assert.False(include.g_VerCheckFlag)
    End Sub

End Class
