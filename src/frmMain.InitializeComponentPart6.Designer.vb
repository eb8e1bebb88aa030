Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_P103.Controls.Add(Me.Gpb_BbnShiji)
        Me.Tab_P103.Controls.Add(Me.Gpb_BbnOryk)
        Me.Tab_P103.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P103.Name = "Tab_P103"
        Me.Tab_P103.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P103.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P103.TabIndex = 2
        Me.Tab_P103.Text = "部分係数(H30)"
        Me.Tab_P103.UseVisualStyleBackColor = True
        '
        'Bt_Help0103
        '
        Me.Bt_Help0103.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0103.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0103.Name = "Bt_Help0103"
        Me.Bt_Help0103.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0103.TabIndex = 222
        Me.Bt_Help0103.Text = "ヘルプ"
        Me.Bt_Help0103.UseVisualStyleBackColor = True
        '
        'Gpb_BbnShiji
        '
        Me.Gpb_BbnShiji.Controls.Add(Me.Gpb_BbnShiji_Hiki)
        Me.Gpb_BbnShiji.Controls.Add(Me.Gpb_BbnShiji_Oshi)
        Me.Gpb_BbnShiji.Location = New System.Drawing.Point(303, 59)
        Me.Gpb_BbnShiji.Name = "Gpb_BbnShiji"
        Me.Gpb_BbnShiji.Size = New System.Drawing.Size(289, 311)
        Me.Gpb_BbnShiji.TabIndex = 1
        Me.Gpb_BbnShiji.TabStop = False
        Me.Gpb_BbnShiji.Text = "支持力"
        '
        'Gpb_BbnShiji_Hiki
        '
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Label37)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Label38)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_m2)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_Teiko2)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_Kjyu2)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_m1)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Label39)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_Teiko1)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Label40)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Txt_BbnSijiHiki_Kjyu1)
        Me.Gpb_BbnShiji_Hiki.Controls.Add(Me.Label41)
        Me.Gpb_BbnShiji_Hiki.Location = New System.Drawing.Point(21, 161)
        Me.Gpb_BbnShiji_Hiki.Name = "Gpb_BbnShiji_Hiki"
        Me.Gpb_BbnShiji_Hiki.Size = New System.Drawing.Size(244, 136)
        Me.Gpb_BbnShiji_Hiki.TabIndex = 1
        Me.Gpb_BbnShiji_Hiki.TabStop = False
        Me.Gpb_BbnShiji_Hiki.Text = "引抜"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(152, 32)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 15)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "異常時"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(97, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(37, 15)
        Me.Label38.TabIndex = 43
        Me.Label38.Text = "常時"
        '
        'Txt_BbnSijiHiki_m2
        '
        Me.Txt_BbnSijiHiki_m2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_m2.Location = New System.Drawing.Point(149, 98)
        Me.Txt_BbnSijiHiki_m2.Name = "Txt_BbnSijiHiki_m2"
        Me.Txt_BbnSijiHiki_m2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_m2.TabIndex = 5
        Me.Txt_BbnSijiHiki_m2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiHiki_Teiko2
        '
        Me.Txt_BbnSijiHiki_Teiko2.Enabled = False
        Me.Txt_BbnSijiHiki_Teiko2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_Teiko2.Location = New System.Drawing.Point(149, 74)
        Me.Txt_BbnSijiHiki_Teiko2.Name = "Txt_BbnSijiHiki_Teiko2"
        Me.Txt_BbnSijiHiki_Teiko2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_Teiko2.TabIndex = 3
        Me.Txt_BbnSijiHiki_Teiko2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiHiki_Kjyu2
        '
        Me.Txt_BbnSijiHiki_Kjyu2.Enabled = False
        Me.Txt_BbnSijiHiki_Kjyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_Kjyu2.Location = New System.Drawing.Point(149, 50)
        Me.Txt_BbnSijiHiki_Kjyu2.Name = "Txt_BbnSijiHiki_Kjyu2"
        Me.Txt_BbnSijiHiki_Kjyu2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_Kjyu2.TabIndex = 1
        Me.Txt_BbnSijiHiki_Kjyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiHiki_m1
        '
        Me.Txt_BbnSijiHiki_m1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_m1.Location = New System.Drawing.Point(85, 98)
        Me.Txt_BbnSijiHiki_m1.Name = "Txt_BbnSijiHiki_m1"
        Me.Txt_BbnSijiHiki_m1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_m1.TabIndex = 4
        Me.Txt_BbnSijiHiki_m1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 101)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 15)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "調整係数"
        '
        'Txt_BbnSijiHiki_Teiko1
        '
        Me.Txt_BbnSijiHiki_Teiko1.Enabled = False
        Me.Txt_BbnSijiHiki_Teiko1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_Teiko1.Location = New System.Drawing.Point(85, 74)
        Me.Txt_BbnSijiHiki_Teiko1.Name = "Txt_BbnSijiHiki_Teiko1"
        Me.Txt_BbnSijiHiki_Teiko1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_Teiko1.TabIndex = 2
        Me.Txt_BbnSijiHiki_Teiko1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(27, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 15)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "抵抗項"
        '
        'Txt_BbnSijiHiki_Kjyu1
        '
        Me.Txt_BbnSijiHiki_Kjyu1.Enabled = False
        Me.Txt_BbnSijiHiki_Kjyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiHiki_Kjyu1.Location = New System.Drawing.Point(85, 50)
        Me.Txt_BbnSijiHiki_Kjyu1.Name = "Txt_BbnSijiHiki_Kjyu1"
        Me.Txt_BbnSijiHiki_Kjyu1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiHiki_Kjyu1.TabIndex = 0
        Me.Txt_BbnSijiHiki_Kjyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(27, 54)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 15)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "荷重項"
        '
        'Gpb_BbnShiji_Oshi
        '
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Label328)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Label329)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_m2)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_Teiko2)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_Kjyu2)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_m1)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Label330)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_Teiko1)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Label333)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Txt_BbnSijiOshi_Kjyu1)
        Me.Gpb_BbnShiji_Oshi.Controls.Add(Me.Label334)
        Me.Gpb_BbnShiji_Oshi.Location = New System.Drawing.Point(21, 19)
        Me.Gpb_BbnShiji_Oshi.Name = "Gpb_BbnShiji_Oshi"
        Me.Gpb_BbnShiji_Oshi.Size = New System.Drawing.Size(244, 136)
        Me.Gpb_BbnShiji_Oshi.TabIndex = 0
        Me.Gpb_BbnShiji_Oshi.TabStop = False
        Me.Gpb_BbnShiji_Oshi.Text = "押込"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(152, 32)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(52, 15)
        Me.Label328.TabIndex = 44
        Me.Label328.Text = "異常時"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(97, 32)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(37, 15)
        Me.Label329.TabIndex = 43
        Me.Label329.Text = "常時"
        '
        'Txt_BbnSijiOshi_m2
        '
        Me.Txt_BbnSijiOshi_m2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_m2.Location = New System.Drawing.Point(149, 98)
        Me.Txt_BbnSijiOshi_m2.Name = "Txt_BbnSijiOshi_m2"
        Me.Txt_BbnSijiOshi_m2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_m2.TabIndex = 5
        Me.Txt_BbnSijiOshi_m2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiOshi_Teiko2
        '
        Me.Txt_BbnSijiOshi_Teiko2.Enabled = False
        Me.Txt_BbnSijiOshi_Teiko2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_Teiko2.Location = New System.Drawing.Point(149, 74)
        Me.Txt_BbnSijiOshi_Teiko2.Name = "Txt_BbnSijiOshi_Teiko2"
        Me.Txt_BbnSijiOshi_Teiko2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_Teiko2.TabIndex = 3
        Me.Txt_BbnSijiOshi_Teiko2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiOshi_Kjyu2
        '
        Me.Txt_BbnSijiOshi_Kjyu2.Enabled = False
        Me.Txt_BbnSijiOshi_Kjyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_Kjyu2.Location = New System.Drawing.Point(149, 50)
        Me.Txt_BbnSijiOshi_Kjyu2.Name = "Txt_BbnSijiOshi_Kjyu2"
        Me.Txt_BbnSijiOshi_Kjyu2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_Kjyu2.TabIndex = 1
        Me.Txt_BbnSijiOshi_Kjyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnSijiOshi_m1
        '
        Me.Txt_BbnSijiOshi_m1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_m1.Location = New System.Drawing.Point(85, 98)
        Me.Txt_BbnSijiOshi_m1.Name = "Txt_BbnSijiOshi_m1"
        Me.Txt_BbnSijiOshi_m1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_m1.TabIndex = 4
        Me.Txt_BbnSijiOshi_m1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(12, 101)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(67, 15)
        Me.Label330.TabIndex = 3
        Me.Label330.Text = "調整係数"
        '
        'Txt_BbnSijiOshi_Teiko1
        '
        Me.Txt_BbnSijiOshi_Teiko1.Enabled = False
        Me.Txt_BbnSijiOshi_Teiko1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_Teiko1.Location = New System.Drawing.Point(85, 74)
        Me.Txt_BbnSijiOshi_Teiko1.Name = "Txt_BbnSijiOshi_Teiko1"
        Me.Txt_BbnSijiOshi_Teiko1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_Teiko1.TabIndex = 2
        Me.Txt_BbnSijiOshi_Teiko1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(27, 78)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(52, 15)
        Me.Label333.TabIndex = 2
        Me.Label333.Text = "抵抗項"
        '
        'Txt_BbnSijiOshi_Kjyu1
        '
        Me.Txt_BbnSijiOshi_Kjyu1.Enabled = False
        Me.Txt_BbnSijiOshi_Kjyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnSijiOshi_Kjyu1.Location = New System.Drawing.Point(85, 50)
        Me.Txt_BbnSijiOshi_Kjyu1.Name = "Txt_BbnSijiOshi_Kjyu1"
        Me.Txt_BbnSijiOshi_Kjyu1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnSijiOshi_Kjyu1.TabIndex = 0
        Me.Txt_BbnSijiOshi_Kjyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(27, 54)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(52, 15)
        Me.Label334.TabIndex = 0
        Me.Label334.Text = "荷重項"
        '
        'Gpb_BbnOryk
        '
        Me.Gpb_BbnOryk.Controls.Add(Me.Label354)
        Me.Gpb_BbnOryk.Controls.Add(Me.Label355)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_m2)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_Teiko2)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_Kjyu2)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_m1)
        Me.Gpb_BbnOryk.Controls.Add(Me.Label360)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_Teiko1)
        Me.Gpb_BbnOryk.Controls.Add(Me.Label361)
        Me.Gpb_BbnOryk.Controls.Add(Me.Txt_BbnOryk_Kjyu1)
        Me.Gpb_BbnOryk.Controls.Add(Me.Label362)
        Me.Gpb_BbnOryk.Location = New System.Drawing.Point(46, 59)
        Me.Gpb_BbnOryk.Name = "Gpb_BbnOryk"
        Me.Gpb_BbnOryk.Size = New System.Drawing.Size(242, 147)
        Me.Gpb_BbnOryk.TabIndex = 0
        Me.Gpb_BbnOryk.TabStop = False
        Me.Gpb_BbnOryk.Text = "応力"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(155, 36)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(52, 15)
        Me.Label354.TabIndex = 48
        Me.Label354.Text = "異常時"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(98, 36)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(37, 15)
        Me.Label355.TabIndex = 47
        Me.Label355.Text = "常時"
        '
        'Txt_BbnOryk_m2
        '
        Me.Txt_BbnOryk_m2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_m2.Location = New System.Drawing.Point(151, 103)
        Me.Txt_BbnOryk_m2.Name = "Txt_BbnOryk_m2"
        Me.Txt_BbnOryk_m2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_m2.TabIndex = 5
        Me.Txt_BbnOryk_m2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnOryk_Teiko2
        '
        Me.Txt_BbnOryk_Teiko2.Enabled = False
        Me.Txt_BbnOryk_Teiko2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_Teiko2.Location = New System.Drawing.Point(151, 79)
        Me.Txt_BbnOryk_Teiko2.Name = "Txt_BbnOryk_Teiko2"
        Me.Txt_BbnOryk_Teiko2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_Teiko2.TabIndex = 3
        Me.Txt_BbnOryk_Teiko2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnOryk_Kjyu2
        '
        Me.Txt_BbnOryk_Kjyu2.Enabled = False
        Me.Txt_BbnOryk_Kjyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_Kjyu2.Location = New System.Drawing.Point(151, 55)
        Me.Txt_BbnOryk_Kjyu2.Name = "Txt_BbnOryk_Kjyu2"
        Me.Txt_BbnOryk_Kjyu2.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_Kjyu2.TabIndex = 1
        Me.Txt_BbnOryk_Kjyu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_BbnOryk_m1
        '
        Me.Txt_BbnOryk_m1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_m1.Location = New System.Drawing.Point(87, 103)
        Me.Txt_BbnOryk_m1.Name = "Txt_BbnOryk_m1"
        Me.Txt_BbnOryk_m1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_m1.TabIndex = 4
        Me.Txt_BbnOryk_m1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(14, 106)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(67, 15)
        Me.Label360.TabIndex = 3
        Me.Label360.Text = "調整係数"
        '
        'Txt_BbnOryk_Teiko1
        '
        Me.Txt_BbnOryk_Teiko1.Enabled = False
        Me.Txt_BbnOryk_Teiko1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_Teiko1.Location = New System.Drawing.Point(87, 79)
        Me.Txt_BbnOryk_Teiko1.Name = "Txt_BbnOryk_Teiko1"
        Me.Txt_BbnOryk_Teiko1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_Teiko1.TabIndex = 2
        Me.Txt_BbnOryk_Teiko1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(29, 82)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(52, 15)
        Me.Label361.TabIndex = 2
        Me.Label361.Text = "抵抗項"
        '
        'Txt_BbnOryk_Kjyu1
        '
        Me.Txt_BbnOryk_Kjyu1.Enabled = False
        Me.Txt_BbnOryk_Kjyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_BbnOryk_Kjyu1.Location = New System.Drawing.Point(87, 55)
        Me.Txt_BbnOryk_Kjyu1.Name = "Txt_BbnOryk_Kjyu1"
        Me.Txt_BbnOryk_Kjyu1.Size = New System.Drawing.Size(60, 22)
        Me.Txt_BbnOryk_Kjyu1.TabIndex = 0
        Me.Txt_BbnOryk_Kjyu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(29, 58)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(52, 15)
        Me.Label362.TabIndex = 0
        Me.Label362.Text = "荷重項"
        '
        'Tab_P102
        '
        Me.Tab_P102.Controls.Add(Me.Gpb_Sntn)
        Me.Tab_P102.Controls.Add(Me.Bt_Help0102)
        Me.Tab_P102.Controls.Add(Me.Label201)
        Me.Tab_P102.Controls.Add(Me.Gpb_Sijijyu)
        Me.Tab_P102.Controls.Add(Me.Gpb_Naka24)
        Me.Tab_P102.Controls.Add(Me.Gpb_Naka29)
        Me.Tab_P102.Controls.Add(Me.Gpb_Dasetu)
        Me.Tab_P102.Controls.Add(Me.Gpb_UchiN)
        Me.Tab_P102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P102.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P102.Name = "Tab_P102"
        Me.Tab_P102.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P102.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P102.TabIndex = 3
        Me.Tab_P102.Text = "支持力"
        Me.Tab_P102.UseVisualStyleBackColor = True
        '
        'Gpb_Sntn
        '
        Me.Gpb_Sntn.Controls.Add(Me.Chk_Sji_Sntn)
        Me.Gpb_Sntn.Controls.Add(Me.GridofKuiSeko)
        Me.Gpb_Sntn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Sntn.Location = New System.Drawing.Point(21, 361)
        Me.Gpb_Sntn.Name = "Gpb_Sntn"
        Me.Gpb_Sntn.Size = New System.Drawing.Size(691, 164)
        Me.Gpb_Sntn.TabIndex = 224
        Me.Gpb_Sntn.TabStop = False
        Me.Gpb_Sntn.Text = "杭先端条件"
        '
        'Chk_Sji_Sntn
        '
        Me.Chk_Sji_Sntn.AutoSize = True
        Me.Chk_Sji_Sntn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Sji_Sntn.Location = New System.Drawing.Point(14, 23)
        Me.Chk_Sji_Sntn.Name = "Chk_Sji_Sntn"
        Me.Chk_Sji_Sntn.Size = New System.Drawing.Size(208, 19)
        Me.Chk_Sji_Sntn.TabIndex = 225
        Me.Chk_Sji_Sntn.Text = "杭毎に杭先端条件を設定する"
        Me.Chk_Sji_Sntn.UseVisualStyleBackColor = True
        '
        'GridofKuiSeko
        '
        Me.GridofKuiSeko.AEC_Cell_Col_Flg = True
        Me.GridofKuiSeko.AEC_Cell_EditFlg = True
        Me.GridofKuiSeko.AEC_Cell_MAX_Value = 0
        Me.GridofKuiSeko.AEC_Cell_MIN_Value = 0
        Me.GridofKuiSeko.AEC_Cell_TxtEditFlg = True
        Me.GridofKuiSeko.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSeko.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSeko.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSeko.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSeko.AEC_EnterFlg = False
        Me.GridofKuiSeko.AEC_GridName = ""
        Me.GridofKuiSeko.AEC_Gyo_CFlg = False
        Me.GridofKuiSeko.AEC_Gyo_Nmax = 0
        Me.GridofKuiSeko.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSeko.AEC_HelpMsgFlag = False
        Me.GridofKuiSeko.Aec_Img_Click_Flg = True
        Me.GridofKuiSeko.AEC_Img_Enb_Change = 0
        Me.GridofKuiSeko.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSeko.AEC_LeaveEv_Flg = 0
        Me.GridofKuiSeko.AEC_LineMenuFlag = False
        Me.GridofKuiSeko.AEC_LineNoFlag = False
        Me.GridofKuiSeko.AEC_ReadOnly_Flg = False
        Me.GridofKuiSeko.AEC_RowCount = 0
        Me.GridofKuiSeko.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSeko.AEC_Txt_Enb_Change = 0
        Me.GridofKuiSeko.AllowUserToAddRows = False
        Me.GridofKuiSeko.AllowUserToDeleteRows = False
        Me.GridofKuiSeko.AllowUserToResizeColumns = False
        Me.GridofKuiSeko.AllowUserToResizeRows = False
        Me.GridofKuiSeko.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle111.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle111.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle111.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle111.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle111.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle111
        Me.GridofKuiSeko.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle112.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle112.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle112.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle112.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle112.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSeko.DefaultCellStyle = DataGridViewCellStyle112
        Me.GridofKuiSeko.Location = New System.Drawing.Point(14, 48)
        Me.GridofKuiSeko.Name = "GridofKuiSeko"
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle113.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle113.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle113.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle113.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle113.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle113.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.RowHeadersDefaultCellStyle = DataGridViewCellStyle113
        Me.GridofKuiSeko.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSeko.RowTemplate.Height = 18
        Me.GridofKuiSeko.ShowCellToolTips = False
        Me.GridofKuiSeko.Size = New System.Drawing.Size(637, 109)
        Me.GridofKuiSeko.TabIndex = 3
        '
        'Bt_Help0102
        '
        Me.Bt_Help0102.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0102.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0102.Name = "Bt_Help0102"
        Me.Bt_Help0102.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0102.TabIndex = 223
        Me.Bt_Help0102.Text = "ヘルプ"
        Me.Bt_Help0102.UseVisualStyleBackColor = True
        '
        'Label201
        '
        Me.Label201.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Red
        Me.Label201.Location = New System.Drawing.Point(16, 233)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(375, 31)
        Me.Label201.TabIndex = 222
        Me.Label201.Text = "(※) 「現況の腐食量」と「耐用期間の腐食しろ」を考慮した諸元になります"
        '
        'Gpb_Sijijyu
        '
        Me.Gpb_Sijijyu.Controls.Add(Me.Gpb_Sijijyu_Hiki)
        Me.Gpb_Sijijyu.Controls.Add(Me.Gpb_Sijijyu_Oshi)
        Me.Gpb_Sijijyu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Sijijyu.Location = New System.Drawing.Point(19, 119)
        Me.Gpb_Sijijyu.Name = "Gpb_Sijijyu"
        Me.Gpb_Sijijyu.Size = New System.Drawing.Size(376, 107)
        Me.Gpb_Sijijyu.TabIndex = 1
        Me.Gpb_Sijijyu.TabStop = False
        Me.Gpb_Sijijyu.Text = "支持力照査で使用する杭重量"
        '
        'Gpb_Sijijyu_Hiki
        '
        Me.Gpb_Sijijyu_Hiki.Controls.Add(Me.Label199)
        Me.Gpb_Sijijyu_Hiki.Controls.Add(Me.Gpb_Sijijyu_Hiki_FskAto)
        Me.Gpb_Sijijyu_Hiki.Controls.Add(Me.Gpb_Sijijyu_Hiki_FskMae)
        Me.Gpb_Sijijyu_Hiki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Sijijyu_Hiki.Location = New System.Drawing.Point(194, 22)
        Me.Gpb_Sijijyu_Hiki.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Hiki.Name = "Gpb_Sijijyu_Hiki"
        Me.Gpb_Sijijyu_Hiki.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Hiki.Size = New System.Drawing.Size(165, 72)
        Me.Gpb_Sijijyu_Hiki.TabIndex = 1
        Me.Gpb_Sijijyu_Hiki.TabStop = False
        Me.Gpb_Sijijyu_Hiki.Text = "引き抜き杭"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.ForeColor = System.Drawing.Color.Red
        Me.Label199.Location = New System.Drawing.Point(122, 45)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(32, 15)
        Me.Label199.TabIndex = 11
        Me.Label199.Text = "(※)"
        '
        'Gpb_Sijijyu_Hiki_FskAto
        '
        Me.Gpb_Sijijyu_Hiki_FskAto.AutoSize = True
        Me.Gpb_Sijijyu_Hiki_FskAto.Location = New System.Drawing.Point(15, 42)
        Me.Gpb_Sijijyu_Hiki_FskAto.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Hiki_FskAto.Name = "Gpb_Sijijyu_Hiki_FskAto"
        Me.Gpb_Sijijyu_Hiki_FskAto.Size = New System.Drawing.Size(111, 19)
        Me.Gpb_Sijijyu_Hiki_FskAto.TabIndex = 1
        Me.Gpb_Sijijyu_Hiki_FskAto.TabStop = True
        Me.Gpb_Sijijyu_Hiki_FskAto.Text = "腐食後を使用"
        Me.Gpb_Sijijyu_Hiki_FskAto.UseVisualStyleBackColor = True
        '
        'Gpb_Sijijyu_Hiki_FskMae
        '
        Me.Gpb_Sijijyu_Hiki_FskMae.AutoSize = True
        Me.Gpb_Sijijyu_Hiki_FskMae.Location = New System.Drawing.Point(15, 19)
        Me.Gpb_Sijijyu_Hiki_FskMae.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Hiki_FskMae.Name = "Gpb_Sijijyu_Hiki_FskMae"
        Me.Gpb_Sijijyu_Hiki_FskMae.Size = New System.Drawing.Size(111, 19)
        Me.Gpb_Sijijyu_Hiki_FskMae.TabIndex = 0
        Me.Gpb_Sijijyu_Hiki_FskMae.TabStop = True
        Me.Gpb_Sijijyu_Hiki_FskMae.Text = "腐食前を使用"
        Me.Gpb_Sijijyu_Hiki_FskMae.UseVisualStyleBackColor = True
        '
        'Gpb_Sijijyu_Oshi
        '
        Me.Gpb_Sijijyu_Oshi.Controls.Add(Me.Label197)
        Me.Gpb_Sijijyu_Oshi.Controls.Add(Me.Gpb_Sijijyu_Oshi_FskAto)
        Me.Gpb_Sijijyu_Oshi.Controls.Add(Me.Gpb_Sijijyu_Oshi_FskMae)
        Me.Gpb_Sijijyu_Oshi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Sijijyu_Oshi.Location = New System.Drawing.Point(16, 22)
        Me.Gpb_Sijijyu_Oshi.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Oshi.Name = "Gpb_Sijijyu_Oshi"
        Me.Gpb_Sijijyu_Oshi.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Oshi.Size = New System.Drawing.Size(165, 72)
        Me.Gpb_Sijijyu_Oshi.TabIndex = 0
        Me.Gpb_Sijijyu_Oshi.TabStop = False
        Me.Gpb_Sijijyu_Oshi.Text = "押し込み杭"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.ForeColor = System.Drawing.Color.Red
        Me.Label197.Location = New System.Drawing.Point(124, 44)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(32, 15)
        Me.Label197.TabIndex = 9
        Me.Label197.Text = "(※)"
        '
        'Gpb_Sijijyu_Oshi_FskAto
        '
        Me.Gpb_Sijijyu_Oshi_FskAto.AutoSize = True
        Me.Gpb_Sijijyu_Oshi_FskAto.Location = New System.Drawing.Point(17, 42)
        Me.Gpb_Sijijyu_Oshi_FskAto.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Oshi_FskAto.Name = "Gpb_Sijijyu_Oshi_FskAto"
        Me.Gpb_Sijijyu_Oshi_FskAto.Size = New System.Drawing.Size(111, 19)
        Me.Gpb_Sijijyu_Oshi_FskAto.TabIndex = 1
        Me.Gpb_Sijijyu_Oshi_FskAto.TabStop = True
        Me.Gpb_Sijijyu_Oshi_FskAto.Text = "腐食後を使用"
        Me.Gpb_Sijijyu_Oshi_FskAto.UseVisualStyleBackColor = True
        '
        'Gpb_Sijijyu_Oshi_FskMae
        '
        Me.Gpb_Sijijyu_Oshi_FskMae.AutoSize = True
        Me.Gpb_Sijijyu_Oshi_FskMae.Location = New System.Drawing.Point(17, 19)
        Me.Gpb_Sijijyu_Oshi_FskMae.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Sijijyu_Oshi_FskMae.Name = "Gpb_Sijijyu_Oshi_FskMae"
        Me.Gpb_Sijijyu_Oshi_FskMae.Size = New System.Drawing.Size(111, 19)
        Me.Gpb_Sijijyu_Oshi_FskMae.TabIndex = 0
        Me.Gpb_Sijijyu_Oshi_FskMae.TabStop = True
        Me.Gpb_Sijijyu_Oshi_FskMae.Text = "腐食前を使用"
        Me.Gpb_Sijijyu_Oshi_FskMae.UseVisualStyleBackColor = True
        '
        'Gpb_Naka24
        '
        Me.Gpb_Naka24.Controls.Add(Me.Label128)
        Me.Gpb_Naka24.Controls.Add(Me.Label137)
        Me.Gpb_Naka24.Controls.Add(Me.Label138)
        Me.Gpb_Naka24.Controls.Add(Me.Label139)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Concre2)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Concre3)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Concre1)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Semeto2)
        Me.Gpb_Naka24.Controls.Add(Me.Label140)
        Me.Gpb_Naka24.Controls.Add(Me.Label142)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Semeto1)
        Me.Gpb_Naka24.Controls.Add(Me.Rdb_Naka24_Dageki)
        Me.Gpb_Naka24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Naka24.Location = New System.Drawing.Point(412, 20)
        Me.Gpb_Naka24.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Naka24.Name = "Gpb_Naka24"
        Me.Gpb_Naka24.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Naka24.Size = New System.Drawing.Size(445, 191)
        Me.Gpb_Naka24.TabIndex = 4
        Me.Gpb_Naka24.TabStop = False
        Me.Gpb_Naka24.Text = "中掘鋼管（H24年道路橋示方書）"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(308, 164)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(70, 15)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "[qd=3・qu]"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(308, 139)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(71, 15)
        Me.Label137.TabIndex = 11
        Me.Label137.Text = "[qd=5000]"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(308, 110)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(71, 15)
        Me.Label138.TabIndex = 10
        Me.Label138.Text = "[qd=3000]"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(308, 81)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(81, 15)
        Me.Label139.TabIndex = 9
        Me.Label139.Text = "[qd=200・N]"
        '
        'Rdb_Naka24_Concre2
        '
        Me.Rdb_Naka24_Concre2.AutoSize = True
        Me.Rdb_Naka24_Concre2.Location = New System.Drawing.Point(20, 135)
        Me.Rdb_Naka24_Concre2.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Concre2.Name = "Rdb_Naka24_Concre2"
        Me.Rdb_Naka24_Concre2.Size = New System.Drawing.Size(238, 19)
        Me.Rdb_Naka24_Concre2.TabIndex = 5
        Me.Rdb_Naka24_Concre2.TabStop = True
        Me.Rdb_Naka24_Concre2.Text = "ｺﾝｸﾘｰﾄ打設方式（良質な砂礫層）"
        Me.Rdb_Naka24_Concre2.UseVisualStyleBackColor = True
        '
        'Rdb_Naka24_Concre3
        '
        Me.Rdb_Naka24_Concre3.AutoSize = True
        Me.Rdb_Naka24_Concre3.Location = New System.Drawing.Point(20, 162)
        Me.Rdb_Naka24_Concre3.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Concre3.Name = "Rdb_Naka24_Concre3"
        Me.Rdb_Naka24_Concre3.Size = New System.Drawing.Size(240, 19)
        Me.Rdb_Naka24_Concre3.TabIndex = 4
        Me.Rdb_Naka24_Concre3.TabStop = True
        Me.Rdb_Naka24_Concre3.Text = "ｺﾝｸﾘｰﾄ打設方式（硬質粘性土層）"
        Me.Rdb_Naka24_Concre3.UseVisualStyleBackColor = True
        '
        'Rdb_Naka24_Concre1
        '
        Me.Rdb_Naka24_Concre1.AutoSize = True
        Me.Rdb_Naka24_Concre1.Location = New System.Drawing.Point(20, 108)
        Me.Rdb_Naka24_Concre1.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Concre1.Name = "Rdb_Naka24_Concre1"
        Me.Rdb_Naka24_Concre1.Size = New System.Drawing.Size(252, 19)
        Me.Rdb_Naka24_Concre1.TabIndex = 3
        Me.Rdb_Naka24_Concre1.TabStop = True
        Me.Rdb_Naka24_Concre1.Text = "ｺﾝｸﾘｰﾄ打設方式（砂礫層及び砂層）"
        Me.Rdb_Naka24_Concre1.UseVisualStyleBackColor = True
        '
        'Rdb_Naka24_Semeto2
        '
        Me.Rdb_Naka24_Semeto2.AutoSize = True
        Me.Rdb_Naka24_Semeto2.Location = New System.Drawing.Point(20, 79)
        Me.Rdb_Naka24_Semeto2.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Semeto2.Name = "Rdb_Naka24_Semeto2"
        Me.Rdb_Naka24_Semeto2.Size = New System.Drawing.Size(264, 19)
        Me.Rdb_Naka24_Semeto2.TabIndex = 2
        Me.Rdb_Naka24_Semeto2.TabStop = True
        Me.Rdb_Naka24_Semeto2.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Rdb_Naka24_Semeto2.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(308, 52)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(81, 15)
        Me.Label140.TabIndex = 4
        Me.Label140.Text = "[qd=150・N]"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(308, 25)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(112, 15)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "[qd=300/5・N・a]"
        '
        'Rdb_Naka24_Semeto1
        '
        Me.Rdb_Naka24_Semeto1.AutoSize = True
        Me.Rdb_Naka24_Semeto1.Location = New System.Drawing.Point(20, 50)
        Me.Rdb_Naka24_Semeto1.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Semeto1.Name = "Rdb_Naka24_Semeto1"
        Me.Rdb_Naka24_Semeto1.Size = New System.Drawing.Size(249, 19)
        Me.Rdb_Naka24_Semeto1.TabIndex = 1
        Me.Rdb_Naka24_Semeto1.TabStop = True
        Me.Rdb_Naka24_Semeto1.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Rdb_Naka24_Semeto1.UseVisualStyleBackColor = True
        '
        'Rdb_Naka24_Dageki
        '
        Me.Rdb_Naka24_Dageki.AutoSize = True
        Me.Rdb_Naka24_Dageki.Location = New System.Drawing.Point(20, 22)
        Me.Rdb_Naka24_Dageki.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka24_Dageki.Name = "Rdb_Naka24_Dageki"
        Me.Rdb_Naka24_Dageki.Size = New System.Drawing.Size(115, 19)
        Me.Rdb_Naka24_Dageki.TabIndex = 0
        Me.Rdb_Naka24_Dageki.TabStop = True
        Me.Rdb_Naka24_Dageki.Text = "最終打撃方式"
        Me.Rdb_Naka24_Dageki.UseVisualStyleBackColor = True
        '
        'Gpb_Naka29
        '
        Me.Gpb_Naka29.Controls.Add(Me.Label119)
        Me.Gpb_Naka29.Controls.Add(Me.Rdb_Naka29_Dageki2)
        Me.Gpb_Naka29.Controls.Add(Me.Label120)
        Me.Gpb_Naka29.Controls.Add(Me.Rdb_Naka29_Sement2)
        Me.Gpb_Naka29.Controls.Add(Me.Label127)
        Me.Gpb_Naka29.Controls.Add(Me.Label191)
        Me.Gpb_Naka29.Controls.Add(Me.Rdb_Naka29_Sement1)
        Me.Gpb_Naka29.Controls.Add(Me.Rdb_Naka29_Dageki1)
        Me.Gpb_Naka29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Naka29.Location = New System.Drawing.Point(412, 217)
        Me.Gpb_Naka29.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Naka29.Name = "Gpb_Naka29"
        Me.Gpb_Naka29.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Naka29.Size = New System.Drawing.Size(442, 140)
        Me.Gpb_Naka29.TabIndex = 5
        Me.Gpb_Naka29.TabStop = False
        Me.Gpb_Naka29.Text = "中掘鋼管（H29年道路橋示方書）"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(309, 50)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(81, 15)
        Me.Label119.TabIndex = 11
        Me.Label119.Text = "[qd=130・N]"
        '
        'Rdb_Naka29_Dageki2
        '
        Me.Rdb_Naka29_Dageki2.AutoSize = True
        Me.Rdb_Naka29_Dageki2.Location = New System.Drawing.Point(20, 50)
        Me.Rdb_Naka29_Dageki2.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka29_Dageki2.Name = "Rdb_Naka29_Dageki2"
        Me.Rdb_Naka29_Dageki2.Size = New System.Drawing.Size(257, 19)
        Me.Rdb_Naka29_Dageki2.TabIndex = 10
        Me.Rdb_Naka29_Dageki2.TabStop = True
        Me.Rdb_Naka29_Dageki2.Text = "最終打撃方式(先端砂層及び砂礫層)"
        Me.Rdb_Naka29_Dageki2.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(309, 105)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(81, 15)
        Me.Label120.TabIndex = 9
        Me.Label120.Text = "[qd=250・N]"
        '
        'Rdb_Naka29_Sement2
        '
        Me.Rdb_Naka29_Sement2.AutoSize = True
        Me.Rdb_Naka29_Sement2.Location = New System.Drawing.Point(20, 105)
        Me.Rdb_Naka29_Sement2.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka29_Sement2.Name = "Rdb_Naka29_Sement2"
        Me.Rdb_Naka29_Sement2.Size = New System.Drawing.Size(264, 19)
        Me.Rdb_Naka29_Sement2.TabIndex = 2
        Me.Rdb_Naka29_Sement2.TabStop = True
        Me.Rdb_Naka29_Sement2.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Rdb_Naka29_Sement2.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(309, 78)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(81, 15)
        Me.Label127.TabIndex = 4
        Me.Label127.Text = "[qd=220・N]"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(309, 22)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(78, 15)
        Me.Label191.TabIndex = 3
        Me.Label191.Text = "[qd= 90・N]"
        '
        'Rdb_Naka29_Sement1
        '
        Me.Rdb_Naka29_Sement1.AutoSize = True
        Me.Rdb_Naka29_Sement1.Location = New System.Drawing.Point(20, 78)
        Me.Rdb_Naka29_Sement1.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka29_Sement1.Name = "Rdb_Naka29_Sement1"
        Me.Rdb_Naka29_Sement1.Size = New System.Drawing.Size(249, 19)
        Me.Rdb_Naka29_Sement1.TabIndex = 1
        Me.Rdb_Naka29_Sement1.TabStop = True
        Me.Rdb_Naka29_Sement1.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Rdb_Naka29_Sement1.UseVisualStyleBackColor = True
        '
        'Rdb_Naka29_Dageki1
        '
        Me.Rdb_Naka29_Dageki1.AutoSize = True
        Me.Rdb_Naka29_Dageki1.Location = New System.Drawing.Point(20, 22)
        Me.Rdb_Naka29_Dageki1.Margin = New System.Windows.Forms.Padding(4)
        Me.Rdb_Naka29_Dageki1.Name = "Rdb_Naka29_Dageki1"
        Me.Rdb_Naka29_Dageki1.Size = New System.Drawing.Size(215, 19)
        Me.Rdb_Naka29_Dageki1.TabIndex = 0
        Me.Rdb_Naka29_Dageki1.TabStop = True
        Me.Rdb_Naka29_Dageki1.Text = "最終打撃方式(先端粘性土層)"
        Me.Rdb_Naka29_Dageki1.UseVisualStyleBackColor = True
        '
        'Gpb_Dasetu
        '
        Me.Gpb_Dasetu.Controls.Add(Me.Rdb_Dasetu_Naka29)
        Me.Gpb_Dasetu.Controls.Add(Me.Rdb_Dasetu_Naka24)
        Me.Gpb_Dasetu.Controls.Add(Me.Rdb_Dasetu_Uchi)
        Me.Gpb_Dasetu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_Dasetu.Location = New System.Drawing.Point(21, 20)
        Me.Gpb_Dasetu.Name = "Gpb_Dasetu"
        Me.Gpb_Dasetu.Size = New System.Drawing.Size(374, 88)
        Me.Gpb_Dasetu.TabIndex = 0
        Me.Gpb_Dasetu.TabStop = False
        Me.Gpb_Dasetu.Text = "打設工法"
        '
        'Rdb_Dasetu_Naka29
        '
        Me.Rdb_Dasetu_Naka29.AutoSize = True
        Me.Rdb_Dasetu_Naka29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdb_Dasetu_Naka29.Location = New System.Drawing.Point(15, 61)
        Me.Rdb_Dasetu_Naka29.Name = "Rdb_Dasetu_Naka29"
        Me.Rdb_Dasetu_Naka29.Size = New System.Drawing.Size(252, 19)
        Me.Rdb_Dasetu_Naka29.TabIndex = 2
        Me.Rdb_Dasetu_Naka29.TabStop = True
        Me.Rdb_Dasetu_Naka29.Text = "中掘鋼管（平成29年道路橋示方書）"
        Me.Rdb_Dasetu_Naka29.UseVisualStyleBackColor = True
        '
        'Rdb_Dasetu_Naka24
        '
        Me.Rdb_Dasetu_Naka24.AutoSize = True
        Me.Rdb_Dasetu_Naka24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdb_Dasetu_Naka24.Location = New System.Drawing.Point(15, 40)
        Me.Rdb_Dasetu_Naka24.Name = "Rdb_Dasetu_Naka24"
        Me.Rdb_Dasetu_Naka24.Size = New System.Drawing.Size(252, 19)
        Me.Rdb_Dasetu_Naka24.TabIndex = 1
        Me.Rdb_Dasetu_Naka24.TabStop = True
        Me.Rdb_Dasetu_Naka24.Text = "中掘鋼管（平成24年道路橋示方書）"
        Me.Rdb_Dasetu_Naka24.UseVisualStyleBackColor = True
        '
        'Rdb_Dasetu_Uchi
        '
        Me.Rdb_Dasetu_Uchi.AutoSize = True
        Me.Rdb_Dasetu_Uchi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdb_Dasetu_Uchi.Location = New System.Drawing.Point(15, 20)
        Me.Rdb_Dasetu_Uchi.Name = "Rdb_Dasetu_Uchi"
        Me.Rdb_Dasetu_Uchi.Size = New System.Drawing.Size(85, 19)
        Me.Rdb_Dasetu_Uchi.TabIndex = 0
        Me.Rdb_Dasetu_Uchi.TabStop = True
        Me.Rdb_Dasetu_Uchi.Text = "打込鋼管"
        Me.Rdb_Dasetu_Uchi.UseVisualStyleBackColor = True
        '
        'Gpb_UchiN
        '
        Me.Gpb_UchiN.Controls.Add(Me.Rdb_UchiN_Jidou)
        Me.Gpb_UchiN.Controls.Add(Me.Rdb_UchiN_Inval)
        Me.Gpb_UchiN.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_UchiN.Location = New System.Drawing.Point(21, 291)
        Me.Gpb_UchiN.Name = "Gpb_UchiN"
        Me.Gpb_UchiN.Size = New System.Drawing.Size(374, 66)
        Me.Gpb_UchiN.TabIndex = 2
        Me.Gpb_UchiN.TabStop = False
        Me.Gpb_UchiN.Text = "打込鋼管－杭先端N値の設定"
        '
        'Rdb_UchiN_Jidou
        '
        Me.Rdb_UchiN_Jidou.AutoSize = True
        Me.Rdb_UchiN_Jidou.Location = New System.Drawing.Point(15, 37)
        Me.Rdb_UchiN_Jidou.Name = "Rdb_UchiN_Jidou"
        Me.Rdb_UchiN_Jidou.Size = New System.Drawing.Size(85, 19)
        Me.Rdb_UchiN_Jidou.TabIndex = 1
        Me.Rdb_UchiN_Jidou.TabStop = True
        Me.Rdb_UchiN_Jidou.Text = "自動計算"
        Me.Rdb_UchiN_Jidou.UseVisualStyleBackColor = True
        '
        'Rdb_UchiN_Inval
        '
        Me.Rdb_UchiN_Inval.AutoSize = True
        Me.Rdb_UchiN_Inval.Location = New System.Drawing.Point(15, 17)
        Me.Rdb_UchiN_Inval.Name = "Rdb_UchiN_Inval"
        Me.Rdb_UchiN_Inval.Size = New System.Drawing.Size(70, 19)
        Me.Rdb_UchiN_Inval.TabIndex = 0
        Me.Rdb_UchiN_Inval.TabStop = True
        Me.Rdb_UchiN_Inval.Text = "入力値"
        Me.Rdb_UchiN_Inval.UseVisualStyleBackColor = True
        '
        'Tab_P101
        '
        Me.Tab_P101.Controls.Add(Me.Grp_RenketuChk)
        Me.Tab_P101.Controls.Add(Me.Bt_Help0101)
        Me.Tab_P101.Controls.Add(Me.Gpb_KuiJiju)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0107)
        Me.Tab_P101.Controls.Add(Me.Gpb_Buntan)
        Me.Tab_P101.Controls.Add(Me.Gpb_Tenba)
        Me.Tab_P101.Controls.Add(Me.Gpb_Neire)
        Me.Tab_P101.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P101.Name = "Tab_P101"
        Me.Tab_P101.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P101.Size = New System.Drawing.Size(932, 531)
        Me.Tab_P101.TabIndex = 1
        Me.Tab_P101.Text = "条件その2"
        Me.Tab_P101.UseVisualStyleBackColor = True
        '
        'Grp_RenketuChk
        '
        Me.Grp_RenketuChk.Controls.Add(Me.Label170)
        Me.Grp_RenketuChk.Controls.Add(Me.Txt_RenketuChk_Kyoheni)
        Me.Grp_RenketuChk.Location = New System.Drawing.Point(18, 358)
        Me.Grp_RenketuChk.Name = "Grp_RenketuChk"
        Me.Grp_RenketuChk.Size = New System.Drawing.Size(254, 62)
        Me.Grp_RenketuChk.TabIndex = 223
        Me.Grp_RenketuChk.TabStop = False
        Me.Grp_RenketuChk.Text = "浮桟橋と杭の連結位置の照査(cm)"
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(38, 30)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(86, 18)
        Me.Label170.TabIndex = 40
        Me.Label170.Text = "許容変位量"
        '
        'Txt_RenketuChk_Kyoheni
        '
        Me.Txt_RenketuChk_Kyoheni.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_RenketuChk_Kyoheni.Location = New System.Drawing.Point(148, 27)
        Me.Txt_RenketuChk_Kyoheni.Name = "Txt_RenketuChk_Kyoheni"
        Me.Txt_RenketuChk_Kyoheni.Size = New System.Drawing.Size(82, 22)
        Me.Txt_RenketuChk_Kyoheni.TabIndex = 0
        Me.Txt_RenketuChk_Kyoheni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_Help0101
        '
        Me.Bt_Help0101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0101.Location = New System.Drawing.Point(866, 4)
        Me.Bt_Help0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help0101.Name = "Bt_Help0101"
        Me.Bt_Help0101.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help0101.TabIndex = 222
        Me.Bt_Help0101.Text = "ヘルプ"
        Me.Bt_Help0101.UseVisualStyleBackColor = True
        '
        'Gpb_KuiJiju
        '
        Me.Gpb_KuiJiju.Controls.Add(Me.Rdb_KuiJiju_No)
        Me.Gpb_KuiJiju.Controls.Add(Me.Rdb_KuiJiju_Yes)
        Me.Gpb_KuiJiju.Location = New System.Drawing.Point(18, 428)
        Me.Gpb_KuiJiju.Name = "Gpb_KuiJiju"
        Me.Gpb_KuiJiju.Size = New System.Drawing.Size(254, 72)
        Me.Gpb_KuiJiju.TabIndex = 3
        Me.Gpb_KuiJiju.TabStop = False
        Me.Gpb_KuiJiju.Text = "断面力計算で使用する杭重量"
        '
        'Rdb_KuiJiju_No
        '
        Me.Rdb_KuiJiju_No.AutoSize = True
        Me.Rdb_KuiJiju_No.Location = New System.Drawing.Point(17, 43)
        Me.Rdb_KuiJiju_No.Name = "Rdb_KuiJiju_No"
        Me.Rdb_KuiJiju_No.Size = New System.Drawing.Size(91, 19)
        Me.Rdb_KuiJiju_No.TabIndex = 1
        Me.Rdb_KuiJiju_No.TabStop = True
        Me.Rdb_KuiJiju_No.Text = "考慮しない"
        Me.Rdb_KuiJiju_No.UseVisualStyleBackColor = True
        '
        'Rdb_KuiJiju_Yes
        '
        Me.Rdb_KuiJiju_Yes.AutoSize = True
        Me.Rdb_KuiJiju_Yes.Location = New System.Drawing.Point(17, 21)
        Me.Rdb_KuiJiju_Yes.Name = "Rdb_KuiJiju_Yes"
        Me.Rdb_KuiJiju_Yes.Size = New System.Drawing.Size(79, 19)
        Me.Rdb_KuiJiju_Yes.TabIndex = 0
        Me.Rdb_KuiJiju_Yes.TabStop = True
        Me.Rdb_KuiJiju_Yes.Text = "考慮する"
        Me.Rdb_KuiJiju_Yes.UseVisualStyleBackColor = True
        '
        'Gpb_gm0107
        '
        Me.Gpb_gm0107.Controls.Add(Me.Txt_Umi_Tanjyu)
        Me.Gpb_gm0107.Location = New System.Drawing.Point(20, 176)
        Me.Gpb_gm0107.Name = "Gpb_gm0107"
        Me.Gpb_gm0107.Size = New System.Drawing.Size(253, 61)
        Me.Gpb_gm0107.TabIndex = 1
        Me.Gpb_gm0107.TabStop = False
        Me.Gpb_gm0107.Text = "海水の単位体積重量(kN/m3)"
        '
        'Txt_Umi_Tanjyu
        '
        Me.Txt_Umi_Tanjyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Umi_Tanjyu.Location = New System.Drawing.Point(148, 27)
        Me.Txt_Umi_Tanjyu.Name = "Txt_Umi_Tanjyu"
        Me.Txt_Umi_Tanjyu.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Umi_Tanjyu.TabIndex = 0
        Me.Txt_Umi_Tanjyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_Buntan
        '
        Me.Gpb_Buntan.Controls.Add(Me.Label213)
        Me.Gpb_Buntan.Controls.Add(Me.Label212)
        Me.Gpb_Buntan.Controls.Add(Me.Gpb_Sbuntan)
        Me.Gpb_Buntan.Controls.Add(Me.Grp_Lbuntan)
        Me.Gpb_Buntan.Controls.Add(Me.PictureBox4)
        Me.Gpb_Buntan.Controls.Add(Me.PictureBox1)
        Me.Gpb_Buntan.Location = New System.Drawing.Point(284, 33)
        Me.Gpb_Buntan.Name = "Gpb_Buntan"
        Me.Gpb_Buntan.Size = New System.Drawing.Size(579, 467)
        Me.Gpb_Buntan.TabIndex = 4
        Me.Gpb_Buntan.TabStop = False
        Me.Gpb_Buntan.Text = "主たる外力からの各杭への分担割合"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.Blue
        Me.Label213.Location = New System.Drawing.Point(31, 417)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(338, 15)
        Me.Label213.TabIndex = 200
        Me.Label213.Text = "※ 分担割合は 0.00 ～ 1.00 の範囲で入力してください"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.Blue
        Me.Label212.Location = New System.Drawing.Point(31, 399)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(542, 15)
        Me.Label212.TabIndex = 199
        Me.Label212.Text = "※ 主たる外力による各杭への作用荷重は、主たる外力と分担割合の乗算により計算します"
        '
        'Gpb_Sbuntan
        '
        Me.Gpb_Sbuntan.Controls.Add(Me.Label2)
        Me.Gpb_Sbuntan.Controls.Add(Me.Label12)
        Me.Gpb_Sbuntan.Controls.Add(Me.Txt_Sbuntan_Kui2)
        Me.Gpb_Sbuntan.Controls.Add(Me.Label15)
        Me.Gpb_Sbuntan.Controls.Add(Me.Txt_Sbuntan_Kui4)
        Me.Gpb_Sbuntan.Controls.Add(Me.Txt_Sbuntan_Kui1)
        Me.Gpb_Sbuntan.Controls.Add(Me.Label27)
        Me.Gpb_Sbuntan.Controls.Add(Me.Txt_Sbuntan_Kui3)
        Me.Gpb_Sbuntan.Controls.Add(Me.Label29)
        Me.Gpb_Sbuntan.Controls.Add(Me.Label30)
        Me.Gpb_Sbuntan.Location = New System.Drawing.Point(294, 223)
        Me.Gpb_Sbuntan.Name = "Gpb_Sbuntan"
        Me.Gpb_Sbuntan.Size = New System.Drawing.Size(243, 173)
        Me.Gpb_Sbuntan.TabIndex = 1
        Me.Gpb_Sbuntan.TabStop = False
        Me.Gpb_Sbuntan.Text = "主たる外力が短手直角方向に作用"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(42, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 18)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "杭名称"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(40, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 18)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "杭No1"
        '
        'Txt_Sbuntan_Kui2
        '
        Me.Txt_Sbuntan_Kui2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Sbuntan_Kui2.Location = New System.Drawing.Point(123, 86)
        Me.Txt_Sbuntan_Kui2.Name = "Txt_Sbuntan_Kui2"
        Me.Txt_Sbuntan_Kui2.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Sbuntan_Kui2.TabIndex = 1
        Me.Txt_Sbuntan_Kui2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(39, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 18)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "杭No4"
        '
        'Txt_Sbuntan_Kui4
        '
        Me.Txt_Sbuntan_Kui4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Sbuntan_Kui4.Location = New System.Drawing.Point(123, 134)
        Me.Txt_Sbuntan_Kui4.Name = "Txt_Sbuntan_Kui4"
        Me.Txt_Sbuntan_Kui4.Size = New System.Drawing.Size(82, 22)
        Me.Txt_Sbuntan_Kui4.TabIndex = 3
        Me.Txt_Sbuntan_Kui4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
