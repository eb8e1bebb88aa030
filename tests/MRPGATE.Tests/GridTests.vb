Imports MRP_GATE

''' <summary>
''' The input grids as the program joins them: values typed and chosen in a grid reach the data
''' on a tab change and come back from a saved file; the 組み合わせ grid's 検討 clicks.
''' </summary>
<Collection("App")>
Public Class GridTests

    ''' <summary>
    ''' Checking Tool_Bt04 shows the screen that holds GridofDoso. Checking Tool_Bt01 leaves that
    ''' screen, and the test expects this tab change to write the grid into include.DOS.Jib(0). The
    ''' number comes back rounded to three decimals (12.3456 becomes 12.346). The choice "支持力×" is
    ''' stored as fsw 1, "3" is stored as Ksw 3, and the one filled row gives ns 1.
    ''' </summary>
    <Fact>
    Public Sub Doso_TypedValueAndChoice_GoIntoDataOnTabChange_AndBackFromSavedFile()
        Dim f As frmMain = App.MainForm()
        Dim g As DataGridView = f.GridofDoso
        Try
            f.Tool_Bt04.Checked = True
            TypeIn(g, 0, 0, "12.3456")
            Choose(g, 0, 3, "支持力×")
            Choose(g, 0, 4, "3")
            f.Tool_Bt01.Checked = True
            Assert.Equal(1, include.DOS.Jib(0).ns)
            Assert.Equal(12.346, include.DOS.Jib(0).hh(0))
            Assert.Equal(1, include.DOS.Jib(0).fsw(0))
            Assert.Equal(3, include.DOS.Jib(0).Ksw(0))

            ' This is a round trip: OutFile_mrp writes the data, Mrp_init clears it, and
            ' OpenFile_mrp reads it back. Showing the screen again must then refill the cells as
            ' strings, so the value is "12.346", not a Double.
            Dim file As String = include.MRP_GATE_PATH & "\grid.gtp"
            FILE_IO.OutFile_mrp(file, 0)
            FILE_IO.Mrp_init()
            FILE_IO.OpenFile_mrp(file)
            f.Tool_Bt04.Checked = True
            Assert.Equal("12.346", g(0, 0).Value)
            Assert.Equal("支持力×", g(3, 0).Value)
            Assert.Equal("3", g(4, 0).Value)
        Finally
            ' Going back to the first screen and starting a new file leaves the shared form and
            ' data clean for the other tests in the "App" collection.
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    ''' <summary>
    ''' The clicks go through the grid's mouse handling. Column 3 clears column 2, and column 6
    ''' clears column 4. A repeated click on column 0 toggles it back off. Assert.Same checks that
    ''' the cell holds the very image object kept for that column's state.
    ''' </summary>
    <Fact>
    Public Sub Combi_ClickTogglesCheck_AndClearsExclusivePartners()
        Dim f As frmMain = App.MainForm()
        Dim g As AEC.Grid.AEC_GRID = f.GridofCombi000
        Try
            f.Tool_Bt01.Checked = True
            f.Tab_C001.SelectedIndex = 0
            ClickCell(g, 2, 0)
            ClickCell(g, 2, 4)
            ClickCell(g, 2, 2)
            ClickCell(g, 2, 3)      ' 異常時 clears 常時
            ClickCell(g, 2, 6)      ' 任意潮位 clears H.W.L
            Assert.True(g.ImgValue(2, 0))
            Assert.False(g.ImgValue(2, 2))
            Assert.True(g.ImgValue(2, 3))
            Assert.False(g.ImgValue(2, 4))
            Assert.True(g.ImgValue(2, 6))
            Assert.Same(g.Img_Val_True(6), g(6, 2).Value)
            ClickCell(g, 2, 0)      ' a second click clears it again
            Assert.False(g.ImgValue(2, 0))
            Assert.Same(g.Img_Val_False(0), g(0, 2).Value)

            ' Moving to another tab writes the check marks into CJ.KjFlag: 1 for each checked cell
            ' and 0 for each cleared one.
            f.Tool_Bt04.Checked = True
            Assert.Equal(0, include.CJ.KjFlag(2, 0))
            Assert.Equal(1, include.CJ.KjFlag(2, 3))
            Assert.Equal(1, include.CJ.KjFlag(2, 6))
            Assert.Equal(0, include.CJ.KjFlag(2, 4))
        Finally
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    ''' <summary>
    ''' Each row of the grid has its own number format. Row 0 shows one decimal (7.26 becomes 7.3),
    ''' row 2 shows two decimals (0.456 becomes 0.46), and text that is not a number stays exactly
    ''' as typed.
    ''' </summary>
    <Fact>
    Public Sub KuiSeko_NumberTyped_IsShownInItsCellsFormatOnceEdited()
        Dim f As frmMain = App.MainForm()
        Dim g As DataGridView = f.GridofKuiSeko
        Try
            f.Tool_Bt01.Checked = True
            f.Tab_C001.SelectedIndex = 2
            TypeIn(g, 0, 0, "7.26")
            TypeIn(g, 2, 0, "0.456")
            TypeIn(g, 1, 0, "abc")
            Assert.Equal("7.3", g(0, 0).Value)
            Assert.Equal("0.46", g(0, 2).Value)
            Assert.Equal("abc", g(0, 1).Value)
        Finally
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub GPow_TextBeingTyped_IsKeptWhenTheCasesArePaged()
        Dim f As frmMain = App.MainForm()
        Dim g As DataGridView = f.GridofGPow1
        Try
            ' The edit is begun but never ended. "Tug" exists only in the editing control when the
            ' paging buttons are pressed.
            f.Tool_Bt02.Checked = True
            f.Tab_C002.SelectedIndex = 4
            g.Focus()
            g.CurrentCell = g(3, 0)
            g.BeginEdit(True)
            g.EditingControl.Text = "Tug"
            ' PerformClick does not move focus, so focus is moved to the button first. This takes
            ' the grid out of edit mode as a real click would, which is what commits the typed
            ' text before case 1 is shown.
            f.Btn_Hgai_Right.Focus()
            f.Btn_Hgai_Right.PerformClick()
            Assert.Equal(1, f.Cmb_Hgai_CaseNo.SelectedIndex)
            f.Btn_Hgai_Left.PerformClick()
            Assert.Equal("Tug", g(3, 0).Value)
            Assert.Equal("Tug", include.GAI.Hgai(0).H(0).Name)
        Finally
            f.Tool_Bt00.Checked = True
            FILE_IO.FileNew()
        End Try
    End Sub

    ''' <summary>
    ''' The helpers take (row, col), but the grid indexer is g(col, row). BeginEdit(True) selects
    ''' the cell's text, so setting Text replaces it. EndEdit then commits it through the grid's own
    ''' parsing and formatting.
    ''' </summary>
    Private Shared Sub TypeIn(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        g.CurrentCell = g(col, row)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
    End Sub

    Private Shared Sub Choose(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer, ByVal item As String)
        g.CurrentCell = g(col, row)
        g.BeginEdit(True)
        ' The cell must be a combo-box cell, or DirectCast throws InvalidCastException.
        DirectCast(g.EditingControl, ComboBox).SelectedItem = item
        g.EndEdit()
    End Sub

    ''' <summary>A left click on the middle of a cell, through the grid's mouse handling.</summary>
    Private Shared Sub ClickCell(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer)
        ' The cell must be on screen. For a cell that is not displayed, GetCellDisplayRectangle
        ' returns an empty rectangle, and the click would land at the grid's corner. Integer
        ' division picks the cell's centre.
        Dim r As System.Drawing.Rectangle = g.GetCellDisplayRectangle(col, row, False)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' OnMouseDown and OnMouseUp are protected, so they are called by reflection. The pair is
        ' what the grid turns into a cell click.
        For Each name As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {m})
        Next
    End Sub

End Class
