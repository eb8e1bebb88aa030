Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(78, 321)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 15
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.TabPage2)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(342, 157)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 30
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Chk_Doso_Kui)
        Me.TabPage2.Controls.Add(Me.Bt_Help0400)
        Me.TabPage2.Controls.Add(Me.Pnl_gm0601)
        Me.TabPage2.Controls.Add(Me.Gpb_Calqu)
        Me.TabPage2.Controls.Add(Me.Gpb_KhAlfa)
        Me.TabPage2.Controls.Add(Me.Gpb_gm0603)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(932, 531)
        Me.TabPage2.TabIndex = 9
        Me.TabPage2.Text = "土質条件"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Chk_Doso_Kui
        '
        Me.Chk_Doso_Kui.AutoSize = True
        Me.Chk_Doso_Kui.Location = New System.Drawing.Point(29, 14)
        Me.Chk_Doso_Kui.Name = "Chk_Doso_Kui"
        Me.Chk_Doso_Kui.Size = New System.Drawing.Size(193, 19)
        Me.Chk_Doso_Kui.TabIndex = 224
        Me.Chk_Doso_Kui.Text = "杭毎に土層条件を設定する"
        Me.Chk_Doso_Kui.UseVisualStyleBackColor = True
        '
        'Bt_Help0400
        '
        Me.Bt_Help0400.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0400.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0400.Name = "Bt_Help0400"
        Me.Bt_Help0400.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0400.TabIndex = 223
        Me.Bt_Help0400.Text = "ヘルプ"
        Me.Bt_Help0400.UseVisualStyleBackColor = True
        '
        'Pnl_gm0601
        '
        Me.Pnl_gm0601.Controls.Add(Me.Btn_Doso_Right)
        Me.Pnl_gm0601.Controls.Add(Me.Btn_Doso_Left)
        Me.Pnl_gm0601.Controls.Add(Me.Cmb_Doso_Kui)
        Me.Pnl_gm0601.Controls.Add(Me.Btn_Doso_Copy)
        Me.Pnl_gm0601.Controls.Add(Me.Txt_Doso_NenKijyun)
        Me.Pnl_gm0601.Controls.Add(Me.Label141)
        Me.Pnl_gm0601.Controls.Add(Me.Panel6)
        Me.Pnl_gm0601.Controls.Add(Me.Panel3)
        Me.Pnl_gm0601.Controls.Add(Me.Panel25)
        Me.Pnl_gm0601.Controls.Add(Me.Panel23)
        Me.Pnl_gm0601.Controls.Add(Me.Panel10)
        Me.Pnl_gm0601.Controls.Add(Me.Panel20)
        Me.Pnl_gm0601.Controls.Add(Me.Panel11)
        Me.Pnl_gm0601.Controls.Add(Me.Panel14)
        Me.Pnl_gm0601.Controls.Add(Me.Panel12)
        Me.Pnl_gm0601.Controls.Add(Me.GridofDoso)
        Me.Pnl_gm0601.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0601.Location = New System.Drawing.Point(15, 40)
        Me.Pnl_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0601.Name = "Pnl_gm0601"
        Me.Pnl_gm0601.Size = New System.Drawing.Size(701, 383)
        Me.Pnl_gm0601.TabIndex = 0
        '
        'Btn_Doso_Right
        '
        Me.Btn_Doso_Right.Location = New System.Drawing.Point(167, 5)
        Me.Btn_Doso_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Doso_Right.Name = "Btn_Doso_Right"
        Me.Btn_Doso_Right.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Doso_Right.TabIndex = 2
        Me.Btn_Doso_Right.Text = ">"
        Me.Btn_Doso_Right.UseVisualStyleBackColor = True
        '
        'Btn_Doso_Left
        '
        Me.Btn_Doso_Left.Location = New System.Drawing.Point(107, 5)
        Me.Btn_Doso_Left.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Doso_Left.Name = "Btn_Doso_Left"
        Me.Btn_Doso_Left.Size = New System.Drawing.Size(60, 25)
        Me.Btn_Doso_Left.TabIndex = 1
        Me.Btn_Doso_Left.Text = "<"
        Me.Btn_Doso_Left.UseVisualStyleBackColor = True
        '
        'Cmb_Doso_Kui
        '
        Me.Cmb_Doso_Kui.AutoCompleteCustomSource.AddRange(New String() {"杭No1,2"})
        Me.Cmb_Doso_Kui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Doso_Kui.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Doso_Kui.FormattingEnabled = True
        Me.Cmb_Doso_Kui.Items.AddRange(New Object() {"杭No1,2", "杭No3,4"})
        Me.Cmb_Doso_Kui.Location = New System.Drawing.Point(4, 6)
        Me.Cmb_Doso_Kui.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Doso_Kui.Name = "Cmb_Doso_Kui"
        Me.Cmb_Doso_Kui.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Doso_Kui.TabIndex = 0
        '
        'Btn_Doso_Copy
        '
        Me.Btn_Doso_Copy.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Doso_Copy.Location = New System.Drawing.Point(228, 5)
        Me.Btn_Doso_Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Doso_Copy.Name = "Btn_Doso_Copy"
        Me.Btn_Doso_Copy.Size = New System.Drawing.Size(159, 25)
        Me.Btn_Doso_Copy.TabIndex = 3
        Me.Btn_Doso_Copy.Text = "杭No3,4へ一括コピー"
        Me.Btn_Doso_Copy.UseVisualStyleBackColor = True
        '
        'Txt_Doso_NenKijyun
        '
        Me.Txt_Doso_NenKijyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Txt_Doso_NenKijyun.Location = New System.Drawing.Point(605, 6)
        Me.Txt_Doso_NenKijyun.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Doso_NenKijyun.Name = "Txt_Doso_NenKijyun"
        Me.Txt_Doso_NenKijyun.Size = New System.Drawing.Size(83, 22)
        Me.Txt_Doso_NenKijyun.TabIndex = 4
        Me.Txt_Doso_NenKijyun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.Location = New System.Drawing.Point(483, 9)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(118, 15)
        Me.Label141.TabIndex = 255
        Me.Label141.Text = "粘着力基準高(m)"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Location = New System.Drawing.Point(3, 35)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(63, 62)
        Me.Panel6.TabIndex = 184
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 30)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "土層" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " No"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 6)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(0, 15)
        Me.Label43.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Location = New System.Drawing.Point(299, 35)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(79, 62)
        Me.Panel3.TabIndex = 190
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 22)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 15)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "支持力"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label51)
        Me.Panel25.Location = New System.Drawing.Point(221, 35)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(79, 62)
        Me.Panel25.TabIndex = 185
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(3, 16)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(67, 30)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "粘着勾配" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     K"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label49)
        Me.Panel23.Location = New System.Drawing.Point(143, 35)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(79, 62)
        Me.Panel23.TabIndex = 183
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 8)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 45)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = " 粘着力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Co" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m2)"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label44)
        Me.Panel10.Location = New System.Drawing.Point(377, 35)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(79, 62)
        Me.Panel10.TabIndex = 186
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 16)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 30)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "  Kh値の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計算方法"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label48)
        Me.Panel20.Location = New System.Drawing.Point(533, 35)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(79, 62)
        Me.Panel20.TabIndex = 188
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(3, 8)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 45)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "地盤反力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 係数 Kh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m3)"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label45)
        Me.Panel11.Location = New System.Drawing.Point(611, 35)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(79, 62)
        Me.Panel11.TabIndex = 189
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 8)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(67, 45)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "変形係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    E0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m2)"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label47)
        Me.Panel14.Location = New System.Drawing.Point(455, 35)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(79, 62)
        Me.Panel14.TabIndex = 187
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(10, 22)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(57, 15)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "N値(回)"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label46)
        Me.Panel12.Location = New System.Drawing.Point(65, 35)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(79, 62)
        Me.Panel12.TabIndex = 182
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(12, 8)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(52, 45)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "層上限" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の標高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (m)"
        '
        'GridofDoso
        '
        Me.GridofDoso.AEC_Cell_Col_Flg = True
        Me.GridofDoso.AEC_Cell_EditFlg = True
        Me.GridofDoso.AEC_Cell_MAX_Value = 0
        Me.GridofDoso.AEC_Cell_MIN_Value = 0
        Me.GridofDoso.AEC_Cell_TxtEditFlg = True
        Me.GridofDoso.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDoso.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDoso.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDoso.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofDoso.AEC_EnterFlg = False
        Me.GridofDoso.AEC_GridName = ""
        Me.GridofDoso.AEC_Gyo_CFlg = False
        Me.GridofDoso.AEC_Gyo_Nmax = 0
        Me.GridofDoso.AEC_HelpMsgCtl = Nothing
        Me.GridofDoso.AEC_HelpMsgFlag = False
        Me.GridofDoso.Aec_Img_Click_Flg = True
        Me.GridofDoso.AEC_Img_Enb_Change = 0
        Me.GridofDoso.AEC_KeyCmdDelFlg = False
        Me.GridofDoso.AEC_LeaveEv_Flg = 0
        Me.GridofDoso.AEC_LineMenuFlag = False
        Me.GridofDoso.AEC_LineNoFlag = False
        Me.GridofDoso.AEC_ReadOnly_Flg = False
        Me.GridofDoso.AEC_RowCount = 0
        Me.GridofDoso.AEC_SelectCellColor_Flg = False
        Me.GridofDoso.AEC_Txt_Enb_Change = 0
        Me.GridofDoso.AllowUserToAddRows = False
        Me.GridofDoso.AllowUserToDeleteRows = False
        Me.GridofDoso.AllowUserToResizeColumns = False
        Me.GridofDoso.AllowUserToResizeRows = False
        Me.GridofDoso.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofDoso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDoso.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofDoso.Location = New System.Drawing.Point(3, 37)
        Me.GridofDoso.Name = "GridofDoso"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofDoso.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDoso.RowTemplate.Height = 18
        Me.GridofDoso.ShowCellToolTips = False
        Me.GridofDoso.Size = New System.Drawing.Size(687, 337)
        Me.GridofDoso.TabIndex = 5
        '
        'Gpb_Calqu
        '
        Me.Gpb_Calqu.Controls.Add(Me.Txt_Calqu_X)
        Me.Gpb_Calqu.Controls.Add(Me.Label69)
        Me.Gpb_Calqu.Location = New System.Drawing.Point(298, 433)
        Me.Gpb_Calqu.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Calqu.Name = "Gpb_Calqu"
        Me.Gpb_Calqu.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Calqu.Size = New System.Drawing.Size(265, 88)
        Me.Gpb_Calqu.TabIndex = 2
        Me.Gpb_Calqu.TabStop = False
        Me.Gpb_Calqu.Text = "粘性土qu→N値計算時に使用する式"
        '
        'Txt_Calqu_X
        '
        Me.Txt_Calqu_X.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Calqu_X.Location = New System.Drawing.Point(143, 52)
        Me.Txt_Calqu_X.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Calqu_X.Name = "Txt_Calqu_X"
        Me.Txt_Calqu_X.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Calqu_X.TabIndex = 0
        Me.Txt_Calqu_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(9, 20)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(218, 15)
        Me.Label69.TabIndex = 16
        Me.Label69.Text = "[qu(N/mm2 )=N/X]の分母の値(X)"
        '
        'Gpb_KhAlfa
        '
        Me.Gpb_KhAlfa.Controls.Add(Me.Txt_KhAlfa_E0kh)
        Me.Gpb_KhAlfa.Controls.Add(Me.Label20)
        Me.Gpb_KhAlfa.Controls.Add(Me.Txt_KhAlfa_Nkh)
        Me.Gpb_KhAlfa.Controls.Add(Me.Label52)
        Me.Gpb_KhAlfa.Location = New System.Drawing.Point(15, 433)
        Me.Gpb_KhAlfa.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_KhAlfa.Name = "Gpb_KhAlfa"
        Me.Gpb_KhAlfa.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_KhAlfa.Size = New System.Drawing.Size(275, 88)
        Me.Gpb_KhAlfa.TabIndex = 1
        Me.Gpb_KhAlfa.TabStop = False
        Me.Gpb_KhAlfa.Text = "地盤反力係数の推定に用いる係数α（道路橋示方書）"
        '
        'Txt_KhAlfa_E0kh
        '
        Me.Txt_KhAlfa_E0kh.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_KhAlfa_E0kh.Location = New System.Drawing.Point(140, 59)
        Me.Txt_KhAlfa_E0kh.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KhAlfa_E0kh.Name = "Txt_KhAlfa_E0kh"
        Me.Txt_KhAlfa_E0kh.Size = New System.Drawing.Size(82, 22)
        Me.Txt_KhAlfa_E0kh.TabIndex = 1
        Me.Txt_KhAlfa_E0kh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 64)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 15)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "E0値→Kh値"
        '
        'Txt_KhAlfa_Nkh
        '
        Me.Txt_KhAlfa_Nkh.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_KhAlfa_Nkh.Location = New System.Drawing.Point(140, 35)
        Me.Txt_KhAlfa_Nkh.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_KhAlfa_Nkh.Name = "Txt_KhAlfa_Nkh"
        Me.Txt_KhAlfa_Nkh.Size = New System.Drawing.Size(82, 22)
        Me.Txt_KhAlfa_Nkh.TabIndex = 0
        Me.Txt_KhAlfa_Nkh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(21, 41)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(79, 15)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "N値→Kh値"
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Label23)
        Me.Gpb_gm0603.Controls.Add(Me.Label50)
        Me.Gpb_gm0603.Controls.Add(Me.Label264)
        Me.Gpb_gm0603.Controls.Add(Me.Label259)
        Me.Gpb_gm0603.Controls.Add(Me.Label263)
        Me.Gpb_gm0603.Controls.Add(Me.Label130)
        Me.Gpb_gm0603.Controls.Add(Me.Label131)
        Me.Gpb_gm0603.Controls.Add(Me.Label129)
        Me.Gpb_gm0603.Controls.Add(Me.Label132)
        Me.Gpb_gm0603.Controls.Add(Me.Label133)
        Me.Gpb_gm0603.Controls.Add(Me.Label134)
        Me.Gpb_gm0603.Controls.Add(Me.Label135)
        Me.Gpb_gm0603.Controls.Add(Me.Label136)
        Me.Gpb_gm0603.ForeColor = System.Drawing.Color.Blue
        Me.Gpb_gm0603.Location = New System.Drawing.Point(723, 69)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Size = New System.Drawing.Size(192, 248)
        Me.Gpb_gm0603.TabIndex = 181
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "Kh値の計算方法"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(29, 187)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(149, 15)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "※N値入力なら2を使用"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 167)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(170, 15)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "6：粘性土qu→N値→Kh値"
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label264.Location = New System.Drawing.Point(107, 216)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(32, 10)
        Me.Label264.TabIndex = 10
        Me.Label264.Text = "0.733"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(29, 223)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(84, 15)
        Me.Label259.TabIndex = 9
        Me.Label259.Text = "Kh = 3910N"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(15, 205)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(68, 15)
        Me.Label263.TabIndex = 8
        Me.Label263.Text = "7：相関式"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(29, 148)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(113, 15)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "（道路橋示方書）"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(15, 130)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(101, 15)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "5：E0値→Kh値"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(29, 112)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(113, 15)
        Me.Label129.TabIndex = 5
        Me.Label129.Text = "（道路橋示方書）"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(15, 95)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(95, 15)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "4：N値→Kh値"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(29, 77)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(80, 15)
        Me.Label133.TabIndex = 3
        Me.Label133.Text = "（横山の図）"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(15, 61)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(95, 15)
        Me.Label134.TabIndex = 2
        Me.Label134.Text = "3：N値→Kh値"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(15, 40)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(108, 15)
        Me.Label135.TabIndex = 1
        Me.Label135.Text = "2：Kh = 1500・N"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(15, 19)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(115, 15)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "1：Kh値直接入力"
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.TabPage3)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(464, 118)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 31
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Cmb_Pic_Soku)
        Me.TabPage3.Controls.Add(Me.Bt_Help0500)
        Me.TabPage3.Controls.Add(Me.Rdb_Pic_Heimen)
        Me.TabPage3.Controls.Add(Me.Pnl0800_Tool)
        Me.TabPage3.Controls.Add(Me.Pic_Msk)
        Me.TabPage3.Controls.Add(Me.Panel67)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(932, 531)
        Me.TabPage3.TabIndex = 9
        Me.TabPage3.Text = "模式図"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Cmb_Pic_Soku
        '
        Me.Cmb_Pic_Soku.AutoCompleteCustomSource.AddRange(New String() {"杭No1,2"})
        Me.Cmb_Pic_Soku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Pic_Soku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_Pic_Soku.FormattingEnabled = True
        Me.Cmb_Pic_Soku.Items.AddRange(New Object() {"側面図表示    杭No1,3側", "側面図表示    杭No2,4側"})
        Me.Cmb_Pic_Soku.Location = New System.Drawing.Point(168, 495)
        Me.Cmb_Pic_Soku.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Pic_Soku.Name = "Cmb_Pic_Soku"
        Me.Cmb_Pic_Soku.Size = New System.Drawing.Size(207, 23)
        Me.Cmb_Pic_Soku.TabIndex = 6
        '
        'Bt_Help0500
        '
        Me.Bt_Help0500.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0500.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0500.Name = "Bt_Help0500"
        Me.Bt_Help0500.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0500.TabIndex = 223
        Me.Bt_Help0500.Text = "ヘルプ"
        Me.Bt_Help0500.UseVisualStyleBackColor = True
        '
        'Rdb_Pic_Heimen
        '
        Me.Rdb_Pic_Heimen.Appearance = System.Windows.Forms.Appearance.Button
        Me.Rdb_Pic_Heimen.AutoSize = True
        Me.Rdb_Pic_Heimen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Rdb_Pic_Heimen.Location = New System.Drawing.Point(539, 492)
        Me.Rdb_Pic_Heimen.Name = "Rdb_Pic_Heimen"
        Me.Rdb_Pic_Heimen.Size = New System.Drawing.Size(94, 27)
        Me.Rdb_Pic_Heimen.TabIndex = 191
        Me.Rdb_Pic_Heimen.Text = "平面図表示"
        Me.Rdb_Pic_Heimen.UseVisualStyleBackColor = True
        '
        'Pnl0800_Tool
        '
        Me.Pnl0800_Tool.BackColor = System.Drawing.Color.Black
        Me.Pnl0800_Tool.Controls.Add(Me.Btn_Msk_Showall)
        Me.Pnl0800_Tool.Controls.Add(Me.Btn_Msk_Rdn)
        Me.Pnl0800_Tool.Controls.Add(Me.Btn_Msk_Exp)
        Me.Pnl0800_Tool.Location = New System.Drawing.Point(15, 492)
        Me.Pnl0800_Tool.Name = "Pnl0800_Tool"
        Me.Pnl0800_Tool.Size = New System.Drawing.Size(78, 26)
        Me.Pnl0800_Tool.TabIndex = 101
        '
        'Btn_Msk_Showall
        '
        Me.Btn_Msk_Showall.Image = CType(resources.GetObject("Btn_Msk_Showall.Image"), System.Drawing.Image)
        Me.Btn_Msk_Showall.Location = New System.Drawing.Point(52, 1)
        Me.Btn_Msk_Showall.Name = "Btn_Msk_Showall"
        Me.Btn_Msk_Showall.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Msk_Showall.TabIndex = 75
        Me.Btn_Msk_Showall.TabStop = False
        Me.Btn_Msk_Showall.UseVisualStyleBackColor = True
        '
        'Btn_Msk_Rdn
        '
        Me.Btn_Msk_Rdn.BackColor = System.Drawing.Color.Black
        Me.Btn_Msk_Rdn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Msk_Rdn.Image = CType(resources.GetObject("Btn_Msk_Rdn.Image"), System.Drawing.Image)
        Me.Btn_Msk_Rdn.Location = New System.Drawing.Point(27, 1)
        Me.Btn_Msk_Rdn.Name = "Btn_Msk_Rdn"
        Me.Btn_Msk_Rdn.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Msk_Rdn.TabIndex = 74
        Me.Btn_Msk_Rdn.TabStop = False
        Me.Btn_Msk_Rdn.UseVisualStyleBackColor = False
        '
        'Btn_Msk_Exp
        '
        Me.Btn_Msk_Exp.Image = CType(resources.GetObject("Btn_Msk_Exp.Image"), System.Drawing.Image)
        Me.Btn_Msk_Exp.Location = New System.Drawing.Point(2, 1)
        Me.Btn_Msk_Exp.Name = "Btn_Msk_Exp"
        Me.Btn_Msk_Exp.Size = New System.Drawing.Size(24, 24)
        Me.Btn_Msk_Exp.TabIndex = 73
        Me.Btn_Msk_Exp.TabStop = False
        Me.Btn_Msk_Exp.UseVisualStyleBackColor = True
        '
        'Pic_Msk
        '
        Me.Pic_Msk.BackColor = System.Drawing.Color.Black
        Me.Pic_Msk.Location = New System.Drawing.Point(12, 34)
        Me.Pic_Msk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Msk.Name = "Pic_Msk"
        Me.Pic_Msk.Size = New System.Drawing.Size(906, 458)
        Me.Pic_Msk.TabIndex = 100
        Me.Pic_Msk.TabStop = False
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.Black
        Me.Panel67.Controls.Add(Me.Btn_PicSoku_Right)
        Me.Panel67.Controls.Add(Me.Btn_PicSoku_Left)
        Me.Panel67.Location = New System.Drawing.Point(12, 492)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(906, 28)
        Me.Panel67.TabIndex = 106
        '
        'Btn_PicSoku_Right
        '
        Me.Btn_PicSoku_Right.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_PicSoku_Right.Location = New System.Drawing.Point(430, 2)
        Me.Btn_PicSoku_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_PicSoku_Right.Name = "Btn_PicSoku_Right"
        Me.Btn_PicSoku_Right.Size = New System.Drawing.Size(60, 25)
        Me.Btn_PicSoku_Right.TabIndex = 4
        Me.Btn_PicSoku_Right.Text = ">"
        Me.Btn_PicSoku_Right.UseVisualStyleBackColor = True
        '
        'Btn_PicSoku_Left
        '
        Me.Btn_PicSoku_Left.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_PicSoku_Left.Location = New System.Drawing.Point(370, 2)
        Me.Btn_PicSoku_Left.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_PicSoku_Left.Name = "Btn_PicSoku_Left"
        Me.Btn_PicSoku_Left.Size = New System.Drawing.Size(60, 25)
        Me.Btn_PicSoku_Left.TabIndex = 3
        Me.Btn_PicSoku_Left.Text = "<"
        Me.Btn_PicSoku_Left.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1037)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(2472, 25)
        Me.StatusStrip1.TabIndex = 32
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl1
        '
        Me.tssl1.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(152, 20)
        Me.tssl1.Text = "ToolStripStatusLabel1"
        '
        'tssl2
        '
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(2300, 20)
        Me.tssl2.Spring = True
        Me.tssl2.Text = "ToolStripStatusLabel2"
        Me.tssl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator5, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(2472, 25)
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規作成"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "上書き保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票出力"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "操作説明"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt02, Me.Tool_Bt03, Me.Tool_Bt04, Me.Tool_Bt05})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(2472, 43)
        Me.ToolStrip2.TabIndex = 35
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "計算条件"
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "外力諸元"
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "部材条件"
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt04
        '
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt04.Text = "土質条件"
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt05
        '
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt05.Text = "模式図"
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        ' Laid out in pixels: the form is held at 960 x 720 and the grids are sized in code, so
        ' scaling to a fallback font's size would push the designer's controls out of both.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(2472, 1062)
        Me.Controls.Add(Me.Tab_C004)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Tab_C001)
        Me.Controls.Add(Me.Tab_C002)
        Me.Controls.Add(Me.Tab_C003)
        Me.Controls.Add(Me.Tab_C005)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(960, 720)
        Me.Name = "frmMain"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Gpb_KentoCheck.ResumeLayout(False)
        Me.Gpb_KentoCheck.PerformLayout()
        CType(Me.Pic_KhnJoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_0005.ResumeLayout(False)
        Me.Gpb_0005.PerformLayout()
        Me.Gpb_0004.ResumeLayout(False)
        Me.Gpb_0004.PerformLayout()
        Me.Gpb_Bbn.ResumeLayout(False)
        Me.Gpb_Bbn.PerformLayout()
        Me.Gpb_Sekkei.ResumeLayout(False)
        Me.Gpb_Sekkei.PerformLayout()
        Me.Gpb_0006.ResumeLayout(False)
        Me.Gpb_0006.PerformLayout()
        Me.Gpb_Keijyo.ResumeLayout(False)
        Me.Gpb_Keijyo.PerformLayout()
        Me.Gpb_Name.ResumeLayout(False)
        Me.Gpb_Name.PerformLayout()
        Me.Tab_C002.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Grp_Fmnu.ResumeLayout(False)
        Me.Grp_Fmnu_Add.ResumeLayout(False)

    End Sub

End Class
