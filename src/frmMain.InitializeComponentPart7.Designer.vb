Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注記: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Txt_Sbuntan_Kui1
        '
        Me.Txt_Sbuntan_Kui1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Sbuntan_Kui1.Location = New System.Drawing.Point(123, 62)
        Me.Txt_Sbuntan_Kui1.Name = "Txt_Sbuntan_Kui1"
        Me.Txt_Sbuntan_Kui1.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Sbuntan_Kui1.TabIndex = 0
        Me.Txt_Sbuntan_Kui1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(40, 114)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 18)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "杭No3"
        '
        'Txt_Sbuntan_Kui3
        '
        Me.Txt_Sbuntan_Kui3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Sbuntan_Kui3.Location = New System.Drawing.Point(123, 110)
        Me.Txt_Sbuntan_Kui3.Name = "Txt_Sbuntan_Kui3"
        Me.Txt_Sbuntan_Kui3.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Sbuntan_Kui3.TabIndex = 2
        Me.Txt_Sbuntan_Kui3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(129, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 18)
        Me.Label29.TabIndex = 183
        Me.Label29.Text = "分担割合"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(40, 89)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 18)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "杭No2"
        '
        'Grp_Lbuntan
        '
        Me.Grp_Lbuntan.Controls.Add(Me.Label80)
        Me.Grp_Lbuntan.Controls.Add(Me.Label17)
        Me.Grp_Lbuntan.Controls.Add(Me.Txt_Lbuntan_Kui2)
        Me.Grp_Lbuntan.Controls.Add(Me.Label18)
        Me.Grp_Lbuntan.Controls.Add(Me.Txt_Lbuntan_Kui4)
        Me.Grp_Lbuntan.Controls.Add(Me.Txt_Lbuntan_Kui1)
        Me.Grp_Lbuntan.Controls.Add(Me.Label21)
        Me.Grp_Lbuntan.Controls.Add(Me.Txt_Lbuntan_Kui3)
        Me.Grp_Lbuntan.Controls.Add(Me.Label78)
        Me.Grp_Lbuntan.Controls.Add(Me.Label22)
        Me.Grp_Lbuntan.Location = New System.Drawing.Point(294, 30)
        Me.Grp_Lbuntan.Name = "Grp_Lbuntan"
        Me.Grp_Lbuntan.Size = New System.Drawing.Size(243, 173)
        Me.Grp_Lbuntan.TabIndex = 0
        Me.Grp_Lbuntan.TabStop = False
        Me.Grp_Lbuntan.Text = "主たる外力が長手直角方向に作用"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(42, 35)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(65, 18)
        Me.Label80.TabIndex = 184
        Me.Label80.Text = "杭名称"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(40, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 18)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "杭No1"
        '
        'Txt_Lbuntan_Kui2
        '
        Me.Txt_Lbuntan_Kui2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Lbuntan_Kui2.Location = New System.Drawing.Point(119, 86)
        Me.Txt_Lbuntan_Kui2.Name = "Txt_Lbuntan_Kui2"
        Me.Txt_Lbuntan_Kui2.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Lbuntan_Kui2.TabIndex = 1
        Me.Txt_Lbuntan_Kui2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(39, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 18)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "杭No4"
        '
        'Txt_Lbuntan_Kui4
        '
        Me.Txt_Lbuntan_Kui4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Lbuntan_Kui4.Location = New System.Drawing.Point(119, 134)
        Me.Txt_Lbuntan_Kui4.Name = "Txt_Lbuntan_Kui4"
        Me.Txt_Lbuntan_Kui4.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Lbuntan_Kui4.TabIndex = 3
        Me.Txt_Lbuntan_Kui4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Lbuntan_Kui1
        '
        Me.Txt_Lbuntan_Kui1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Lbuntan_Kui1.Location = New System.Drawing.Point(119, 62)
        Me.Txt_Lbuntan_Kui1.Name = "Txt_Lbuntan_Kui1"
        Me.Txt_Lbuntan_Kui1.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Lbuntan_Kui1.TabIndex = 0
        Me.Txt_Lbuntan_Kui1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(40, 114)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 18)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "杭No3"
        '
        'Txt_Lbuntan_Kui3
        '
        Me.Txt_Lbuntan_Kui3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Lbuntan_Kui3.Location = New System.Drawing.Point(119, 110)
        Me.Txt_Lbuntan_Kui3.Name = "Txt_Lbuntan_Kui3"
        Me.Txt_Lbuntan_Kui3.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Lbuntan_Kui3.TabIndex = 2
        Me.Txt_Lbuntan_Kui3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(125, 35)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 18)
        Me.Label78.TabIndex = 183
        Me.Label78.Text = "分担割合"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(40, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 18)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "杭No2"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Black
        Me.PictureBox4.ErrorImage = Nothing
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(32, 230)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(250, 164)
        Me.PictureBox4.TabIndex = 197
        Me.PictureBox4.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(30, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 164)
        Me.PictureBox1.TabIndex = 181
        Me.PictureBox1.TabStop = False
        '
        'Gpb_Tenba
        '
        Me.Gpb_Tenba.Controls.Add(Me.Txt_Tenba_HHWL)
        Me.Gpb_Tenba.Controls.Add(Me.Label224)
        Me.Gpb_Tenba.Controls.Add(Me.Label31)
        Me.Gpb_Tenba.Controls.Add(Me.Txt_Tenba_Yoyu)
        Me.Gpb_Tenba.Controls.Add(Me.Txt_Tenba_Hako)
        Me.Gpb_Tenba.Controls.Add(Me.Label221)
        Me.Gpb_Tenba.Location = New System.Drawing.Point(19, 245)
        Me.Gpb_Tenba.Name = "Gpb_Tenba"
        Me.Gpb_Tenba.Size = New System.Drawing.Size(253, 104)
        Me.Gpb_Tenba.TabIndex = 2
        Me.Gpb_Tenba.TabStop = False
        Me.Gpb_Tenba.Text = "杭の天端高の照査(m)"
        '
        'Txt_Tenba_HHWL
        '
        Me.Txt_Tenba_HHWL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Tenba_HHWL.Location = New System.Drawing.Point(148, 22)
        Me.Txt_Tenba_HHWL.Name = "Txt_Tenba_HHWL"
        Me.Txt_Tenba_HHWL.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Tenba_HHWL.TabIndex = 0
        Me.Txt_Tenba_HHWL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label224
        '
        Me.Label224.Location = New System.Drawing.Point(38, 72)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(100, 18)
        Me.Label224.TabIndex = 51
        Me.Label224.Text = "余裕高"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(39, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 18)
        Me.Label31.TabIndex = 49
        Me.Label31.Text = "H.H.W.L"
        '
        'Txt_Tenba_Yoyu
        '
        Me.Txt_Tenba_Yoyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Tenba_Yoyu.Location = New System.Drawing.Point(148, 70)
        Me.Txt_Tenba_Yoyu.Name = "Txt_Tenba_Yoyu"
        Me.Txt_Tenba_Yoyu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Tenba_Yoyu.TabIndex = 2
        Me.Txt_Tenba_Yoyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Tenba_Hako
        '
        Me.Txt_Tenba_Hako.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Tenba_Hako.Location = New System.Drawing.Point(148, 46)
        Me.Txt_Tenba_Hako.Name = "Txt_Tenba_Hako"
        Me.Txt_Tenba_Hako.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Tenba_Hako.TabIndex = 1
        Me.Txt_Tenba_Hako.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label221
        '
        Me.Label221.Location = New System.Drawing.Point(38, 48)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(100, 18)
        Me.Label221.TabIndex = 50
        Me.Label221.Text = "設計波高"
        '
        'Gpb_Neire
        '
        Me.Gpb_Neire.Controls.Add(Me.Panel37)
        Me.Gpb_Neire.Controls.Add(Me.Gpb_Xval)
        Me.Gpb_Neire.Location = New System.Drawing.Point(20, 33)
        Me.Gpb_Neire.Name = "Gpb_Neire"
        Me.Gpb_Neire.Size = New System.Drawing.Size(253, 129)
        Me.Gpb_Neire.TabIndex = 0
        Me.Gpb_Neire.TabStop = False
        Me.Gpb_Neire.Text = "根入れ長"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Rdb_Neire_BL)
        Me.Panel37.Controls.Add(Me.Rdb_Neire_L)
        Me.Panel37.Location = New System.Drawing.Point(13, 21)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(153, 45)
        Me.Panel37.TabIndex = 0
        '
        'Rdb_Neire_BL
        '
        Me.Rdb_Neire_BL.AutoSize = True
        Me.Rdb_Neire_BL.Location = New System.Drawing.Point(8, 5)
        Me.Rdb_Neire_BL.Name = "Rdb_Neire_BL"
        Me.Rdb_Neire_BL.Size = New System.Drawing.Size(116, 19)
        Me.Rdb_Neire_BL.TabIndex = 0
        Me.Rdb_Neire_BL.TabStop = True
        Me.Rdb_Neire_BL.Text = "Σβn・Ln≧X "
        Me.Rdb_Neire_BL.UseVisualStyleBackColor = True
        '
        'Rdb_Neire_L
        '
        Me.Rdb_Neire_L.AutoSize = True
        Me.Rdb_Neire_L.Location = New System.Drawing.Point(8, 25)
        Me.Rdb_Neire_L.Name = "Rdb_Neire_L"
        Me.Rdb_Neire_L.Size = New System.Drawing.Size(135, 19)
        Me.Rdb_Neire_L.TabIndex = 1
        Me.Rdb_Neire_L.TabStop = True
        Me.Rdb_Neire_L.Text = "L           ≧X/β"
        Me.Rdb_Neire_L.UseVisualStyleBackColor = True
        '
        'Gpb_Xval
        '
        Me.Gpb_Xval.Controls.Add(Me.Label11)
        Me.Gpb_Xval.Controls.Add(Me.Txt_Neire_Xval)
        Me.Gpb_Xval.Location = New System.Drawing.Point(76, 68)
        Me.Gpb_Xval.Name = "Gpb_Xval"
        Me.Gpb_Xval.Size = New System.Drawing.Size(169, 50)
        Me.Gpb_Xval.TabIndex = 1
        Me.Gpb_Xval.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(14, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 18)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Xの値"
        '
        'Txt_Neire_Xval
        '
        Me.Txt_Neire_Xval.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Neire_Xval.Location = New System.Drawing.Point(71, 18)
        Me.Txt_Neire_Xval.Name = "Txt_Neire_Xval"
        Me.Txt_Neire_Xval.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Neire_Xval.TabIndex = 2
        Me.Txt_Neire_Xval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Bt_Help0100)
        Me.Tab_P100.Controls.Add(Me.Label183)
        Me.Tab_P100.Controls.Add(Me.Gpb_Frame)
        Me.Tab_P100.Controls.Add(Me.Gpb_Oryk)
        Me.Tab_P100.Controls.Add(Me.Gpb_GaiY)
        Me.Tab_P100.Controls.Add(Me.Gpb_CalGrid)
        Me.Tab_P100.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P100.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "条件その1"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Bt_Help0100
        '
        Me.Bt_Help0100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0100.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0100.Name = "Bt_Help0100"
        Me.Bt_Help0100.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0100.TabIndex = 221
        Me.Bt_Help0100.Text = "ヘルプ"
        Me.Bt_Help0100.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.ForeColor = System.Drawing.Color.Red
        Me.Label183.Location = New System.Drawing.Point(276, 509)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(447, 19)
        Me.Label183.TabIndex = 220
        Me.Label183.Text = "(※)  「現況の腐食量」と「耐用期間の腐食しろ」を考慮した諸元になります"
        '
        'Gpb_Frame
        '
        Me.Gpb_Frame.Controls.Add(Me.Gpb_Sentan)
        Me.Gpb_Frame.Controls.Add(Me.Gpb_Dmn1)
        Me.Gpb_Frame.Location = New System.Drawing.Point(270, 415)
        Me.Gpb_Frame.Name = "Gpb_Frame"
        Me.Gpb_Frame.Size = New System.Drawing.Size(238, 93)
        Me.Gpb_Frame.TabIndex = 2
        Me.Gpb_Frame.TabStop = False
        Me.Gpb_Frame.Text = "フレーム計算条件"
        '
        'Gpb_Sentan
        '
        Me.Gpb_Sentan.Controls.Add(Me.Rdb_Sentan_Kotei)
        Me.Gpb_Sentan.Controls.Add(Me.Rdb_Sentan_Hinji)
        Me.Gpb_Sentan.Location = New System.Drawing.Point(11, 21)
        Me.Gpb_Sentan.Name = "Gpb_Sentan"
        Me.Gpb_Sentan.Size = New System.Drawing.Size(98, 64)
        Me.Gpb_Sentan.TabIndex = 0
        Me.Gpb_Sentan.TabStop = False
        Me.Gpb_Sentan.Text = "杭先端条件"
        '
        'Rdb_Sentan_Kotei
        '
        Me.Rdb_Sentan_Kotei.AutoSize = True
        Me.Rdb_Sentan_Kotei.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_Sentan_Kotei.Name = "Rdb_Sentan_Kotei"
        Me.Rdb_Sentan_Kotei.Size = New System.Drawing.Size(55, 19)
        Me.Rdb_Sentan_Kotei.TabIndex = 0
        Me.Rdb_Sentan_Kotei.TabStop = True
        Me.Rdb_Sentan_Kotei.Text = "固定"
        Me.Rdb_Sentan_Kotei.UseVisualStyleBackColor = True
        '
        'Rdb_Sentan_Hinji
        '
        Me.Rdb_Sentan_Hinji.AutoSize = True
        Me.Rdb_Sentan_Hinji.Location = New System.Drawing.Point(12, 37)
        Me.Rdb_Sentan_Hinji.Name = "Rdb_Sentan_Hinji"
        Me.Rdb_Sentan_Hinji.Size = New System.Drawing.Size(58, 19)
        Me.Rdb_Sentan_Hinji.TabIndex = 1
        Me.Rdb_Sentan_Hinji.TabStop = True
        Me.Rdb_Sentan_Hinji.Text = "ヒンジ"
        Me.Rdb_Sentan_Hinji.UseVisualStyleBackColor = True
        '
        'Gpb_Dmn1
        '
        Me.Gpb_Dmn1.Controls.Add(Me.Label194)
        Me.Gpb_Dmn1.Controls.Add(Me.Rdb_Dmn1_Fskmae)
        Me.Gpb_Dmn1.Controls.Add(Me.Rdb_Dmn1_Fskato)
        Me.Gpb_Dmn1.Location = New System.Drawing.Point(117, 21)
        Me.Gpb_Dmn1.Name = "Gpb_Dmn1"
        Me.Gpb_Dmn1.Size = New System.Drawing.Size(109, 64)
        Me.Gpb_Dmn1.TabIndex = 1
        Me.Gpb_Dmn1.TabStop = False
        Me.Gpb_Dmn1.Text = "断面諸元"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.ForeColor = System.Drawing.Color.Red
        Me.Label194.Location = New System.Drawing.Point(74, 39)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(32, 15)
        Me.Label194.TabIndex = 6
        Me.Label194.Text = "(※)"
        '
        'Rdb_Dmn1_Fskmae
        '
        Me.Rdb_Dmn1_Fskmae.AutoSize = True
        Me.Rdb_Dmn1_Fskmae.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_Dmn1_Fskmae.Name = "Rdb_Dmn1_Fskmae"
        Me.Rdb_Dmn1_Fskmae.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_Dmn1_Fskmae.TabIndex = 0
        Me.Rdb_Dmn1_Fskmae.TabStop = True
        Me.Rdb_Dmn1_Fskmae.Text = "腐食前"
        Me.Rdb_Dmn1_Fskmae.UseVisualStyleBackColor = True
        '
        'Rdb_Dmn1_Fskato
        '
        Me.Rdb_Dmn1_Fskato.AutoSize = True
        Me.Rdb_Dmn1_Fskato.Location = New System.Drawing.Point(12, 37)
        Me.Rdb_Dmn1_Fskato.Name = "Rdb_Dmn1_Fskato"
        Me.Rdb_Dmn1_Fskato.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_Dmn1_Fskato.TabIndex = 1
        Me.Rdb_Dmn1_Fskato.TabStop = True
        Me.Rdb_Dmn1_Fskato.Text = "腐食後"
        Me.Rdb_Dmn1_Fskato.UseVisualStyleBackColor = True
        '
        'Gpb_Oryk
        '
        Me.Gpb_Oryk.Controls.Add(Me.Gpb_Caloryk)
        Me.Gpb_Oryk.Controls.Add(Me.Gpb_Zakutu)
        Me.Gpb_Oryk.Controls.Add(Me.Gpb_Dmn2)
        Me.Gpb_Oryk.Location = New System.Drawing.Point(514, 415)
        Me.Gpb_Oryk.Name = "Gpb_Oryk"
        Me.Gpb_Oryk.Size = New System.Drawing.Size(399, 93)
        Me.Gpb_Oryk.TabIndex = 3
        Me.Gpb_Oryk.TabStop = False
        Me.Gpb_Oryk.Text = "杭の応力照査"
        '
        'Gpb_Caloryk
        '
        Me.Gpb_Caloryk.Controls.Add(Me.Rdb_Caloryk_Dan)
        Me.Gpb_Caloryk.Controls.Add(Me.Rdb_Caloryk_Mom)
        Me.Gpb_Caloryk.Location = New System.Drawing.Point(8, 18)
        Me.Gpb_Caloryk.Name = "Gpb_Caloryk"
        Me.Gpb_Caloryk.Size = New System.Drawing.Size(130, 64)
        Me.Gpb_Caloryk.TabIndex = 0
        Me.Gpb_Caloryk.TabStop = False
        '
        'Rdb_Caloryk_Dan
        '
        Me.Rdb_Caloryk_Dan.AutoSize = True
        Me.Rdb_Caloryk_Dan.Location = New System.Drawing.Point(14, 16)
        Me.Rdb_Caloryk_Dan.Name = "Rdb_Caloryk_Dan"
        Me.Rdb_Caloryk_Dan.Size = New System.Drawing.Size(100, 19)
        Me.Rdb_Caloryk_Dan.TabIndex = 1
        Me.Rdb_Caloryk_Dan.TabStop = True
        Me.Rdb_Caloryk_Dan.Text = "各断面諸元"
        Me.Rdb_Caloryk_Dan.UseVisualStyleBackColor = True
        '
        'Rdb_Caloryk_Mom
        '
        Me.Rdb_Caloryk_Mom.AutoSize = True
        Me.Rdb_Caloryk_Mom.Location = New System.Drawing.Point(14, 36)
        Me.Rdb_Caloryk_Mom.Name = "Rdb_Caloryk_Mom"
        Me.Rdb_Caloryk_Mom.Size = New System.Drawing.Size(110, 19)
        Me.Rdb_Caloryk_Mom.TabIndex = 0
        Me.Rdb_Caloryk_Mom.TabStop = True
        Me.Rdb_Caloryk_Mom.Text = "最大モーメント"
        Me.Rdb_Caloryk_Mom.UseVisualStyleBackColor = True
        '
        'Gpb_Zakutu
        '
        Me.Gpb_Zakutu.Controls.Add(Me.Rdb_Zakutu_TosutuB)
        Me.Gpb_Zakutu.Controls.Add(Me.Rdb_Zakutu_Tosutu)
        Me.Gpb_Zakutu.Location = New System.Drawing.Point(258, 19)
        Me.Gpb_Zakutu.Name = "Gpb_Zakutu"
        Me.Gpb_Zakutu.Size = New System.Drawing.Size(132, 64)
        Me.Gpb_Zakutu.TabIndex = 2
        Me.Gpb_Zakutu.TabStop = False
        Me.Gpb_Zakutu.Text = "座屈長計算方法"
        '
        'Rdb_Zakutu_TosutuB
        '
        Me.Rdb_Zakutu_TosutuB.AutoSize = True
        Me.Rdb_Zakutu_TosutuB.Location = New System.Drawing.Point(12, 37)
        Me.Rdb_Zakutu_TosutuB.Name = "Rdb_Zakutu_TosutuB"
        Me.Rdb_Zakutu_TosutuB.Size = New System.Drawing.Size(116, 19)
        Me.Rdb_Zakutu_TosutuB.TabIndex = 1
        Me.Rdb_Zakutu_TosutuB.TabStop = True
        Me.Rdb_Zakutu_TosutuB.Text = "突出長＋1/β"
        Me.Rdb_Zakutu_TosutuB.UseVisualStyleBackColor = True
        '
        'Rdb_Zakutu_Tosutu
        '
        Me.Rdb_Zakutu_Tosutu.AutoSize = True
        Me.Rdb_Zakutu_Tosutu.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_Zakutu_Tosutu.Name = "Rdb_Zakutu_Tosutu"
        Me.Rdb_Zakutu_Tosutu.Size = New System.Drawing.Size(95, 19)
        Me.Rdb_Zakutu_Tosutu.TabIndex = 0
        Me.Rdb_Zakutu_Tosutu.TabStop = True
        Me.Rdb_Zakutu_Tosutu.Text = "突出長のみ"
        Me.Rdb_Zakutu_Tosutu.UseVisualStyleBackColor = True
        '
        'Gpb_Dmn2
        '
        Me.Gpb_Dmn2.Controls.Add(Me.Label196)
        Me.Gpb_Dmn2.Controls.Add(Me.Rdb_Dmn2_Fskmae)
        Me.Gpb_Dmn2.Controls.Add(Me.Rdb_Dmn2_Fskato)
        Me.Gpb_Dmn2.Location = New System.Drawing.Point(144, 19)
        Me.Gpb_Dmn2.Name = "Gpb_Dmn2"
        Me.Gpb_Dmn2.Size = New System.Drawing.Size(109, 64)
        Me.Gpb_Dmn2.TabIndex = 1
        Me.Gpb_Dmn2.TabStop = False
        Me.Gpb_Dmn2.Text = "断面諸元"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.ForeColor = System.Drawing.Color.Red
        Me.Label196.Location = New System.Drawing.Point(74, 40)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(32, 15)
        Me.Label196.TabIndex = 7
        Me.Label196.Text = "(※)"
        '
        'Rdb_Dmn2_Fskmae
        '
        Me.Rdb_Dmn2_Fskmae.AutoSize = True
        Me.Rdb_Dmn2_Fskmae.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_Dmn2_Fskmae.Name = "Rdb_Dmn2_Fskmae"
        Me.Rdb_Dmn2_Fskmae.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_Dmn2_Fskmae.TabIndex = 0
        Me.Rdb_Dmn2_Fskmae.TabStop = True
        Me.Rdb_Dmn2_Fskmae.Text = "腐食前"
        Me.Rdb_Dmn2_Fskmae.UseVisualStyleBackColor = True
        '
        'Rdb_Dmn2_Fskato
        '
        Me.Rdb_Dmn2_Fskato.AutoSize = True
        Me.Rdb_Dmn2_Fskato.Location = New System.Drawing.Point(12, 37)
        Me.Rdb_Dmn2_Fskato.Name = "Rdb_Dmn2_Fskato"
        Me.Rdb_Dmn2_Fskato.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_Dmn2_Fskato.TabIndex = 1
        Me.Rdb_Dmn2_Fskato.TabStop = True
        Me.Rdb_Dmn2_Fskato.Text = "腐食後"
        Me.Rdb_Dmn2_Fskato.UseVisualStyleBackColor = True
        '
        'Gpb_GaiY
        '
        Me.Gpb_GaiY.Controls.Add(Me.Panel21)
        Me.Gpb_GaiY.Controls.Add(Me.Label8)
        Me.Gpb_GaiY.Controls.Add(Me.Txt_GaiY_NiniTakasa)
        Me.Gpb_GaiY.Location = New System.Drawing.Point(17, 415)
        Me.Gpb_GaiY.Name = "Gpb_GaiY"
        Me.Gpb_GaiY.Size = New System.Drawing.Size(245, 108)
        Me.Gpb_GaiY.TabIndex = 1
        Me.Gpb_GaiY.TabStop = False
        Me.Gpb_GaiY.Text = "浮桟橋と杭の連結位置"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Rdb_GaiY_Kangen)
        Me.Panel21.Controls.Add(Me.Rdb_GaiY_Nini)
        Me.Panel21.Location = New System.Drawing.Point(4, 22)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(234, 55)
        Me.Panel21.TabIndex = 2
        '
        'Rdb_GaiY_Kangen
        '
        Me.Rdb_GaiY_Kangen.AutoSize = True
        Me.Rdb_GaiY_Kangen.Location = New System.Drawing.Point(6, 7)
        Me.Rdb_GaiY_Kangen.Name = "Rdb_GaiY_Kangen"
        Me.Rdb_GaiY_Kangen.Size = New System.Drawing.Size(227, 19)
        Me.Rdb_GaiY_Kangen.TabIndex = 0
        Me.Rdb_GaiY_Kangen.TabStop = True
        Me.Rdb_GaiY_Kangen.Text = "潮位 + 波高/2 + 浮桟橋乾舷高"
        Me.Rdb_GaiY_Kangen.UseVisualStyleBackColor = True
        '
        'Rdb_GaiY_Nini
        '
        Me.Rdb_GaiY_Nini.AutoSize = True
        Me.Rdb_GaiY_Nini.Location = New System.Drawing.Point(6, 28)
        Me.Rdb_GaiY_Nini.Name = "Rdb_GaiY_Nini"
        Me.Rdb_GaiY_Nini.Size = New System.Drawing.Size(192, 19)
        Me.Rdb_GaiY_Nini.TabIndex = 1
        Me.Rdb_GaiY_Nini.TabStop = True
        Me.Rdb_GaiY_Nini.Text = "潮位 + 波高/2 + 任意高さ"
        Me.Rdb_GaiY_Nini.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(30, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 18)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "任意高さ(m)"
        '
        'Txt_GaiY_NiniTakasa
        '
        Me.Txt_GaiY_NiniTakasa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_GaiY_NiniTakasa.Location = New System.Drawing.Point(130, 81)
        Me.Txt_GaiY_NiniTakasa.Name = "Txt_GaiY_NiniTakasa"
        Me.Txt_GaiY_NiniTakasa.Size = New System.Drawing.Size(82, 22)
        Me.Txt_GaiY_NiniTakasa.TabIndex = 2
        Me.Txt_GaiY_NiniTakasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_CalGrid
        '
        Me.Gpb_CalGrid.Controls.Add(Me.Panel100)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del9)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del8)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del7)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del6)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel85)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel86)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel87)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel88)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel34)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel75)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel77)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel76)
        Me.Gpb_CalGrid.Controls.Add(Me.Label59)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del5)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del4)
        Me.Gpb_CalGrid.Controls.Add(Me.Label655)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del3)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del2)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del1)
        Me.Gpb_CalGrid.Controls.Add(Me.Btn_Calgrid_Del0)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel9)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel30)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel32)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel33)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel35)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel2)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel53)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel49)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel46)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel112)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel55)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel94)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel91)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel8)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel47)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel50)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel1)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel69)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel68)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel7)
        Me.Gpb_CalGrid.Controls.Add(Me.Panel5)
        Me.Gpb_CalGrid.Controls.Add(Me.GridofCombi000)
        Me.Gpb_CalGrid.Location = New System.Drawing.Point(17, 24)
        Me.Gpb_CalGrid.Name = "Gpb_CalGrid"
        Me.Gpb_CalGrid.Size = New System.Drawing.Size(897, 384)
        Me.Gpb_CalGrid.TabIndex = 0
        Me.Gpb_CalGrid.TabStop = False
        Me.Gpb_CalGrid.Text = "組み合わせ"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label211)
        Me.Panel100.Location = New System.Drawing.Point(585, 43)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(83, 39)
        Me.Panel100.TabIndex = 221
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(16, 10)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(52, 15)
        Me.Label211.TabIndex = 4
        Me.Label211.Text = "浮桟橋"
        '
        'Btn_Calgrid_Del9
        '
        Me.Btn_Calgrid_Del9.Location = New System.Drawing.Point(755, 335)
        Me.Btn_Calgrid_Del9.Name = "Btn_Calgrid_Del9"
        Me.Btn_Calgrid_Del9.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del9.TabIndex = 218
        Me.Btn_Calgrid_Del9.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del8
        '
        Me.Btn_Calgrid_Del8.Location = New System.Drawing.Point(755, 313)
        Me.Btn_Calgrid_Del8.Name = "Btn_Calgrid_Del8"
        Me.Btn_Calgrid_Del8.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del8.TabIndex = 217
        Me.Btn_Calgrid_Del8.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del7
        '
        Me.Btn_Calgrid_Del7.Location = New System.Drawing.Point(755, 291)
        Me.Btn_Calgrid_Del7.Name = "Btn_Calgrid_Del7"
        Me.Btn_Calgrid_Del7.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del7.TabIndex = 216
        Me.Btn_Calgrid_Del7.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del6
        '
        Me.Btn_Calgrid_Del6.Location = New System.Drawing.Point(755, 269)
        Me.Btn_Calgrid_Del6.Name = "Btn_Calgrid_Del6"
        Me.Btn_Calgrid_Del6.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del6.TabIndex = 215
        Me.Btn_Calgrid_Del6.UseVisualStyleBackColor = True
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label164)
        Me.Panel85.Location = New System.Drawing.Point(20, 333)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(55, 23)
        Me.Panel85.TabIndex = 212
        '
        'Label164
        '
        Me.Label164.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(2, 3)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(55, 15)
        Me.Label164.TabIndex = 145
        Me.Label164.Text = "Case10"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label165)
        Me.Panel86.Location = New System.Drawing.Point(20, 311)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(55, 23)
        Me.Panel86.TabIndex = 211
        '
        'Label165
        '
        Me.Label165.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(3, 3)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(47, 15)
        Me.Label165.TabIndex = 145
        Me.Label165.Text = "Case9"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label166)
        Me.Panel87.Location = New System.Drawing.Point(20, 267)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(55, 23)
        Me.Panel87.TabIndex = 213
        '
        'Label166
        '
        Me.Label166.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(3, 3)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(47, 15)
        Me.Label166.TabIndex = 145
        Me.Label166.Text = "Case7"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label167)
        Me.Panel88.Location = New System.Drawing.Point(20, 289)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(55, 23)
        Me.Panel88.TabIndex = 214
        '
        'Label167
        '
        Me.Label167.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(3, 3)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(47, 15)
        Me.Label167.TabIndex = 147
        Me.Label167.Text = "Case8"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label14)
        Me.Panel34.Location = New System.Drawing.Point(544, 81)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(42, 55)
        Me.Panel34.TabIndex = 210
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 45)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "流" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "力"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label66)
        Me.Panel75.Location = New System.Drawing.Point(667, 43)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(42, 39)
        Me.Panel75.TabIndex = 209
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(1, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(37, 30)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "連絡" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  橋"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label87)
        Me.Panel77.Location = New System.Drawing.Point(708, 24)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(42, 112)
        Me.Panel77.TabIndex = 208
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(9, 8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(22, 45)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "他" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "外" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "力"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label86)
        Me.Panel76.Location = New System.Drawing.Point(462, 24)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(247, 20)
        Me.Panel76.TabIndex = 207
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(88, 2)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 15)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "主たる外力"
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(19, 361)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(412, 19)
        Me.Label59.TabIndex = 205
        Me.Label59.Text = "※検討する項目を[－]から[◯]にクリックで切り替えます"
        '
        'Btn_Calgrid_Del5
        '
        Me.Btn_Calgrid_Del5.Location = New System.Drawing.Point(755, 249)
        Me.Btn_Calgrid_Del5.Name = "Btn_Calgrid_Del5"
        Me.Btn_Calgrid_Del5.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del5.TabIndex = 202
        Me.Btn_Calgrid_Del5.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del4
        '
        Me.Btn_Calgrid_Del4.Location = New System.Drawing.Point(755, 227)
        Me.Btn_Calgrid_Del4.Name = "Btn_Calgrid_Del4"
        Me.Btn_Calgrid_Del4.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del4.TabIndex = 201
        Me.Btn_Calgrid_Del4.UseVisualStyleBackColor = True
        '
        'Label655
        '
        Me.Label655.Location = New System.Drawing.Point(756, 100)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(25, 33)
        Me.Label655.TabIndex = 203
        Me.Label655.Text = "削除"
        '
        'Btn_Calgrid_Del3
        '
        Me.Btn_Calgrid_Del3.Location = New System.Drawing.Point(755, 205)
        Me.Btn_Calgrid_Del3.Name = "Btn_Calgrid_Del3"
        Me.Btn_Calgrid_Del3.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del3.TabIndex = 200
        Me.Btn_Calgrid_Del3.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del2
        '
        Me.Btn_Calgrid_Del2.Location = New System.Drawing.Point(755, 183)
        Me.Btn_Calgrid_Del2.Name = "Btn_Calgrid_Del2"
        Me.Btn_Calgrid_Del2.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del2.TabIndex = 199
        Me.Btn_Calgrid_Del2.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del1
        '
        Me.Btn_Calgrid_Del1.Location = New System.Drawing.Point(755, 160)
        Me.Btn_Calgrid_Del1.Name = "Btn_Calgrid_Del1"
        Me.Btn_Calgrid_Del1.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del1.TabIndex = 198
        Me.Btn_Calgrid_Del1.UseVisualStyleBackColor = True
        '
        'Btn_Calgrid_Del0
        '
        Me.Btn_Calgrid_Del0.Location = New System.Drawing.Point(755, 139)
        Me.Btn_Calgrid_Del0.Name = "Btn_Calgrid_Del0"
        Me.Btn_Calgrid_Del0.Size = New System.Drawing.Size(25, 15)
        Me.Btn_Calgrid_Del0.TabIndex = 197
        Me.Btn_Calgrid_Del0.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Location = New System.Drawing.Point(667, 81)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(42, 55)
        Me.Panel9.TabIndex = 196
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 45)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label28)
        Me.Panel30.Location = New System.Drawing.Point(421, 81)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(42, 55)
        Me.Panel30.TabIndex = 184
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(2, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 30)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "任意" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "潮位"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label76)
        Me.Panel32.Location = New System.Drawing.Point(339, 24)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(124, 58)
        Me.Panel32.TabIndex = 182
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(42, 16)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(37, 15)
        Me.Label76.TabIndex = 4
        Me.Label76.Text = "潮位"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label82)
        Me.Panel33.Location = New System.Drawing.Point(380, 81)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(42, 55)
        Me.Panel33.TabIndex = 181
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(12, 2)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(18, 45)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "W" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label84)
        Me.Panel35.Location = New System.Drawing.Point(339, 81)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(42, 55)
        Me.Panel35.TabIndex = 180
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(10, 2)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(18, 45)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "W" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Location = New System.Drawing.Point(585, 81)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(42, 55)
        Me.Panel2.TabIndex = 172
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 45)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "牽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "力"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label83)
        Me.Panel53.Location = New System.Drawing.Point(298, 24)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(42, 112)
        Me.Panel53.TabIndex = 159
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(9, 14)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(22, 45)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "異" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label53)
        Me.Panel49.Location = New System.Drawing.Point(257, 24)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(42, 112)
        Me.Panel49.TabIndex = 171
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(22, 30)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label5)
        Me.Panel46.Location = New System.Drawing.Point(626, 81)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(42, 55)
        Me.Panel46.TabIndex = 156
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 45)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "接" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "岸" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "力"
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label16)
        Me.Panel112.Location = New System.Drawing.Point(74, 24)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(42, 112)
        Me.Panel112.TabIndex = 158
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "検討"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label223)
        Me.Panel55.Location = New System.Drawing.Point(115, 24)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(143, 112)
        Me.Panel55.TabIndex = 160
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(53, 22)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(37, 15)
        Me.Label223.TabIndex = 4
        Me.Label223.Text = "名称"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label219)
        Me.Panel94.Location = New System.Drawing.Point(20, 245)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(55, 23)
        Me.Panel94.TabIndex = 152
        '
        'Label219
        '
        Me.Label219.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(3, 3)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(47, 15)
        Me.Label219.TabIndex = 145
        Me.Label219.Text = "Case6"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label216)
        Me.Panel91.Location = New System.Drawing.Point(20, 223)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(55, 23)
        Me.Panel91.TabIndex = 151
        '
        'Label216
        '
        Me.Label216.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(3, 3)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(47, 15)
        Me.Label216.TabIndex = 145
        Me.Label216.Text = "Case5"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Location = New System.Drawing.Point(20, 179)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(55, 23)
        Me.Panel8.TabIndex = 152
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 15)
        Me.Label26.TabIndex = 145
        Me.Label26.Text = "Case3"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label85)
        Me.Panel47.Location = New System.Drawing.Point(20, 201)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(55, 23)
        Me.Panel47.TabIndex = 153
        '
        'Label85
        '
        Me.Label85.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(3, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(47, 15)
        Me.Label85.TabIndex = 147
        Me.Label85.Text = "Case4"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label81)
        Me.Panel50.Location = New System.Drawing.Point(462, 43)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(124, 39)
        Me.Panel50.TabIndex = 154
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(32, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(52, 15)
        Me.Label81.TabIndex = 4
        Me.Label81.Text = "浮桟橋"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(20, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(55, 112)
        Me.Panel1.TabIndex = 159
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label506)
        Me.Panel69.Location = New System.Drawing.Point(20, 135)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(55, 23)
        Me.Panel69.TabIndex = 150
        '
        'Label506
        '
        Me.Label506.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(3, 3)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(47, 15)
        Me.Label506.TabIndex = 145
        Me.Label506.Text = "Case1"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label4)
        Me.Panel68.Location = New System.Drawing.Point(20, 157)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(55, 23)
        Me.Panel68.TabIndex = 151
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 15)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "Case2"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Location = New System.Drawing.Point(503, 81)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(42, 55)
        Me.Panel7.TabIndex = 153
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 45)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "重"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Location = New System.Drawing.Point(462, 81)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(42, 55)
        Me.Panel5.TabIndex = 152
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 30)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "波" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "力"
        '
        'GridofCombi000
        '
        Me.GridofCombi000.AEC_Cell_Col_Flg = True
        Me.GridofCombi000.AEC_Cell_EditFlg = True
        Me.GridofCombi000.AEC_Cell_MAX_Value = 0
        Me.GridofCombi000.AEC_Cell_MIN_Value = 0
        Me.GridofCombi000.AEC_Cell_TxtEditFlg = True
        Me.GridofCombi000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi000.AEC_EnterFlg = False
        Me.GridofCombi000.AEC_GridName = ""
        Me.GridofCombi000.AEC_Gyo_CFlg = False
        Me.GridofCombi000.AEC_Gyo_Nmax = 0
        Me.GridofCombi000.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi000.AEC_HelpMsgFlag = False
        Me.GridofCombi000.Aec_Img_Click_Flg = True
        Me.GridofCombi000.AEC_Img_Enb_Change = 0
        Me.GridofCombi000.AEC_KeyCmdDelFlg = False
        Me.GridofCombi000.AEC_LeaveEv_Flg = 0
        Me.GridofCombi000.AEC_LineMenuFlag = False
        Me.GridofCombi000.AEC_LineNoFlag = False
        Me.GridofCombi000.AEC_ReadOnly_Flg = False
        Me.GridofCombi000.AEC_RowCount = 0
        Me.GridofCombi000.AEC_SelectCellColor_Flg = False
        Me.GridofCombi000.AEC_Txt_Enb_Change = 0
        Me.GridofCombi000.AllowUserToAddRows = False
        Me.GridofCombi000.AllowUserToDeleteRows = False
        Me.GridofCombi000.AllowUserToResizeColumns = False
        Me.GridofCombi000.AllowUserToResizeRows = False
        Me.GridofCombi000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofCombi000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi000.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofCombi000.Location = New System.Drawing.Point(74, 50)
        Me.GridofCombi000.Name = "GridofCombi000"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi000.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofCombi000.RowHeadersWidth = 51
        Me.GridofCombi000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi000.RowTemplate.Height = 18
        Me.GridofCombi000.ShowCellToolTips = False
        Me.GridofCombi000.Size = New System.Drawing.Size(676, 306)
        Me.GridofCombi000.TabIndex = 193
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P100)
        Me.Tab_C001.Controls.Add(Me.Tab_P101)
        Me.Tab_C001.Controls.Add(Me.Tab_P102)
        Me.Tab_C001.Controls.Add(Me.Tab_P103)

    End Sub

End Class
