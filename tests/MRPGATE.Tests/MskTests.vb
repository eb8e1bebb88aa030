Imports MRP_GATE

''' <summary>
''' 模式図: the side view's outline as Dsp_Msk builds it from the input.
''' </summary>
<Collection("App")>
Public Class MskTests

    <Fact>
    Public Sub SideView_PontoonFromDraftBelowToFreeboardAboveTheTide()
        App.MainForm()
        Try
            FILE_IO.FileNew()
            ' The expected outline fits the tide Choi(0) = 2: draft Kisui 0.5 below it gives 2 −
            ' 0.5 = 1.5, and Sk 1.5 above it gives 2 + 1.5 = 3.5.
            include.Khn.Sb = 8
            include.Khn.Sl = 20
            include.Khn.Sk = 1.5
            include.Khn.Kisui = 0.5
            include.Khn.Choi(0) = 2
            include.CJ.KjFlag(0, include.HWLPT) = 1
            For i As Integer = 0 To 3
                include.KJ.Kokn(i \ 2).Sg = 800
                include.KJ.Kokn4(i).Sb = 20
            Next
            ' The bitmap and picture box only give Draw_MSK a surface. The drawing fills the
            ' private field Ukizh as it goes.
            Using pic As New PictureBox With {.Size = New Drawing.Size(600, 400)}, bm As New Drawing.Bitmap(600, 400), gr As Drawing.Graphics = Drawing.Graphics.FromImage(bm)
                Dsp_Msk.Draw_MSK(0, gr, pic)
            End Using
            ' Ukizh is a private Shared field, so it is read by reflection, and only after
            ' Draw_MSK has run.
            Dim outline As Dsp_Msk.cwall_zahyo = GetType(Dsp_Msk).GetField("Ukizh", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            Assert.Equal(1.5, outline.y(0))
            Assert.Equal(3.5, outline.y(1))
        Finally
            FILE_IO.FileNew()
        End Try
    End Sub

End Class
