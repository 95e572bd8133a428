' Stand-in for the commercial TenTec iGrid control, which no package registry serves: a small
' working replacement built on the framework's DataGridView, holding only the members that
' DICTIONARY's frmMain uses.
Namespace TenTec.Windows.iGridLib

    Public Enum iGActions
        EditCell
        EditBegin
        Cancel
    End Enum

    Public Enum iGContentAlignment
        MiddleCenter = DataGridViewContentAlignment.MiddleCenter
    End Enum

    Public Enum iGSortType
        Text
    End Enum

    Public Class iGCellStyle
        ''' <summary>
        ''' The stub's cell style holds no settings and ignores its argument, unlike iGrid's
        ''' iGCellStyle, which carries formatting such as colors and fonts.
        ''' </summary>
        Public Sub New(ByVal [global] As Boolean)
        End Sub
    End Class

    Public Class iGColHdrStyle
        Private ReadOnly style As DataGridViewCellStyle

        Public Sub New(ByVal [global] As Boolean)
            Me.New(New DataGridViewCellStyle())
        End Sub

        Friend Sub New(ByVal style As DataGridViewCellStyle)
            Me.style = style
        End Sub

        Public Property TextAlign As iGContentAlignment
            Get
                Return style.Alignment
            End Get
            Set(ByVal value As iGContentAlignment)
                style.Alignment = value
            End Set
        End Property
    End Class

    ''' <summary>The designer's pattern for columns: DefaultCol and RowTextCol.</summary>
    Public Class iGColPattern
        ''' <summary>
        ''' Both patterns are only stored here: Cols.Add applies neither to new columns, unlike
        ''' iGrid, which uses DefaultCol as the template for each added column.
        ''' </summary>
        Public Property CellStyle As iGCellStyle
        Public Property ColHdrStyle As iGColHdrStyle
    End Class

    Public Class iGTreeLines
        Public Property Color As Color
    End Class

    Public Class iGHeader
        Private ReadOnly grid As DataGridView

        Friend Sub New(ByVal grid As DataGridView)
            Me.grid = grid
        End Sub

        Public Property Height As Integer
            Get
                Return grid.ColumnHeadersHeight
            End Get
            Set(ByVal value As Integer)
                grid.ColumnHeadersHeight = value
            End Set
        End Property
    End Class

    Public Class iGAfterCommitEditEventArgs
        Inherits EventArgs
    End Class

    Public Class iGCol
        Inherits DataGridViewTextBoxColumn

        Public Property SortType As iGSortType

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property

        ''' <summary>The header caption.</summary>
        Public Property Text As String
            Get
                Return HeaderText
            End Get
            Set(ByVal value As String)
                HeaderText = value
            End Set
        End Property

        Public ReadOnly Property ColHdrStyle As iGColHdrStyle
            Get
                Return New iGColHdrStyle(HeaderCell.Style)
            End Get
        End Property

        ''' <summary>Fits the column to its header and cell text.</summary>
        Public Sub AutoWidth()
            DataGridView.AutoResizeColumn(Index, DataGridViewAutoSizeColumnMode.AllCells)
        End Sub
    End Class

    Public Class iGCell
        Private ReadOnly cell As DataGridViewCell

        Friend Sub New(ByVal cell As DataGridViewCell)
            Me.cell = cell
        End Sub

        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(ByVal value As Object)
                cell.Value = value
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return cell.Value & ""
            End Get
        End Property
    End Class

    Public Class iGRow
        Private ReadOnly row As DataGridViewRow

        Friend Sub New(ByVal row As DataGridViewRow)
            Me.row = row
        End Sub

        Public ReadOnly Property Cells(ByVal colKey As String) As iGCell
            Get
                Return New iGCell(row.Cells(colKey))
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return row.Index
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return row.Visible
            End Get
            Set(ByVal value As Boolean)
                row.Visible = value
            End Set
        End Property
    End Class

    Public Class iGColCollection
        Private ReadOnly grid As iGrid

        Friend Sub New(ByVal grid As iGrid)
            Me.grid = grid
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As iGCol
            Get
                Return grid.Columns(key)
            End Get
        End Property

        Public Function Add() As iGCol
            Dim col As New iGCol
            grid.Columns.Add(col)
            Return col
        End Function

        Public Sub AddRange(ByVal count As Integer)
            For i As Integer = 1 To count
                Add()
            Next
        End Sub

        Public Sub Clear()
            grid.Columns.Clear()
        End Sub
    End Class

    Public Class iGRowCollection
        Implements IEnumerable(Of iGRow)

        Private ReadOnly grid As DataGridView

        Friend Sub New(ByVal grid As DataGridView)
            Me.grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return grid.Rows.Count
            End Get
        End Property

        ''' <summary>A new row becomes the current row when the grid has none.</summary>
        Public Function Add() As iGRow
            Dim noCurrentRow As Boolean = grid.CurrentRow Is Nothing
            Dim row As DataGridViewRow = grid.Rows(grid.Rows.Add())
            If noCurrentRow Then MakeCurrent(row.Index)
            Return New iGRow(row)
        End Function

        Public Sub AddRange(ByVal count As Integer)
            grid.Rows.Add(count)
        End Sub

        ''' <summary>The inserted row takes the place, and the current row, of the one at index.</summary>
        Public Sub Insert(ByVal index As Integer)
            grid.Rows.Insert(index, 1)
            MakeCurrent(index)
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            grid.Rows.RemoveAt(index)
        End Sub

        Public Sub Clear()
            grid.Rows.Clear()
        End Sub

        Private Sub MakeCurrent(ByVal index As Integer)
            grid.CurrentCell = grid.Rows(index).Cells(0)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of iGRow) Implements IEnumerable(Of iGRow).GetEnumerator
            Dim list As New List(Of iGRow)
            For Each row As DataGridViewRow In grid.Rows
                list.Add(New iGRow(row))
            Next
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class iGrid
        Inherits DataGridView

        Private editValue As Object

        Public Event AfterCommitEdit(ByVal sender As Object, ByVal e As iGAfterCommitEditEventArgs)

        Public ReadOnly Property DefaultCol As New iGColPattern
        Public ReadOnly Property RowTextCol As New iGColPattern
        Public ReadOnly Property TreeLines As New iGTreeLines
        Public Property TreeCol As iGCol
        ''' <summary>The column keys that Sort orders the rows by, first key first.</summary>
        Public ReadOnly Property SortObject As New List(Of String)

        Public Sub New()
            Cols = New iGColCollection(Me)
            Rows = New iGRowCollection(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
        End Sub

        Public ReadOnly Property Cols As iGColCollection
        Public Shadows ReadOnly Property Rows As iGRowCollection

        Public ReadOnly Property Cells(ByVal rowIndex As Integer, ByVal colKey As String) As iGCell
            Get
                Return New iGCell(MyBase.Rows(rowIndex).Cells(colKey))
            End Get
        End Property

        Public ReadOnly Property CurRow As iGRow
            Get
                If CurrentRow Is Nothing Then Return Nothing
                Return New iGRow(CurrentRow)
            End Get
        End Property

        ''' <summary>True selects whole rows.</summary>
        Public Property RowMode As Boolean
            Get
                Return SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End Get
            Set(ByVal value As Boolean)
                SelectionMode = If(value, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            End Set
        End Property

        Public ReadOnly Property DefaultRow As DataGridViewRow
            Get
                Return RowTemplate
            End Get
        End Property

        Public ReadOnly Property Header As iGHeader
            Get
                Return New iGHeader(Me)
            End Get
        End Property

        Public Function GetPreferredRowHeight(ByVal includeCells As Boolean, ByVal includeHeader As Boolean) As Integer
            Return MyBase.Rows(0).GetPreferredHeight(0, DataGridViewAutoSizeRowMode.AllCells, True)
        End Function

        Public Overloads Sub Sort()
            MyBase.Sort(New RowComparer(SortObject))
        End Sub

        Public Sub PerformAction(ByVal action As iGActions)
            If action = iGActions.Cancel Then
                CancelEdit()
                EndEdit()
            ElseIf CurrentCell IsNot Nothing Then
                Focus()
                BeginEdit(True)
            End If
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            editValue = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            MyBase.OnCellBeginEdit(e)
        End Sub

        ''' <summary>An edit that changed the cell's value is committed.</summary>
        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            If Not Equals(editValue, MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                RaiseEvent AfterCommitEdit(Me, New iGAfterCommitEditEventArgs)
            End If
        End Sub

        Private Class RowComparer
            Implements IComparer

            Private ReadOnly keys As List(Of String)

            Public Sub New(ByVal keys As List(Of String))
                Me.keys = keys
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
                For Each key As String In keys
                    Dim result As Integer = String.Compare(DirectCast(x, DataGridViewRow).Cells(key).Value & "",
                                                           DirectCast(y, DataGridViewRow).Cells(key).Value & "")
                    If result <> 0 Then Return result
                Next
                Return 0
            End Function
        End Class
    End Class
End Namespace
