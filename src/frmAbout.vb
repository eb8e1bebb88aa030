''' <summary>
''' バージョン情報: the product name and version, and an OK button.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_Name As New Label
    Friend WithEvents Lbl_Ver As New Label
    Friend WithEvents CB_OK As New Button

    Public Sub New()
        Me.Text = "バージョン情報"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 150)
        ' Both labels span the full 300-pixel client width with centred text, so the name and
        ' version stay centred whatever their length.
        Lbl_Name.SetBounds(0, 20, 300, 30)
        Lbl_Name.TextAlign = ContentAlignment.MiddleCenter
        Lbl_Name.Font = New Font("MS UI Gothic", 14.25F, FontStyle.Bold)
        Lbl_Name.Text = "門型係留杭"
        Lbl_Ver.SetBounds(0, 55, 300, 25)
        Lbl_Ver.TextAlign = ContentAlignment.MiddleCenter
        ' Built from the SysVer constant, so this reads "Ver 1.1.4".
        Lbl_Ver.Text = "Ver " & SysVer.SYSTEM_VER
        ' 110 plus half of 80 is 150, the middle of the 300-wide client area.
        CB_OK.SetBounds(110, 105, 80, 28)
        CB_OK.Text = "OK"
        ' When the form is shown with ShowDialog, clicking the button closes it with OK.
        ' AcceptButton below lets Enter do the same.
        CB_OK.DialogResult = DialogResult.OK
        Me.AcceptButton = CB_OK
        Me.Controls.AddRange(New Control() {Lbl_Name, Lbl_Ver, CB_OK})
    End Sub

End Class
