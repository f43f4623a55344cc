''' <summary>
''' On load, fills a two-row DataTable of titles and templates. Each button click builds new
''' clsUserControl values from row 0 for UserControl11 and from row 1 for UserControl12.
''' </summary>
Public Class Form2
    Private dt As New DataTable
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt.Columns.Add("AssignmentTitle", GetType(String))
        dt.Columns.Add("Template", GetType(String))
        Dim dr As DataRow
        For i As Integer = 1 To 2
            dr = dt.NewRow
            dr.Item("AssignmentTitle") = "AssignmentTitle " & i.ToString
            dr.Item("Template") = "Template " & i.ToString
            dt.Rows.Add(dr)
        Next
        dr = Nothing

    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        ' This needs Load to have filled both rows first, and the two contact arguments are left
        ' empty.
        UserControl11.UserControl = New clsUserControl(dt.Rows(0).Item("AssignmentTitle"), dt.Rows(0).Item("Template"), "", "")
        UserControl12.UserControl = New clsUserControl(dt.Rows(1).Item("AssignmentTitle"), dt.Rows(1).Item("Template"), "", "")
    End Sub
End Class
