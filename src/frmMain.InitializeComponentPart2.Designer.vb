Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.ToolStripSeparator1, Me.MenuItem_Print, Me.ToolStripSeparator2, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator3, Me.MenuItem_Exit})
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_RecentFile00
        '
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile00.Text = "RecentFile0"
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile1"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile2"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile3"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_Exit
        '
        Me.MenuItem_Exit.Name = "MenuItem_Exit"
        Me.MenuItem_Exit.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Exit.Text = "終了(&E)"
        '
        'F_ToolStripMenuItem01
        '
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input002, Me.MenuItem_Input003, Me.MenuItem_Input004, Me.MenuItem_Input005})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input000
        '
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input000.Text = "基本条件(&A)"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input001.Text = "計算条件(&B)"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input002.Text = "外力諸元(&C)"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input003.Text = "部材条件(&D)"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input004.Text = "土質条件(&E)"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_Input005.Text = "模式図(&F)"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_CalRun, Me.MenuItem_RstDisp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_CalRun
        '
        Me.MenuItem_CalRun.Name = "MenuItem_CalRun"
        Me.MenuItem_CalRun.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_CalRun.Text = "実行(&D)"
        '
        'MenuItem_RstDisp
        '
        Me.MenuItem_RstDisp.Name = "MenuItem_RstDisp"
        Me.MenuItem_RstDisp.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_RstDisp.Text = "計算結果(&R)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_QandA, Me.ToolStripSeparator6, Me.MenuItem_HelpV, Me.ToolStripSeparator7, Me.MenuItem_UserPage, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'MenuItem_QandA
        '
        Me.MenuItem_QandA.Name = "MenuItem_QandA"
        Me.MenuItem_QandA.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_QandA.Text = "よくあるご質問(&Q)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(242, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(242, 6)
        '
        'MenuItem_UserPage
        '
        Me.MenuItem_UserPage.Name = "MenuItem_UserPage"
        Me.MenuItem_UserPage.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_UserPage.Text = "ライセンス認証ユーザーページ(W)"
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(245, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンのチェック(&V)"
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(28, 367)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 14
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Bt_Help0000)
        Me.Tab_P000.Controls.Add(Me.Gpb_KentoCheck)
        Me.Tab_P000.Controls.Add(Me.Pic_KhnJoken)
        Me.Tab_P000.Controls.Add(Me.Gpb_0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_0004)
        Me.Tab_P000.Controls.Add(Me.Gpb_Bbn)
        Me.Tab_P000.Controls.Add(Me.Gpb_Sekkei)
        Me.Tab_P000.Controls.Add(Me.Gpb_0006)
        Me.Tab_P000.Controls.Add(Me.Gpb_Keijyo)
        Me.Tab_P000.Controls.Add(Me.Gpb_Name)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P000.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "基本条件"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Bt_Help0000
        '
        Me.Bt_Help0000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0000.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0000.Name = "Bt_Help0000"
        Me.Bt_Help0000.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0000.TabIndex = 181
        Me.Bt_Help0000.Text = "ヘルプ"
        Me.Bt_Help0000.UseVisualStyleBackColor = True
        '
        'Gpb_KentoCheck
        '
        Me.Gpb_KentoCheck.Controls.Add(Me.Chk_Direct_Short)
        Me.Gpb_KentoCheck.Controls.Add(Me.Chk_Direct_Long)
        Me.Gpb_KentoCheck.Location = New System.Drawing.Point(316, 83)
        Me.Gpb_KentoCheck.Name = "Gpb_KentoCheck"
        Me.Gpb_KentoCheck.Size = New System.Drawing.Size(140, 71)
        Me.Gpb_KentoCheck.TabIndex = 3
        Me.Gpb_KentoCheck.TabStop = False
        Me.Gpb_KentoCheck.Text = "検討方向"
        '
        'Chk_Direct_Short
        '
        Me.Chk_Direct_Short.AutoSize = True
        Me.Chk_Direct_Short.Location = New System.Drawing.Point(14, 45)
        Me.Chk_Direct_Short.Name = "Chk_Direct_Short"
        Me.Chk_Direct_Short.Size = New System.Drawing.Size(116, 19)
        Me.Chk_Direct_Short.TabIndex = 1
        Me.Chk_Direct_Short.Text = "短手直角方向"
        Me.Chk_Direct_Short.UseVisualStyleBackColor = True
        '
        'Chk_Direct_Long
        '
        Me.Chk_Direct_Long.AutoSize = True
        Me.Chk_Direct_Long.Location = New System.Drawing.Point(14, 22)
        Me.Chk_Direct_Long.Name = "Chk_Direct_Long"
        Me.Chk_Direct_Long.Size = New System.Drawing.Size(116, 19)
        Me.Chk_Direct_Long.TabIndex = 0
        Me.Chk_Direct_Long.Text = "長手直角方向"
        Me.Chk_Direct_Long.UseVisualStyleBackColor = True
        '
        'Pic_KhnJoken
        '
        Me.Pic_KhnJoken.BackColor = System.Drawing.Color.Black
        Me.Pic_KhnJoken.ErrorImage = Nothing
        Me.Pic_KhnJoken.Image = CType(resources.GetObject("Pic_KhnJoken.Image"), System.Drawing.Image)
        Me.Pic_KhnJoken.InitialImage = Nothing
        Me.Pic_KhnJoken.Location = New System.Drawing.Point(463, 34)
        Me.Pic_KhnJoken.Name = "Pic_KhnJoken"
        Me.Pic_KhnJoken.Size = New System.Drawing.Size(449, 473)
        Me.Pic_KhnJoken.TabIndex = 180
        Me.Pic_KhnJoken.TabStop = False
        '
        'Gpb_0005
        '
        Me.Gpb_0005.Controls.Add(Me.Rdb_Hari_Nasi)
        Me.Gpb_0005.Controls.Add(Me.Rdb_Hari_Hgata)
        Me.Gpb_0005.Controls.Add(Me.Rdb_Hari_Kaku)
        Me.Gpb_0005.Location = New System.Drawing.Point(316, 237)
        Me.Gpb_0005.Name = "Gpb_0005"
        Me.Gpb_0005.Size = New System.Drawing.Size(139, 95)
        Me.Gpb_0005.TabIndex = 6
        Me.Gpb_0005.TabStop = False
        Me.Gpb_0005.Text = "横梁"
        '
        'Rdb_Hari_Nasi
        '
        Me.Rdb_Hari_Nasi.AutoSize = True
        Me.Rdb_Hari_Nasi.Location = New System.Drawing.Point(13, 65)
        Me.Rdb_Hari_Nasi.Name = "Rdb_Hari_Nasi"
        Me.Rdb_Hari_Nasi.Size = New System.Drawing.Size(49, 19)
        Me.Rdb_Hari_Nasi.TabIndex = 2
        Me.Rdb_Hari_Nasi.TabStop = True
        Me.Rdb_Hari_Nasi.Text = "なし"
        Me.Rdb_Hari_Nasi.UseVisualStyleBackColor = True
        '
        'Rdb_Hari_Hgata
        '
        Me.Rdb_Hari_Hgata.AutoSize = True
        Me.Rdb_Hari_Hgata.Location = New System.Drawing.Point(13, 43)
        Me.Rdb_Hari_Hgata.Name = "Rdb_Hari_Hgata"
        Me.Rdb_Hari_Hgata.Size = New System.Drawing.Size(65, 19)
        Me.Rdb_Hari_Hgata.TabIndex = 1
        Me.Rdb_Hari_Hgata.TabStop = True
        Me.Rdb_Hari_Hgata.Text = "H形鋼"
        Me.Rdb_Hari_Hgata.UseVisualStyleBackColor = True
        '
        'Rdb_Hari_Kaku
        '
        Me.Rdb_Hari_Kaku.AutoSize = True
        Me.Rdb_Hari_Kaku.Location = New System.Drawing.Point(13, 21)
        Me.Rdb_Hari_Kaku.Name = "Rdb_Hari_Kaku"
        Me.Rdb_Hari_Kaku.Size = New System.Drawing.Size(85, 19)
        Me.Rdb_Hari_Kaku.TabIndex = 0
        Me.Rdb_Hari_Kaku.TabStop = True
        Me.Rdb_Hari_Kaku.Text = "角形鋼管"
        Me.Rdb_Hari_Kaku.UseVisualStyleBackColor = True
        '
        'Gpb_0004
        '
        Me.Gpb_0004.Controls.Add(Me.Rdb_Kui_Hgata)
        Me.Gpb_0004.Controls.Add(Me.Rdb_Kui_Kokn)
        Me.Gpb_0004.Location = New System.Drawing.Point(317, 159)
        Me.Gpb_0004.Name = "Gpb_0004"
        Me.Gpb_0004.Size = New System.Drawing.Size(139, 72)
        Me.Gpb_0004.TabIndex = 5
        Me.Gpb_0004.TabStop = False
        Me.Gpb_0004.Text = "係留杭"
        '
        'Rdb_Kui_Hgata
        '
        Me.Rdb_Kui_Hgata.AutoSize = True
        Me.Rdb_Kui_Hgata.Location = New System.Drawing.Point(17, 43)
        Me.Rdb_Kui_Hgata.Name = "Rdb_Kui_Hgata"
        Me.Rdb_Kui_Hgata.Size = New System.Drawing.Size(80, 19)
        Me.Rdb_Kui_Hgata.TabIndex = 1
        Me.Rdb_Kui_Hgata.TabStop = True
        Me.Rdb_Kui_Hgata.Text = "H形鋼杭"
        Me.Rdb_Kui_Hgata.UseVisualStyleBackColor = True
        '
        'Rdb_Kui_Kokn
        '
        Me.Rdb_Kui_Kokn.AutoSize = True
        Me.Rdb_Kui_Kokn.Location = New System.Drawing.Point(17, 21)
        Me.Rdb_Kui_Kokn.Name = "Rdb_Kui_Kokn"
        Me.Rdb_Kui_Kokn.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_Kui_Kokn.TabIndex = 0
        Me.Rdb_Kui_Kokn.TabStop = True
        Me.Rdb_Kui_Kokn.Text = "鋼管杭"
        Me.Rdb_Kui_Kokn.UseVisualStyleBackColor = True
        '
        'Gpb_Bbn
        '
        Me.Gpb_Bbn.Controls.Add(Me.Rdb_Bbn_No)
        Me.Gpb_Bbn.Controls.Add(Me.Rdb_Bbn_Yes)
        Me.Gpb_Bbn.Location = New System.Drawing.Point(133, 82)
        Me.Gpb_Bbn.Name = "Gpb_Bbn"
        Me.Gpb_Bbn.Size = New System.Drawing.Size(177, 72)
        Me.Gpb_Bbn.TabIndex = 2
        Me.Gpb_Bbn.TabStop = False
        Me.Gpb_Bbn.Text = "部分係数を考慮した検討"
        '
        'Rdb_Bbn_No
        '
        Me.Rdb_Bbn_No.AutoSize = True
        Me.Rdb_Bbn_No.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdb_Bbn_No.Location = New System.Drawing.Point(17, 43)
        Me.Rdb_Bbn_No.Name = "Rdb_Bbn_No"
        Me.Rdb_Bbn_No.Size = New System.Drawing.Size(157, 19)
        Me.Rdb_Bbn_No.TabIndex = 1
        Me.Rdb_Bbn_No.TabStop = True
        Me.Rdb_Bbn_No.Text = "検討しない(H11基準)"
        Me.Rdb_Bbn_No.UseVisualStyleBackColor = True
        '
        'Rdb_Bbn_Yes
        '
        Me.Rdb_Bbn_Yes.AutoSize = True
        Me.Rdb_Bbn_Yes.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdb_Bbn_Yes.Location = New System.Drawing.Point(17, 21)
        Me.Rdb_Bbn_Yes.Name = "Rdb_Bbn_Yes"
        Me.Rdb_Bbn_Yes.Size = New System.Drawing.Size(145, 19)
        Me.Rdb_Bbn_Yes.TabIndex = 0
        Me.Rdb_Bbn_Yes.TabStop = True
        Me.Rdb_Bbn_Yes.Text = "検討する(H30基準)"
        Me.Rdb_Bbn_Yes.UseVisualStyleBackColor = True
        '
        'Gpb_Sekkei
        '
        Me.Gpb_Sekkei.Controls.Add(Me.Rdb_Sekkei_Kown)
        Me.Gpb_Sekkei.Controls.Add(Me.Rdb_Sekkei_Gyo)
        Me.Gpb_Sekkei.Location = New System.Drawing.Point(17, 82)
        Me.Gpb_Sekkei.Name = "Gpb_Sekkei"
        Me.Gpb_Sekkei.Size = New System.Drawing.Size(110, 72)
        Me.Gpb_Sekkei.TabIndex = 1
        Me.Gpb_Sekkei.TabStop = False
        Me.Gpb_Sekkei.Text = "設計法"
        '
        'Rdb_Sekkei_Kown
        '
        Me.Rdb_Sekkei_Kown.AutoSize = True
        Me.Rdb_Sekkei_Kown.Location = New System.Drawing.Point(13, 21)
        Me.Rdb_Sekkei_Kown.Name = "Rdb_Sekkei_Kown"
        Me.Rdb_Sekkei_Kown.Size = New System.Drawing.Size(85, 19)
        Me.Rdb_Sekkei_Kown.TabIndex = 0
        Me.Rdb_Sekkei_Kown.TabStop = True
        Me.Rdb_Sekkei_Kown.Text = "港湾基準"
        Me.Rdb_Sekkei_Kown.UseVisualStyleBackColor = True
        '
        'Rdb_Sekkei_Gyo
        '
        Me.Rdb_Sekkei_Gyo.AutoSize = True
        Me.Rdb_Sekkei_Gyo.Location = New System.Drawing.Point(14, 43)
        Me.Rdb_Sekkei_Gyo.Name = "Rdb_Sekkei_Gyo"
        Me.Rdb_Sekkei_Gyo.Size = New System.Drawing.Size(85, 19)
        Me.Rdb_Sekkei_Gyo.TabIndex = 1
        Me.Rdb_Sekkei_Gyo.TabStop = True
        Me.Rdb_Sekkei_Gyo.Text = "漁港基準"
        Me.Rdb_Sekkei_Gyo.UseVisualStyleBackColor = True
        '
        'Gpb_0006
        '
        Me.Gpb_0006.Controls.Add(Me.Label7)
        Me.Gpb_0006.Controls.Add(Me.Txt_Choi_Nini)
        Me.Gpb_0006.Controls.Add(Me.Label188)
        Me.Gpb_0006.Controls.Add(Me.Txt_Choi_NiniName)
        Me.Gpb_0006.Controls.Add(Me.Label189)
        Me.Gpb_0006.Controls.Add(Me.Label190)
        Me.Gpb_0006.Controls.Add(Me.Txt_Choi_HWL)
        Me.Gpb_0006.Controls.Add(Me.Txt_Choi_LWL)
        Me.Gpb_0006.Location = New System.Drawing.Point(17, 384)
        Me.Gpb_0006.Name = "Gpb_0006"
        Me.Gpb_0006.Size = New System.Drawing.Size(293, 119)
        Me.Gpb_0006.TabIndex = 7
        Me.Gpb_0006.TabStop = False
        Me.Gpb_0006.Text = "設計潮位"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(21, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 18)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "任意潮位(m)"
        '
        'Txt_Choi_Nini
        '
        Me.Txt_Choi_Nini.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Choi_Nini.Location = New System.Drawing.Point(200, 63)
        Me.Txt_Choi_Nini.Name = "Txt_Choi_Nini"
        Me.Txt_Choi_Nini.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Choi_Nini.TabIndex = 2
        Me.Txt_Choi_Nini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label188
        '
        Me.Label188.Location = New System.Drawing.Point(21, 90)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(100, 18)
        Me.Label188.TabIndex = 66
        Me.Label188.Text = "任意潮位名称"
        '
        'Txt_Choi_NiniName
        '
        Me.Txt_Choi_NiniName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Choi_NiniName.Location = New System.Drawing.Point(200, 87)
        Me.Txt_Choi_NiniName.Name = "Txt_Choi_NiniName"
        Me.Txt_Choi_NiniName.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Choi_NiniName.TabIndex = 3
        Me.Txt_Choi_NiniName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label189
        '
        Me.Label189.Location = New System.Drawing.Point(21, 42)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(100, 18)
        Me.Label189.TabIndex = 60
        Me.Label189.Text = "L.W.L.(m)"
        '
        'Label190
        '
        Me.Label190.Location = New System.Drawing.Point(21, 18)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(100, 18)
        Me.Label190.TabIndex = 59
        Me.Label190.Text = "H.W.L.(m)"
        '
        'Txt_Choi_HWL
        '
        Me.Txt_Choi_HWL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Choi_HWL.Location = New System.Drawing.Point(200, 15)
        Me.Txt_Choi_HWL.Name = "Txt_Choi_HWL"
        Me.Txt_Choi_HWL.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Choi_HWL.TabIndex = 0
        Me.Txt_Choi_HWL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Choi_LWL
        '
        Me.Txt_Choi_LWL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Choi_LWL.Location = New System.Drawing.Point(200, 39)
        Me.Txt_Choi_LWL.Name = "Txt_Choi_LWL"
        Me.Txt_Choi_LWL.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Choi_LWL.TabIndex = 1
        Me.Txt_Choi_LWL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_Keijyo
        '
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Hari2_L)
        Me.Gpb_Keijyo.Controls.Add(Me.Lbl_Hari2_L)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Hari1_L)
        Me.Gpb_Keijyo.Controls.Add(Me.Lbl_Hari1_L)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Uki_Kissui)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Hari2_Takasa)
        Me.Gpb_Keijyo.Controls.Add(Me.Lbl_Hari2_Takasa)
        Me.Gpb_Keijyo.Controls.Add(Me.Label10)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Uki_Kangen)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Hari1_Takasa)
        Me.Gpb_Keijyo.Controls.Add(Me.Lbl_Hari1_Takasa)
        Me.Gpb_Keijyo.Controls.Add(Me.Label9)
        Me.Gpb_Keijyo.Controls.Add(Me.Label6)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Uki_Long)
        Me.Gpb_Keijyo.Controls.Add(Me.Txt_Uki_Short)
        Me.Gpb_Keijyo.Controls.Add(Me.Label1)
        Me.Gpb_Keijyo.Location = New System.Drawing.Point(17, 159)
        Me.Gpb_Keijyo.Name = "Gpb_Keijyo"
        Me.Gpb_Keijyo.Size = New System.Drawing.Size(293, 221)
        Me.Gpb_Keijyo.TabIndex = 4
        Me.Gpb_Keijyo.TabStop = False
        Me.Gpb_Keijyo.Text = "形状(m)"
        '
        'Txt_Hari2_L
        '
        Me.Txt_Hari2_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Hari2_L.Location = New System.Drawing.Point(200, 93)
        Me.Txt_Hari2_L.Name = "Txt_Hari2_L"
        Me.Txt_Hari2_L.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Hari2_L.TabIndex = 3
        Me.Txt_Hari2_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Hari2_L
        '
        Me.Lbl_Hari2_L.AutoSize = True
        Me.Lbl_Hari2_L.Location = New System.Drawing.Point(19, 96)
        Me.Lbl_Hari2_L.Name = "Lbl_Hari2_L"
        Me.Lbl_Hari2_L.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_Hari2_L.TabIndex = 26
        Me.Lbl_Hari2_L.Text = "d：横梁(2)の長さ"
        '
        'Txt_Hari1_L
        '
        Me.Txt_Hari1_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Hari1_L.Location = New System.Drawing.Point(200, 45)
        Me.Txt_Hari1_L.Name = "Txt_Hari1_L"
        Me.Txt_Hari1_L.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Hari1_L.TabIndex = 1
        Me.Txt_Hari1_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Hari1_L
        '
        Me.Lbl_Hari1_L.AutoSize = True
        Me.Lbl_Hari1_L.Location = New System.Drawing.Point(19, 48)
        Me.Lbl_Hari1_L.Name = "Lbl_Hari1_L"
        Me.Lbl_Hari1_L.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_Hari1_L.TabIndex = 24
        Me.Lbl_Hari1_L.Text = "b：横梁(1)の長さ"
        '
        'Txt_Uki_Kissui
        '
        Me.Txt_Uki_Kissui.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Uki_Kissui.Location = New System.Drawing.Point(200, 189)
        Me.Txt_Uki_Kissui.Name = "Txt_Uki_Kissui"
        Me.Txt_Uki_Kissui.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Uki_Kissui.TabIndex = 7
        Me.Txt_Uki_Kissui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Hari2_Takasa
        '
        Me.Txt_Hari2_Takasa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Hari2_Takasa.Location = New System.Drawing.Point(200, 69)
        Me.Txt_Hari2_Takasa.Name = "Txt_Hari2_Takasa"
        Me.Txt_Hari2_Takasa.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Hari2_Takasa.TabIndex = 2
        Me.Txt_Hari2_Takasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Hari2_Takasa
        '
        Me.Lbl_Hari2_Takasa.AutoSize = True
        Me.Lbl_Hari2_Takasa.Location = New System.Drawing.Point(18, 72)
        Me.Lbl_Hari2_Takasa.Name = "Lbl_Hari2_Takasa"
        Me.Lbl_Hari2_Takasa.Size = New System.Drawing.Size(154, 15)
        Me.Lbl_Hari2_Takasa.TabIndex = 20
        Me.Lbl_Hari2_Takasa.Text = "c：杭No3、4の杭頭標高"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 15)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "h：浮桟橋の喫水"
        '
        'Txt_Uki_Kangen
        '
        Me.Txt_Uki_Kangen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Uki_Kangen.Location = New System.Drawing.Point(200, 165)
        Me.Txt_Uki_Kangen.Name = "Txt_Uki_Kangen"
        Me.Txt_Uki_Kangen.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Uki_Kangen.TabIndex = 6
        Me.Txt_Uki_Kangen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Hari1_Takasa
        '
        Me.Txt_Hari1_Takasa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Hari1_Takasa.Location = New System.Drawing.Point(200, 21)
        Me.Txt_Hari1_Takasa.Name = "Txt_Hari1_Takasa"
        Me.Txt_Hari1_Takasa.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Hari1_Takasa.TabIndex = 0
        Me.Txt_Hari1_Takasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Hari1_Takasa
        '
        Me.Lbl_Hari1_Takasa.AutoSize = True
        Me.Lbl_Hari1_Takasa.Location = New System.Drawing.Point(19, 24)
        Me.Lbl_Hari1_Takasa.Name = "Lbl_Hari1_Takasa"
        Me.Lbl_Hari1_Takasa.Size = New System.Drawing.Size(153, 15)
        Me.Lbl_Hari1_Takasa.TabIndex = 10
        Me.Lbl_Hari1_Takasa.Text = "a：杭No1、2の杭頭標高"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 15)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "g：浮桟橋の乾舷高"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "e：浮桟橋の長手"
        '
        'Txt_Uki_Long
        '
        Me.Txt_Uki_Long.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Uki_Long.Location = New System.Drawing.Point(200, 117)
        Me.Txt_Uki_Long.Name = "Txt_Uki_Long"
        Me.Txt_Uki_Long.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Uki_Long.TabIndex = 4
        Me.Txt_Uki_Long.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Uki_Short
        '
        Me.Txt_Uki_Short.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Uki_Short.Location = New System.Drawing.Point(200, 141)
        Me.Txt_Uki_Short.Name = "Txt_Uki_Short"
        Me.Txt_Uki_Short.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Uki_Short.TabIndex = 5
        Me.Txt_Uki_Short.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "f：浮桟橋の短手"
        '
        'Gpb_Name
        '
        Me.Gpb_Name.Controls.Add(Me.Txt_GyomName)
        Me.Gpb_Name.Location = New System.Drawing.Point(17, 27)
        Me.Gpb_Name.Name = "Gpb_Name"
        Me.Gpb_Name.Size = New System.Drawing.Size(440, 47)
        Me.Gpb_Name.TabIndex = 0
        Me.Gpb_Name.TabStop = False
        Me.Gpb_Name.Text = "業務名称"
        '
        'Txt_GyomName
        '
        Me.Txt_GyomName.Location = New System.Drawing.Point(12, 18)
        Me.Txt_GyomName.Name = "Txt_GyomName"
        Me.Txt_GyomName.Size = New System.Drawing.Size(412, 22)
        Me.Txt_GyomName.TabIndex = 0
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.TabPage6)
        Me.Tab_C002.Controls.Add(Me.TabPage7)
        Me.Tab_C002.Controls.Add(Me.TabPage1)
        Me.Tab_C002.Controls.Add(Me.TabPage8)
        Me.Tab_C002.Controls.Add(Me.TabPage9)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(165, 270)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(940, 563)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 26
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Bt_Help0200)
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 28)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(932, 531)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "波条件"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Bt_Help0200
        '
        Me.Bt_Help0200.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0200.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0200.Name = "Bt_Help0200"
        Me.Bt_Help0200.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0200.TabIndex = 222
        Me.Bt_Help0200.Text = "ヘルプ"
        Me.Bt_Help0200.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Grp_Fmnu)
        Me.GroupBox3.Controls.Add(Me.Panel39)
        Me.GroupBox3.Controls.Add(Me.Panel42)
        Me.GroupBox3.Controls.Add(Me.Grp_NamiSki)
        Me.GroupBox3.Controls.Add(Me.Panel92)
        Me.GroupBox3.Controls.Add(Me.Panel40)
        Me.GroupBox3.Controls.Add(Me.Panel110)
        Me.GroupBox3.Controls.Add(Me.Panel41)
        Me.GroupBox3.Controls.Add(Me.Panel111)
        Me.GroupBox3.Controls.Add(Me.Panel38)
        Me.GroupBox3.Controls.Add(Me.Panel97)
        Me.GroupBox3.Controls.Add(Me.GridofWave)
        Me.GroupBox3.Controls.Add(Me.Grp_Pmnu)
        Me.GroupBox3.Location = New System.Drawing.Point(30, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(651, 445)
        Me.GroupBox3.TabIndex = 224
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "波圧に関する設定"
        '
        'Grp_Fmnu
        '
        Me.Grp_Fmnu.Controls.Add(Me.Grp_Fmnu_Add)
        Me.Grp_Fmnu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_Fmnu.Location = New System.Drawing.Point(24, 240)
        Me.Grp_Fmnu.Name = "Grp_Fmnu"
        Me.Grp_Fmnu.Size = New System.Drawing.Size(300, 128)
        Me.Grp_Fmnu.TabIndex = 224
        Me.Grp_Fmnu.TabStop = False
        Me.Grp_Fmnu.Text = "浮体式係船岸施工マニュアル"
        '
        'Grp_Fmnu_Add
        '
        Me.Grp_Fmnu_Add.Controls.Add(Me.Txt_Fmnu_Add_L)
        Me.Grp_Fmnu_Add.Controls.Add(Me.Label198)
        Me.Grp_Fmnu_Add.Controls.Add(Me.Txt_Fmnu_Add_S)
        Me.Grp_Fmnu_Add.Controls.Add(Me.Label200)
        Me.Grp_Fmnu_Add.Location = New System.Drawing.Point(22, 30)
        Me.Grp_Fmnu_Add.Name = "Grp_Fmnu_Add"
        Me.Grp_Fmnu_Add.Size = New System.Drawing.Size(254, 82)
        Me.Grp_Fmnu_Add.TabIndex = 223
        Me.Grp_Fmnu_Add.TabStop = False
        Me.Grp_Fmnu_Add.Text = "係留船舶による受圧面積の加算(m2)"
        '
        'Txt_Fmnu_Add_L
        '
        Me.Txt_Fmnu_Add_L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Fmnu_Add_L.Location = New System.Drawing.Point(152, 24)
        Me.Txt_Fmnu_Add_L.Name = "Txt_Fmnu_Add_L"
        Me.Txt_Fmnu_Add_L.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Fmnu_Add_L.TabIndex = 0
        Me.Txt_Fmnu_Add_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label198
        '
        Me.Label198.Location = New System.Drawing.Point(14, 26)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(110, 18)
        Me.Label198.TabIndex = 49
        Me.Label198.Text = "長手直角方向"
        '
        'Txt_Fmnu_Add_S
        '
        Me.Txt_Fmnu_Add_S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Fmnu_Add_S.Location = New System.Drawing.Point(152, 48)
        Me.Txt_Fmnu_Add_S.Name = "Txt_Fmnu_Add_S"
        Me.Txt_Fmnu_Add_S.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Fmnu_Add_S.TabIndex = 1
        Me.Txt_Fmnu_Add_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label200
        '
        Me.Label200.Location = New System.Drawing.Point(13, 50)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(110, 18)
        Me.Label200.TabIndex = 50
        Me.Label200.Text = "短手直角方向"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label204)
        Me.Panel39.Location = New System.Drawing.Point(96, 40)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(79, 49)
        Me.Panel39.TabIndex = 180
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label204.Location = New System.Drawing.Point(21, 9)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(37, 30)
        Me.Label204.TabIndex = 16
        Me.Label204.Text = "潮位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label210)
        Me.Panel42.Location = New System.Drawing.Point(174, 40)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(79, 49)
        Me.Panel42.TabIndex = 182
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label210.Location = New System.Drawing.Point(5, 9)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(67, 30)
        Me.Label210.TabIndex = 16
        Me.Label210.Text = "設計波高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m)"
        '
        'Grp_NamiSki
        '
        Me.Grp_NamiSki.Controls.Add(Me.Rdb_NamiSki_Futai)
        Me.Grp_NamiSki.Controls.Add(Me.Rdb_NamiSki_Pleasure)
        Me.Grp_NamiSki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_NamiSki.Location = New System.Drawing.Point(24, 164)
        Me.Grp_NamiSki.Name = "Grp_NamiSki"
        Me.Grp_NamiSki.Size = New System.Drawing.Size(300, 64)
        Me.Grp_NamiSki.TabIndex = 1
        Me.Grp_NamiSki.TabStop = False
        Me.Grp_NamiSki.Text = "波圧算定式の設計法"
        '
        'Rdb_NamiSki_Futai
        '
        Me.Rdb_NamiSki_Futai.AutoSize = True
        Me.Rdb_NamiSki_Futai.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_NamiSki_Futai.Name = "Rdb_NamiSki_Futai"
        Me.Rdb_NamiSki_Futai.Size = New System.Drawing.Size(230, 19)
        Me.Rdb_NamiSki_Futai.TabIndex = 0
        Me.Rdb_NamiSki_Futai.TabStop = True
        Me.Rdb_NamiSki_Futai.Text = "浮体式係船岸設計施工マニュアル"
        Me.Rdb_NamiSki_Futai.UseVisualStyleBackColor = True
        '
        'Rdb_NamiSki_Pleasure
        '
        Me.Rdb_NamiSki_Pleasure.AutoSize = True
        Me.Rdb_NamiSki_Pleasure.Location = New System.Drawing.Point(12, 38)
        Me.Rdb_NamiSki_Pleasure.Name = "Rdb_NamiSki_Pleasure"
        Me.Rdb_NamiSki_Pleasure.Size = New System.Drawing.Size(261, 19)
        Me.Rdb_NamiSki_Pleasure.TabIndex = 1
        Me.Rdb_NamiSki_Pleasure.TabStop = True
        Me.Rdb_NamiSki_Pleasure.Text = "プレジャーボート用浮桟橋設計マニュアル"
        Me.Rdb_NamiSki_Pleasure.UseVisualStyleBackColor = True
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Txt_nini)
        Me.Panel92.Location = New System.Drawing.Point(96, 130)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(79, 22)
        Me.Panel92.TabIndex = 187
        '
        'Txt_nini
        '
        Me.Txt_nini.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_nini.Location = New System.Drawing.Point(2, 2)
        Me.Txt_nini.Name = "Txt_nini"
        Me.Txt_nini.Size = New System.Drawing.Size(65, 18)
        Me.Txt_nini.TabIndex = 16
        Me.Txt_nini.Text = "0.000"
        Me.Txt_nini.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label205)
        Me.Panel40.Location = New System.Drawing.Point(27, 88)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(70, 22)
        Me.Panel40.TabIndex = 181
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label205.Location = New System.Drawing.Point(13, 2)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(42, 15)
        Me.Label205.TabIndex = 16
        Me.Label205.Text = "H.W.L"
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Txt_LWL)
        Me.Panel110.Location = New System.Drawing.Point(96, 109)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(79, 22)
        Me.Panel110.TabIndex = 186
        '
        'Txt_LWL
        '
        Me.Txt_LWL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_LWL.Location = New System.Drawing.Point(2, 2)
        Me.Txt_LWL.Name = "Txt_LWL"
        Me.Txt_LWL.Size = New System.Drawing.Size(65, 18)
        Me.Txt_LWL.TabIndex = 16
        Me.Txt_LWL.Text = "0.000"
        Me.Txt_LWL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label207)
        Me.Panel41.Location = New System.Drawing.Point(27, 109)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(70, 22)
        Me.Panel41.TabIndex = 183
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.Location = New System.Drawing.Point(14, 3)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(40, 15)
        Me.Label207.TabIndex = 16
        Me.Label207.Text = "L.W.L"
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Txt_HWL)
        Me.Panel111.Location = New System.Drawing.Point(96, 88)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(79, 22)
        Me.Panel111.TabIndex = 185
        '
        'Txt_HWL
        '
        Me.Txt_HWL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_HWL.Location = New System.Drawing.Point(2, 2)
        Me.Txt_HWL.Name = "Txt_HWL"
        Me.Txt_HWL.Size = New System.Drawing.Size(65, 18)
        Me.Txt_HWL.TabIndex = 16
        Me.Txt_HWL.Text = "0.000"
        Me.Txt_HWL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Location = New System.Drawing.Point(27, 40)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(70, 49)
        Me.Panel38.TabIndex = 179
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label36)
        Me.Panel97.Location = New System.Drawing.Point(27, 130)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(70, 22)
        Me.Panel97.TabIndex = 184
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(1, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 15)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "任意潮位"
        '
        'GridofWave
        '
        Me.GridofWave.AEC_Cell_Col_Flg = True
        Me.GridofWave.AEC_Cell_EditFlg = True
        Me.GridofWave.AEC_Cell_MAX_Value = 0
        Me.GridofWave.AEC_Cell_MIN_Value = 0
        Me.GridofWave.AEC_Cell_TxtEditFlg = True
        Me.GridofWave.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofWave.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofWave.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofWave.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofWave.AEC_EnterFlg = False
        Me.GridofWave.AEC_GridName = ""
        Me.GridofWave.AEC_Gyo_CFlg = False
        Me.GridofWave.AEC_Gyo_Nmax = 0
        Me.GridofWave.AEC_HelpMsgCtl = Nothing
        Me.GridofWave.AEC_HelpMsgFlag = False
        Me.GridofWave.Aec_Img_Click_Flg = True
        Me.GridofWave.AEC_Img_Enb_Change = 0
        Me.GridofWave.AEC_KeyCmdDelFlg = False
        Me.GridofWave.AEC_LeaveEv_Flg = 0
        Me.GridofWave.AEC_LineMenuFlag = False
        Me.GridofWave.AEC_LineNoFlag = False
        Me.GridofWave.AEC_ReadOnly_Flg = False
        Me.GridofWave.AEC_RowCount = 0
        Me.GridofWave.AEC_SelectCellColor_Flg = False
        Me.GridofWave.AEC_Txt_Enb_Change = 0
        Me.GridofWave.AllowUserToAddRows = False
        Me.GridofWave.AllowUserToDeleteRows = False
        Me.GridofWave.AllowUserToResizeColumns = False
        Me.GridofWave.AllowUserToResizeRows = False
        Me.GridofWave.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofWave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofWave.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofWave.Location = New System.Drawing.Point(96, 40)
        Me.GridofWave.Name = "GridofWave"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofWave.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofWave.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofWave.RowTemplate.Height = 18
        Me.GridofWave.ShowCellToolTips = False
        Me.GridofWave.Size = New System.Drawing.Size(157, 112)
        Me.GridofWave.TabIndex = 0
        '
        'Grp_Pmnu
        '
        Me.Grp_Pmnu.Controls.Add(Me.PictureBox7)
        Me.Grp_Pmnu.Controls.Add(Me.Label217)
        Me.Grp_Pmnu.Controls.Add(Me.GroupBox6)
        Me.Grp_Pmnu.Controls.Add(Me.Txt_Pmnu_Kissui)
        Me.Grp_Pmnu.Controls.Add(Me.Label214)
        Me.Grp_Pmnu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_Pmnu.Location = New System.Drawing.Point(24, 240)
        Me.Grp_Pmnu.Name = "Grp_Pmnu"
        Me.Grp_Pmnu.Size = New System.Drawing.Size(617, 194)
        Me.Grp_Pmnu.TabIndex = 225
        Me.Grp_Pmnu.TabStop = False
        Me.Grp_Pmnu.Text = "プレジャーボート用浮桟橋設計マニュアル"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Black
        Me.PictureBox7.ErrorImage = Nothing
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(294, 16)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(304, 164)
        Me.PictureBox7.TabIndex = 225
        Me.PictureBox7.TabStop = False
        '
        'Label217
        '
        Me.Label217.ForeColor = System.Drawing.Color.Blue
        Me.Label217.Location = New System.Drawing.Point(13, 129)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(275, 19)
        Me.Label217.TabIndex = 206
        Me.Label217.Text = "※浮桟橋と係留船舶を箱型の浮体とみなす"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Txt_Pmnu_S_ShipL)
        Me.GroupBox6.Controls.Add(Me.Label215)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(26, 56)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(250, 60)
        Me.GroupBox6.TabIndex = 224
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "短手直角方向"
        '
        'Txt_Pmnu_S_ShipL
        '
        Me.Txt_Pmnu_S_ShipL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Pmnu_S_ShipL.Location = New System.Drawing.Point(144, 22)
        Me.Txt_Pmnu_S_ShipL.Name = "Txt_Pmnu_S_ShipL"
        Me.Txt_Pmnu_S_ShipL.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Pmnu_S_ShipL.TabIndex = 0
        Me.Txt_Pmnu_S_ShipL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label215
        '
        Me.Label215.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label215.Location = New System.Drawing.Point(14, 26)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(118, 18)
        Me.Label215.TabIndex = 49
        Me.Label215.Text = "a：船舶の長さ(m)"
        '
        'Txt_Pmnu_Kissui
        '
        Me.Txt_Pmnu_Kissui.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Pmnu_Kissui.Location = New System.Drawing.Point(168, 28)
        Me.Txt_Pmnu_Kissui.Name = "Txt_Pmnu_Kissui"
        Me.Txt_Pmnu_Kissui.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Pmnu_Kissui.TabIndex = 51
        Me.Txt_Pmnu_Kissui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label214
        '
        Me.Label214.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label214.Location = New System.Drawing.Point(42, 30)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(120, 18)
        Me.Label214.TabIndex = 53
        Me.Label214.Text = "浮体の喫水(m)"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Bt_Help0201)
        Me.TabPage7.Controls.Add(Me.Grp_Kaze)
        Me.TabPage7.Location = New System.Drawing.Point(4, 28)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(932, 531)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "風荷重"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Bt_Help0201
        '
        Me.Bt_Help0201.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0201.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0201.Name = "Bt_Help0201"
        Me.Bt_Help0201.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0201.TabIndex = 222
        Me.Bt_Help0201.Text = "ヘルプ"
        Me.Bt_Help0201.UseVisualStyleBackColor = True
        '
        'Grp_Kaze
        '
        Me.Grp_Kaze.Controls.Add(Me.Grp_RrkKaze)
        Me.Grp_Kaze.Controls.Add(Me.Txt_Kaze_Density)
        Me.Grp_Kaze.Controls.Add(Me.Grp_UkiKaze)
        Me.Grp_Kaze.Controls.Add(Me.Txt_Kaze_Speed)
        Me.Grp_Kaze.Controls.Add(Me.Label117)
        Me.Grp_Kaze.Controls.Add(Me.Label118)
        Me.Grp_Kaze.Location = New System.Drawing.Point(30, 30)
        Me.Grp_Kaze.Name = "Grp_Kaze"
        Me.Grp_Kaze.Size = New System.Drawing.Size(350, 432)
        Me.Grp_Kaze.TabIndex = 0
        Me.Grp_Kaze.TabStop = False
        Me.Grp_Kaze.Text = "風荷重に関する設定"
        '
        'Grp_RrkKaze
        '
        Me.Grp_RrkKaze.Controls.Add(Me.Label143)
        Me.Grp_RrkKaze.Controls.Add(Me.Txt_RrkKaze_Keisu)
        Me.Grp_RrkKaze.Controls.Add(Me.Label144)
        Me.Grp_RrkKaze.Controls.Add(Me.Txt_RrkKaze_Gasuto)
        Me.Grp_RrkKaze.Controls.Add(Me.Label145)
        Me.Grp_RrkKaze.Controls.Add(Me.Txt_RrkKaze_A)
        Me.Grp_RrkKaze.Controls.Add(Me.Grp_RrkKaze_Direct)
        Me.Grp_RrkKaze.Location = New System.Drawing.Point(20, 228)
        Me.Grp_RrkKaze.Name = "Grp_RrkKaze"
        Me.Grp_RrkKaze.Size = New System.Drawing.Size(316, 181)
        Me.Grp_RrkKaze.TabIndex = 3
        Me.Grp_RrkKaze.TabStop = False
        Me.Grp_RrkKaze.Text = "連絡橋に作用"
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(15, 75)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(140, 18)
        Me.Label143.TabIndex = 44
        Me.Label143.Text = "抗力係数"
        '
        'Txt_RrkKaze_Keisu
        '
        Me.Txt_RrkKaze_Keisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_RrkKaze_Keisu.Location = New System.Drawing.Point(208, 75)
        Me.Txt_RrkKaze_Keisu.Name = "Txt_RrkKaze_Keisu"
        Me.Txt_RrkKaze_Keisu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_RrkKaze_Keisu.TabIndex = 2
        Me.Txt_RrkKaze_Keisu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(15, 51)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(140, 18)
        Me.Label144.TabIndex = 42
        Me.Label144.Text = "ガスト応答係数"
        '
        'Txt_RrkKaze_Gasuto
        '
        Me.Txt_RrkKaze_Gasuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_RrkKaze_Gasuto.Location = New System.Drawing.Point(208, 51)
        Me.Txt_RrkKaze_Gasuto.Name = "Txt_RrkKaze_Gasuto"
        Me.Txt_RrkKaze_Gasuto.Size = New System.Drawing.Size(82, 22)
        Me.Txt_RrkKaze_Gasuto.TabIndex = 1
        Me.Txt_RrkKaze_Gasuto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(16, 28)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(140, 18)
        Me.Label145.TabIndex = 41
        Me.Label145.Text = "有効投影面積（m2）"
        '
        'Txt_RrkKaze_A
        '
        Me.Txt_RrkKaze_A.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_RrkKaze_A.Location = New System.Drawing.Point(208, 27)
        Me.Txt_RrkKaze_A.Name = "Txt_RrkKaze_A"
        Me.Txt_RrkKaze_A.Size = New System.Drawing.Size(82, 22)
        Me.Txt_RrkKaze_A.TabIndex = 0
        Me.Txt_RrkKaze_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grp_RrkKaze_Direct
        '
        Me.Grp_RrkKaze_Direct.Controls.Add(Me.Rdb_RrkKaze_Direct_Long)
        Me.Grp_RrkKaze_Direct.Controls.Add(Me.Rdb_RrkKaze_Direct_Short)
        Me.Grp_RrkKaze_Direct.Location = New System.Drawing.Point(19, 106)
        Me.Grp_RrkKaze_Direct.Name = "Grp_RrkKaze_Direct"
        Me.Grp_RrkKaze_Direct.Size = New System.Drawing.Size(165, 64)
        Me.Grp_RrkKaze_Direct.TabIndex = 3
        Me.Grp_RrkKaze_Direct.TabStop = False
        Me.Grp_RrkKaze_Direct.Text = "検討方向"
        '
        'Rdb_RrkKaze_Direct_Long
        '
        Me.Rdb_RrkKaze_Direct_Long.AutoSize = True
        Me.Rdb_RrkKaze_Direct_Long.Location = New System.Drawing.Point(12, 18)
        Me.Rdb_RrkKaze_Direct_Long.Name = "Rdb_RrkKaze_Direct_Long"
        Me.Rdb_RrkKaze_Direct_Long.Size = New System.Drawing.Size(115, 19)
        Me.Rdb_RrkKaze_Direct_Long.TabIndex = 0
        Me.Rdb_RrkKaze_Direct_Long.TabStop = True
        Me.Rdb_RrkKaze_Direct_Long.Text = "長手直角方向"
        Me.Rdb_RrkKaze_Direct_Long.UseVisualStyleBackColor = True
        '
        'Rdb_RrkKaze_Direct_Short
        '
        Me.Rdb_RrkKaze_Direct_Short.AutoSize = True
        Me.Rdb_RrkKaze_Direct_Short.Location = New System.Drawing.Point(12, 38)
        Me.Rdb_RrkKaze_Direct_Short.Name = "Rdb_RrkKaze_Direct_Short"
        Me.Rdb_RrkKaze_Direct_Short.Size = New System.Drawing.Size(115, 19)
        Me.Rdb_RrkKaze_Direct_Short.TabIndex = 1
        Me.Rdb_RrkKaze_Direct_Short.TabStop = True
        Me.Rdb_RrkKaze_Direct_Short.Text = "短手直角方向"
        Me.Rdb_RrkKaze_Direct_Short.UseVisualStyleBackColor = True
    End Sub

End Class
