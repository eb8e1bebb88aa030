Imports AEC.Windows.Forms
Imports AEC.Combo
Imports AEC.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Six toolbar buttons, 00 to 05. An array that holds them needs an upper bound of at least 5.
    ''' </summary>
    Friend WithEvents Tool_Bt00 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt02 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt04 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Chk_Fsk_Kui As System.Windows.Forms.CheckBox

#Region "0000 定数定義"
#Region "0000 構造体定義"
#End Region

#Region "0000 変数定義"
    ''' <summary>
    ''' Plain field, not WithEvents, so no Handles clause can bind to the picture box it refers to.
    ''' </summary>
    Private Pic_gm As PictureBox 'Gcanvas
    ''' <summary>
    ''' A Graphics object draws only on the surface it was created from. If the bitmap or control
    ''' behind it is replaced, this object keeps drawing on the old surface and has to be recreated
    ''' for the new one.
    ''' </summary>
    Private Pic_bm As Graphics
    ''' <summary>
    ''' This array holds only references and creates no text boxes. It is Nothing until ReDim, each
    ''' slot stays Nothing until assigned, and reading Text from such a slot throws
    ''' NullReferenceException.
    ''' </summary>
    Private Txt_Lbuntan_Kui() As TextBox 'L分担杭芯中心間距離表示用
    Private Txt_Sbuntan_Kui() As TextBox 'S分担杭芯中心間距離表示用

    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can bind to this grid. Its events have to be
    ''' wired with AddHandler, and unwired with RemoveHandler before the field is pointed at another
    ''' grid, or the old grid keeps calling in.
    ''' </summary>
    Private GridofFsk As AEC_GRID
    ''' <summary>
    ''' If index 12 is used, as the comment gives, ReDim needs an upper bound of at least 12. Slots
    ''' below 9 then stay Nothing unless they are filled too.
    ''' </summary>
    Private Cmb_KKui_Type() As ComboBox 'i=9～12　鋼管杭基本型番用
    Private Txt_KKui_L() As TextBox 'i=9～12　鋼管杭長さ用
    Private Txt_KKui_D() As TextBox 'i=9～12　鋼管杭外径寸法用
    Private Txt_KKui_t() As TextBox 'i=9～12　鋼管杭肉厚寸法用
    Private Cmb_KKui_D() As ComboBox 'i=9～12　鋼管杭外径寸法用（カタログ選択時用)
    Private Cmb_KKui_t() As ComboBox 'i=9～12　鋼管杭肉厚寸法用（カタログ選択時用)
    ''' <summary>
    ''' The array element type is CheckBox, matching the Katalog controls, not Button.
    ''' </summary>
    Private Btn_KKui_Katalog() As CheckBox 'i=9～12　鋼管杭外径寸法用（カタログ選択スイッチボタン)
    ''' <summary>
    ''' If index 8 is used, as the comment gives, ReDim needs an upper bound of at least 8, and slot
    ''' 0 stays Nothing unless filled.
    ''' </summary>
    Private Cmb_HKui_Type() As ComboBox 'i=1～8 H形鋼杭基本型番用
    Private Txt_HKui_L() As TextBox 'i=1～8 H形鋼杭長さ用
    Private Txt_HKui_H() As TextBox 'i=1～8 H形鋼杭成寸法用
    Private Txt_HKui_B() As TextBox 'i=1～8 H形鋼杭幅寸法用
    Private Txt_HKui_t1() As TextBox 'i=1～8 H形鋼杭 t1寸法用
    Private Txt_HKui_t2() As TextBox 'i=1～8 H形鋼杭 t2寸法用
    Private Cmb_HKui_H() As ComboBox 'i=1～8 H形鋼杭成寸法用 カタログ選択用
    Private Cmb_HKui_B() As ComboBox 'i=1～8 H形鋼杭幅寸法用  カタログ選択用
    Private Cmb_HKui_t1() As ComboBox 'i=1～8 H形鋼杭 t1寸法用  カタログ選択用
    Private Cmb_HKui_t2() As ComboBox 'i=1～8 H形鋼杭 t2寸法用  カタログ選択用
    Private Cmb_HKui_Direct() As ComboBox 'i=1～8 H形鋼杭打設方向
    Private Cmb_HKui_Keiretu() As ComboBox 'i=1～8 H形鋼杭系列
    ''' <summary>
    ''' The array element type is CheckBox, matching the Katalog controls, not Button.
    ''' </summary>
    Private Btn_HKui_Katalog() As CheckBox 'i=1～8 H形鋼杭カタログからの入力に使う
    Private Cmb_KadoHari_Type() As ComboBox 'i=0 隅角ハンチ寸法Type
    Private Txt_KadoHari_H() As TextBox 'i=0 隅角ハンチ寸法H
    Private Txt_KadoHari_B() As TextBox 'i=0 隅角ハンチ寸法B
    Private Txt_KadoHari_t() As TextBox 'i=0 隅角ハンチ寸法t
    Private Txt_KadoHari_r() As TextBox 'i=0 隅角ハンチ寸法r
    ''' <summary>
    ''' If index 2 is used, as the comment gives, ReDim needs an upper bound of at least 2, and slot
    ''' 0 stays Nothing unless filled.
    ''' </summary>
    Private Cmb_HHari_Type() As ComboBox 'i=1～2 H形梁寸法Type
    Private Txt_HHari_H() As TextBox 'i=1～2 H形梁寸法H
    Private Txt_HHari_B() As TextBox 'i=1～2 H形梁寸法B
    Private Txt_HHari_t1() As TextBox 'i=1～2 H形梁寸法t1
    Private Txt_HHari_t2() As TextBox 'i=1～2 H形梁寸法t2
    Private Cmb_HHari_H() As ComboBox 'i=1～2 H形梁寸法H選択用
    Private Cmb_HHari_B() As ComboBox 'i=1～2 H形梁寸法B選択用
    Private Cmb_HHari_t1() As ComboBox 'i=1～2 H形梁寸法t1選択用
    Private Cmb_HHari_t2() As ComboBox 'i=1～2 H形梁寸法t2選択用
    Private Cmb_HHari_Keiretu() As ComboBox 'i=1～2 H形梁寸法系列
    ''' <summary>
    ''' The array element type is CheckBox, matching the Katalog controls, not Button.
    ''' </summary>
    Private Btn_HHari_Katalog() As CheckBox 'i=1～2 H形梁寸法カタログからの入力採用

    ''' <summary>
    ''' Not WithEvents either, so the AddHandler and RemoveHandler rule given for GridofFsk applies
    ''' here as well.
    ''' </summary>
    Private GridofCombi As AEC_GRID
    '外寸チェックtab
    Private Pnl_gm80(,,,) As Panel
    ''' <summary>
    ''' Two-dimensional and unsized until ReDim. ReDim Preserve may widen only the second dimension;
    ''' growing the first dimension with a plain ReDim drops every panel reference held.
    ''' </summary>
    Private Pnl_gm30(,) As Panel
    ''' <summary>
    ''' Same rank as Pnl_gm30 but sized separately, so an index valid in one is not known valid in
    ''' the other.
    ''' </summary>
    Private Tab_gm30(,) As TabPage

    ''' <summary>
    ''' ReDim fills these Integer arrays with 0, and 0 is also a valid zero-based row or column. An
    ''' entry that was never set therefore looks the same as one set to the first row or column.
    ''' </summary>
    Private CGyo() As Integer '0から　300番台コンボグリッドの行
    Private CRet() As Integer '0から　300番台コンボグリッドの列
    ''' <summary>
    ''' Same rule as CGyo and CRet: an entry left at its default of 0 looks the same as a real
    ''' reference to row or column 0 of the master grid.
    ''' </summary>
    Private MGyo() As Integer '0から　3002番台マスターグリッドの行
    Private MRet() As Integer '0から　3002番台マスターグリッドの列
    ''' <summary>
    ''' Same rank as Pnl_gm80 but sized on its own, so an index that is valid in Pnl_gm80 is not
    ''' known to be valid here. The ReDim Preserve rule for the last dimension applies here too.
    ''' </summary>
    Private Pnl_gm80A(,,,) As Panel 'ノードと系列を番号で表示アルファBT用PANEL配列
    ''' <summary>
    ''' A Bitmap holds GDI+ memory until Dispose is called. One that is currently assigned to a
    ''' PictureBox.Image is still in use by that box, and disposing it while it is shown makes
    ''' painting fail.
    ''' </summary>
    Private GcImg() As Bitmap
    Private GcImg2() As Bitmap
    ''' <summary>
    ''' These mouse fields are Public, so any code that holds the form can change them between two
    ''' mouse events.
    ''' </summary>
    Public Mouse_sw As Integer
    Public Mouse_xa As Integer
    Public Mouse_ya As Integer
    Public Mouse_xb As Integer
    Public Mouse_yb As Integer
    ''' <summary>
    ''' Held as Double, unlike the Integer coordinates above. Converting one of these to Integer
    ''' with CInt rounds halves to even: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Mouse_kx As Double
    Public Mouse_ky As Double
    ''' <summary>
    ''' Integer accepts any value, but the comment gives a meaning only to 0 and 1. Code that
    ''' branches on this must keep other values out or handle them.
    ''' </summary>
    Public Disp_mode As Integer '詳細表示モード ０:処理　１：設定する
#End Region
#End Region

End Class
