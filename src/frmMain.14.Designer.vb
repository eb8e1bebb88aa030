Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridofFsk0 As GARDENIA_GRID
    Friend WithEvents GridofFsk1 As GARDENIA_GRID
    Friend WithEvents Grp_Fsk As System.Windows.Forms.GroupBox
    Friend WithEvents GridofDoso As GARDENIA_GRID
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gpb_Sijijyu As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Doso_NenKijyun As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Gpb_Sijijyu_Hiki As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_Sijijyu_Hiki_FskAto As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_Sijijyu_Hiki_FskMae As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_Sijijyu_Oshi As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_Sijijyu_Oshi_FskAto As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_Sijijyu_Oshi_FskMae As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_Sentan As System.Windows.Forms.GroupBox
    Friend WithEvents Rdb_Sentan_Kotei As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Sentan_Hinji As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Fsk_Right As System.Windows.Forms.Button
    Friend WithEvents Btn_Fsk_Left As System.Windows.Forms.Button
    Friend WithEvents Cmb_Fsk_Kui As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Fsk_Copy As System.Windows.Forms.Button
    Friend WithEvents Btn_Calgrid_Del5 As System.Windows.Forms.Button
    Friend WithEvents Btn_Calgrid_Del4 As System.Windows.Forms.Button
    Friend WithEvents Label655 As System.Windows.Forms.Label
    Friend WithEvents Btn_Calgrid_Del3 As System.Windows.Forms.Button
    Friend WithEvents Btn_Calgrid_Del2 As System.Windows.Forms.Button
    Friend WithEvents Btn_Calgrid_Del1 As System.Windows.Forms.Button
    Friend WithEvents Btn_Calgrid_Del0 As System.Windows.Forms.Button
    Friend WithEvents Gpb_HKui As System.Windows.Forms.GroupBox
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Txt_HKui12_t2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_HKui12_t1 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_HKui12_Katalog As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_HKui12_B As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_HKui12_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_HKui12_H As System.Windows.Forms.TextBox
    Friend WithEvents Txt_HKui1_L As System.Windows.Forms.TextBox
    Friend WithEvents Panel61 As System.Windows.Forms.Panel

End Class
