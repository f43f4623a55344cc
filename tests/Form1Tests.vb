Public Class Form1Tests

    Private Shared Function Card(i As Integer) As String
        Return $"Heading {i}|Name {i}|Contact1_{i}|Contact2_ {i}"
    End Function

    <Fact>
    Public Sub GridShowsEachRowAsItsOwnCardAndScrollsToTheLast()
        Using form As New Form1
            Dim layouts = 0, rows = 0
            AddHandler form.UltraGrid1.InitializeLayout, Sub() layouts += 1
            AddHandler form.UltraGrid1.InitializeRow, Sub() rows += 1
            form.Show()
            Assert.Equal({1, 5}, {layouts, rows})
            ' 421 pixels show four rows of 121.
            Assert.Equal({Card(1), Card(2), Card(3), Card(4)}, PaintedCards(form))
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
            ClickAt(grid, New Point(150, 121 + 60))
            Assert.Same(grid, obj.Parent)
            Assert.Equal(New Rectangle(0, 121, 300, 121), obj.Bounds)
            Assert.Equal("Heading 2", obj.Heading.Text)
            Assert.Same(obj.UserControl, grid.ActiveRow.ListObject("UserControl"))

            ClickAt(grid, New Point(150, 242 + 60))
            Assert.Equal(New Rectangle(0, 242, 300, 121), obj.Bounds)
            Assert.Equal("Heading 3", obj.Heading.Text)
            Assert.Same(obj.UserControl, grid.ActiveRow.ListObject("UserControl"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingForm1EndsTheProgram()
        Dim main As Form = Nothing
        RunProgram({}, Sub(form) main = form)
        Assert.IsType(Of Form1)(main)
        Assert.True(main.IsDisposed)
    End Sub

End Class
