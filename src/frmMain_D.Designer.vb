Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents F_ToolStripMenuItem00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RecentFile00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_CalRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RstDisp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_QandA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_UserPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_Sekkei As System.Windows.Forms.GroupBox
    Friend WithEvents Rdb_Sekkei_Kown As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Sekkei_Gyo As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_KhnJoken As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_0006 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Choi_Nini As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Txt_Choi_NiniName As System.Windows.Forms.TextBox
#End Region
End Class
