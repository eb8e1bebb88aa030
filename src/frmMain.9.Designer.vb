Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Txt_Choi_HWL As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Choi_LWL As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Uki_Kissui As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Uki_Kangen As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Uki_Short As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Uki_Long As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Gpb_Keijyo As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Hari1_Takasa As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hari1_Takasa As System.Windows.Forms.Label
    Friend WithEvents Gpb_Name As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_GyomName As System.Windows.Forms.TextBox
    Friend WithEvents Tab_C002 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Txt_nini As System.Windows.Forms.Label
    Friend WithEvents Panel110 As System.Windows.Forms.Panel
    Friend WithEvents Txt_LWL As System.Windows.Forms.Label
    Friend WithEvents Panel111 As System.Windows.Forms.Panel
    Friend WithEvents Txt_HWL As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P030 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_Bbn As System.Windows.Forms.GroupBox
    Friend WithEvents Rdb_Bbn_No As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Bbn_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_Hari2_Takasa As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hari2_Takasa As System.Windows.Forms.Label
    Friend WithEvents Tab_P103 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_BbnShiji As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_BbnShiji_Oshi As System.Windows.Forms.GroupBox
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Txt_BbnSijiOshi_m2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BbnSijiOshi_Teiko2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BbnSijiOshi_Kjyu2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BbnSijiOshi_m1 As System.Windows.Forms.TextBox
    Friend WithEvents Label330 As System.Windows.Forms.Label

End Class
