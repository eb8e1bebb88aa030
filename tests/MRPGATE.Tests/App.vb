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

    ''' <summary>
    ''' Runs act, answering the first message box it shows with its default button; returns the
    ''' box's text, or Nothing when none was shown.
    ''' </summary>
    Function AnswerMessage(ByVal act As Action) As String
        Dim text As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   If box.GetType().Name = "MessageBoxForm" Then
                                       t.Stop()
                                       text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                       box.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        act()
        t.Stop()
        Return text
    End Function

End Module

<CollectionDefinition("App", DisableParallelization:=True)>
Public Class AppCollection
End Class
