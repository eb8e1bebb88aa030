Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' 起動時に最新バージョンのチェック: reads the setting that frmMain_FormClosed saves and, when
        ''' it is on, runs the updater as 最新バージョンの確認 does; exit code 3 (updated) ends the
        ''' program before the main window opens.
        ''' </summary>
        Friend Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            g_VerCheckFlag = CBool(GetSetting("MRP_GATE", "Settings", "VerCheckFlag", "False"))
            If g_VerCheckFlag = False Then Exit Sub

            Dim p As Process = Process.Start("AutoVerUp.exe")
            p.WaitForExit()
            If p.ExitCode = 3 Then e.Cancel = True
            p.Close()
            p.Dispose()
        End Sub

    End Class

End Namespace
