' Stand-in for the Infragistics.Win.UltraWinGrid members that src/ calls; no registry serves Infragistics' controls.
Imports System.Collections.ObjectModel
Imports Infragistics.Win.UltraWinEditors

Namespace Infragistics.Win.UltraWinGrid

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' The grid's bands (one, for its DataTable) and the settings its rows share.
    ''' </summary>
    Public Class UltraGridLayout
        Public ReadOnly Property Bands As New List(Of UltraGridBand)
        Public ReadOnly Property Override As New UltraGridOverride
    End Class

    Public Class UltraGridOverride
        Public Property DefaultRowHeight As Integer = 20
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Columns As New ColumnsCollection
    End Class

    ''' <summary>
    ''' A band's columns, left to right, found by index or by key.
    ''' </summary>
    Public Class ColumnsCollection
        Inherits KeyedCollection(Of String, UltraGridColumn)

        Protected Overrides Function GetKeyForItem(column As UltraGridColumn) As String
            Return column.Key
        End Function
    End Class

    Public Class UltraGridColumn
        Friend Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property EditorComponent As Object
        Public Property Width As Integer = 100
    End Class

    Public Class UltraGridRow
        Friend Sub New(listObject As DataRowView)
            Me.ListObject = listObject
        End Sub

        ''' <summary>The data row the grid shows in this row.</summary>
        Public ReadOnly Property ListObject As DataRowView

        ''' <summary>
        ''' Deletes the row from the grid's data, which the grid follows; displayPrompt asks first.
        ''' </summary>
        Public Sub Delete(displayPrompt As Boolean)
            If displayPrompt AndAlso MessageBox.Show("Delete this row?", "Delete", MessageBoxButtons.YesNo) = DialogResult.No Then Return
            ListObject.Delete()
        End Sub
    End Class

    ''' <summary>
    ''' A grid that shows a DataTable, one row a data row, and follows its rows as they are added or deleted.
    ''' Each cell paints through its column's UltraControlContainerEditor where it has one, else as the value's
    ''' text; the grid scrolls, and a click on such a cell enters edit mode there.
    ''' </summary>
    Public Class UltraGrid
        Inherits ScrollableControl
        Implements ISupportInitialize

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)

        Private _dataSource As Object
        Private _view As DataView
        Private _layout As New UltraGridLayout
        Private ReadOnly _rows As New List(Of UltraGridRow)
        Private _activeRow As UltraGridRow
        Private _editingControl As Control

        Public Sub New()
            AutoScroll = True
            BackColor = SystemColors.Window
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        ''' <summary>The row in edit mode, if any.</summary>
        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                Return _activeRow
            End Get
        End Property

        ''' <summary>
        ''' A DataTable: binding it raises InitializeLayout, then InitializeRow once a row.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf View_ListChanged
                _dataSource = value
                _view = DirectCast(value, DataTable).DefaultView
                _layout = New UltraGridLayout
                _layout.Bands.Add(New UltraGridBand)
                For Each column As DataColumn In _view.Table.Columns
                    Columns.Add(New UltraGridColumn(column.ColumnName))
                Next
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
                AddHandler _view.ListChanged, AddressOf View_ListChanged
                View_ListChanged(_view, New ListChangedEventArgs(ListChangedType.Reset, -1))
            End Set
        End Property

        Private ReadOnly Property Columns As ColumnsCollection
            Get
                Return _layout.Bands(0).Columns
            End Get
        End Property

        Private ReadOnly Property RowHeight As Integer
            Get
                Return _layout.Override.DefaultRowHeight
            End Get
        End Property

        Private Sub View_ListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemAdded
                    AddRow(e.NewIndex)
                Case ListChangedType.ItemDeleted
                    _rows.RemoveAt(e.NewIndex)
                Case ListChangedType.Reset
                    _rows.Clear()
                    For i = 0 To _view.Count - 1
                        AddRow(i)
                    Next
                Case Else
                    Invalidate()
                    Return
            End Select
            ' Rows moved: the edited cell is no longer where it was.
            ExitEditMode()
            AutoScrollMinSize = New Size(Columns.Sum(Function(column) column.Width), _rows.Count * RowHeight)
            Invalidate()
        End Sub

        Private Sub AddRow(index As Integer)
            _rows.Insert(index, New UltraGridRow(_view(index)))
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs)
        End Sub

        Private Function CellBounds(rowIndex As Integer, column As UltraGridColumn) As Rectangle
            Dim left = Columns.TakeWhile(Function(other) other IsNot column).Sum(Function(other) other.Width)
            Return New Rectangle(AutoScrollPosition.X + left, AutoScrollPosition.Y + rowIndex * RowHeight, column.Width, RowHeight)
        End Function

        ''' <summary>Gives control the cell's value through its property propertyName, and the cell's bounds.</summary>
        Private Shared Function Bind(control As Control, propertyName As String, value As Object, bounds As Rectangle) As Control
            CallByName(control, propertyName, CallType.Set, value)
            control.Bounds = bounds
            Return control
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            For i = 0 To _rows.Count - 1
                For Each column In Columns
                    Dim bounds = CellBounds(i, column)
                    If bounds.IntersectsWith(e.ClipRectangle) Then PaintCell(e.Graphics, bounds, column, _rows(i).ListObject(column.Key))
                Next
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintCell(g As Graphics, bounds As Rectangle, column As UltraGridColumn, value As Object)
            Dim editor = TryCast(column.EditorComponent, UltraControlContainerEditor)
            If editor Is Nothing Then
                TextRenderer.DrawText(g, Convert.ToString(value), Font, bounds, ForeColor, TextFormatFlags.VerticalCenter)
            Else
                PaintControl(g, Bind(editor.RenderingControl, editor.RenderingControlPropertyName, value, bounds))
            End If
            ControlPaint.DrawBorder(g, bounds, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        ''' <summary>
        ''' Paints control at its Location, and its children over it: Mono's DrawToBitmap leaves children out.
        ''' </summary>
        Private Sub PaintControl(g As Graphics, control As Control)
            Dim state = g.Save()
            g.TranslateTransform(control.Left, control.Top)
            g.IntersectClip(New Rectangle(Point.Empty, control.Size))
            Dim e As New PaintEventArgs(g, New Rectangle(Point.Empty, control.Size))
            InvokePaintBackground(control, e)
            InvokePaint(control, e)
            ' The last control is at the bottom of the z-order.
            For Each child In control.Controls.Cast(Of Control).Reverse()
                PaintControl(g, child)
            Next
            g.Restore(state)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim index = (e.Y - AutoScrollPosition.Y) \ RowHeight
            If _view Is Nothing OrElse index >= _rows.Count Then Return
            For Each column In Columns
                Dim editor = TryCast(column.EditorComponent, UltraControlContainerEditor)
                Dim bounds = CellBounds(index, column)
                If editor IsNot Nothing AndAlso bounds.Contains(e.Location) Then
                    ExitEditMode()
                    _activeRow = _rows(index)
                    _editingControl = Bind(editor.EditingControl, editor.EditingControlPropertyName, _activeRow.ListObject(column.Key), bounds)
                    Controls.Add(_editingControl)
                    If editor.EnterEditModeMouseBehavior = EnterEditModeMouseBehavior.EnterEditModeAndClick Then ClickAt(_editingControl, e.Location)
                    Return
                End If
            Next
        End Sub

        ''' <summary>Passes a click at point, in target's parent, on to the innermost control of target under it.</summary>
        Private Sub ClickAt(target As Control, point As Point)
            point.Offset(-target.Left, -target.Top)
            Dim child = target.GetChildAtPoint(point)
            If child Is Nothing Then
                InvokeOnClick(target, EventArgs.Empty)
            Else
                ClickAt(child, point)
            End If
        End Sub

        Private Sub ExitEditMode()
            If _editingControl IsNot Nothing Then Controls.Remove(_editingControl)
            _editingControl = Nothing
            _activeRow = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
