' Provides a grid row that is either the header of a group or an ordinary row belonging to one.
' GetState hides members of collapsed groups. For header rows, Paint draws a band with the group
' text and an expand or collapse icon, and PaintCells skips the cells so the band stays visible.
' IsIconHint hit-tests a mouse event against that icon's area, and both need the owning grid to be
' an RGGrid.
Imports System.Drawing
Imports System.Windows.Forms

Public Class RGGridRow
    Inherits DataGridViewRow

    Public Sub New()
        Group = Nothing
        IsGroupRow = False
    End Sub

    ''' <summary>
    ''' Header rows, and rows with no group or an expanded group, keep their normal state. For a
    ''' member of a collapsed group, ANDing with Selected clears Visible and Displayed, so the row
    ''' is hidden while any selection is kept.
    ''' </summary>
    Public Overrides Function GetState(ByVal rowindex As Integer) As DataGridViewElementStates
        If IsGroupRow OrElse Group Is Nothing OrElse Not Group.Collapsed Then
            Return MyBase.GetState(rowindex)
        End If
        Return MyBase.GetState(rowindex) And DataGridViewElementStates.Selected
    End Function

    Public Sub New(ByVal grp As IRGGridGroup)
        Group = grp
        IsGroupRow = False

    End Sub

    ''' <summary>
    ''' Passing isGroup True makes this the header row for grp, which Paint draws as a band instead
    ''' of cells.
    ''' </summary>
    Public Sub New(ByVal grp As IRGGridGroup, ByVal isGroup As Boolean)
        Group = grp
        IsGroupRow = isGroup
    End Sub

    'Group property
    '-------------------------------------------------------------
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Group() As IRGGridGroup

    'IsGroupRow
    '-------------------------------------------------------------
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property IsGroupRow() As Boolean

    ' Paint
    '-------------------------------------------------------------
    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal rowBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal rowState As System.Windows.Forms.DataGridViewElementStates, ByVal isFirstDisplayedRow As Boolean, ByVal isLastVisibleRow As Boolean)
        If IsGroupRow Then
            ' The cast needs the row to sit in an RGGrid; any other DataGridView makes it fail.
            Dim grid As RGGrid = CType(Me.DataGridView, RGGrid)
            ' Drawing starts after the row headers when they are shown and is shifted by the
            ' horizontal scroll, so the band moves with the columns.
            Dim rowHeadersOffset As Integer = CInt(IIf(grid.RowHeadersVisible, grid.RowHeadersWidth, 0))
            Dim backBrush As System.Drawing.Brush = New SolidBrush(grid.DefaultCellStyle.BackColor)
            Dim hintBrush As System.Drawing.Brush = New SolidBrush(Color.FromKnownColor(KnownColor.GradientActiveCaption))
            Dim columnsWidth As Integer = grid.Columns.GetColumnsWidth(DataGridViewElementStates.Displayed)

            graphics.FillRectangle(backBrush, rowBounds.Left + rowHeadersOffset - grid.HorizontalScrollingOffset, rowBounds.Top, columnsWidth, rowBounds.Height - 1)
            ' Text starts 23 pixels in, to the right of the icon, which covers pixels 4 to 15 from
            ' the same origin.
            graphics.DrawString(Me.Group.Text, grid.Font, System.Drawing.Brushes.Black, rowHeadersOffset - grid.HorizontalScrollingOffset + 23, rowBounds.Bottom - 18)
            ' This two-pixel bar along the bottom edge is one pixel narrower than the columns.
            Dim hintRect = New Rectangle(rowBounds.Left + rowHeadersOffset - grid.HorizontalScrollingOffset, rowBounds.Bottom - 2, columnsWidth - 1, 2)
            graphics.FillRectangle(hintBrush, hintRect)
            If grid.CellBorderStyle = DataGridViewCellBorderStyle.SingleVertical Or grid.CellBorderStyle = DataGridViewCellBorderStyle.Single Then
                graphics.FillRectangle(hintBrush, rowBounds.Left + rowHeadersOffset - grid.HorizontalScrollingOffset + columnsWidth - 1, rowBounds.Top, 1, rowBounds.Height)
            End If

            ' The icon shows the action a click performs. Its 11x11 square, from Bottom-18 to
            ' Bottom-7, is the area IsIconHint tests; a Nothing icon draws nothing.
            If Me.Group.Collapsed Then
                If Not grid.ExpandIcon Is Nothing Then
                    graphics.DrawImage(grid.ExpandIcon, rowBounds.Left + rowHeadersOffset - grid.HorizontalScrollingOffset + 4, rowBounds.Bottom - 18, 11, 11)
                End If
            Else
                If Not grid.CollapseIcon Is Nothing Then
                    graphics.DrawImage(grid.CollapseIcon, rowBounds.Left + rowHeadersOffset - grid.HorizontalScrollingOffset + 4, rowBounds.Bottom - 18, 11, 11)
                End If
            End If
            ' The brushes are created on each paint call, so they are released here.
            backBrush.Dispose()
            hintBrush.Dispose()
        End If

        ' The base paint runs for every row; for header rows the PaintCells override keeps cells
        ' from covering the band.
        MyBase.Paint(graphics, clipBounds, rowBounds, rowIndex, rowState, isFirstDisplayedRow, isLastVisibleRow)

    End Sub

    ' PaintCells
    '-------------------------------------------------------------
    Protected Overrides Sub PaintCells(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal rowBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal rowState As System.Windows.Forms.DataGridViewElementStates, ByVal isFirstDisplayedRow As Boolean, ByVal isLastVisibleRow As Boolean, ByVal PaintParts As System.Windows.Forms.DataGridViewPaintParts)
        If Not IsGroupRow Then
            MyBase.PaintCells(graphics, clipBounds, rowBounds, rowIndex, rowState, isFirstDisplayedRow, isLastVisibleRow, PaintParts)
        End If
    End Sub

    ' IsIconHint
    '-------------------------------------------------------------
    Friend Function IsIconHint(ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) As Boolean

        ' A negative column index means the row header, which never holds the icon.
        If e.ColumnIndex < 0 Then Return False

        Dim grid As RGGrid = CType(Me.DataGridView, RGGrid)
        Dim rowRect As Rectangle = grid.GetRowDisplayRectangle(Me.Index, False)
        Dim isInXRange As Boolean
        Dim x As Integer = e.X
        Dim column As DataGridViewColumn = grid.Columns(e.ColumnIndex)

        isInXRange = x > rowRect.Left + 4 And x < rowRect.Left + 16
        ' Only a header row, in the visible column with the lowest display index, can hold the
        ' icon. With a row height of 19, Y must be 2 to 11, inside the icon's span of 1 to 12.
        If Me.IsGroupRow And column.DisplayIndex = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Min(Function(c) c.DisplayIndex) And isInXRange And e.Y > rowRect.Height - 18 And e.Y < rowRect.Height - 7 Then
            Return True
        End If
        Return False

    End Function

End Class
