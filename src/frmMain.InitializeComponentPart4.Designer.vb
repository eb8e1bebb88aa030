Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GridofGPow2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGPow2.RowTemplate.Height = 18
        Me.GridofGPow2.ShowCellToolTips = False
        Me.GridofGPow2.Size = New System.Drawing.Size(757, 157)
        Me.GridofGPow2.TabIndex = 398
        '
        'Btn_Hgai_Copy
        '
        Me.Btn_Hgai_Copy.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Hgai_Copy.Location = New System.Drawing.Point(241, 16)
        Me.Btn_Hgai_Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hgai_Copy.Name = "Btn_Hgai_Copy"
        Me.Btn_Hgai_Copy.Size = New System.Drawing.Size(109, 50)
        Me.Btn_Hgai_Copy.TabIndex = 5
        Me.Btn_Hgai_Copy.Text = "一括コピー"
        Me.Btn_Hgai_Copy.UseVisualStyleBackColor = True
        '
        'Cmb_Hgai_CaseNo
        '
        Me.Cmb_Hgai_CaseNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Hgai_CaseNo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Hgai_CaseNo.FormattingEnabled = True
        Me.Cmb_Hgai_CaseNo.Items.AddRange(New Object() {"Case1", "Case2", "Case3", "Case4", "Case5", "Case6", "Case7", "Case8"})
        Me.Cmb_Hgai_CaseNo.Location = New System.Drawing.Point(16, 16)
        Me.Cmb_Hgai_CaseNo.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Hgai_CaseNo.Name = "Cmb_Hgai_CaseNo"
        Me.Cmb_Hgai_CaseNo.Size = New System.Drawing.Size(223, 23)
        Me.Cmb_Hgai_CaseNo.TabIndex = 0
        '
        'Btn_Hgai_LLeft
        '
        Me.Btn_Hgai_LLeft.Location = New System.Drawing.Point(16, 42)
        Me.Btn_Hgai_LLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hgai_LLeft.Name = "Btn_Hgai_LLeft"
        Me.Btn_Hgai_LLeft.Size = New System.Drawing.Size(55, 24)
        Me.Btn_Hgai_LLeft.TabIndex = 1
        Me.Btn_Hgai_LLeft.Text = "<<"
        Me.Btn_Hgai_LLeft.UseVisualStyleBackColor = True
        '
        'Btn_Hgai_Left
        '
        Me.Btn_Hgai_Left.Location = New System.Drawing.Point(72, 42)
        Me.Btn_Hgai_Left.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hgai_Left.Name = "Btn_Hgai_Left"
        Me.Btn_Hgai_Left.Size = New System.Drawing.Size(55, 24)
        Me.Btn_Hgai_Left.TabIndex = 2
        Me.Btn_Hgai_Left.Text = "<"
        Me.Btn_Hgai_Left.UseVisualStyleBackColor = True
        '
        'Btn_Hgai_RRight
        '
        Me.Btn_Hgai_RRight.Location = New System.Drawing.Point(184, 42)
        Me.Btn_Hgai_RRight.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hgai_RRight.Name = "Btn_Hgai_RRight"
        Me.Btn_Hgai_RRight.Size = New System.Drawing.Size(55, 24)
        Me.Btn_Hgai_RRight.TabIndex = 4
        Me.Btn_Hgai_RRight.Text = ">>"
        Me.Btn_Hgai_RRight.UseVisualStyleBackColor = True
        '
        'Btn_Hgai_Right
        '
        Me.Btn_Hgai_Right.Location = New System.Drawing.Point(128, 42)
        Me.Btn_Hgai_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hgai_Right.Name = "Btn_Hgai_Right"
        Me.Btn_Hgai_Right.Size = New System.Drawing.Size(55, 24)
        Me.Btn_Hgai_Right.TabIndex = 3
        Me.Btn_Hgai_Right.Text = ">"
        Me.Btn_Hgai_Right.UseVisualStyleBackColor = True
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P030)
        Me.Tab_C003.Controls.Add(Me.TabPage5)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(249, 206)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 29
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Gpb_KadoHari)
        Me.Tab_P030.Controls.Add(Me.Gpb_HgataHari)
        Me.Tab_P030.Controls.Add(Me.Gpb_KKui)
        Me.Tab_P030.Controls.Add(Me.Bt_Help0300)
        Me.Tab_P030.Controls.Add(Me.Gpb_HKui)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P030.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "部材諸元"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Gpb_KadoHari
        '
        Me.Gpb_KadoHari.Controls.Add(Me.Panel28)
        Me.Gpb_KadoHari.Controls.Add(Me.Panel29)
        Me.Gpb_KadoHari.Controls.Add(Me.Panel31)
        Me.Gpb_KadoHari.Controls.Add(Me.Pic_Hari)
        Me.Gpb_KadoHari.Location = New System.Drawing.Point(883, 334)
        Me.Gpb_KadoHari.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_KadoHari.Name = "Gpb_KadoHari"
        Me.Gpb_KadoHari.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_KadoHari.Size = New System.Drawing.Size(843, 238)
        Me.Gpb_KadoHari.TabIndex = 2
        Me.Gpb_KadoHari.TabStop = False
        Me.Gpb_KadoHari.Text = "横梁(角形鋼管)の形状寸法"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label73)
        Me.Panel28.Controls.Add(Me.Txt_KadoHari1_r)
        Me.Panel28.Controls.Add(Me.Txt_KadoHari1_t)
        Me.Panel28.Controls.Add(Me.Txt_KadoHari1_B)
        Me.Panel28.Controls.Add(Me.Cmb_KadoHari1_Type)
        Me.Panel28.Controls.Add(Me.Txt_KadoHari1_H)
        Me.Panel28.Location = New System.Drawing.Point(581, 19)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(100, 175)
        Me.Panel28.TabIndex = 5
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(27, 6)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(55, 15)
        Me.Label73.TabIndex = 28
        Me.Label73.Text = "横梁(1)"
        '
        'Txt_KadoHari1_r
        '
        Me.Txt_KadoHari1_r.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari1_r.Location = New System.Drawing.Point(3, 123)
        Me.Txt_KadoHari1_r.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari1_r.Name = "Txt_KadoHari1_r"
        Me.Txt_KadoHari1_r.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari1_r.TabIndex = 4
        '
        'Txt_KadoHari1_t
        '
        Me.Txt_KadoHari1_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari1_t.Location = New System.Drawing.Point(3, 99)
        Me.Txt_KadoHari1_t.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari1_t.Name = "Txt_KadoHari1_t"
        Me.Txt_KadoHari1_t.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari1_t.TabIndex = 3
        '
        'Txt_KadoHari1_B
        '
        Me.Txt_KadoHari1_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari1_B.Location = New System.Drawing.Point(3, 75)
        Me.Txt_KadoHari1_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari1_B.Name = "Txt_KadoHari1_B"
        Me.Txt_KadoHari1_B.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari1_B.TabIndex = 2
        '
        'Cmb_KadoHari1_Type
        '
        Me.Cmb_KadoHari1_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KadoHari1_Type.FormattingEnabled = True
        Me.Cmb_KadoHari1_Type.Items.AddRange(New Object() {"STKR400", "STKR490"})
        Me.Cmb_KadoHari1_Type.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_KadoHari1_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_KadoHari1_Type.Name = "Cmb_KadoHari1_Type"
        Me.Cmb_KadoHari1_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KadoHari1_Type.TabIndex = 0
        '
        'Txt_KadoHari1_H
        '
        Me.Txt_KadoHari1_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari1_H.Location = New System.Drawing.Point(3, 51)
        Me.Txt_KadoHari1_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari1_H.Name = "Txt_KadoHari1_H"
        Me.Txt_KadoHari1_H.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari1_H.TabIndex = 1
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Txt_KadoHari2_r)
        Me.Panel29.Controls.Add(Me.Txt_KadoHari2_t)
        Me.Panel29.Controls.Add(Me.Label74)
        Me.Panel29.Controls.Add(Me.Txt_KadoHari2_B)
        Me.Panel29.Controls.Add(Me.Cmb_KadoHari2_Type)
        Me.Panel29.Controls.Add(Me.Txt_KadoHari2_H)
        Me.Panel29.Location = New System.Drawing.Point(680, 19)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(100, 175)
        Me.Panel29.TabIndex = 6
        '
        'Txt_KadoHari2_r
        '
        Me.Txt_KadoHari2_r.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari2_r.Location = New System.Drawing.Point(3, 123)
        Me.Txt_KadoHari2_r.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari2_r.Name = "Txt_KadoHari2_r"
        Me.Txt_KadoHari2_r.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari2_r.TabIndex = 14
        '
        'Txt_KadoHari2_t
        '
        Me.Txt_KadoHari2_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari2_t.Location = New System.Drawing.Point(3, 99)
        Me.Txt_KadoHari2_t.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari2_t.Name = "Txt_KadoHari2_t"
        Me.Txt_KadoHari2_t.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari2_t.TabIndex = 13
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(25, 6)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(55, 15)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "横梁(2)"
        '
        'Txt_KadoHari2_B
        '
        Me.Txt_KadoHari2_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari2_B.Location = New System.Drawing.Point(3, 75)
        Me.Txt_KadoHari2_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari2_B.Name = "Txt_KadoHari2_B"
        Me.Txt_KadoHari2_B.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari2_B.TabIndex = 12
        '
        'Cmb_KadoHari2_Type
        '
        Me.Cmb_KadoHari2_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KadoHari2_Type.FormattingEnabled = True
        Me.Cmb_KadoHari2_Type.Items.AddRange(New Object() {"STKR400", "STKR490"})
        Me.Cmb_KadoHari2_Type.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_KadoHari2_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_KadoHari2_Type.Name = "Cmb_KadoHari2_Type"
        Me.Cmb_KadoHari2_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KadoHari2_Type.TabIndex = 10
        '
        'Txt_KadoHari2_H
        '
        Me.Txt_KadoHari2_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KadoHari2_H.Location = New System.Drawing.Point(3, 51)
        Me.Txt_KadoHari2_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KadoHari2_H.Name = "Txt_KadoHari2_H"
        Me.Txt_KadoHari2_H.Size = New System.Drawing.Size(94, 22)
        Me.Txt_KadoHari2_H.TabIndex = 11
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label89)
        Me.Panel31.Controls.Add(Me.Label91)
        Me.Panel31.Controls.Add(Me.Label92)
        Me.Panel31.Controls.Add(Me.Label93)
        Me.Panel31.Controls.Add(Me.Label104)
        Me.Panel31.Controls.Add(Me.Label107)
        Me.Panel31.Controls.Add(Me.Label108)
        Me.Panel31.Controls.Add(Me.Label109)
        Me.Panel31.Controls.Add(Me.Label110)
        Me.Panel31.Controls.Add(Me.Panel18)
        Me.Panel31.Controls.Add(Me.Panel22)
        Me.Panel31.Location = New System.Drawing.Point(347, 19)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(235, 175)
        Me.Panel31.TabIndex = 0
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 29)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 15)
        Me.Label89.TabIndex = 38
        Me.Label89.Text = "梁の種類"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(141, 127)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(39, 15)
        Me.Label91.TabIndex = 37
        Me.Label91.Text = "(mm)"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 127)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(112, 15)
        Me.Label92.TabIndex = 36
        Me.Label92.Text = "d：外側曲率半径"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(141, 103)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(39, 15)
        Me.Label93.TabIndex = 35
        Me.Label93.Text = "(mm)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 103)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 15)
        Me.Label104.TabIndex = 34
        Me.Label104.Text = "c：厚さ"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(141, 79)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(39, 15)
        Me.Label107.TabIndex = 33
        Me.Label107.Text = "(mm)"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(6, 79)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(37, 15)
        Me.Label108.TabIndex = 32
        Me.Label108.Text = "b：幅"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(141, 55)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(39, 15)
        Me.Label109.TabIndex = 31
        Me.Label109.Text = "(mm)"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(6, 55)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(47, 15)
        Me.Label110.TabIndex = 30
        Me.Label110.Text = "a：高さ"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label148)
        Me.Panel18.Controls.Add(Me.TextBox47)
        Me.Panel18.Controls.Add(Me.TextBox48)
        Me.Panel18.Controls.Add(Me.CheckBox7)
        Me.Panel18.Controls.Add(Me.TextBox49)
        Me.Panel18.Controls.Add(Me.ComboBox9)
        Me.Panel18.Controls.Add(Me.TextBox51)
        Me.Panel18.Controls.Add(Me.TextBox52)
        Me.Panel18.Location = New System.Drawing.Point(239, 0)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(100, 207)
        Me.Panel18.TabIndex = 10
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(27, 6)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(52, 15)
        Me.Label148.TabIndex = 28
        Me.Label148.Text = "陸側杭"
        '
        'TextBox47
        '
        Me.TextBox47.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox47.Location = New System.Drawing.Point(3, 147)
        Me.TextBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(93, 22)
        Me.TextBox47.TabIndex = 27
        '
        'TextBox48
        '
        Me.TextBox48.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox48.Location = New System.Drawing.Point(3, 123)
        Me.TextBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(93, 22)
        Me.TextBox48.TabIndex = 26
        '
        'CheckBox7
        '
        Me.CheckBox7.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox7.Location = New System.Drawing.Point(3, 177)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(96, 23)
        Me.CheckBox7.TabIndex = 25
        Me.CheckBox7.Text = "カタログ値"
        Me.CheckBox7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'TextBox49
        '
        Me.TextBox49.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox49.Location = New System.Drawing.Point(3, 99)
        Me.TextBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(93, 22)
        Me.TextBox49.TabIndex = 3
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(3, 26)
        Me.ComboBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(93, 23)
        Me.ComboBox9.TabIndex = 0
        '
        'TextBox51
        '
        Me.TextBox51.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox51.Location = New System.Drawing.Point(3, 75)
        Me.TextBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(93, 22)
        Me.TextBox51.TabIndex = 2
        '
        'TextBox52
        '
        Me.TextBox52.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox52.Location = New System.Drawing.Point(3, 51)
        Me.TextBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(93, 22)
        Me.TextBox52.TabIndex = 1
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.TextBox53)
        Me.Panel22.Controls.Add(Me.TextBox54)
        Me.Panel22.Controls.Add(Me.CheckBox8)
        Me.Panel22.Controls.Add(Me.Label149)
        Me.Panel22.Controls.Add(Me.TextBox55)
        Me.Panel22.Controls.Add(Me.ComboBox10)
        Me.Panel22.Controls.Add(Me.TextBox56)
        Me.Panel22.Controls.Add(Me.TextBox57)
        Me.Panel22.Location = New System.Drawing.Point(338, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(100, 207)
        Me.Panel22.TabIndex = 11
        '
        'TextBox53
        '
        Me.TextBox53.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox53.Location = New System.Drawing.Point(3, 147)
        Me.TextBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(93, 22)
        Me.TextBox53.TabIndex = 27
        '
        'TextBox54
        '
        Me.TextBox54.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox54.Location = New System.Drawing.Point(3, 123)
        Me.TextBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(93, 22)
        Me.TextBox54.TabIndex = 26
        '
        'CheckBox8
        '
        Me.CheckBox8.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox8.Location = New System.Drawing.Point(3, 177)
        Me.CheckBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(96, 23)
        Me.CheckBox8.TabIndex = 25
        Me.CheckBox8.Text = "カタログ値"
        Me.CheckBox8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(26, 6)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(52, 15)
        Me.Label149.TabIndex = 24
        Me.Label149.Text = "海側杭"
        '
        'TextBox55
        '
        Me.TextBox55.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox55.Location = New System.Drawing.Point(3, 99)
        Me.TextBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(93, 22)
        Me.TextBox55.TabIndex = 3
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(3, 26)
        Me.ComboBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(93, 23)
        Me.ComboBox10.TabIndex = 0
        '
        'TextBox56
        '
        Me.TextBox56.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox56.Location = New System.Drawing.Point(3, 75)
        Me.TextBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(93, 22)
        Me.TextBox56.TabIndex = 2
        '
        'TextBox57
        '
        Me.TextBox57.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.TextBox57.Location = New System.Drawing.Point(3, 51)
        Me.TextBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(93, 22)
        Me.TextBox57.TabIndex = 1
        '
        'Pic_Hari
        '
        Me.Pic_Hari.BackColor = System.Drawing.Color.Black
        Me.Pic_Hari.Image = CType(resources.GetObject("Pic_Hari.Image"), System.Drawing.Image)
        Me.Pic_Hari.Location = New System.Drawing.Point(17, 18)
        Me.Pic_Hari.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Hari.Name = "Pic_Hari"
        Me.Pic_Hari.Size = New System.Drawing.Size(317, 215)
        Me.Pic_Hari.TabIndex = 58
        Me.Pic_Hari.TabStop = False
        '
        'Gpb_HgataHari
        '
        Me.Gpb_HgataHari.Controls.Add(Me.Panel4)
        Me.Gpb_HgataHari.Controls.Add(Me.PictureBox6)
        Me.Gpb_HgataHari.Controls.Add(Me.Panel16)
        Me.Gpb_HgataHari.Controls.Add(Me.Panel51)
        Me.Gpb_HgataHari.Controls.Add(Me.Panel24)
        Me.Gpb_HgataHari.Location = New System.Drawing.Point(12, 291)
        Me.Gpb_HgataHari.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_HgataHari.Name = "Gpb_HgataHari"
        Me.Gpb_HgataHari.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_HgataHari.Size = New System.Drawing.Size(843, 238)
        Me.Gpb_HgataHari.TabIndex = 2
        Me.Gpb_HgataHari.TabStop = False
        Me.Gpb_HgataHari.Text = "横梁(H形鋼)の形状寸法"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel4.Location = New System.Drawing.Point(70, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(29, 26)
        Me.Panel4.TabIndex = 58
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(168, 99)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(8, 8)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Black
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(17, 20)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(317, 211)
        Me.PictureBox6.TabIndex = 57
        Me.PictureBox6.TabStop = False
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label88)
        Me.Panel16.Controls.Add(Me.Label95)
        Me.Panel16.Controls.Add(Me.Label96)
        Me.Panel16.Controls.Add(Me.Label97)
        Me.Panel16.Controls.Add(Me.Label98)
        Me.Panel16.Controls.Add(Me.Label99)
        Me.Panel16.Controls.Add(Me.Label100)
        Me.Panel16.Controls.Add(Me.Label101)
        Me.Panel16.Controls.Add(Me.Label102)
        Me.Panel16.Controls.Add(Me.Label103)
        Me.Panel16.Location = New System.Drawing.Point(348, 18)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(236, 202)
        Me.Panel16.TabIndex = 9
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 52)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(106, 15)
        Me.Label88.TabIndex = 38
        Me.Label88.Text = "カタログ値(系列)"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(6, 29)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(64, 15)
        Me.Label95.TabIndex = 37
        Me.Label95.Text = "梁の種類"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(142, 148)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(39, 15)
        Me.Label96.TabIndex = 36
        Me.Label96.Text = "(mm)"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(6, 148)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(80, 15)
        Me.Label97.TabIndex = 35
        Me.Label97.Text = "d：フランジ幅"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(142, 124)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(39, 15)
        Me.Label98.TabIndex = 34
        Me.Label98.Text = "(mm)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 124)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(69, 15)
        Me.Label99.TabIndex = 33
        Me.Label99.Text = "c：ウェブ幅"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(142, 100)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(39, 15)
        Me.Label100.TabIndex = 32
        Me.Label100.Text = "(mm)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 100)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(37, 15)
        Me.Label101.TabIndex = 31
        Me.Label101.Text = "b：幅"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(142, 76)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(39, 15)
        Me.Label102.TabIndex = 30
        Me.Label102.Text = "(mm)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(6, 76)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 15)
        Me.Label103.TabIndex = 29
        Me.Label103.Text = "a：高さ"
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_t2)
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_Keiretu)
        Me.Panel51.Controls.Add(Me.Label151)
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_t1)
        Me.Panel51.Controls.Add(Me.Txt_HHari2_t2)
        Me.Panel51.Controls.Add(Me.Txt_HHari2_t1)
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_B)
        Me.Panel51.Controls.Add(Me.Btn_HHari2_Katalog)
        Me.Panel51.Controls.Add(Me.Txt_HHari2_B)
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_H)
        Me.Panel51.Controls.Add(Me.Cmb_HHari2_Type)
        Me.Panel51.Controls.Add(Me.Txt_HHari2_H)
        Me.Panel51.Location = New System.Drawing.Point(682, 18)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(100, 202)
        Me.Panel51.TabIndex = 11
        '
        'Cmb_HHari2_t2
        '
        Me.Cmb_HHari2_t2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari2_t2.FormattingEnabled = True
        Me.Cmb_HHari2_t2.Location = New System.Drawing.Point(2, 146)
        Me.Cmb_HHari2_t2.Name = "Cmb_HHari2_t2"
        Me.Cmb_HHari2_t2.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_t2.TabIndex = 19
        '
        'Cmb_HHari2_Keiretu
        '
        Me.Cmb_HHari2_Keiretu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_Keiretu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari2_Keiretu.FormattingEnabled = True
        Me.Cmb_HHari2_Keiretu.Location = New System.Drawing.Point(2, 50)
        Me.Cmb_HHari2_Keiretu.Name = "Cmb_HHari2_Keiretu"
        Me.Cmb_HHari2_Keiretu.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_Keiretu.TabIndex = 15
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(23, 6)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(55, 15)
        Me.Label151.TabIndex = 28
        Me.Label151.Text = "横梁(2)"
        '
        'Cmb_HHari2_t1
        '
        Me.Cmb_HHari2_t1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari2_t1.FormattingEnabled = True
        Me.Cmb_HHari2_t1.Location = New System.Drawing.Point(2, 122)
        Me.Cmb_HHari2_t1.Name = "Cmb_HHari2_t1"
        Me.Cmb_HHari2_t1.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_t1.TabIndex = 18
        '
        'Txt_HHari2_t2
        '
        Me.Txt_HHari2_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari2_t2.Location = New System.Drawing.Point(3, 146)
        Me.Txt_HHari2_t2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari2_t2.Name = "Txt_HHari2_t2"
        Me.Txt_HHari2_t2.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari2_t2.TabIndex = 14
        '
        'Txt_HHari2_t1
        '
        Me.Txt_HHari2_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari2_t1.Location = New System.Drawing.Point(3, 122)
        Me.Txt_HHari2_t1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari2_t1.Name = "Txt_HHari2_t1"
        Me.Txt_HHari2_t1.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari2_t1.TabIndex = 13
        '
        'Cmb_HHari2_B
        '
        Me.Cmb_HHari2_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari2_B.FormattingEnabled = True
        Me.Cmb_HHari2_B.Location = New System.Drawing.Point(2, 98)
        Me.Cmb_HHari2_B.Name = "Cmb_HHari2_B"
        Me.Cmb_HHari2_B.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_B.TabIndex = 17
        '
        'Btn_HHari2_Katalog
        '
        Me.Btn_HHari2_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_HHari2_Katalog.Location = New System.Drawing.Point(1, 170)
        Me.Btn_HHari2_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_HHari2_Katalog.Name = "Btn_HHari2_Katalog"
        Me.Btn_HHari2_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_HHari2_Katalog.TabIndex = 20
        Me.Btn_HHari2_Katalog.Text = "カタログ値"
        Me.Btn_HHari2_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_HHari2_Katalog.UseVisualStyleBackColor = True
        '
        'Txt_HHari2_B
        '
        Me.Txt_HHari2_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari2_B.Location = New System.Drawing.Point(3, 98)
        Me.Txt_HHari2_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari2_B.Name = "Txt_HHari2_B"
        Me.Txt_HHari2_B.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari2_B.TabIndex = 12
        '
        'Cmb_HHari2_H
        '
        Me.Cmb_HHari2_H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari2_H.FormattingEnabled = True
        Me.Cmb_HHari2_H.Location = New System.Drawing.Point(2, 74)
        Me.Cmb_HHari2_H.Name = "Cmb_HHari2_H"
        Me.Cmb_HHari2_H.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_H.TabIndex = 16
        '
        'Cmb_HHari2_Type
        '
        Me.Cmb_HHari2_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari2_Type.FormattingEnabled = True
        Me.Cmb_HHari2_Type.Items.AddRange(New Object() {"SS400", "SM490"})
        Me.Cmb_HHari2_Type.Location = New System.Drawing.Point(2, 26)
        Me.Cmb_HHari2_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_HHari2_Type.Name = "Cmb_HHari2_Type"
        Me.Cmb_HHari2_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari2_Type.TabIndex = 10
        '
        'Txt_HHari2_H
        '
        Me.Txt_HHari2_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari2_H.Location = New System.Drawing.Point(3, 74)
        Me.Txt_HHari2_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari2_H.Name = "Txt_HHari2_H"
        Me.Txt_HHari2_H.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari2_H.TabIndex = 11
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_t2)
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_H)
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_t1)
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_B)
        Me.Panel24.Controls.Add(Me.Label150)
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_Keiretu)
        Me.Panel24.Controls.Add(Me.Btn_HHari1_Katalog)
        Me.Panel24.Controls.Add(Me.Cmb_HHari1_Type)
        Me.Panel24.Controls.Add(Me.Txt_HHari1_H)
        Me.Panel24.Controls.Add(Me.Txt_HHari1_t1)
        Me.Panel24.Controls.Add(Me.Txt_HHari1_t2)
        Me.Panel24.Controls.Add(Me.Txt_HHari1_B)
        Me.Panel24.Location = New System.Drawing.Point(583, 18)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(100, 202)
        Me.Panel24.TabIndex = 10
        '
        'Cmb_HHari1_t2
        '
        Me.Cmb_HHari1_t2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari1_t2.FormattingEnabled = True
        Me.Cmb_HHari1_t2.Location = New System.Drawing.Point(2, 146)
        Me.Cmb_HHari1_t2.Name = "Cmb_HHari1_t2"
        Me.Cmb_HHari1_t2.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_t2.TabIndex = 9
        '
        'Cmb_HHari1_H
        '
        Me.Cmb_HHari1_H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari1_H.FormattingEnabled = True
        Me.Cmb_HHari1_H.Location = New System.Drawing.Point(2, 74)
        Me.Cmb_HHari1_H.Name = "Cmb_HHari1_H"
        Me.Cmb_HHari1_H.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_H.TabIndex = 6
        '
        'Cmb_HHari1_t1
        '
        Me.Cmb_HHari1_t1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari1_t1.FormattingEnabled = True
        Me.Cmb_HHari1_t1.Location = New System.Drawing.Point(2, 122)
        Me.Cmb_HHari1_t1.Name = "Cmb_HHari1_t1"
        Me.Cmb_HHari1_t1.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_t1.TabIndex = 8
        '
        'Cmb_HHari1_B
        '
        Me.Cmb_HHari1_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari1_B.FormattingEnabled = True
        Me.Cmb_HHari1_B.Location = New System.Drawing.Point(2, 98)
        Me.Cmb_HHari1_B.Name = "Cmb_HHari1_B"
        Me.Cmb_HHari1_B.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_B.TabIndex = 7
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(23, 6)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(55, 15)
        Me.Label150.TabIndex = 29
        Me.Label150.Text = "横梁(1)"
        '
        'Cmb_HHari1_Keiretu
        '
        Me.Cmb_HHari1_Keiretu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_Keiretu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_HHari1_Keiretu.FormattingEnabled = True
        Me.Cmb_HHari1_Keiretu.Location = New System.Drawing.Point(2, 50)
        Me.Cmb_HHari1_Keiretu.Name = "Cmb_HHari1_Keiretu"
        Me.Cmb_HHari1_Keiretu.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_Keiretu.TabIndex = 5
        '
        'Btn_HHari1_Katalog
        '
        Me.Btn_HHari1_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_HHari1_Katalog.Location = New System.Drawing.Point(1, 170)
        Me.Btn_HHari1_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_HHari1_Katalog.Name = "Btn_HHari1_Katalog"
        Me.Btn_HHari1_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_HHari1_Katalog.TabIndex = 10
        Me.Btn_HHari1_Katalog.Text = "カタログ値"
        Me.Btn_HHari1_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_HHari1_Katalog.UseVisualStyleBackColor = True
        '
        'Cmb_HHari1_Type
        '
        Me.Cmb_HHari1_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_HHari1_Type.FormattingEnabled = True
        Me.Cmb_HHari1_Type.Items.AddRange(New Object() {"SS400", "SM490"})
        Me.Cmb_HHari1_Type.Location = New System.Drawing.Point(2, 26)
        Me.Cmb_HHari1_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_HHari1_Type.Name = "Cmb_HHari1_Type"
        Me.Cmb_HHari1_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_HHari1_Type.TabIndex = 0
        '
        'Txt_HHari1_H
        '
        Me.Txt_HHari1_H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari1_H.Location = New System.Drawing.Point(3, 74)
        Me.Txt_HHari1_H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari1_H.Name = "Txt_HHari1_H"
        Me.Txt_HHari1_H.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari1_H.TabIndex = 1
        '
        'Txt_HHari1_t1
        '
        Me.Txt_HHari1_t1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari1_t1.Location = New System.Drawing.Point(3, 122)
        Me.Txt_HHari1_t1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari1_t1.Name = "Txt_HHari1_t1"
        Me.Txt_HHari1_t1.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari1_t1.TabIndex = 3
        '
        'Txt_HHari1_t2
        '
        Me.Txt_HHari1_t2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari1_t2.Location = New System.Drawing.Point(3, 146)
        Me.Txt_HHari1_t2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari1_t2.Name = "Txt_HHari1_t2"
        Me.Txt_HHari1_t2.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari1_t2.TabIndex = 4
        '
        'Txt_HHari1_B
        '
        Me.Txt_HHari1_B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_HHari1_B.Location = New System.Drawing.Point(3, 98)
        Me.Txt_HHari1_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_HHari1_B.Name = "Txt_HHari1_B"
        Me.Txt_HHari1_B.Size = New System.Drawing.Size(93, 22)
        Me.Txt_HHari1_B.TabIndex = 2
        '
        'Gpb_KKui
        '
        Me.Gpb_KKui.Controls.Add(Me.Label222)
        Me.Gpb_KKui.Controls.Add(Me.Label227)
        Me.Gpb_KKui.Controls.Add(Me.Panel103)
        Me.Gpb_KKui.Controls.Add(Me.Panel102)
        Me.Gpb_KKui.Controls.Add(Me.Panel15)
        Me.Gpb_KKui.Controls.Add(Me.Pic_Kui)
        Me.Gpb_KKui.Location = New System.Drawing.Point(883, 37)
        Me.Gpb_KKui.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_KKui.Name = "Gpb_KKui"
        Me.Gpb_KKui.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_KKui.Size = New System.Drawing.Size(843, 285)
        Me.Gpb_KKui.TabIndex = 1
        Me.Gpb_KKui.TabStop = False
        Me.Gpb_KKui.Text = "杭(鋼管杭)の形状寸法"
        '
        'Label222
        '
        Me.Label222.ForeColor = System.Drawing.Color.Blue
        Me.Label222.Location = New System.Drawing.Point(784, 100)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(48, 19)
        Me.Label222.TabIndex = 210
        Me.Label222.Text = "杭No4"
        '
        'Label227
        '
        Me.Label227.ForeColor = System.Drawing.Color.Blue
        Me.Label227.Location = New System.Drawing.Point(784, 75)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(48, 19)
        Me.Label227.TabIndex = 209
        Me.Label227.Text = "杭No3"
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.Cmb_KKui34_t)
        Me.Panel103.Controls.Add(Me.Txt_KKui4_L)
        Me.Panel103.Controls.Add(Me.Cmb_KKui34_D)
        Me.Panel103.Controls.Add(Me.Btn_KKui34_Katalog)
        Me.Panel103.Controls.Add(Me.Txt_KKui34_t)
        Me.Panel103.Controls.Add(Me.Cmb_KKui34_Type)
        Me.Panel103.Controls.Add(Me.Txt_KKui34_D)
        Me.Panel103.Controls.Add(Me.Txt_KKui3_L)
        Me.Panel103.Controls.Add(Me.Label226)
        Me.Panel103.Location = New System.Drawing.Point(681, 26)
        Me.Panel103.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(100, 184)
        Me.Panel103.TabIndex = 58
        '
        'Cmb_KKui34_t
        '
        Me.Cmb_KKui34_t.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui34_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_KKui34_t.FormattingEnabled = True
        Me.Cmb_KKui34_t.Location = New System.Drawing.Point(2, 122)
        Me.Cmb_KKui34_t.Name = "Cmb_KKui34_t"
        Me.Cmb_KKui34_t.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui34_t.TabIndex = 31
        '
        'Txt_KKui4_L
        '
        Me.Txt_KKui4_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui4_L.Location = New System.Drawing.Point(3, 73)
        Me.Txt_KKui4_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui4_L.Name = "Txt_KKui4_L"
        Me.Txt_KKui4_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui4_L.TabIndex = 2
        '
        'Cmb_KKui34_D
        '
        Me.Cmb_KKui34_D.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui34_D.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_KKui34_D.FormattingEnabled = True
        Me.Cmb_KKui34_D.Location = New System.Drawing.Point(2, 97)
        Me.Cmb_KKui34_D.Name = "Cmb_KKui34_D"
        Me.Cmb_KKui34_D.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui34_D.TabIndex = 30
        '
        'Btn_KKui34_Katalog
        '
        Me.Btn_KKui34_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_KKui34_Katalog.Location = New System.Drawing.Point(1, 146)
        Me.Btn_KKui34_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_KKui34_Katalog.Name = "Btn_KKui34_Katalog"
        Me.Btn_KKui34_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_KKui34_Katalog.TabIndex = 32
        Me.Btn_KKui34_Katalog.Text = "カタログ値"
        Me.Btn_KKui34_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_KKui34_Katalog.UseVisualStyleBackColor = True
        '
        'Txt_KKui34_t
        '
        Me.Txt_KKui34_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui34_t.Location = New System.Drawing.Point(3, 122)
        Me.Txt_KKui34_t.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui34_t.Name = "Txt_KKui34_t"
        Me.Txt_KKui34_t.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui34_t.TabIndex = 4
        '
        'Cmb_KKui34_Type
        '
        Me.Cmb_KKui34_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui34_Type.FormattingEnabled = True
        Me.Cmb_KKui34_Type.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb_KKui34_Type.Location = New System.Drawing.Point(3, 24)
        Me.Cmb_KKui34_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_KKui34_Type.Name = "Cmb_KKui34_Type"
        Me.Cmb_KKui34_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui34_Type.TabIndex = 0
        '
        'Txt_KKui34_D
        '
        Me.Txt_KKui34_D.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui34_D.Location = New System.Drawing.Point(3, 97)
        Me.Txt_KKui34_D.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui34_D.Name = "Txt_KKui34_D"
        Me.Txt_KKui34_D.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui34_D.TabIndex = 3
        '
        'Txt_KKui3_L
        '
        Me.Txt_KKui3_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui3_L.Location = New System.Drawing.Point(3, 49)
        Me.Txt_KKui3_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui3_L.Name = "Txt_KKui3_L"
        Me.Txt_KKui3_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui3_L.TabIndex = 1
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(15, 6)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(69, 15)
        Me.Label226.TabIndex = 24
        Me.Label226.Text = "[杭No3,4]"
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.Cmb_KKui12_t)
        Me.Panel102.Controls.Add(Me.Txt_KKui2_L)
        Me.Panel102.Controls.Add(Me.Txt_KKui12_t)
        Me.Panel102.Controls.Add(Me.Cmb_KKui12_Type)
        Me.Panel102.Controls.Add(Me.Label225)
        Me.Panel102.Controls.Add(Me.Cmb_KKui12_D)
        Me.Panel102.Controls.Add(Me.Txt_KKui12_D)
        Me.Panel102.Controls.Add(Me.Txt_KKui1_L)
        Me.Panel102.Controls.Add(Me.Btn_KKui12_Katalog)
        Me.Panel102.Location = New System.Drawing.Point(582, 26)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(100, 184)
        Me.Panel102.TabIndex = 56
        '
        'Cmb_KKui12_t
        '
        Me.Cmb_KKui12_t.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui12_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_KKui12_t.FormattingEnabled = True
        Me.Cmb_KKui12_t.Location = New System.Drawing.Point(3, 122)
        Me.Cmb_KKui12_t.Name = "Cmb_KKui12_t"
        Me.Cmb_KKui12_t.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui12_t.TabIndex = 5
        '
        'Txt_KKui2_L
        '
        Me.Txt_KKui2_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui2_L.Location = New System.Drawing.Point(3, 73)
        Me.Txt_KKui2_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui2_L.Name = "Txt_KKui2_L"
        Me.Txt_KKui2_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui2_L.TabIndex = 2
        '
        'Txt_KKui12_t
        '
        Me.Txt_KKui12_t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui12_t.Location = New System.Drawing.Point(3, 122)
        Me.Txt_KKui12_t.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui12_t.Name = "Txt_KKui12_t"
        Me.Txt_KKui12_t.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui12_t.TabIndex = 4
        '
        'Cmb_KKui12_Type
        '
        Me.Cmb_KKui12_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui12_Type.FormattingEnabled = True
        Me.Cmb_KKui12_Type.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb_KKui12_Type.Location = New System.Drawing.Point(3, 24)
        Me.Cmb_KKui12_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_KKui12_Type.Name = "Cmb_KKui12_Type"
        Me.Cmb_KKui12_Type.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui12_Type.TabIndex = 0
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(15, 6)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(69, 15)
        Me.Label225.TabIndex = 24
        Me.Label225.Text = "[杭No1,2]"
        '
        'Cmb_KKui12_D
        '
        Me.Cmb_KKui12_D.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KKui12_D.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_KKui12_D.FormattingEnabled = True
        Me.Cmb_KKui12_D.Location = New System.Drawing.Point(3, 97)
        Me.Cmb_KKui12_D.Name = "Cmb_KKui12_D"
        Me.Cmb_KKui12_D.Size = New System.Drawing.Size(94, 23)
        Me.Cmb_KKui12_D.TabIndex = 4
        '
        'Txt_KKui12_D
        '
        Me.Txt_KKui12_D.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui12_D.Location = New System.Drawing.Point(3, 98)
        Me.Txt_KKui12_D.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui12_D.Name = "Txt_KKui12_D"
        Me.Txt_KKui12_D.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui12_D.TabIndex = 3
        '
        'Txt_KKui1_L
        '
        Me.Txt_KKui1_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_KKui1_L.Location = New System.Drawing.Point(3, 49)
        Me.Txt_KKui1_L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KKui1_L.Name = "Txt_KKui1_L"
        Me.Txt_KKui1_L.Size = New System.Drawing.Size(93, 22)
        Me.Txt_KKui1_L.TabIndex = 1
        '
        'Btn_KKui12_Katalog
        '
        Me.Btn_KKui12_Katalog.Appearance = System.Windows.Forms.Appearance.Button
        Me.Btn_KKui12_Katalog.Location = New System.Drawing.Point(2, 146)
        Me.Btn_KKui12_Katalog.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_KKui12_Katalog.Name = "Btn_KKui12_Katalog"
        Me.Btn_KKui12_Katalog.Size = New System.Drawing.Size(96, 23)
        Me.Btn_KKui12_Katalog.TabIndex = 6
        Me.Btn_KKui12_Katalog.Text = "カタログ値"
        Me.Btn_KKui12_Katalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Btn_KKui12_Katalog.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label64)
        Me.Panel15.Controls.Add(Me.Label57)
        Me.Panel15.Controls.Add(Me.Label67)
        Me.Panel15.Controls.Add(Me.Label68)
        Me.Panel15.Controls.Add(Me.Label70)
        Me.Panel15.Controls.Add(Me.Label71)
        Me.Panel15.Controls.Add(Me.Label72)
        Me.Panel15.Controls.Add(Me.Label77)
        Me.Panel15.Controls.Add(Me.Label79)
        Me.Panel15.Location = New System.Drawing.Point(346, 26)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(237, 184)
        Me.Panel15.TabIndex = 0
        '
        'Label64
        '
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(185, 75)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 19)
        Me.Label64.TabIndex = 208
        Me.Label64.Text = "杭No2"
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(185, 50)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 19)
        Me.Label57.TabIndex = 207
        Me.Label57.Text = "杭No1"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(148, 51)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 15)
        Me.Label67.TabIndex = 35
        Me.Label67.Text = "(m)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 51)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(37, 15)
        Me.Label68.TabIndex = 34
        Me.Label68.Text = "杭長"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 27)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
    End Sub

End Class
