''' <summary>
''' Column header cell with a check box: a click on the header checks or clears the column's
''' cell in every row.
''' </summary>
Public Class CheckHeaderCell
    Inherits DataGridViewColumnHeaderCell

    Private isChecked As Boolean
    Private WithEvents grid As DataGridView

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                  dataGridViewElementState As DataGridViewElementStates, value As Object, formattedValue As Object,
                                  errorText As String, cellStyle As DataGridViewCellStyle,
                                  advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, dataGridViewElementState, value, formattedValue,
                     errorText, cellStyle, advancedBorderStyle, paintParts)
        ControlPaint.DrawCheckBox(graphics, New Rectangle(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2, 13, 13),
                                  If(isChecked, ButtonState.Checked, ButtonState.Normal))
    End Sub

    ' The grid's header click event is used (not the cell's OnMouseClick, which Mono never calls).
    Protected Overrides Sub OnDataGridViewChanged()
        MyBase.OnDataGridViewChanged()
        grid = DataGridView
    End Sub

    Private Sub Grid_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grid.ColumnHeaderMouseClick
        If e.ColumnIndex <> ColumnIndex Then Exit Sub
        isChecked = Not isChecked
        grid.EndEdit()
        For Each row As DataGridViewRow In grid.Rows
            If Not row.IsNewRow Then row.Cells(ColumnIndex).Value = isChecked
        Next
        grid.InvalidateCell(Me)
    End Sub

End Class
