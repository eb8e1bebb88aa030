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
    ''' Runs act, handing the first dialog it shows to answer once the dialog is up (answer says
    ''' whether the form was the one it waits for).
    ''' </summary>
    Sub Answer(ByVal act As Action, ByVal answer As Func(Of Form, Boolean))
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                   If box.Visible AndAlso answer(box) Then
                                       t.Stop()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        act()
        t.Stop()
    End Sub

    ''' <summary>
    ''' Runs act, closing the first message box it shows; returns the box's text, or Nothing when
    ''' none was shown.
    ''' </summary>
    Function AnswerMessage(ByVal act As Action) As String
        Dim text As String = Nothing
        Answer(act, Function(box)
                        If box.GetType().Name <> "MessageBoxForm" Then Return False
                        text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        box.Close()
                        Return True
                    End Function)
        Return text
    End Function

End Module

<CollectionDefinition("App", DisableParallelization:=True)>
Public Class AppCollection
End Class
