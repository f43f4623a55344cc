' Shows five clsUserControl objects in an UltraGrid, with each cell drawn and edited by a
' UserControl1 hosted through UltraControlContainerEditor1. Load builds a one-column DataTable and
' binds it to the grid. InitializeLayout then creates the editing instance, subscribes to its
' DeleteAssignment event, and attaches the editor to the column. A delete request from the card
' being edited removes the grid's active row, and the grid's Disposed handler unsubscribes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class Form1
    Private obj As UserControl1

    Private dt As New DataTable

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        dt.Columns.Add("UserControl", GetType(clsUserControl))
        Dim dr As DataRow
        For i As Integer = 1 To 5
            dr = dt.NewRow
            ' Row i gets values built from i; for example, row 3 holds "Heading 3", "Name 3",
            ' "Contact1_3" and "Contact2_ 3".
            dr.Item("UserControl") = New clsUserControl("Heading " & i.ToString, "Name " & i.ToString, "Contact1_" & i.ToString, "Contact2_ " & i.ToString)
            dt.Rows.Add(dr)
        Next
        dr = Nothing
        UltraGrid1.DataSource = dt

    End Sub

    Private Sub UltraGrid1_Disposed(sender As Object, e As EventArgs) Handles UltraGrid1.Disposed
        RemoveHandler Me.obj.DeleteAssignment, AddressOf DeleteAssignment_Click
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Me.obj = New UserControl1
        AddHandler Me.obj.DeleteAssignment, AddressOf DeleteAssignment_Click

        UltraControlContainerEditor1.EditingControl = Me.obj
        UltraControlContainerEditor1.EditingControlPropertyName = "UserControl"

        ' A second instance draws the cells that are not being edited, so only obj raises
        ' DeleteAssignment.
        UltraControlContainerEditor1.RenderingControl = New UserControl1
        UltraControlContainerEditor1.RenderingControlPropertyName = "UserControl"
        With e.Layout.Bands(0).Columns("UserControl")
            .EditorComponent = UltraControlContainerEditor1
            .Width = 300
        End With
        e.Layout.Override.DefaultRowHeight = 121

    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
    End Sub
    Private Sub DeleteAssignment_Click(sender As Object, e As EventArgs)
        ' The clicked card is obj, over the active row.
        UltraGrid1.ActiveRow.Delete(False)
    End Sub

End Class
