''' <summary>
''' Shows four text fields of a clsUserControl in labels and keeps the labels and the object in step
''' both ways. Assigning the UserControl property moves the PropertyChanged subscription to the new
''' object and refreshes the labels. Each later PropertyChanged refreshes them again through
''' UpdateUI. Label text changes flow back through txt_TextChanged into the matching model property,
''' so a refresh also writes each shown value back. Clicks on either delete picture box surface as
''' the DeleteAssignment event.
''' </summary>
Public Class UserControl1

#Region "Global Declaration"
    Private _objUserControl As clsUserControl
#End Region

#Region "Property"
    Public Property UserControl() As clsUserControl
        Get
            Return _objUserControl
        End Get
        Set(ByVal value As clsUserControl)
            ' Returning early on the same instance keeps the handler from being attached twice.
            If _objUserControl Is value Then Return
            If Not _objUserControl Is Nothing Then
                RemoveHandler _objUserControl.PropertyChanged, AddressOf address_PropertyChanged
            End If

            _objUserControl = value
            ' The labels are filled before the new handler is attached, and a Nothing value clears
            ' them instead.
            UpdateUI()
            If (_objUserControl IsNot Nothing) Then
                AddHandler _objUserControl.PropertyChanged, AddressOf address_PropertyChanged
            End If
        End Set
    End Property
#End Region

#Region "Event"
    Public Delegate Sub DeleteAssignmentHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DeleteAssignment As DeleteAssignmentHandler

    Private Sub upicboxDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles upicboxDelete.Click
        ' Listeners receive Nothing for both the sender and the arguments.
        RaiseEvent DeleteAssignment(Nothing, Nothing)
    End Sub

    Private Sub upicboxEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles upicboxEdit.Click
        MessageBox.Show("Edited")

    End Sub

    Private Sub UltraPictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraPictureBox1.Click
        RaiseEvent DeleteAssignment(Nothing, Nothing)
    End Sub

#End Region

#Region "Update User Interface"
    Private Sub address_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        UpdateUI()
    End Sub

    Private Sub UpdateUI()
        If _objUserControl Is Nothing Then
            ResetAddress()
            Return
        End If

        Heading.Text = _objUserControl.Heading
        Name1.Text = _objUserControl.Name1
        Contact1.Text = _objUserControl.Contact1
        Contact2.Text = _objUserControl.Contact2

    End Sub

    Private Sub ResetAddress()
        Heading.Text = Nothing
        Name1.Text = Nothing
        Contact1.Text = Nothing
        Contact2.Text = Nothing
    End Sub

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Heading.TextChanged, Name1.TextChanged, Contact2.TextChanged, Contact1.TextChanged
        If _objUserControl Is Nothing Then Return
        ' The cast holds because only the four labels are wired to this handler.
        Dim strValue As String = DirectCast(sender, Infragistics.Win.Misc.UltraLabel).Text
        ' Senders are matched by reference to pick which model property receives the text.
        If sender Is Heading Then
            _objUserControl.Heading = strValue
        ElseIf sender Is Name1 Then
            _objUserControl.Name1 = strValue
        ElseIf sender Is Contact1 Then
            _objUserControl.Contact1 = strValue
        ElseIf sender Is Contact2 Then
            _objUserControl.Contact2 = strValue
        End If
    End Sub
#End Region
End Class
