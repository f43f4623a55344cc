''' <summary>
''' Drives Form1 as a user would, through the Ui helpers: it clicks the grid at computed pixel
''' points and reads which cards the grid paints. The grid's rows are 121 pixels tall and its card
''' cells 300 wide, and the tests assume it is not scrolled when they click. A single click on a
''' card both enters edit mode there, moving the one shared editing card over that cell, and reaches
''' the icon under the pointer.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' The text a row's card is expected to show, in CardText's "|"-joined form, including the
    ''' space after "Contact2_".
    ''' </summary>
    Private Shared Function Card(i As Integer) As String
        Return $"Heading {i}|Name {i}|Contact1_{i}|Contact2_ {i}"
    End Function

    ' Where a card's icons stand in a 300 by 121 cell: the top row, the last three columns of 35 pixels.
    Private Shared ReadOnly CopyIcon As New Point(211, 15)
    Private Shared ReadOnly EditIcon As New Point(246, 15)
    ''' <summary>
    ''' Each icon column spans 35 pixels ending at the cell's right edge of 300, so Delete's spans
    ''' 265 to 300 and x 281 falls inside it.
    ''' </summary>
    Private Shared ReadOnly DeleteIcon As New Point(281, 15)

    ''' <summary>
    ''' Moves a point within a card into grid coordinates, e.g. row 3 at y 60 gives 2 * 121 + 60 =
    ''' 302.
    ''' </summary>
    Private Shared Function InRow(row As Integer, point As Point) As Point
        Return New Point(point.X, (row - 1) * 121 + point.Y)
    End Function

    <Fact>
    Public Sub GridShowsEachRowAsItsOwnCardAndScrollsToTheLast()
        Using form As New Form1
            Dim layouts = 0, rows = 0
            AddHandler form.UltraGrid1.InitializeLayout, Sub() layouts += 1
            AddHandler form.UltraGrid1.InitializeRow, Sub() rows += 1
            form.Show()
            ' One InitializeLayout when the table is bound, then one InitializeRow for each of its
            ' five rows.
            Assert.Equal({1, 5}, {layouts, rows})
            ' 421 pixels show four rows of 121.
            Assert.Equal({Card(1), Card(2), Card(3), Card(4)}, PaintedCards(form))
            ' Scrolling is clamped to the content height of 5 * 121, so asking for 1000 brings the
            ' last card into view.
            form.UltraGrid1.AutoScrollPosition = New Point(0, 1000)
            Assert.Equal(Card(5), PaintedCards(form).Last())
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnACardEditsItThere()
        Using form As New Form1
            form.Show()
            Dim grid = form.UltraGrid1
            Dim obj = DirectCast(form.UltraControlContainerEditor1.EditingControl, UserControl1)
            ' The grid maps y 181 to row index 181 \ 121 = 1, the second row.
            ClickAt(grid, InRow(2, New Point(150, 60)))
            Assert.Same(grid, obj.Parent)
            ' Row index 1 gives a top of 1 * 121 = 121.
            Assert.Equal(New Rectangle(0, 121, 300, 121), obj.Bounds)
            Assert.Equal("Heading 2", obj.Heading.Text)
            Assert.Same(obj.UserControl, grid.ActiveRow.ListObject("UserControl"))

            ' The same editing card leaves row 2 and is bound again over row 3, at 2 * 121 = 242.
            ClickAt(grid, InRow(3, New Point(150, 60)))
            Assert.Equal(New Rectangle(0, 242, 300, 121), obj.Bounds)
            Assert.Equal("Heading 3", obj.Heading.Text)
            Assert.Same(obj.UserControl, grid.ActiveRow.ListObject("UserControl"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAndCopyIconsRemoveTheirCard()
        Using form As New Form1
            form.Show()
            Dim grid = form.UltraGrid1
            ClickAt(grid, InRow(2, DeleteIcon))
            Assert.Equal({Card(1), Card(3), Card(4), Card(5)}, PaintedCards(form))
            Assert.Equal(4, DirectCast(grid.DataSource, DataTable).Rows.Count)
            ' The deleted row makes the grid leave edit mode, so no row is active and the editing
            ' card is taken off the grid.
            Assert.Null(grid.ActiveRow)
            Assert.Null(form.UltraControlContainerEditor1.EditingControl.Parent)

            ClickAt(grid, InRow(1, CopyIcon))
            Assert.Equal({Card(3), Card(4), Card(5)}, PaintedCards(form))
        End Using
    End Sub

    <Fact>
    Public Sub EditIconSaysEdited()
        Using form As New Form1
            form.Show()
            Assert.Equal("Edited", MessageShownBy(Sub() ClickAt(form.UltraGrid1, InRow(3, EditIcon))))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingForm1EndsTheProgram()
        Dim main As Form = Nothing
        ' With no arguments the program opens Form1; RunProgram returns only once the program has
        ' ended, so a disposed main form shows that closing it ended the program.
        RunProgram({}, Sub(form) main = form)
        Assert.IsType(Of Form1)(main)
        Assert.True(main.IsDisposed)
    End Sub

End Class
