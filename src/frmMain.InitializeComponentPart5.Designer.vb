Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label70.Size = New System.Drawing.Size(64, 15)
        Me.Label70.TabIndex = 33
        Me.Label70.Text = "杭の種類"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(137, 124)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(39, 15)
        Me.Label71.TabIndex = 32
        Me.Label71.Text = "(mm)"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(5, 124)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 15)
        Me.Label72.TabIndex = 31
        Me.Label72.Text = "b：厚さ"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(137, 100)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 15)
        Me.Label77.TabIndex = 30
        Me.Label77.Text = "(mm)"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(5, 100)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(52, 15)
        Me.Label79.TabIndex = 29
        Me.Label79.Text = "a：外径"
        '
        'Pic_Kui
        '
        Me.Pic_Kui.BackColor = System.Drawing.Color.Black
        Me.Pic_Kui.Image = CType(resources.GetObject("Pic_Kui.Image"), System.Drawing.Image)
        Me.Pic_Kui.Location = New System.Drawing.Point(17, 22)
        Me.Pic_Kui.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Kui.Name = "Pic_Kui"
        Me.Pic_Kui.Size = New System.Drawing.Size(317, 211)
        Me.Pic_Kui.TabIndex = 54
        Me.Pic_Kui.TabStop = False
        '
        'Bt_Help0300
        '
        Me.Bt_Help0300.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0300.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0300.Name = "Bt_Help0300"
        Me.Bt_Help0300.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0300.TabIndex = 223
        Me.Bt_Help0300.Text = "ヘルプ"
        Me.Bt_Help0300.UseVisualStyleBackColor = True
        '
        'Gpb_HKui
        '
        Me.Gpb_HKui.Controls.Add(Me.Label230)
        Me.Gpb_HKui.Controls.Add(Me.Label231)
        Me.Gpb_HKui.Controls.Add(Me.Label206)
        Me.Gpb_HKui.Controls.Add(Me.PictureBox5)
        Me.Gpb_HKui.Controls.Add(Me.Panel59)
        Me.Gpb_HKui.Controls.Add(Me.Panel60)
        Me.Gpb_HKui.Controls.Add(Me.Panel61)
        Me.Gpb_HKui.Location = New System.Drawing.Point(12, 3)
        Me.Gpb_HKui.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_HKui.Name = "Gpb_HKui"
        Me.Gpb_HKui.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_HKui.Size = New System.Drawing.Size(843, 285)
        Me.Gpb_HKui.TabIndex = 1
        Me.Gpb_HKui.TabStop = False
        Me.Gpb_HKui.Text = "杭(H形鋼杭)の形状寸法"
        '
        'Label230
        '
        Me.Label230.ForeColor = System.Drawing.Color.Blue
        Me.Label230.Location = New System.Drawing.Point(784, 89)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(48, 19)
        Me.Label230.TabIndex = 212
        Me.Label230.Text = "杭No4"
        '
        'Label231
        '
        Me.Label231.ForeColor = System.Drawing.Color.Blue
        Me.Label231.Location = New System.Drawing.Point(784, 64)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(48, 19)
        Me.Label231.TabIndex = 211
        Me.Label231.Text = "杭No3"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Red
        Me.Label206.Location = New System.Drawing.Point(18, 257)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(324, 13)
        Me.Label206.TabIndex = 32
        Me.Label206.Text = "(※) 浮桟橋の長手直角方向に対しての設置方向になります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Black
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(16, 28)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(317, 218)
        Me.PictureBox5.TabIndex = 56
        Me.PictureBox5.TabStop = False
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Label228)
        Me.Panel59.Controls.Add(Me.Label229)
        Me.Panel59.Controls.Add(Me.Label203)
        Me.Panel59.Controls.Add(Me.Label65)
        Me.Panel59.Controls.Add(Me.Label54)
        Me.Panel59.Controls.Add(Me.Label169)
        Me.Panel59.Controls.Add(Me.Label172)
        Me.Panel59.Controls.Add(Me.Label173)
        Me.Panel59.Controls.Add(Me.Label174)
        Me.Panel59.Controls.Add(Me.Label175)
        Me.Panel59.Controls.Add(Me.Label176)
        Me.Panel59.Controls.Add(Me.Label177)
        Me.Panel59.Controls.Add(Me.Label178)
        Me.Panel59.Controls.Add(Me.Label179)
        Me.Panel59.Controls.Add(Me.Label180)
        Me.Panel59.Controls.Add(Me.Label181)
        Me.Panel59.Location = New System.Drawing.Point(346, 12)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(237, 270)
        Me.Panel59.TabIndex = 2
        '
        'Label228
        '
        Me.Label228.ForeColor = System.Drawing.Color.Blue
        Me.Label228.Location = New System.Drawing.Point(186, 78)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(48, 19)
        Me.Label228.TabIndex = 210
        Me.Label228.Text = "杭No2"
        '
        'Label229
        '
        Me.Label229.ForeColor = System.Drawing.Color.Blue
        Me.Label229.Location = New System.Drawing.Point(186, 53)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(48, 19)
        Me.Label229.TabIndex = 209
        Me.Label229.Text = "杭No1"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.ForeColor = System.Drawing.Color.Red
        Me.Label203.Location = New System.Drawing.Point(74, 223)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(32, 15)
        Me.Label203.TabIndex = 31
        Me.Label203.Text = "(※)"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 103)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(106, 15)
        Me.Label65.TabIndex = 30
        Me.Label65.Text = "カタログ値(系列)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 222)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 15)
        Me.Label54.TabIndex = 29
        Me.Label54.Text = "設置方向"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(150, 55)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(28, 15)
        Me.Label169.TabIndex = 28
        Me.Label169.Text = "(m)"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(6, 55)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(37, 15)
        Me.Label172.TabIndex = 26
        Me.Label172.Text = "杭長"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(6, 30)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(64, 15)
        Me.Label173.TabIndex = 24
        Me.Label173.Text = "杭の種類"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(139, 199)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(39, 15)
        Me.Label174.TabIndex = 23
        Me.Label174.Text = "(mm)"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(6, 199)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(80, 15)
        Me.Label175.TabIndex = 22
        Me.Label175.Text = "d：フランジ幅"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(139, 175)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(39, 15)
        Me.Label176.TabIndex = 21
        Me.Label176.Text = "(mm)"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(6, 175)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(69, 15)
        Me.Label177.TabIndex = 20
        Me.Label177.Text = "c：ウェブ幅"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(139, 151)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(39, 15)
        Me.Label178.TabIndex = 19
        Me.Label178.Text = "(mm)"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(6, 151)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(37, 15)
        Me.Label179.TabIndex = 18
        Me.Label179.Text = "b：幅"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(139, 127)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(39, 15)
        Me.Label180.TabIndex = 16
        Me.Label180.Text = "(mm)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(6, 127)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(47, 15)
        Me.Label181.TabIndex = 15
        Me.Label181.Text = "a：高さ"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.Txt_HKui2_L)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_Direct)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_t2)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_H)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_t1)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_B)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_Keiretu)
        Me.Panel60.Controls.Add(Me.Label61)
        Me.Panel60.Controls.Add(Me.Txt_HKui12_t2)
        Me.Panel60.Controls.Add(Me.Txt_HKui12_t1)
        Me.Panel60.Controls.Add(Me.Btn_HKui12_Katalog)
        Me.Panel60.Controls.Add(Me.Txt_HKui12_B)
        Me.Panel60.Controls.Add(Me.Cmb_HKui12_Type)
        Me.Panel60.Controls.Add(Me.Txt_HKui12_H)
        Me.Panel60.Controls.Add(Me.Txt_HKui1_L)
        Me.Panel60.Location = New System.Drawing.Point(582, 12)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(100, 270)
        Me.Panel60.TabIndex = 7
        '
        'Txt_HKui2_L
        '
        Me.Txt_HKui2_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui2_L.Location = New System.Drawing.Point(3, 75)
        Me.Txt_HKui2_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui2_L.Name = "Txt_HKui2_L"
        Me.Txt_HKui2_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui2_L.TabIndex = 1
        '
        'Cmb_HKui12_Direct
        '
        Me.Cmb_HKui12_Direct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_Direct.FormattingEnabled = True
        Me.Cmb_HKui12_Direct.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.Cmb_HKui12_Direct.Location = New System.Drawing.Point(2, 219)
        Me.Cmb_HKui12_Direct.Name = "Cmb_HKui12_Direct"
        Me.Cmb_HKui12_Direct.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_Direct.TabIndex = 12
        '
        'Cmb_HKui12_t2
        '
        Me.Cmb_HKui12_t2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui12_t2.FormattingEnabled = True
        Me.Cmb_HKui12_t2.Location = New System.Drawing.Point(2, 195)
        Me.Cmb_HKui12_t2.Name = "Cmb_HKui12_t2"
        Me.Cmb_HKui12_t2.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_t2.TabIndex = 11
        '
        'Cmb_HKui12_H
        '
        Me.Cmb_HKui12_H.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_HKui12_H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui12_H.FormattingEnabled = True
        Me.Cmb_HKui12_H.Location = New System.Drawing.Point(2, 123)
        Me.Cmb_HKui12_H.Name = "Cmb_HKui12_H"
        Me.Cmb_HKui12_H.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_H.TabIndex = 8
        '
        'Cmb_HKui12_t1
        '
        Me.Cmb_HKui12_t1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui12_t1.FormattingEnabled = True
        Me.Cmb_HKui12_t1.Location = New System.Drawing.Point(2, 171)
        Me.Cmb_HKui12_t1.Name = "Cmb_HKui12_t1"
        Me.Cmb_HKui12_t1.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_t1.TabIndex = 10
        '
        'Cmb_HKui12_B
        '
        Me.Cmb_HKui12_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui12_B.FormattingEnabled = True
        Me.Cmb_HKui12_B.Location = New System.Drawing.Point(2, 147)
        Me.Cmb_HKui12_B.Name = "Cmb_HKui12_B"
        Me.Cmb_HKui12_B.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_B.TabIndex = 9
        '
        'Cmb_HKui12_Keiretu
        '
        Me.Cmb_HKui12_Keiretu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_Keiretu.FormattingEnabled = True
        Me.Cmb_HKui12_Keiretu.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.Cmb_HKui12_Keiretu.Location = New System.Drawing.Point(2, 99)
        Me.Cmb_HKui12_Keiretu.Name = "Cmb_HKui12_Keiretu"
        Me.Cmb_HKui12_Keiretu.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_Keiretu.TabIndex = 7
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 6)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 15)
        Me.Label61.TabIndex = 31
        Me.Label61.Text = "[杭No1,2]"
        '
        'Txt_HKui12_t2
        '
        Me.Txt_HKui12_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui12_t2.Location = New System.Drawing.Point(3, 195)
        Me.Txt_HKui12_t2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui12_t2.Name = "Txt_HKui12_t2"
        Me.Txt_HKui12_t2.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui12_t2.TabIndex = 5
        '
        'Txt_HKui12_t1
        '
        Me.Txt_HKui12_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui12_t1.Location = New System.Drawing.Point(3, 171)
        Me.Txt_HKui12_t1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui12_t1.Name = "Txt_HKui12_t1"
        Me.Txt_HKui12_t1.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui12_t1.TabIndex = 4
        '
        'Btn_HKui12_Katalog
        '
        Me.Btn_HKui12_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_HKui12_Katalog.Location = New System.Drawing.Point(1, 243)
        Me.Btn_HKui12_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_HKui12_Katalog.Name = "Btn_HKui12_Katalog"
        Me.Btn_HKui12_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_HKui12_Katalog.TabIndex = 13
        Me.Btn_HKui12_Katalog.Text = "カタログ値"
        Me.Btn_HKui12_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_HKui12_Katalog.UseVisualStyleBackColor = True
        '
        'Txt_HKui12_B
        '
        Me.Txt_HKui12_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui12_B.Location = New System.Drawing.Point(3, 147)
        Me.Txt_HKui12_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui12_B.Name = "Txt_HKui12_B"
        Me.Txt_HKui12_B.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui12_B.TabIndex = 3
        '
        'Cmb_HKui12_Type
        '
        Me.Cmb_HKui12_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui12_Type.FormattingEnabled = True
        Me.Cmb_HKui12_Type.Items.AddRange(New Object() {"SHK400M", "SHK490M"})
        Me.Cmb_HKui12_Type.Location = New System.Drawing.Point(2, 26)
        Me.Cmb_HKui12_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_HKui12_Type.Name = "Cmb_HKui12_Type"
        Me.Cmb_HKui12_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui12_Type.TabIndex = 0
        '
        'Txt_HKui12_H
        '
        Me.Txt_HKui12_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui12_H.Location = New System.Drawing.Point(3, 123)
        Me.Txt_HKui12_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui12_H.Name = "Txt_HKui12_H"
        Me.Txt_HKui12_H.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui12_H.TabIndex = 2
        '
        'Txt_HKui1_L
        '
        Me.Txt_HKui1_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui1_L.Location = New System.Drawing.Point(3, 51)
        Me.Txt_HKui1_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui1_L.Name = "Txt_HKui1_L"
        Me.Txt_HKui1_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui1_L.TabIndex = 0
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Txt_HKui4_L)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_Direct)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_t2)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_t1)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_B)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_H)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_Keiretu)
        Me.Panel61.Controls.Add(Me.Label63)
        Me.Panel61.Controls.Add(Me.Txt_HKui34_t2)
        Me.Panel61.Controls.Add(Me.Txt_HKui34_t1)
        Me.Panel61.Controls.Add(Me.Btn_HKui34_Katalog)
        Me.Panel61.Controls.Add(Me.Txt_HKui34_B)
        Me.Panel61.Controls.Add(Me.Cmb_HKui34_Type)
        Me.Panel61.Controls.Add(Me.Txt_HKui34_H)
        Me.Panel61.Controls.Add(Me.Txt_HKui3_L)
        Me.Panel61.Location = New System.Drawing.Point(681, 12)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(100, 270)
        Me.Panel61.TabIndex = 8
        '
        'Txt_HKui4_L
        '
        Me.Txt_HKui4_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui4_L.Location = New System.Drawing.Point(3, 75)
        Me.Txt_HKui4_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui4_L.Name = "Txt_HKui4_L"
        Me.Txt_HKui4_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui4_L.TabIndex = 2
        '
        'Cmb_HKui34_Direct
        '
        Me.Cmb_HKui34_Direct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_Direct.FormattingEnabled = True
        Me.Cmb_HKui34_Direct.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.Cmb_HKui34_Direct.Location = New System.Drawing.Point(2, 219)
        Me.Cmb_HKui34_Direct.Name = "Cmb_HKui34_Direct"
        Me.Cmb_HKui34_Direct.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_Direct.TabIndex = 22
        '
        'Cmb_HKui34_t2
        '
        Me.Cmb_HKui34_t2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui34_t2.FormattingEnabled = True
        Me.Cmb_HKui34_t2.Location = New System.Drawing.Point(2, 195)
        Me.Cmb_HKui34_t2.Name = "Cmb_HKui34_t2"
        Me.Cmb_HKui34_t2.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_t2.TabIndex = 21
        '
        'Cmb_HKui34_t1
        '
        Me.Cmb_HKui34_t1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui34_t1.FormattingEnabled = True
        Me.Cmb_HKui34_t1.Location = New System.Drawing.Point(2, 171)
        Me.Cmb_HKui34_t1.Name = "Cmb_HKui34_t1"
        Me.Cmb_HKui34_t1.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_t1.TabIndex = 20
        '
        'Cmb_HKui34_B
        '
        Me.Cmb_HKui34_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui34_B.FormattingEnabled = True
        Me.Cmb_HKui34_B.Location = New System.Drawing.Point(2, 147)
        Me.Cmb_HKui34_B.Name = "Cmb_HKui34_B"
        Me.Cmb_HKui34_B.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_B.TabIndex = 19
        '
        'Cmb_HKui34_H
        '
        Me.Cmb_HKui34_H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HKui34_H.FormattingEnabled = True
        Me.Cmb_HKui34_H.Location = New System.Drawing.Point(2, 123)
        Me.Cmb_HKui34_H.Name = "Cmb_HKui34_H"
        Me.Cmb_HKui34_H.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_H.TabIndex = 18
        '
        'Cmb_HKui34_Keiretu
        '
        Me.Cmb_HKui34_Keiretu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_Keiretu.FormattingEnabled = True
        Me.Cmb_HKui34_Keiretu.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.Cmb_HKui34_Keiretu.Location = New System.Drawing.Point(2, 99)
        Me.Cmb_HKui34_Keiretu.Name = "Cmb_HKui34_Keiretu"
        Me.Cmb_HKui34_Keiretu.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_Keiretu.TabIndex = 17
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(16, 6)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(69, 15)
        Me.Label63.TabIndex = 29
        Me.Label63.Text = "[杭No3,4]"
        '
        'Txt_HKui34_t2
        '
        Me.Txt_HKui34_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui34_t2.Location = New System.Drawing.Point(3, 195)
        Me.Txt_HKui34_t2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui34_t2.Name = "Txt_HKui34_t2"
        Me.Txt_HKui34_t2.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui34_t2.TabIndex = 15
        '
        'Txt_HKui34_t1
        '
        Me.Txt_HKui34_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui34_t1.Location = New System.Drawing.Point(3, 171)
        Me.Txt_HKui34_t1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui34_t1.Name = "Txt_HKui34_t1"
        Me.Txt_HKui34_t1.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui34_t1.TabIndex = 14
        '
        'Btn_HKui34_Katalog
        '
        Me.Btn_HKui34_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_HKui34_Katalog.Location = New System.Drawing.Point(1, 243)
        Me.Btn_HKui34_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_HKui34_Katalog.Name = "Btn_HKui34_Katalog"
        Me.Btn_HKui34_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_HKui34_Katalog.TabIndex = 23
        Me.Btn_HKui34_Katalog.Text = "カタログ値"
        Me.Btn_HKui34_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_HKui34_Katalog.UseVisualStyleBackColor = True
        '
        'Txt_HKui34_B
        '
        Me.Txt_HKui34_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui34_B.Location = New System.Drawing.Point(3, 147)
        Me.Txt_HKui34_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui34_B.Name = "Txt_HKui34_B"
        Me.Txt_HKui34_B.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui34_B.TabIndex = 13
        '
        'Cmb_HKui34_Type
        '
        Me.Cmb_HKui34_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HKui34_Type.FormattingEnabled = True
        Me.Cmb_HKui34_Type.Items.AddRange(New Object() {"SHK400M", "SHK490M"})
        Me.Cmb_HKui34_Type.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_HKui34_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_HKui34_Type.Name = "Cmb_HKui34_Type"
        Me.Cmb_HKui34_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HKui34_Type.TabIndex = 0
        '
        'Txt_HKui34_H
        '
        Me.Txt_HKui34_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui34_H.Location = New System.Drawing.Point(3, 123)
        Me.Txt_HKui34_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui34_H.Name = "Txt_HKui34_H"
        Me.Txt_HKui34_H.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui34_H.TabIndex = 12
        '
        'Txt_HKui3_L
        '
        Me.Txt_HKui3_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HKui3_L.Location = New System.Drawing.Point(3, 51)
        Me.Txt_HKui3_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HKui3_L.Name = "Txt_HKui3_L"
        Me.Txt_HKui3_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HKui3_L.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Chk_Fsk_Kui)
        Me.TabPage5.Controls.Add(Me.Bt_Help0301)
        Me.TabPage5.Controls.Add(Me.Btn_Fsk_Right)
        Me.TabPage5.Controls.Add(Me.Btn_Fsk_Left)
        Me.TabPage5.Controls.Add(Me.Cmb_Fsk_Kui)
        Me.TabPage5.Controls.Add(Me.Btn_Fsk_Copy)
        Me.TabPage5.Controls.Add(Me.Grp_Fsk)
        Me.TabPage5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(932, 531)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "腐食"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Chk_Fsk_Kui
        '
        Me.Chk_Fsk_Kui.AutoSize = True
        Me.Chk_Fsk_Kui.Location = New System.Drawing.Point(36, 24)
        Me.Chk_Fsk_Kui.Name = "Chk_Fsk_Kui"
        Me.Chk_Fsk_Kui.Size = New System.Drawing.Size(186, 19)
        Me.Chk_Fsk_Kui.TabIndex = 225
        Me.Chk_Fsk_Kui.Text = "杭毎に腐食を設定する"
        Me.Chk_Fsk_Kui.UseVisualStyleBackColor = True
        '
        'Bt_Help0301
        '
        Me.Bt_Help0301.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0301.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0301.Name = "Bt_Help0301"
        Me.Bt_Help0301.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0301.TabIndex = 223
        Me.Bt_Help0301.Text = "ヘルプ"
        Me.Bt_Help0301.UseVisualStyleBackColor = True
        '
        'Btn_Fsk_Right
        '
        Me.Btn_Fsk_Right.Location = New System.Drawing.Point(199, 52)
        Me.Btn_Fsk_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Fsk_Right.Name = "Btn_Fsk_Right"
        Me.Btn_Fsk_Right.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Fsk_Right.TabIndex = 2
        Me.Btn_Fsk_Right.Text = ">"
        Me.Btn_Fsk_Right.UseVisualStyleBackColor = True
        '
        'Btn_Fsk_Left
        '
        Me.Btn_Fsk_Left.Location = New System.Drawing.Point(139, 52)
        Me.Btn_Fsk_Left.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Fsk_Left.Name = "Btn_Fsk_Left"
        Me.Btn_Fsk_Left.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Fsk_Left.TabIndex = 1
        Me.Btn_Fsk_Left.Text = "<"
        Me.Btn_Fsk_Left.UseVisualStyleBackColor = True
        '
        'Cmb_Fsk_Kui
        '
        Me.Cmb_Fsk_Kui.AutoCompleteCustomSource.AddRange(New String() {"杭No1,2"})
        Me.Cmb_Fsk_Kui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Fsk_Kui.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Fsk_Kui.FormattingEnabled = True
        Me.Cmb_Fsk_Kui.Items.AddRange(New Object() {"杭No1,2", "杭No3,4"})
        Me.Cmb_Fsk_Kui.Location = New System.Drawing.Point(36, 53)
        Me.Cmb_Fsk_Kui.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Fsk_Kui.Name = "Cmb_Fsk_Kui"
        Me.Cmb_Fsk_Kui.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Fsk_Kui.TabIndex = 0
        '
        'Btn_Fsk_Copy
        '
        Me.Btn_Fsk_Copy.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Fsk_Copy.Location = New System.Drawing.Point(260, 52)
        Me.Btn_Fsk_Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Fsk_Copy.Name = "Btn_Fsk_Copy"
        Me.Btn_Fsk_Copy.Size = New System.Drawing.Size(159, 25)
        Me.Btn_Fsk_Copy.TabIndex = 3
        Me.Btn_Fsk_Copy.Text = "杭No3,4へ一括コピー"
        Me.Btn_Fsk_Copy.UseVisualStyleBackColor = True
        '
        'Grp_Fsk
        '
        Me.Grp_Fsk.Controls.Add(Me.Label218)
        Me.Grp_Fsk.Controls.Add(Me.Label220)
        Me.Grp_Fsk.Controls.Add(Me.Grp_FskKui)
        Me.Grp_Fsk.Controls.Add(Me.Txt_Fsk_Nensu)
        Me.Grp_Fsk.Controls.Add(Me.Grp_FskHari)
        Me.Grp_Fsk.Controls.Add(Me.Lbl_Fsk_DenYukoNen)
        Me.Grp_Fsk.Controls.Add(Me.Lbl_Fsk_Denbou)
        Me.Grp_Fsk.Controls.Add(Me.Txt_FskKui_Taiyou_Dnen)
        Me.Grp_Fsk.Controls.Add(Me.Lbl_Fsk_TaiyouNen)
        Me.Grp_Fsk.Controls.Add(Me.Txt_FskKui_Taiyou_Dbouritu)
        Me.Grp_Fsk.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_Fsk.Location = New System.Drawing.Point(36, 88)
        Me.Grp_Fsk.Name = "Grp_Fsk"
        Me.Grp_Fsk.Size = New System.Drawing.Size(717, 434)
        Me.Grp_Fsk.TabIndex = 4
        Me.Grp_Fsk.TabStop = False
        Me.Grp_Fsk.Text = "腐食"
        '
        'Label218
        '
        Me.Label218.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.Red
        Me.Label218.Location = New System.Drawing.Point(73, 109)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(279, 18)
        Me.Label218.TabIndex = 359
        Me.Label218.Text = "(※) 0.00～1.00の範囲で入力してください"
        '
        'Label220
        '
        Me.Label220.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.Red
        Me.Label220.Location = New System.Drawing.Point(220, 75)
        Me.Label220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(33, 18)
        Me.Label220.TabIndex = 354
        Me.Label220.Text = "(※)"
        '
        'Grp_FskKui
        '
        Me.Grp_FskKui.Controls.Add(Me.Grp_FskKui_Genkyo)
        Me.Grp_FskKui.Controls.Add(Me.Grp_FskKui_Taiyou)
        Me.Grp_FskKui.Controls.Add(Me.Lbl_Kuitou)
        Me.Grp_FskKui.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_FskKui.Location = New System.Drawing.Point(16, 133)
        Me.Grp_FskKui.Name = "Grp_FskKui"
        Me.Grp_FskKui.Size = New System.Drawing.Size(678, 286)
        Me.Grp_FskKui.TabIndex = 4
        Me.Grp_FskKui.TabStop = False
        Me.Grp_FskKui.Text = "杭"
        '
        'Grp_FskKui_Genkyo
        '
        Me.Grp_FskKui_Genkyo.Controls.Add(Me.Panel19)
        Me.Grp_FskKui_Genkyo.Controls.Add(Me.Panel26)
        Me.Grp_FskKui_Genkyo.Controls.Add(Me.Panel27)
        Me.Grp_FskKui_Genkyo.Controls.Add(Me.GridofFsk0)
        Me.Grp_FskKui_Genkyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_FskKui_Genkyo.Location = New System.Drawing.Point(23, 20)
        Me.Grp_FskKui_Genkyo.Name = "Grp_FskKui_Genkyo"
        Me.Grp_FskKui_Genkyo.Size = New System.Drawing.Size(271, 223)
        Me.Grp_FskKui_Genkyo.TabIndex = 0
        Me.Grp_FskKui_Genkyo.TabStop = False
        Me.Grp_FskKui_Genkyo.Text = "現況"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label56)
        Me.Panel19.Location = New System.Drawing.Point(167, 37)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(79, 49)
        Me.Panel19.TabIndex = 360
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(12, 8)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(52, 30)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "腐食量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Location = New System.Drawing.Point(30, 37)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(60, 49)
        Me.Panel26.TabIndex = 362
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label58)
        Me.Panel27.Location = New System.Drawing.Point(89, 37)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(79, 49)
        Me.Panel27.TabIndex = 359
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(4, 8)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(68, 30)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "範囲上限" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標高  (m)"
        '
        'GridofFsk0
        '
        Me.GridofFsk0.AEC_Cell_Col_Flg = True
        Me.GridofFsk0.AEC_Cell_EditFlg = True
        Me.GridofFsk0.AEC_Cell_MAX_Value = 0
        Me.GridofFsk0.AEC_Cell_MIN_Value = 0
        Me.GridofFsk0.AEC_Cell_TxtEditFlg = True
        Me.GridofFsk0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk0.AEC_EnterFlg = False
        Me.GridofFsk0.AEC_GridName = ""
        Me.GridofFsk0.AEC_Gyo_CFlg = False
        Me.GridofFsk0.AEC_Gyo_Nmax = 0
        Me.GridofFsk0.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk0.AEC_HelpMsgFlag = False
        Me.GridofFsk0.Aec_Img_Click_Flg = True
        Me.GridofFsk0.AEC_Img_Enb_Change = 0
        Me.GridofFsk0.AEC_KeyCmdDelFlg = False
        Me.GridofFsk0.AEC_LeaveEv_Flg = 0
        Me.GridofFsk0.AEC_LineMenuFlag = False
        Me.GridofFsk0.AEC_LineNoFlag = False
        Me.GridofFsk0.AEC_ReadOnly_Flg = False
        Me.GridofFsk0.AEC_RowCount = 0
        Me.GridofFsk0.AEC_SelectCellColor_Flg = False
        Me.GridofFsk0.AEC_Txt_Enb_Change = 0
        Me.GridofFsk0.AllowUserToAddRows = False
        Me.GridofFsk0.AllowUserToDeleteRows = False
        Me.GridofFsk0.AllowUserToResizeColumns = False
        Me.GridofFsk0.AllowUserToResizeRows = False
        Me.GridofFsk0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofFsk0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk0.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofFsk0.Location = New System.Drawing.Point(30, 37)
        Me.GridofFsk0.Name = "GridofFsk0"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk0.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofFsk0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk0.RowTemplate.Height = 18
        Me.GridofFsk0.ShowCellToolTips = False
        Me.GridofFsk0.Size = New System.Drawing.Size(216, 158)
        Me.GridofFsk0.TabIndex = 363
        '
        'Grp_FskKui_Taiyou
        '
        Me.Grp_FskKui_Taiyou.Controls.Add(Me.Panel64)
        Me.Grp_FskKui_Taiyou.Controls.Add(Me.Panel65)
        Me.Grp_FskKui_Taiyou.Controls.Add(Me.Panel63)
        Me.Grp_FskKui_Taiyou.Controls.Add(Me.Panel62)
        Me.Grp_FskKui_Taiyou.Controls.Add(Me.GridofFsk1)
        Me.Grp_FskKui_Taiyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_FskKui_Taiyou.Location = New System.Drawing.Point(312, 20)
        Me.Grp_FskKui_Taiyou.Name = "Grp_FskKui_Taiyou"
        Me.Grp_FskKui_Taiyou.Size = New System.Drawing.Size(343, 223)
        Me.Grp_FskKui_Taiyou.TabIndex = 1
        Me.Grp_FskKui_Taiyou.TabStop = False
        Me.Grp_FskKui_Taiyou.Text = "耐用期間"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label123)
        Me.Panel64.Location = New System.Drawing.Point(242, 37)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(79, 49)
        Me.Panel64.TabIndex = 342
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.Location = New System.Drawing.Point(5, 15)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(67, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "防食方法"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label125)
        Me.Panel65.Location = New System.Drawing.Point(164, 37)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(79, 49)
        Me.Panel65.TabIndex = 341
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(5, 8)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(67, 30)
        Me.Label125.TabIndex = 3
        Me.Label125.Text = "腐食速度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm/年)"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Location = New System.Drawing.Point(27, 37)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(60, 49)
        Me.Panel63.TabIndex = 343
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label122)
        Me.Panel62.Location = New System.Drawing.Point(86, 37)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(79, 49)
        Me.Panel62.TabIndex = 340
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(5, 9)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(68, 30)
        Me.Label122.TabIndex = 3
        Me.Label122.Text = "範囲上限" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標高  (m)"
        '
        'GridofFsk1
        '
        Me.GridofFsk1.AEC_Cell_Col_Flg = True
        Me.GridofFsk1.AEC_Cell_EditFlg = True
        Me.GridofFsk1.AEC_Cell_MAX_Value = 0
        Me.GridofFsk1.AEC_Cell_MIN_Value = 0
        Me.GridofFsk1.AEC_Cell_TxtEditFlg = True
        Me.GridofFsk1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk1.AEC_EnterFlg = False
        Me.GridofFsk1.AEC_GridName = ""
        Me.GridofFsk1.AEC_Gyo_CFlg = False
        Me.GridofFsk1.AEC_Gyo_Nmax = 0
        Me.GridofFsk1.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk1.AEC_HelpMsgFlag = False
        Me.GridofFsk1.Aec_Img_Click_Flg = True
        Me.GridofFsk1.AEC_Img_Enb_Change = 0
        Me.GridofFsk1.AEC_KeyCmdDelFlg = False
        Me.GridofFsk1.AEC_LeaveEv_Flg = 0
        Me.GridofFsk1.AEC_LineMenuFlag = False
        Me.GridofFsk1.AEC_LineNoFlag = False
        Me.GridofFsk1.AEC_ReadOnly_Flg = False
        Me.GridofFsk1.AEC_RowCount = 0
        Me.GridofFsk1.AEC_SelectCellColor_Flg = False
        Me.GridofFsk1.AEC_Txt_Enb_Change = 0
        Me.GridofFsk1.AllowUserToAddRows = False
        Me.GridofFsk1.AllowUserToDeleteRows = False
        Me.GridofFsk1.AllowUserToResizeColumns = False
        Me.GridofFsk1.AllowUserToResizeRows = False
        Me.GridofFsk1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofFsk1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFsk1.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridofFsk1.Location = New System.Drawing.Point(27, 37)
        Me.GridofFsk1.Name = "GridofFsk1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFsk1.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofFsk1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk1.RowTemplate.Height = 18
        Me.GridofFsk1.ShowCellToolTips = False
        Me.GridofFsk1.Size = New System.Drawing.Size(294, 158)
        Me.GridofFsk1.TabIndex = 0
        '
        'Lbl_Kuitou
        '
        Me.Lbl_Kuitou.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Kuitou.Location = New System.Drawing.Point(43, 256)
        Me.Lbl_Kuitou.Name = "Lbl_Kuitou"
        Me.Lbl_Kuitou.Size = New System.Drawing.Size(210, 18)
        Me.Lbl_Kuitou.TabIndex = 358
        Me.Lbl_Kuitou.Text = "杭No1,2の杭頭標高(m)=***"
        '
        'Txt_Fsk_Nensu
        '
        Me.Txt_Fsk_Nensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Fsk_Nensu.Location = New System.Drawing.Point(257, 23)
        Me.Txt_Fsk_Nensu.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Fsk_Nensu.Name = "Txt_Fsk_Nensu"
        Me.Txt_Fsk_Nensu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Fsk_Nensu.TabIndex = 0
        Me.Txt_Fsk_Nensu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grp_FskHari
        '
        Me.Grp_FskHari.Controls.Add(Me.Txt_FskHari_Fskryo)
        Me.Grp_FskHari.Controls.Add(Me.Label60)
        Me.Grp_FskHari.Controls.Add(Me.Txt_FskHari_Fskspeed)
        Me.Grp_FskHari.Controls.Add(Me.Label55)
        Me.Grp_FskHari.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_FskHari.Location = New System.Drawing.Point(371, 13)
        Me.Grp_FskHari.Name = "Grp_FskHari"
        Me.Grp_FskHari.Size = New System.Drawing.Size(322, 89)
        Me.Grp_FskHari.TabIndex = 3
        Me.Grp_FskHari.TabStop = False
        Me.Grp_FskHari.Text = "横梁"
        '
        'Txt_FskHari_Fskryo
        '
        Me.Txt_FskHari_Fskryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_FskHari_Fskryo.Location = New System.Drawing.Point(204, 24)
        Me.Txt_FskHari_Fskryo.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_FskHari_Fskryo.Name = "Txt_FskHari_Fskryo"
        Me.Txt_FskHari_Fskryo.Size = New System.Drawing.Size(82, 22)
        Me.Txt_FskHari_Fskryo.TabIndex = 0
        Me.Txt_FskHari_Fskryo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(36, 27)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(137, 18)
        Me.Label60.TabIndex = 361
        Me.Label60.Text = "現況の腐食量(mm)"
        '
        'Txt_FskHari_Fskspeed
        '
        Me.Txt_FskHari_Fskspeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_FskHari_Fskspeed.Location = New System.Drawing.Point(204, 48)
        Me.Txt_FskHari_Fskspeed.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_FskHari_Fskspeed.Name = "Txt_FskHari_Fskspeed"
        Me.Txt_FskHari_Fskspeed.Size = New System.Drawing.Size(82, 22)
        Me.Txt_FskHari_Fskspeed.TabIndex = 1
        Me.Txt_FskHari_Fskspeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(36, 51)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(125, 18)
        Me.Label55.TabIndex = 359
        Me.Label55.Text = "腐食速度(mm/年)"
        '
        'Lbl_Fsk_DenYukoNen
        '
        Me.Lbl_Fsk_DenYukoNen.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Fsk_DenYukoNen.Location = New System.Drawing.Point(31, 50)
        Me.Lbl_Fsk_DenYukoNen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Fsk_DenYukoNen.Name = "Lbl_Fsk_DenYukoNen"
        Me.Lbl_Fsk_DenYukoNen.Size = New System.Drawing.Size(221, 18)
        Me.Lbl_Fsk_DenYukoNen.TabIndex = 353
        Me.Lbl_Fsk_DenYukoNen.Text = "電気防食有効年数(杭No1,2) (年)"
        '
        'Lbl_Fsk_Denbou
        '
        Me.Lbl_Fsk_Denbou.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Fsk_Denbou.Location = New System.Drawing.Point(77, 75)
        Me.Lbl_Fsk_Denbou.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Fsk_Denbou.Name = "Lbl_Fsk_Denbou"
        Me.Lbl_Fsk_Denbou.Size = New System.Drawing.Size(147, 18)
        Me.Lbl_Fsk_Denbou.TabIndex = 352
        Me.Lbl_Fsk_Denbou.Text = "電気防食率(杭No1,2)"
        '
        'Txt_FskKui_Taiyou_Dnen
        '
        Me.Txt_FskKui_Taiyou_Dnen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_FskKui_Taiyou_Dnen.Location = New System.Drawing.Point(258, 47)
        Me.Txt_FskKui_Taiyou_Dnen.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_FskKui_Taiyou_Dnen.Name = "Txt_FskKui_Taiyou_Dnen"
        Me.Txt_FskKui_Taiyou_Dnen.Size = New System.Drawing.Size(82, 22)
        Me.Txt_FskKui_Taiyou_Dnen.TabIndex = 1
        Me.Txt_FskKui_Taiyou_Dnen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Fsk_TaiyouNen
        '
        Me.Lbl_Fsk_TaiyouNen.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Fsk_TaiyouNen.Location = New System.Drawing.Point(89, 25)
        Me.Lbl_Fsk_TaiyouNen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Fsk_TaiyouNen.Name = "Lbl_Fsk_TaiyouNen"
        Me.Lbl_Fsk_TaiyouNen.Size = New System.Drawing.Size(164, 18)
        Me.Lbl_Fsk_TaiyouNen.TabIndex = 355
        Me.Lbl_Fsk_TaiyouNen.Text = "耐用年数(杭No1,2) (年)"
        '
        'Txt_FskKui_Taiyou_Dbouritu
        '
        Me.Txt_FskKui_Taiyou_Dbouritu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_FskKui_Taiyou_Dbouritu.Location = New System.Drawing.Point(258, 71)
        Me.Txt_FskKui_Taiyou_Dbouritu.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_FskKui_Taiyou_Dbouritu.Name = "Txt_FskKui_Taiyou_Dbouritu"
        Me.Txt_FskKui_Taiyou_Dbouritu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_FskKui_Taiyou_Dbouritu.TabIndex = 2
        Me.Txt_FskKui_Taiyou_Dbouritu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_P103
        '
        Me.Tab_P103.Controls.Add(Me.Bt_Help0103)
    End Sub

End Class
