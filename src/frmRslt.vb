''' <summary>
''' The results of the last calculation (Rst, filled by GetRstData), read-only.
''' </summary>
Public Class frmRslt
    Inherits System.Windows.Forms.Form
End Class
