<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmError
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmError))
        Me.CB_Help = New System.Windows.Forms.Button()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        Me.CB_Exit = New System.Windows.Forms.Button()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.Txt_ErrNum = New System.Windows.Forms.TextBox()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Help
        '
        Me.CB_Help.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Help.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Help.Location = New System.Drawing.Point(148, 92)
        Me.CB_Help.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Help.Name = "CB_Help"
        Me.CB_Help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Help.Size = New System.Drawing.Size(119, 26)
        Me.CB_Help.TabIndex = 9
        Me.CB_Help.Text = "ヘルプ"
        Me.CB_Help.UseVisualStyleBackColor = False
        '
        'Lbl_gm
        '
        Me.Lbl_gm.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_gm.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_gm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_gm.Location = New System.Drawing.Point(77, 16)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_gm.Size = New System.Drawing.Size(201, 44)
        Me.Lbl_gm.TabIndex = 1
        Me.Lbl_gm.Text = "杭本数が設定されていません"
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm01.Image = CType(resources.GetObject("Pic_gm01.Image"), System.Drawing.Image)
        Me.Pic_gm01.Location = New System.Drawing.Point(21, 17)
        Me.Pic_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm01.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm01.TabIndex = 5
        Me.Pic_gm01.TabStop = False
        '
        'CB_Exit
        '
        Me.CB_Exit.BackColor = System.Drawing.SystemColors.Control
        Me.CB_Exit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_Exit.Location = New System.Drawing.Point(25, 92)
        Me.CB_Exit.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Exit.Name = "CB_Exit"
        Me.CB_Exit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Exit.Size = New System.Drawing.Size(119, 26)
        Me.CB_Exit.TabIndex = 7
        Me.CB_Exit.Text = "OK"
        Me.CB_Exit.UseVisualStyleBackColor = False
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.SystemColors.Control
        Me.Pic_gm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_gm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_gm00.Image = CType(resources.GetObject("Pic_gm00.Image"), System.Drawing.Image)
        Me.Pic_gm00.Location = New System.Drawing.Point(22, 16)
        Me.Pic_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_gm00.Size = New System.Drawing.Size(49, 46)
        Me.Pic_gm00.TabIndex = 8
        Me.Pic_gm00.TabStop = False
        '
        'Txt_ErrNum
        '
        Me.Txt_ErrNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_ErrNum.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_ErrNum.Location = New System.Drawing.Point(213, 124)
        Me.Txt_ErrNum.Name = "Txt_ErrNum"
        Me.Txt_ErrNum.ReadOnly = True
        Me.Txt_ErrNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txt_ErrNum.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_ErrNum.Size = New System.Drawing.Size(70, 13)
        Me.Txt_ErrNum.TabIndex = 10
        Me.Txt_ErrNum.Text = "GMRP0001"
        Me.Txt_ErrNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.Txt_ErrNum)
        Me.Controls.Add(Me.CB_Help)
        Me.Controls.Add(Me.Pic_gm00)
        Me.Controls.Add(Me.CB_Exit)
        Me.Controls.Add(Me.Pic_gm01)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmError"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmError"
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Lbl_gm As System.Windows.Forms.Label
    Public WithEvents Pic_gm01 As System.Windows.Forms.PictureBox
    Public WithEvents CB_Exit As System.Windows.Forms.Button
    Public WithEvents Pic_gm00 As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_ErrNum As System.Windows.Forms.TextBox
    Public WithEvents CB_Help As System.Windows.Forms.Button
End Class
