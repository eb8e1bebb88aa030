''' <summary>
''' The splash screen shown while frmMain starts: product name and version.
''' </summary>
Public NotInheritable Class frmSplash
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_Name As New Label
    Friend WithEvents Lbl_Ver As New Label

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        ' With no control box the user can't close the splash; it stays until code closes it.
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(360, 160)
        Me.BackColor = Color.White
        Lbl_Name.SetBounds(0, 30, 360, 60)
        Lbl_Name.TextAlign = ContentAlignment.MiddleCenter
        Lbl_Name.Font = New Font("MS UI Gothic", 24.0F, FontStyle.Bold)
        Lbl_Name.Text = "門型係留杭"
        Lbl_Ver.SetBounds(0, 100, 360, 30)
        Lbl_Ver.TextAlign = ContentAlignment.MiddleCenter
        ' The version text is read from SysVer.SYSTEM_VER when the form is built, so this form
        ' needs no change when the version does.
        Lbl_Ver.Text = "Ver " & SysVer.SYSTEM_VER
        Me.Controls.Add(Lbl_Name)
        Me.Controls.Add(Lbl_Ver)
    End Sub

End Class
