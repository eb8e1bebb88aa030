' Stand-in for the AEC.Grid grid control library, an outside part that can't be had here.
' A DataGridView with the members MRP_GATE calls: text, drop-down and image check columns,
' number formats per cell, and the AEC_ settings, which are kept as given.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace AEC.Grid
    Public Class AEC_GRID
        Inherits DataGridView

        Private ReadOnly ImgFalse As New Dictionary(Of Integer, Image)
        Private ReadOnly ImgTrue As New Dictionary(Of Integer, Image)
        Private ReadOnly ImgEnbFalse As New Dictionary(Of Integer, Image)
        Private ReadOnly ColFormat As New Dictionary(Of Integer, String)
        Private ReadOnly CellFormat As New Dictionary(Of Point, String)

        Public Property AEC_Cell_Col_Flg As Boolean
        Public Property AEC_Cell_EditFlg As Boolean
        Public Property AEC_Cell_MAX_Value As Double
        Public Property AEC_Cell_MIN_Value As Double
        Public Property AEC_Cell_TxtEditFlg As Boolean
        Public Property AEC_CellBackColorNotEdit As Color
        Public Property AEC_CellColorCheckOn As Color
        Public Property AEC_CellForeColorNotEdit As Color
        Public Property AEC_CellPst_ReadOnlyFlg As Boolean
        Public Property AEC_EnterFlg As Boolean
        Public Property AEC_GridName As String = ""
        Public Property AEC_Gyo_CFlg As Boolean
        Public Property AEC_Gyo_Nmax As Integer
        Public Property AEC_HelpMsgCtl As ToolStripItem
        Public Property AEC_HelpMsgFlag As Boolean
        Public Property Aec_Img_Click_Flg As Boolean
        Public Property AEC_Img_Enb_Change As Integer
        Public Property AEC_KeyCmdDelFlg As Boolean
        Public Property AEC_LeaveEv_Flg As Integer
        Public Property AEC_LineMenuFlag As Boolean
        Public Property AEC_LineNoFlag As Boolean
        Public Property AEC_ReadOnly_Flg As Boolean
        ''' <summary>The number of rows in use; the grid's own RowCount stays as it is.</summary>
        Public Property AEC_RowCount As Integer
        Public Property AEC_SelectCellColor_Flg As Boolean
        Public Property AEC_Txt_Enb_Change As Integer

        ''' <summary>Makes n text columns.</summary>
        Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
            Columns.Clear()
            For i As Integer = 0 To n - 1
                Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.NotSortable})
            Next
        End Sub

        ''' <summary>Turns column col into a drop-down list of the items in "a|b|…"; "" stays valid.</summary>
        Public Sub Set_GridofCol_ComboBox(ByVal col As Integer, ByVal items As String)
            Dim c As New DataGridViewComboBoxColumn With {.FlatStyle = FlatStyle.Flat}
            c.Items.Add("")
            c.Items.AddRange(items.Split("|"c))
            ReplaceColumn(col, c)
        End Sub

        ''' <summary>Turns column col into an image check column showing img.</summary>
        Public Sub Set_GridofCol_Image(ByVal col As Integer, ByVal img As Image)
            Dim c As New DataGridViewImageColumn With {.Image = img}
            c.DefaultCellStyle.NullValue = img
            ReplaceColumn(col, c)
            ImgFalse(col) = img
        End Sub

        Private Sub ReplaceColumn(ByVal col As Integer, ByVal c As DataGridViewColumn)
            Dim old As DataGridViewColumn = Columns(col)
            c.HeaderText = old.HeaderText
            c.Width = old.Width
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            Columns.RemoveAt(col)
            Columns.Insert(col, c)
        End Sub

        Public Property Img_Val_False(ByVal col As Integer) As Image
            Get
                Return ImgOf(ImgFalse, col)
            End Get
            Set(ByVal value As Image)
                ImgFalse(col) = value
            End Set
        End Property

        Public Property Img_Val_True(ByVal col As Integer) As Image
            Get
                Return ImgOf(ImgTrue, col)
            End Get
            Set(ByVal value As Image)
                ImgTrue(col) = value
            End Set
        End Property

        Public Property Img_Enb_False(ByVal col As Integer) As Image
            Get
                Return ImgOf(ImgEnbFalse, col)
            End Get
            Set(ByVal value As Image)
                ImgEnbFalse(col) = value
            End Set
        End Property

        Private Shared Function ImgOf(ByVal d As Dictionary(Of Integer, Image), ByVal col As Integer) As Image
            Dim img As Image = Nothing
            d.TryGetValue(col, img)
            Return img
        End Function

        Private Function IsImageCell(ByVal row As Integer, ByVal col As Integer) As Boolean
            Return row >= 0 AndAlso row < RowCount AndAlso col >= 0 AndAlso col < ColumnCount _
                AndAlso TypeOf Columns(col) Is DataGridViewImageColumn
        End Function

        ''' <summary>The check value of an image cell (row first).</summary>
        Public Property ImgValue(ByVal row As Integer, ByVal col As Integer) As Boolean
            Get
                If Not IsImageCell(row, col) Then Return False
                Return TypeOf Rows(row).Cells(col).Tag Is Boolean AndAlso CBool(Rows(row).Cells(col).Tag)
            End Get
            Set(ByVal value As Boolean)
                If Not IsImageCell(row, col) Then Exit Property
                Rows(row).Cells(col).Tag = value
                AEC_Set_Image(row, col)
            End Set
        End Property

        ''' <summary>Shows the picture that matches ImgValue; nothing happens on other cells.</summary>
        Public Sub AEC_Set_Image(ByVal row As Integer, ByVal col As Integer)
            If Not IsImageCell(row, col) Then Exit Sub
            Dim cell As DataGridViewCell = Rows(row).Cells(col)
            Dim img As Image
            If ImgValue(row, col) Then
                img = Img_Val_True(col)
            ElseIf cell.ReadOnly AndAlso Img_Enb_False(col) IsNot Nothing Then
                img = Img_Enb_False(col)
            Else
                img = Img_Val_False(col)
            End If
            cell.Value = img
        End Sub

        ''' <summary>A click on an image cell flips its check before the form hears of the click.</summary>
        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            If Aec_Img_Click_Flg AndAlso IsImageCell(e.RowIndex, e.ColumnIndex) _
                    AndAlso Not Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
                ImgValue(e.RowIndex, e.ColumnIndex) = Not ImgValue(e.RowIndex, e.ColumnIndex)
            End If
            MyBase.OnCellClick(e)
        End Sub

        ''' <summary>The number format of one cell.</summary>
        Public Sub Set_KetaMoji(ByVal col As Integer, ByVal row As Integer, ByVal fmt As String, ByVal flag As Boolean)
            CellFormat(New Point(col, row)) = fmt
        End Sub

        ''' <summary>The number format of a whole column.</summary>
        Public Sub Set_KetaMoji(ByVal col As Integer, ByVal fmt As String, ByVal flag As Boolean)
            ColFormat(col) = fmt
        End Sub

        ''' <summary>A number typed into a formatted cell is shown in its format once edited.</summary>
        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            Dim fmt As String = Nothing
            If Not CellFormat.TryGetValue(New Point(e.ColumnIndex, e.RowIndex), fmt) Then ColFormat.TryGetValue(e.ColumnIndex, fmt)
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim v As Double
            If fmt IsNot Nothing AndAlso TypeOf cell.Value Is String _
                    AndAlso Double.TryParse(CStr(cell.Value), NumberStyles.Float, CultureInfo.InvariantCulture, v) Then
                cell.Value = v.ToString(fmt, CultureInfo.InvariantCulture)
            End If
            MyBase.OnCellEndEdit(e)
        End Sub

        ''' <summary>Text being typed is put into the cell before the form hears that the cell is left.</summary>
        Protected Overrides Sub OnCellLeave(ByVal e As DataGridViewCellEventArgs)
            If IsCurrentCellInEditMode Then CommitEdit(DataGridViewDataErrorContexts.Commit)
            MyBase.OnCellLeave(e)
        End Sub

        ''' <summary>Leaving the grid leaves its current cell, as on Windows; Mono's grid doesn't say so.</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If CurrentCell IsNot Nothing AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
                OnCellLeave(New DataGridViewCellEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex))
            End If
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>Draws the text of text cells and row headers itself: Mono leaves it out when the
        ''' row is lower than the font's line (the grids' rows are 17 to 21 pixels).</summary>
        Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex < 0 OrElse Not TypeOf e.FormattedValue Is String Then Exit Sub
            If e.ColumnIndex >= 0 AndAlso Not TypeOf Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then Exit Sub
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix
            Select Case e.CellStyle.Alignment
                Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                    flags = flags Or TextFormatFlags.Right
                Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                    flags = flags Or TextFormatFlags.HorizontalCenter
            End Select
            Dim fore As Color = If((e.State And DataGridViewElementStates.Selected) <> 0 AndAlso e.ColumnIndex >= 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)
            TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, e.CellBounds, fore, flags)
            e.Handled = True
        End Sub

        ''' <summary>Sets a cell's text (row first); an image cell takes "True" or "False" as its check.</summary>
        Public Sub Set_CellTVal(ByVal row As Integer, ByVal col As Integer, ByVal text As String)
            If row < 0 OrElse row >= RowCount OrElse col < 0 OrElse col >= ColumnCount Then Exit Sub
            If IsImageCell(row, col) Then
                ImgValue(row, col) = (text = "True")
            Else
                Rows(row).Cells(col).Value = text
            End If
        End Sub

        ''' <summary>Ends any edit in progress and repaints.</summary>
        Public Sub Set_GridofCellEditData()
            EndEdit()
            Invalidate()
        End Sub
    End Class
End Namespace
