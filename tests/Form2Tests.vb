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

End Class
