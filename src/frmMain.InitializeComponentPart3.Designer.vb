Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Txt_Kaze_Density.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Kaze_Density.Location = New System.Drawing.Point(228, 40)
        Me.Txt_Kaze_Density.Name = "Txt_Kaze_Density"
        Me.Txt_Kaze_Density.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Kaze_Density.TabIndex = 1
        Me.Txt_Kaze_Density.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grp_UkiKaze
        '
        Me.Grp_UkiKaze.Controls.Add(Me.Grp_UkiKaze_Add)
        Me.Grp_UkiKaze.Controls.Add(Me.Txt_UkiKaze_Keisu)
        Me.Grp_UkiKaze.Controls.Add(Me.Label94)
        Me.Grp_UkiKaze.Location = New System.Drawing.Point(20, 74)
        Me.Grp_UkiKaze.Name = "Grp_UkiKaze"
        Me.Grp_UkiKaze.Size = New System.Drawing.Size(316, 148)
        Me.Grp_UkiKaze.TabIndex = 2
        Me.Grp_UkiKaze.TabStop = False
        Me.Grp_UkiKaze.Text = "浮桟橋に作用"
        '
        'Grp_UkiKaze_Add
        '
        Me.Grp_UkiKaze_Add.Controls.Add(Me.Txt_UkiKaze_Add_L)
        Me.Grp_UkiKaze_Add.Controls.Add(Me.Label195)
        Me.Grp_UkiKaze_Add.Controls.Add(Me.Txt_UkiKaze_Add_S)
        Me.Grp_UkiKaze_Add.Controls.Add(Me.Label202)
        Me.Grp_UkiKaze_Add.Location = New System.Drawing.Point(16, 56)
        Me.Grp_UkiKaze_Add.Name = "Grp_UkiKaze_Add"
        Me.Grp_UkiKaze_Add.Size = New System.Drawing.Size(286, 82)
        Me.Grp_UkiKaze_Add.TabIndex = 224
        Me.Grp_UkiKaze_Add.TabStop = False
        Me.Grp_UkiKaze_Add.Text = "係留船舶による受圧面積の加算(m2)"
        '
        'Txt_UkiKaze_Add_L
        '
        Me.Txt_UkiKaze_Add_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_UkiKaze_Add_L.Location = New System.Drawing.Point(192, 24)
        Me.Txt_UkiKaze_Add_L.Name = "Txt_UkiKaze_Add_L"
        Me.Txt_UkiKaze_Add_L.Size = New System.Drawing.Size(82, 22)
        Me.Txt_UkiKaze_Add_L.TabIndex = 0
        Me.Txt_UkiKaze_Add_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label195
        '
        Me.Label195.Location = New System.Drawing.Point(14, 26)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(110, 18)
        Me.Label195.TabIndex = 49
        Me.Label195.Text = "長手直角方向"
        '
        'Txt_UkiKaze_Add_S
        '
        Me.Txt_UkiKaze_Add_S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_UkiKaze_Add_S.Location = New System.Drawing.Point(192, 48)
        Me.Txt_UkiKaze_Add_S.Name = "Txt_UkiKaze_Add_S"
        Me.Txt_UkiKaze_Add_S.Size = New System.Drawing.Size(82, 22)
        Me.Txt_UkiKaze_Add_S.TabIndex = 1
        Me.Txt_UkiKaze_Add_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label202
        '
        Me.Label202.Location = New System.Drawing.Point(13, 50)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(110, 18)
        Me.Label202.TabIndex = 50
        Me.Label202.Text = "短手直角方向"
        '
        'Txt_UkiKaze_Keisu
        '
        Me.Txt_UkiKaze_Keisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_UkiKaze_Keisu.Location = New System.Drawing.Point(208, 20)
        Me.Txt_UkiKaze_Keisu.Name = "Txt_UkiKaze_Keisu"
        Me.Txt_UkiKaze_Keisu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_UkiKaze_Keisu.TabIndex = 0
        Me.Txt_UkiKaze_Keisu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(29, 23)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(125, 18)
        Me.Label94.TabIndex = 38
        Me.Label94.Text = "抗力係数"
        '
        'Txt_Kaze_Speed
        '
        Me.Txt_Kaze_Speed.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Kaze_Speed.Location = New System.Drawing.Point(228, 16)
        Me.Txt_Kaze_Speed.Name = "Txt_Kaze_Speed"
        Me.Txt_Kaze_Speed.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Kaze_Speed.TabIndex = 0
        Me.Txt_Kaze_Speed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(38, 44)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(140, 18)
        Me.Label117.TabIndex = 36
        Me.Label117.Text = "空気の密度（kg/m3）"
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(39, 21)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(140, 18)
        Me.Label118.TabIndex = 35
        Me.Label118.Text = "設計風速（m/s）"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Bt_Help0202)
        Me.TabPage1.Controls.Add(Me.Gpb_Cyoryu)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(932, 531)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "流体力"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Bt_Help0202
        '
        Me.Bt_Help0202.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0202.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0202.Name = "Bt_Help0202"
        Me.Bt_Help0202.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0202.TabIndex = 222
        Me.Bt_Help0202.Text = "ヘルプ"
        Me.Bt_Help0202.UseVisualStyleBackColor = True
        '
        'Gpb_Cyoryu
        '
        Me.Gpb_Cyoryu.Controls.Add(Me.Txt_Cyoryu_Keisu)
        Me.Gpb_Cyoryu.Controls.Add(Me.Label146)
        Me.Gpb_Cyoryu.Controls.Add(Me.Txt_Cyoryu_Speed)
        Me.Gpb_Cyoryu.Controls.Add(Me.Label152)
        Me.Gpb_Cyoryu.Controls.Add(Me.Gpb_Cyoryu_Kento)
        Me.Gpb_Cyoryu.Location = New System.Drawing.Point(30, 30)
        Me.Gpb_Cyoryu.Name = "Gpb_Cyoryu"
        Me.Gpb_Cyoryu.Size = New System.Drawing.Size(241, 154)
        Me.Gpb_Cyoryu.TabIndex = 0
        Me.Gpb_Cyoryu.TabStop = False
        Me.Gpb_Cyoryu.Text = "流体力に関する設定"
        '
        'Txt_Cyoryu_Keisu
        '
        Me.Txt_Cyoryu_Keisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Cyoryu_Keisu.Location = New System.Drawing.Point(143, 47)
        Me.Txt_Cyoryu_Keisu.Name = "Txt_Cyoryu_Keisu"
        Me.Txt_Cyoryu_Keisu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Cyoryu_Keisu.TabIndex = 1
        Me.Txt_Cyoryu_Keisu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(24, 49)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(110, 18)
        Me.Label146.TabIndex = 38
        Me.Label146.Text = "抗力係数"
        '
        'Txt_Cyoryu_Speed
        '
        Me.Txt_Cyoryu_Speed.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Cyoryu_Speed.Location = New System.Drawing.Point(143, 23)
        Me.Txt_Cyoryu_Speed.Name = "Txt_Cyoryu_Speed"
        Me.Txt_Cyoryu_Speed.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Cyoryu_Speed.TabIndex = 0
        Me.Txt_Cyoryu_Speed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(24, 27)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(110, 18)
        Me.Label152.TabIndex = 35
        Me.Label152.Text = "流速（m/s）"
        '
        'Gpb_Cyoryu_Kento
        '
        Me.Gpb_Cyoryu_Kento.Controls.Add(Me.Rdb_Cyoryu_Long)
        Me.Gpb_Cyoryu_Kento.Controls.Add(Me.Rdb_Cyoryu_Short)
        Me.Gpb_Cyoryu_Kento.Location = New System.Drawing.Point(27, 79)
        Me.Gpb_Cyoryu_Kento.Name = "Gpb_Cyoryu_Kento"
        Me.Gpb_Cyoryu_Kento.Size = New System.Drawing.Size(145, 64)
        Me.Gpb_Cyoryu_Kento.TabIndex = 2
        Me.Gpb_Cyoryu_Kento.TabStop = False
        Me.Gpb_Cyoryu_Kento.Text = "検討方向"
        '
        'Rdb_Cyoryu_Long
        '
        Me.Rdb_Cyoryu_Long.AutoSize = True
        Me.Rdb_Cyoryu_Long.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_Cyoryu_Long.Name = "Rdb_Cyoryu_Long"
        Me.Rdb_Cyoryu_Long.Size = New System.Drawing.Size(115, 19)
        Me.Rdb_Cyoryu_Long.TabIndex = 0
        Me.Rdb_Cyoryu_Long.TabStop = True
        Me.Rdb_Cyoryu_Long.Text = "長手直角方向"
        Me.Rdb_Cyoryu_Long.UseVisualStyleBackColor = True
        '
        'Rdb_Cyoryu_Short
        '
        Me.Rdb_Cyoryu_Short.AutoSize = True
        Me.Rdb_Cyoryu_Short.Location = New System.Drawing.Point(12, 38)
        Me.Rdb_Cyoryu_Short.Name = "Rdb_Cyoryu_Short"
        Me.Rdb_Cyoryu_Short.Size = New System.Drawing.Size(115, 19)
        Me.Rdb_Cyoryu_Short.TabIndex = 1
        Me.Rdb_Cyoryu_Short.TabStop = True
        Me.Rdb_Cyoryu_Short.Text = "短手直角方向"
        Me.Rdb_Cyoryu_Short.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label62)
        Me.TabPage8.Controls.Add(Me.Bt_Help0203)
        Me.TabPage8.Controls.Add(Me.PictureBox3)
        Me.TabPage8.Controls.Add(Me.Gpb_Kenin)
        Me.TabPage8.Controls.Add(Me.Gpb_Setugan)
        Me.TabPage8.Controls.Add(Me.PictureBox2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 28)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(932, 531)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "接岸力/牽引力"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(42, 316)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(412, 19)
        Me.Label62.TabIndex = 258
        Me.Label62.Text = "※船舶による外力を検討する場合は長手直角方向のみ計算します"
        '
        'Bt_Help0203
        '
        Me.Bt_Help0203.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0203.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0203.Name = "Bt_Help0203"
        Me.Bt_Help0203.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0203.TabIndex = 257
        Me.Bt_Help0203.Text = "ヘルプ"
        Me.Bt_Help0203.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Black
        Me.PictureBox3.ErrorImage = Nothing
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(300, 112)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(228, 184)
        Me.PictureBox3.TabIndex = 256
        Me.PictureBox3.TabStop = False
        '
        'Gpb_Kenin
        '
        Me.Gpb_Kenin.Controls.Add(Me.Label35)
        Me.Gpb_Kenin.Controls.Add(Me.Txt_Kenin_Pow)
        Me.Gpb_Kenin.Location = New System.Drawing.Point(300, 36)
        Me.Gpb_Kenin.Name = "Gpb_Kenin"
        Me.Gpb_Kenin.Size = New System.Drawing.Size(226, 65)
        Me.Gpb_Kenin.TabIndex = 1
        Me.Gpb_Kenin.TabStop = False
        Me.Gpb_Kenin.Text = "船舶係留時に作用する外力"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(21, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 18)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "牽引力(kN)"
        '
        'Txt_Kenin_Pow
        '
        Me.Txt_Kenin_Pow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Kenin_Pow.Location = New System.Drawing.Point(121, 29)
        Me.Txt_Kenin_Pow.Name = "Txt_Kenin_Pow"
        Me.Txt_Kenin_Pow.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Kenin_Pow.TabIndex = 0
        Me.Txt_Kenin_Pow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_Setugan
        '
        Me.Gpb_Setugan.Controls.Add(Me.Label90)
        Me.Gpb_Setugan.Controls.Add(Me.Txt_Setugan_Pow)
        Me.Gpb_Setugan.Location = New System.Drawing.Point(44, 35)
        Me.Gpb_Setugan.Name = "Gpb_Setugan"
        Me.Gpb_Setugan.Size = New System.Drawing.Size(226, 65)
        Me.Gpb_Setugan.TabIndex = 0
        Me.Gpb_Setugan.TabStop = False
        Me.Gpb_Setugan.Text = "船舶接岸時に作用する外力"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(21, 32)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 18)
        Me.Label90.TabIndex = 38
        Me.Label90.Text = "接岸力(kN)"
        '
        'Txt_Setugan_Pow
        '
        Me.Txt_Setugan_Pow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Setugan_Pow.Location = New System.Drawing.Point(121, 29)
        Me.Txt_Setugan_Pow.Name = "Txt_Setugan_Pow"
        Me.Txt_Setugan_Pow.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Setugan_Pow.TabIndex = 0
        Me.Txt_Setugan_Pow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(42, 112)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(228, 184)
        Me.PictureBox2.TabIndex = 255
        Me.PictureBox2.TabStop = False
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Bt_Help0204)
        Me.TabPage9.Controls.Add(Me.Label192)
        Me.TabPage9.Controls.Add(Me.Label75)
        Me.TabPage9.Controls.Add(Me.GroupBox4)
        Me.TabPage9.Controls.Add(Me.GroupBox1)
        Me.TabPage9.Controls.Add(Me.Btn_Hgai_Copy)
        Me.TabPage9.Controls.Add(Me.Cmb_Hgai_CaseNo)
        Me.TabPage9.Controls.Add(Me.Btn_Hgai_LLeft)
        Me.TabPage9.Controls.Add(Me.Btn_Hgai_Left)
        Me.TabPage9.Controls.Add(Me.Btn_Hgai_RRight)
        Me.TabPage9.Controls.Add(Me.Btn_Hgai_Right)
        Me.TabPage9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage9.Location = New System.Drawing.Point(4, 28)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(932, 531)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "他外力"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Bt_Help0204
        '
        Me.Bt_Help0204.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0204.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0204.Name = "Bt_Help0204"
        Me.Bt_Help0204.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0204.TabIndex = 416
        Me.Bt_Help0204.Text = "ヘルプ"
        Me.Bt_Help0204.UseVisualStyleBackColor = True
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Red
        Me.Label192.Location = New System.Drawing.Point(22, 274)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(788, 18)
        Me.Label192.TabIndex = 415
        Me.Label192.Text = "(※) 主たる外力と反対方向に作用させる場合は、－値で設定してください。 (計算条件-条件その2を参考)"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(20, 504)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(745, 18)
        Me.Label75.TabIndex = 414
        Me.Label75.Text = "(※) 作用位置の始点は、対象部材が横梁(1)の場合は杭No1頭部、横梁(2)の場合は杭No3頭部とする" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel90)
        Me.GroupBox4.Controls.Add(Me.Panel89)
        Me.GroupBox4.Controls.Add(Me.Panel81)
        Me.GroupBox4.Controls.Add(Me.Panel80)
        Me.GroupBox4.Controls.Add(Me.Panel79)
        Me.GroupBox4.Controls.Add(Me.Panel78)
        Me.GroupBox4.Controls.Add(Me.Panel74)
        Me.GroupBox4.Controls.Add(Me.Panel73)
        Me.GroupBox4.Controls.Add(Me.Panel72)
        Me.GroupBox4.Controls.Add(Me.Panel71)
        Me.GroupBox4.Controls.Add(Me.Panel58)
        Me.GroupBox4.Controls.Add(Me.Panel57)
        Me.GroupBox4.Controls.Add(Me.Panel48)
        Me.GroupBox4.Controls.Add(Me.Panel17)
        Me.GroupBox4.Controls.Add(Me.Panel56)
        Me.GroupBox4.Controls.Add(Me.Panel175)
        Me.GroupBox4.Controls.Add(Me.GridofGPow1)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 72)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(811, 200)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "水平力"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label193)
        Me.Panel90.Controls.Add(Me.Label185)
        Me.Panel90.Location = New System.Drawing.Point(541, 26)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(79, 70)
        Me.Panel90.TabIndex = 412
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Red
        Me.Label193.Location = New System.Drawing.Point(24, 50)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(37, 15)
        Me.Label193.TabIndex = 7
        Me.Label193.Text = "(※) "
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label185.Location = New System.Drawing.Point(14, 14)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(52, 30)
        Me.Label185.TabIndex = 5
        Me.Label185.Text = "水平力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (kN)"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label184)
        Me.Panel89.Location = New System.Drawing.Point(102, 26)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(79, 70)
        Me.Panel89.TabIndex = 413
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label184.Location = New System.Drawing.Point(5, 24)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(67, 15)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "対象部材"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label160)
        Me.Panel81.Location = New System.Drawing.Point(27, 161)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(35, 23)
        Me.Panel81.TabIndex = 422
        '
        'Label160
        '
        Me.Label160.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label160.Location = New System.Drawing.Point(12, 1)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(15, 15)
        Me.Label160.TabIndex = 145
        Me.Label160.Text = "4"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label159)
        Me.Panel80.Location = New System.Drawing.Point(27, 139)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(35, 23)
        Me.Panel80.TabIndex = 421
        '
        'Label159
        '
        Me.Label159.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label159.Location = New System.Drawing.Point(12, 1)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(15, 15)
        Me.Label159.TabIndex = 145
        Me.Label159.Text = "3"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label158)
        Me.Panel79.Location = New System.Drawing.Point(27, 117)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(35, 23)
        Me.Panel79.TabIndex = 420
        '
        'Label158
        '
        Me.Label158.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label158.Location = New System.Drawing.Point(12, 1)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(15, 15)
        Me.Label158.TabIndex = 145
        Me.Label158.Text = "2"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label157)
        Me.Panel78.Location = New System.Drawing.Point(27, 95)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(35, 23)
        Me.Panel78.TabIndex = 419
        '
        'Label157
        '
        Me.Label157.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label157.Location = New System.Drawing.Point(12, 1)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(15, 15)
        Me.Label157.TabIndex = 145
        Me.Label157.Text = "1"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label156)
        Me.Panel74.Location = New System.Drawing.Point(27, 26)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(35, 70)
        Me.Panel74.TabIndex = 418
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label156.Location = New System.Drawing.Point(4, 23)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(25, 15)
        Me.Label156.TabIndex = 3
        Me.Label156.Text = "No"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label113)
        Me.Panel73.Location = New System.Drawing.Point(619, 26)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(165, 39)
        Me.Panel73.TabIndex = 417
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(57, 10)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(52, 15)
        Me.Label113.TabIndex = 4
        Me.Label113.Text = "係留杭"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label112)
        Me.Panel72.Location = New System.Drawing.Point(742, 64)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(42, 32)
        Me.Panel72.TabIndex = 416
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(4, 8)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(33, 15)
        Me.Label112.TabIndex = 4
        Me.Label112.Text = "No4"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label111)
        Me.Panel71.Location = New System.Drawing.Point(701, 64)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(42, 32)
        Me.Panel71.TabIndex = 415
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(4, 8)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(33, 15)
        Me.Label111.TabIndex = 4
        Me.Label111.Text = "No3"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label106)
        Me.Panel58.Location = New System.Drawing.Point(660, 64)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(42, 32)
        Me.Panel58.TabIndex = 414
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(4, 8)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(33, 15)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "No2"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label105)
        Me.Panel57.Location = New System.Drawing.Point(619, 64)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(42, 32)
        Me.Panel57.TabIndex = 413
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(4, 8)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(33, 15)
        Me.Label105.TabIndex = 4
        Me.Label105.Text = "No1"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label33)
        Me.Panel48.Location = New System.Drawing.Point(61, 26)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(42, 70)
        Me.Panel48.TabIndex = 412
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(1, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 15)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "検討"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label32)
        Me.Panel17.Location = New System.Drawing.Point(463, 26)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(79, 70)
        Me.Panel17.TabIndex = 411
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(4, 20)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 30)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (標高 m)"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label155)
        Me.Panel56.Location = New System.Drawing.Point(180, 26)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(115, 70)
        Me.Panel56.TabIndex = 410
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.Location = New System.Drawing.Point(23, 25)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(67, 15)
        Me.Label155.TabIndex = 3
        Me.Label155.Text = "検討方向"
        '
        'Panel175
        '
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.Label367)
        Me.Panel175.Location = New System.Drawing.Point(294, 26)
        Me.Panel175.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(170, 70)
        Me.Panel175.TabIndex = 386
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label367.Location = New System.Drawing.Point(50, 24)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(67, 15)
        Me.Label367.TabIndex = 3
        Me.Label367.Text = "外力名称"
        '
        'GridofGPow1
        '
        Me.GridofGPow1.AEC_Cell_Col_Flg = True
        Me.GridofGPow1.AEC_Cell_EditFlg = True
        Me.GridofGPow1.AEC_Cell_MAX_Value = 0
        Me.GridofGPow1.AEC_Cell_MIN_Value = 0
        Me.GridofGPow1.AEC_Cell_TxtEditFlg = True
        Me.GridofGPow1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow1.AEC_EnterFlg = False
        Me.GridofGPow1.AEC_GridName = ""
        Me.GridofGPow1.AEC_Gyo_CFlg = False
        Me.GridofGPow1.AEC_Gyo_Nmax = 0
        Me.GridofGPow1.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow1.AEC_HelpMsgFlag = False
        Me.GridofGPow1.Aec_Img_Click_Flg = True
        Me.GridofGPow1.AEC_Img_Enb_Change = 0
        Me.GridofGPow1.AEC_KeyCmdDelFlg = False
        Me.GridofGPow1.AEC_LeaveEv_Flg = 0
        Me.GridofGPow1.AEC_LineMenuFlag = False
        Me.GridofGPow1.AEC_LineNoFlag = False
        Me.GridofGPow1.AEC_ReadOnly_Flg = False
        Me.GridofGPow1.AEC_RowCount = 0
        Me.GridofGPow1.AEC_SelectCellColor_Flg = False
        Me.GridofGPow1.AEC_Txt_Enb_Change = 0
        Me.GridofGPow1.AllowUserToAddRows = False
        Me.GridofGPow1.AllowUserToDeleteRows = False
        Me.GridofGPow1.AllowUserToResizeColumns = False
        Me.GridofGPow1.AllowUserToResizeRows = False
        Me.GridofGPow1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGPow1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow1.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGPow1.Location = New System.Drawing.Point(27, 27)
        Me.GridofGPow1.Name = "GridofGPow1"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow1.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGPow1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow1.RowTemplate.Height = 18
        Me.GridofGPow1.ShowCellToolTips = False
        Me.GridofGPow1.Size = New System.Drawing.Size(757, 157)
        Me.GridofGPow1.TabIndex = 395
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel82)
        Me.GroupBox1.Controls.Add(Me.Panel83)
        Me.GroupBox1.Controls.Add(Me.Panel96)
        Me.GroupBox1.Controls.Add(Me.Panel98)
        Me.GroupBox1.Controls.Add(Me.Panel99)
        Me.GroupBox1.Controls.Add(Me.Panel36)
        Me.GroupBox1.Controls.Add(Me.Panel44)
        Me.GroupBox1.Controls.Add(Me.Panel45)
        Me.GroupBox1.Controls.Add(Me.Panel66)
        Me.GroupBox1.Controls.Add(Me.Panel95)
        Me.GroupBox1.Controls.Add(Me.Panel93)
        Me.GroupBox1.Controls.Add(Me.Panel54)
        Me.GroupBox1.Controls.Add(Me.Panel43)
        Me.GroupBox1.Controls.Add(Me.Panel84)
        Me.GroupBox1.Controls.Add(Me.Panel70)
        Me.GroupBox1.Controls.Add(Me.Panel52)
        Me.GroupBox1.Controls.Add(Me.GridofGPow2)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(812, 200)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "鉛直力"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label153)
        Me.Panel82.Location = New System.Drawing.Point(621, 26)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(165, 39)
        Me.Panel82.TabIndex = 438
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label153.Location = New System.Drawing.Point(57, 10)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(52, 15)
        Me.Label153.TabIndex = 4
        Me.Label153.Text = "係留杭"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label154)
        Me.Panel83.Location = New System.Drawing.Point(744, 64)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(42, 32)
        Me.Panel83.TabIndex = 437
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label154.Location = New System.Drawing.Point(4, 8)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(33, 15)
        Me.Label154.TabIndex = 4
        Me.Label154.Text = "No4"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label168)
        Me.Panel96.Location = New System.Drawing.Point(703, 64)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(42, 32)
        Me.Panel96.TabIndex = 436
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label168.Location = New System.Drawing.Point(4, 8)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(33, 15)
        Me.Label168.TabIndex = 4
        Me.Label168.Text = "No3"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label208)
        Me.Panel98.Location = New System.Drawing.Point(662, 64)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(42, 32)
        Me.Panel98.TabIndex = 435
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label208.Location = New System.Drawing.Point(4, 8)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(33, 15)
        Me.Label208.TabIndex = 4
        Me.Label208.Text = "No2"
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label209)
        Me.Panel99.Location = New System.Drawing.Point(621, 64)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(42, 32)
        Me.Panel99.TabIndex = 434
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.Location = New System.Drawing.Point(4, 8)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(33, 15)
        Me.Label209.TabIndex = 4
        Me.Label209.Text = "No1"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label114)
        Me.Panel36.Location = New System.Drawing.Point(29, 161)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(35, 23)
        Me.Panel36.TabIndex = 433
        '
        'Label114
        '
        Me.Label114.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(12, 1)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(15, 15)
        Me.Label114.TabIndex = 145
        Me.Label114.Text = "4"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label115)
        Me.Panel44.Location = New System.Drawing.Point(29, 139)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(35, 23)
        Me.Panel44.TabIndex = 432
        '
        'Label115
        '
        Me.Label115.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(12, 1)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(15, 15)
        Me.Label115.TabIndex = 145
        Me.Label115.Text = "3"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label161)
        Me.Panel45.Location = New System.Drawing.Point(29, 117)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(35, 23)
        Me.Panel45.TabIndex = 431
        '
        'Label161
        '
        Me.Label161.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label161.Location = New System.Drawing.Point(12, 1)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(15, 15)
        Me.Label161.TabIndex = 145
        Me.Label161.Text = "2"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label162)
        Me.Panel66.Location = New System.Drawing.Point(29, 95)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(35, 23)
        Me.Panel66.TabIndex = 430
        '
        'Label162
        '
        Me.Label162.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label162.Location = New System.Drawing.Point(12, 1)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(15, 15)
        Me.Label162.TabIndex = 145
        Me.Label162.Text = "1"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label187)
        Me.Panel95.Location = New System.Drawing.Point(543, 26)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(79, 70)
        Me.Panel95.TabIndex = 429
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label187.Location = New System.Drawing.Point(13, 20)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(52, 30)
        Me.Label187.TabIndex = 5
        Me.Label187.Text = "鉛直力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (kN)"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label182)
        Me.Panel93.Controls.Add(Me.Label186)
        Me.Panel93.Location = New System.Drawing.Point(465, 26)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(79, 70)
        Me.Panel93.TabIndex = 428
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.Red
        Me.Label182.Location = New System.Drawing.Point(24, 50)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(37, 15)
        Me.Label182.TabIndex = 6
        Me.Label182.Text = "(※) "
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label186.Location = New System.Drawing.Point(5, 13)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(67, 30)
        Me.Label186.TabIndex = 5
        Me.Label186.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m) "
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label147)
        Me.Panel54.Location = New System.Drawing.Point(182, 26)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(115, 70)
        Me.Panel54.TabIndex = 427
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label147.Location = New System.Drawing.Point(23, 25)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(67, 15)
        Me.Label147.TabIndex = 3
        Me.Label147.Text = "検討方向"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label171)
        Me.Panel43.Location = New System.Drawing.Point(104, 26)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(79, 70)
        Me.Panel43.TabIndex = 426
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label171.Location = New System.Drawing.Point(5, 24)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(67, 15)
        Me.Label171.TabIndex = 3
        Me.Label171.Text = "対象部材"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label163)
        Me.Panel84.Location = New System.Drawing.Point(29, 26)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(35, 70)
        Me.Panel84.TabIndex = 421
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label163.Location = New System.Drawing.Point(4, 22)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(25, 15)
        Me.Label163.TabIndex = 3
        Me.Label163.Text = "No"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label116)
        Me.Panel70.Location = New System.Drawing.Point(296, 26)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(170, 70)
        Me.Panel70.TabIndex = 408
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(50, 24)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(67, 15)
        Me.Label116.TabIndex = 3
        Me.Label116.Text = "外力名称"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label34)
        Me.Panel52.Location = New System.Drawing.Point(63, 26)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(42, 70)
        Me.Panel52.TabIndex = 410
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(1, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 15)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "検討"
        '
        'GridofGPow2
        '
        Me.GridofGPow2.AEC_Cell_Col_Flg = True
        Me.GridofGPow2.AEC_Cell_EditFlg = True
        Me.GridofGPow2.AEC_Cell_MAX_Value = 0
        Me.GridofGPow2.AEC_Cell_MIN_Value = 0
        Me.GridofGPow2.AEC_Cell_TxtEditFlg = True
        Me.GridofGPow2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGPow2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGPow2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGPow2.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGPow2.AEC_EnterFlg = False
        Me.GridofGPow2.AEC_GridName = ""
        Me.GridofGPow2.AEC_Gyo_CFlg = False
        Me.GridofGPow2.AEC_Gyo_Nmax = 0
        Me.GridofGPow2.AEC_HelpMsgCtl = Nothing
        Me.GridofGPow2.AEC_HelpMsgFlag = False
        Me.GridofGPow2.Aec_Img_Click_Flg = True
        Me.GridofGPow2.AEC_Img_Enb_Change = 0
        Me.GridofGPow2.AEC_KeyCmdDelFlg = False
        Me.GridofGPow2.AEC_LeaveEv_Flg = 0
        Me.GridofGPow2.AEC_LineMenuFlag = False
        Me.GridofGPow2.AEC_LineNoFlag = False
        Me.GridofGPow2.AEC_ReadOnly_Flg = False
        Me.GridofGPow2.AEC_RowCount = 0
        Me.GridofGPow2.AEC_SelectCellColor_Flg = False
        Me.GridofGPow2.AEC_Txt_Enb_Change = 0
        Me.GridofGPow2.AllowUserToAddRows = False
        Me.GridofGPow2.AllowUserToDeleteRows = False
        Me.GridofGPow2.AllowUserToResizeColumns = False
        Me.GridofGPow2.AllowUserToResizeRows = False
        Me.GridofGPow2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGPow2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGPow2.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGPow2.Location = New System.Drawing.Point(29, 27)
        Me.GridofGPow2.Name = "GridofGPow2"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGPow2.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
    End Sub

End Class
