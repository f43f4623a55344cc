''' <summary>
''' Opens Form2 both through the program, with the "Form2" argument, and directly. It checks that
''' the two cards are stacked 10 pixels apart on a panel that must scroll, with the button along the
''' bottom, and that a click on the button fills each card from one data row.
''' </summary>
Public Class Form2Tests

    <Fact>
    Public Sub Form2ArgumentOpensTwoCardsStackedOnAScrollingPanel()
        RunProgram({"Form2"},
            Sub(main)
                Dim form = Assert.IsType(Of Form2)(main)
                Assert.Equal(0, form.UserControl11.Top)
                Assert.Equal(form.UserControl11.Bottom + 10, form.UserControl12.Top)
                Assert.Equal(form.ClientSize.Height, form.UltraButton1.Bottom)
                Assert.True(form.UltraPanel1.ClientArea.VerticalScroll.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ButtonShowsOneRowACard()
        Using form As New Form2
            form.Show()
            form.UltraButton1.PerformClick()
            ' Each card gets a title and a template, and both of its contacts stay empty.
            Assert.Equal("AssignmentTitle 1|Template 1||", CardText(form.UserControl11))
            Assert.Equal("AssignmentTitle 2|Template 2||", CardText(form.UserControl12))
        End Using
    End Sub

End Class
