Imports MRP_GATE

<Collection("App")>
Public Class FileTests

    <Fact>
    Public Sub OutFileThenOpenFile_GivesTheSameData()
        App.MainForm()
        Try
            ' RoundTrip runs inside Try, so FileNew puts the shared data back even when an
            ' assertion fails.
            RoundTrip()
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

    Private Sub RoundTrip()
        ' Data is written, cleared by Mrp_init, read back and written again. The byte comparison
        ' shows that every written field comes back as the same text.
        FILE_IO.FileNew()
        ' The values cover Shift-JIS text, a large fraction, a negative number and a case name
        ' with a space.
        include.Khn.Title = "桟橋 A-1"
        include.Khn.Sl = 123456.789
        include.Khn.Choi(1) = -1.5
        include.CJ.KjFlag(3, 0) = 1
        include.CJ.KjFlag(3, 1) = "Case4 常時"
        include.CJ.KjFlag(3, 2) = 2
        include.CJ.KjFlag(3, 13) = 1
        FILE_IO.OutFile_mrp("RoundTrip1.gtp", 1)

        FILE_IO.Mrp_init()
        FILE_IO.OpenFile_mrp(CurDir() & "\RoundTrip1.gtp")
        FILE_IO.OutFile_mrp("RoundTrip2.gtp", 1)

        Assert.Equal("桟橋 A-1", include.Khn.Title)
        Assert.Equal(123456.789, include.Khn.Sl)
        Assert.Equal(-1.5, include.Khn.Choi(1))
        Assert.Equal("Case4 常時", include.CJ.KjFlag(3, 1))
        Assert.Equal(2, CInt(include.CJ.KjFlag(3, 2)))
        Assert.Equal(1, CInt(include.CJ.KjFlag(3, 13)))
        Assert.Equal(File.ReadAllBytes("RoundTrip1.gtp"), File.ReadAllBytes("RoundTrip2.gtp"))
    End Sub

    <Fact>
    Public Sub OpenedFiles_ListMostRecentFirstWithoutRepeats()
        App.MainForm()
        Dim a As String = CurDir() & "\RecentA.gtp"
        Dim b As String = CurDir() & "\RecentB.gtp"
        Try
            ' Both files are written first so File_Open can read them. Opening a, b, a puts a
            ' first and b second, and a is not listed a second time.
            FILE_IO.OutFile_mrp(a, 1)
            FILE_IO.OutFile_mrp(b, 1)
            FILE_IO.File_Open(1, a)
            FILE_IO.File_Open(1, b)
            FILE_IO.File_Open(1, a)
            Assert.Equal(a, FILE_IO.RecentFile(1).Text)
            Assert.Equal(b, FILE_IO.RecentFile(2).Text)
            Assert.NotEqual(a, FILE_IO.RecentFile(3).Text)
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub SaveCheck_ChangedData_AsksAndFollowsTheAnswer()
        App.MainForm()
        Try
            ' -1 marks the data as changed, so SaveCheck asks. CB_NoSave gives 1, and closing the
            ' dialog without a choice gives 2.
            FILE_IO.FState.Dirty = -1
            Assert.Equal(1, SaveCheckAnswered(Sub(d) d.CB_NoSave.PerformClick()))
            Assert.Equal(2, SaveCheckAnswered(Sub(d) d.Close()))
        Finally
            FILE_IO.FState.Dirty = 0
        End Try
    End Sub

    <Fact>
    Public Sub SaveCheck_SaveChoice_OnlyUnderALicence()
        App.MainForm()
        Dim offered(1) As Boolean
        Try
            FILE_IO.FState.Dirty = -1
            SaveCheckAnswered(Sub(d)
                                  offered(0) = d.CB_Save.Enabled
                                  d.Close()
                              End Sub)
            ' CB_Save is offered with SP_MODE 1 and not with -1, the value the Finally restores.
            License.SP_MODE = 1
            SaveCheckAnswered(Sub(d)
                                  offered(1) = d.CB_Save.Enabled
                                  d.Close()
                              End Sub)
        Finally
            License.SP_MODE = -1
            FILE_IO.FState.Dirty = 0
        End Try
        Assert.False(offered(0))
        Assert.True(offered(1))
    End Sub

    <Fact>
    Public Sub SaveCheck_SaveThatDoesNotHappen_KeepsTheData()
        Dim f As frmMain = App.MainForm()
        Dim path As String = include.MRP_GATE_FPATH
        Dim results(1) As Integer
        Try
            License.SP_MODE = 1
            FILE_IO.FileNew()
            FILE_IO.FState.Dirty = -1
            ' For a new project, pressing Save leads to a further form, which the callback closes
            ' without touching the main form. Returning False after the press keeps the timer
            ' polling for that form.
            App.Answer(Sub() results(0) = FILE_IO.SaveCheck(),
                       Function(box)
                           If TypeOf box Is frmSaveChk Then
                               DirectCast(box, frmSaveChk).CB_Save.PerformClick()
                               Return False
                           End If
                           If box Is f Then Return False
                           box.Close()
                           Return True
                       End Function)
            ' The project is given a name and MRP_GATE_FPATH a folder that doesn't exist, so the
            ' Save pressed next cannot write. SaveCheck gives 2 both times.
            f.Text = include.frmMainName & "Unwritable"
            include.MRP_GATE_FPATH = CurDir() & "\NoSuchFolder\"
            results(1) = SaveCheckAnswered(Sub(d) d.CB_Save.PerformClick())
        Finally
            License.SP_MODE = -1
            include.MRP_GATE_FPATH = path
            FILE_IO.FileNew()
            FILE_IO.FState.Dirty = 0
        End Try
        Assert.Equal({2, 2}, results)
    End Sub

    <Fact>
    Public Sub File_Open_UnreadableFile_IsReportedAndNotListed()
        Dim f As frmMain = App.MainForm()
        Dim missing As String = CurDir() & "\Missing.gtp"
        Try
            ' After the failed open the old title must give way to mrp_newName, and the path must
            ' not enter the recent list.
            f.Text = include.frmMainName & "Old"
            Dim shown As String = App.AnswerMessage(Sub() FILE_IO.File_Open(1, missing))
            Assert.Equal(missing & "を開けません。", shown)
            Assert.Equal(include.mrp_newName, f.Text)
            Assert.NotEqual(missing, FILE_IO.RecentFile(1).Text)
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub ScreenChange_WithAnEmptyCorrosionYearsBox_StoresZero()
        Dim f As frmMain = App.MainForm()
        Try
            FILE_IO.FileNew()
            ' Tool_Bt03 brings up the screen holding Txt_Fsk_Nensu. Switching back to Tool_Bt00
            ' stores its boxes, and the empty one becomes 0 rather than keeping 30.
            f.Tool_Bt03.Checked = True
            include.FSK.Tai(0) = 30
            f.Txt_Fsk_Nensu.Text = ""
            f.Tool_Bt00.Checked = True
            Assert.Equal(0, include.FSK.Tai(0))
        Finally
            ' Tool_Bt00 is checked again here too, so a failed assertion doesn't leave the next
            ' test on another screen.
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub ScreenChange_AfterAnAlphaEdit_MarksTheProjectChanged()
        Dim f As frmMain = App.MainForm()
        Try
            FILE_IO.FileNew()
            ' An edit made on the Tool_Bt04 screen must mark the data changed (Dirty -1) once the
            ' screen is left.
            f.Tool_Bt04.Checked = True
            f.Txt_KhAlfa_Nkh.Text = "5.0"
            f.Tool_Bt00.Checked = True
            Assert.Equal(-1, FILE_IO.FState.Dirty)
        Finally
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    ''' <summary>
    ''' SaveCheck returns only after frmSaveChk closes, so answer acts on the dialog from Answer's
    ''' timer while the call waits. Other forms are left alone.
    ''' </summary>
    Private Function SaveCheckAnswered(ByVal answer As Action(Of frmSaveChk)) As Integer
        Dim result As Integer
        App.Answer(Sub() result = FILE_IO.SaveCheck(),
                   Function(box)
                       If Not TypeOf box Is frmSaveChk Then Return False
                       answer(DirectCast(box, frmSaveChk))
                       Return True
                   End Function)
        Return result
    End Function

End Class
