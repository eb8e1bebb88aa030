''' <summary>
''' Shows an error dialog filled from shared values set before it opens: title, message text and
''' error code. On load it shows one of two picture boxes, measures the message's lines to size the
''' label, then sizes the form around the label and places the code box and buttons below it. The
''' help button starts a help program with this error's help entry.
''' </summary>
Public Class frmError
    Dim ErMoji As String
    Public ppp As Integer

    Public Pic_gm() As PictureBox
    Private Sub frmError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short, ErPos(0) As Short, EngNum As Short, ErLngth!

        Text = ErMsgTitl   ''''表題を文字列配列にセットする　2011/05/12
        Lbl_gm.Text = ErMsgMoji
        Txt_ErrNum.Text = ErCode

        ReDim Pic_gm(1)
        Pic_gm(0) = Pic_gm00
        Pic_gm(1) = Pic_gm01
        ReDim ErPos(0)
        For i = 0 To 1
            Pic_gm(i).Visible = False
            Pic_gm(i).Enabled = False
        Next
        ' ErrIndex must be 0 or 1, since only two picture boxes exist.
        Pic_gm(ErrIndex).Visible = True
        Pic_gm(ErrIndex).Enabled = True

        ' ErPos collects 1, each vbCr position and finally Len+1; neighbouring gaps are line
        ' lengths, so "AB"+vbCr+"CDE" gives {1,3,7} and lengths 2 and 4.
        ErPos(0) = 1
        EngNum = 0
        For i = 1 To Len(ErMsgMoji)
            If Mid(ErMsgMoji, i, 1) = vbCr Then
                EngNum = EngNum + 1
                ReDim Preserve ErPos(EngNum)
                ErPos(EngNum) = i
            End If
        Next i

        EngNum = EngNum + 1
        ReDim Preserve ErPos(EngNum)
        ErPos(EngNum) = i

        If EngNum = 1 Then
            ErMoji = ErMsgMoji
        Else
            ErMoji = Mid(ErMsgMoji, 1, ErPos(1) - 1)
        End If

        For i = 0 To EngNum - 1
            If ErLngth < ErPos(i + 1) - ErPos(i) Then
                ErLngth = ErPos(i + 1) - ErPos(i)
            End If
        Next
        ' Widest line length times font points times 4/3 (points to pixels at 96 DPI) gives the
        ' label width.
        Lbl_gm.Width = CInt(Lbl_gm.Font.SizeInPoints * ErLngth * 4 / 3)
        ' A one-line message gets one extra row of height compared with the multi-line formula.
        If EngNum = 1 Then
            Lbl_gm.Height = CInt(Lbl_gm.Font.SizeInPoints * (EngNum + 2) * 4 / 3)
        Else
            Lbl_gm.Height = CInt(Lbl_gm.Font.SizeInPoints * (EngNum + 1) * 4 / 3)
        End If
        Me.Width = Lbl_gm.Width + 100
        Me.Height = Lbl_gm.Height + 110

        Txt_ErrNum.Location = New Point(10, Lbl_gm.Height + 55)

        ' With help shown, the two buttons sit either side of the centre; otherwise Exit is
        ' centred alone.
        If CB_Help.Visible Then
            CB_Exit.Left = CInt(Me.Width / 2 - CB_Exit.Width - 2)
        Else
            CB_Exit.Left = CInt(Me.Width / 2 - CB_Exit.Width / 2)
        End If
        CB_Exit.Top = Lbl_gm.Height + 20
        CB_Help.Left = CInt(Me.Width / 2 + 2)
        CB_Help.Top = Lbl_gm.Height + 20

    End Sub

    Private Sub CB_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Exit.Click
        ' Closed first, so the modal loop ends and gives the main window back before the dispose.
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub CB_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Help.Click
        Dim HlpIdx As Integer

        ' ErNumber must be a valid index into HlpErrNm.
        HlpIdx = ErNumber
        Process.Start(HlpEXE, HlpErrNm(HlpIdx))
    End Sub
End Class
