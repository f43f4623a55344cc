''' <summary>
''' Checks that a UserControl1 card and the clsUserControl it binds to stay in step both ways, and
''' that binding another object or Nothing unhooks the previous one. Also checks that
''' PropertyChanged is raised only for values that differ.
''' </summary>
Public Class UserControl1Tests

    <Fact>
    Public Sub CardAndObjectStayInStep()
        Using card As New UserControl1
            Dim first As New clsUserControl("Heading 1", "Name 1", "Contact1_1", "Contact2_ 1")
            Dim second As New clsUserControl("Heading 2", "Name 2", "Contact1_2", "Contact2_ 2")

            card.UserControl = first
            Assert.Equal("Heading 1|Name 1|Contact1_1|Contact2_ 1", CardText(card))
            first.Contact2 = "changed"
            Assert.Equal("Heading 1|Name 1|Contact1_1|changed", CardText(card))

            card.UserControl = second
            ' first is no longer bound, so this change must not reach the card.
            first.Heading = "unhooked"
            Assert.Equal("Heading 2|Name 2|Contact1_2|Contact2_ 2", CardText(card))

            card.Name1.Text = "typed"
            Assert.Equal("typed", second.Name1)

            ' Binding Nothing clears all four texts, and typing afterwards writes to no object.
            card.UserControl = Nothing
            Assert.Equal("|||", CardText(card))
            card.Heading.Text = "nobody's"
            Assert.Equal("Heading 2", second.Heading)
        End Using
    End Sub

    <Fact>
    Public Sub PropertyChangedIsRaisedOnlyForAChange()
        Dim card As New clsUserControl("Heading 1", "Name 1", "Contact1_1", "Contact2_ 1")
        Dim changed As New List(Of String)
        AddHandler card.PropertyChanged, Sub(sender, e) changed.Add(e.PropertyName)
        ' This equals the stored value, so no event is raised; the other two sets are real
        ' changes.
        card.Heading = "Heading 1"
        card.Name1 = "Name 2"
        card.Contact1 = "Contact1_2"
        Assert.Equal({"Name1", "Contact1"}, changed)
    End Sub

End Class
