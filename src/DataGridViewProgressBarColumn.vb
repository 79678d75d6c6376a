''' <summary>
''' A grid column whose cells draw their value as a bar between Mimimum and Maximum.
''' </summary>
Public Class DataGridViewProgressBarColumn
    Inherits DataGridViewTextBoxColumn

    Public Property Maximum As Integer = 100
    Public Property Mimimum As Integer = 0

    Public Sub New()
        ' Rows get their cells by cloning CellTemplate, so every cell added to this column paints
        ' as a bar.
        Me.CellTemplate = New DataGridViewProgressBarCell()
    End Sub
End Class

Public Class DataGridViewProgressBarCell
    Inherits DataGridViewTextBoxCell

    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        ' The base paint gets an empty formatted value, so it draws the background, borders and
        ' selection but no text, and the percentage drawn below is the only text.
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, String.Empty, errorText, cellStyle, advancedBorderStyle, paintParts)
        ' The range comes from the owning column, so the cast only succeeds while the cell sits in
        ' a DataGridViewProgressBarColumn.
        Dim column As DataGridViewProgressBarColumn = CType(Me.OwningColumn, DataGridViewProgressBarColumn)
        ' Non-numeric values, Nothing included, leave the cell as the base paint drew it.
        If IsNumeric(value) = False Then Exit Sub

        ' The bar's share of the cell is the value's place between Mimimum and Maximum.
        Dim rate As Double = (CDbl(value) - column.Mimimum) / (column.Maximum - column.Mimimum)
        ' With the default 0 to 100, a value of 150 clamps to 1 and -20 clamps to 0.
        rate = Math.Max(0, Math.Min(1, rate))
        ' A cell 105 pixels wide at rate 0.4 gets a bar (105 - 5) * 0.4 = 40 pixels wide, starting
        ' 2 pixels in.
        Dim bar As New Rectangle(cellBounds.X + 2, cellBounds.Y + 2, CInt((cellBounds.Width - 5) * rate), cellBounds.Height - 5)
        Using brush As New SolidBrush(cellStyle.ForeColor)
            graphics.FillRectangle(Brushes.LimeGreen, bar)
            ' The label uses the clamped rate and is centred on the whole cell, not on the bar.
            graphics.DrawString(CInt(rate * 100).ToString() & "%", cellStyle.Font, brush, cellBounds, _
                New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
        End Using
    End Sub
End Class
