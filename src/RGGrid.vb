Imports System.ComponentModel

''' <summary>
''' A grid of RGGridRow rows that groups runs of equal values under header rows. A click on a
''' header's icon collapses or expands its group.
''' </summary>
Public Class RGGrid
    Inherits DataGridView

    Public Sub New()
        GroupTemplate = New RGGridGroup
    End Sub

    Public Sub New(ByVal container As IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    Public Property ExpandIcon As Image
    Public Property CollapseIcon As Image

    ''' <summary>
    ''' Its Column chooses what Agrupar groups by; each group is a Clone of it.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property GroupTemplate As IRGGridGroup

    ''' <summary>
    ''' Nothing clears the grid. A DataTable gives one column per data column, named as it, and one
    ''' row per data row.
    ''' </summary>
    Public Sub BindData(ByVal dataSource As Object, ByVal dataMember As String)
        Rows.Clear()
        Columns.Clear()
        If dataSource Is Nothing Then Return
        Dim dt As DataTable = dataSource
        For Each dc As DataColumn In dt.Columns
            Columns.Add(New DataGridViewTextBoxColumn With {.Name = dc.ColumnName, .HeaderText = dc.ColumnName, .ValueType = dc.DataType, .SortMode = DataGridViewColumnSortMode.NotSortable})
        Next
        For Each dr As DataRow In dt.Rows
            Dim row As New RGGridRow
            row.CreateCells(Me, dr.ItemArray)
            Rows.Add(row)
        Next
    End Sub

    ''' <summary>
    ''' Puts a group row before each run of equal values in GroupTemplate.Column.
    ''' </summary>
    Public Sub Agrupar()
        ClearGroups()
        Dim col As Integer = GroupTemplate.Column.Index
        Dim grp As IRGGridGroup = Nothing
        Dim i As Integer = 0
        While i < Rows.Count
            Dim row As RGGridRow = Rows(i)
            Dim valor = row.Cells(col).Value
            If grp Is Nothing OrElse Not Equals(grp.Value, valor) Then
                grp = GroupTemplate.Clone
                grp.Value = valor
                grp.Text = CStr(If(valor, ""))
                Dim header As New RGGridRow(grp, True)
                header.CreateCells(Me)
                header.Height = grp.Height
                Rows.Insert(i, header)
                i += 1
            End If
            row.Group = grp
            grp.ItemCount += 1
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Removes the group rows and shows every row ungrouped.
    ''' </summary>
    Public Sub ClearGroups()
        For i As Integer = Rows.Count - 1 To 0 Step -1
            Dim row As RGGridRow = Rows(i)
            If row.IsGroupRow Then
                Rows.RemoveAt(i)
            Else
                row.Group = Nothing
                row.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mono's DataGridView raises no ColumnHeaderMouseDoubleClick, so there the grid raises it.
    ''' </summary>
    Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        Dim hit = HitTest(e.X, e.Y)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso hit.Type = DataGridViewHitTestType.ColumnHeader Then
            OnColumnHeaderMouseDoubleClick(New DataGridViewCellMouseEventArgs(hit.ColumnIndex, -1, e.X - hit.ColumnX, e.Y - hit.RowY, e))
        End If
    End Sub

    Protected Overrides Sub OnCellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 Then
            Dim row As RGGridRow = Rows(e.RowIndex)
            If row.IsGroupRow AndAlso row.IsIconHint(e) Then
                row.Group.Collapsed = Not row.Group.Collapsed
                For Each r As RGGridRow In Rows
                    If r.Group Is row.Group AndAlso Not r.IsGroupRow Then r.Visible = Not row.Group.Collapsed
                Next
                Invalidate()
                Return
            End If
        End If
        MyBase.OnCellMouseDown(e)
    End Sub
End Class

''' <summary>
''' One group of an RGGrid: the value its rows share and how many they are.
''' </summary>
Public Class RGGridGroup
    Implements IRGGridGroup

    Public Property Text As String Implements IRGGridGroup.Text
    Public Property Value As Object Implements IRGGridGroup.Value
    Public Property Collapsed As Boolean Implements IRGGridGroup.Collapsed
    Public Property Column As DataGridViewColumn Implements IRGGridGroup.Column
    Public Property ItemCount As Integer Implements IRGGridGroup.ItemCount
    Public Property Height As Integer = 24 Implements IRGGridGroup.Height

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Return Comparer.Default.Compare(Value, CType(obj, IRGGridGroup).Value)
    End Function

    ''' <summary>
    ''' A new group on the same column and height, with no value, rows or collapse.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Return New RGGridGroup With {.Column = Column, .Height = Height}
    End Function
End Class
