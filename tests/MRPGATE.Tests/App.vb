''' <summary>
''' The program as it joins itself: frmMain's default instance, started and shown in the test
''' run's folder, which holds MRPGATE.exe and its files (tests/run.sh makes a fresh one).
''' </summary>
Module App

    Function MainForm() As Global.MRP_GATE.frmMain
        Dim f As Global.MRP_GATE.frmMain = Global.MRP_GATE.My.MyProject.Forms.frmMain
        If Not f.Visible Then
            f.Show()
            Application.DoEvents()
        End If
        Return f
    End Function

End Module

<CollectionDefinition("App", DisableParallelization:=True)>
Public Class AppCollection
End Class
