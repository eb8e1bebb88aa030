''' <summary>
''' Asks whether to save the changed data. SaveChkIndex: 0 保存する, 1 保存しない, 2 キャンセル
''' (closing by the box counts as cancel). Without a licence (SP_MODE -1) 保存する is off.
''' </summary>
Public Class frmSaveChk
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_gm As New Label
    Friend WithEvents CB_Save As New Button
    Friend WithEvents CB_NoSave As New Button
    Friend WithEvents CB_Cancel As New Button

    Public Sub New()
        Me.Text = "門型係留杭"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(360, 110)
        Lbl_gm.SetBounds(10, 15, 340, 30)
        Lbl_gm.TextAlign = ContentAlignment.MiddleCenter
        Lbl_gm.Text = "データが変更されています。保存しますか？"
        CB_Save.SetBounds(20, 65, 100, 28)
        CB_Save.Text = "保存する"
        CB_NoSave.SetBounds(130, 65, 100, 28)
        CB_NoSave.Text = "保存しない"
        CB_Cancel.SetBounds(240, 65, 100, 28)
        CB_Cancel.Text = "キャンセル"
        ' Esc clicks CB_Cancel, which falls to the Else branch and sets 2.
        Me.CancelButton = CB_Cancel
        Me.Controls.AddRange(New Control() {Lbl_gm, CB_Save, CB_NoSave, CB_Cancel})
    End Sub

    Private Sub frmSaveChk_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires when the form hides on Close; leaving here keeps the index a
        ' button just chose from being reset to 2.
        If Me.Visible = False Then Exit Sub
        ' Starting at 2 each time the form shows means a close by the title bar box, which sets
        ' nothing, reads as cancel.
        SaveChkIndex = 2
        ' Re-checked on every showing, so a change in SP_MODE between showings takes effect.
        CB_Save.Enabled = (SP_MODE <> -1)
    End Sub

    ''' <summary>
    ''' One handler serves all three buttons and tells them apart by sender.
    ''' </summary>
    Private Sub CB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_Save.Click, CB_NoSave.Click, CB_Cancel.Click
        If sender Is CB_Save Then
            SaveChkIndex = 0
        ElseIf sender Is CB_NoSave Then
            SaveChkIndex = 1
        Else
            SaveChkIndex = 2
        End If
        Me.Close()
    End Sub

End Class
