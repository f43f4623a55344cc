<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UserControl12 = New WinForms_UltraGrid.UserControl1()
        Me.UserControl11 = New WinForms_UltraGrid.UserControl1()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraPanel1
        '
        Me.UltraPanel1.AutoScroll = True
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UserControl12)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UserControl11)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(284, 237)
        Me.UltraPanel1.TabIndex = 0
        '
        'UserControl12
        '
        Me.UserControl12.BackColor = System.Drawing.Color.Transparent
        Me.UserControl12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserControl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControl12.Location = New System.Drawing.Point(0, 121)
        Me.UserControl12.Name = "UserControl12"
        Me.UserControl12.Size = New System.Drawing.Size(284, 121)
        Me.UserControl12.TabIndex = 1
        '
        'UserControl11
        '
        Me.UserControl11.BackColor = System.Drawing.Color.Transparent
        Me.UserControl11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControl11.Location = New System.Drawing.Point(0, 0)
        Me.UserControl11.Name = "UserControl11"
        Me.UserControl11.Size = New System.Drawing.Size(284, 121)
        Me.UserControl11.TabIndex = 0
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraPanel1.ClientArea
        Me.UltraFlowLayoutManager1.VerticalGap = 10
        '
        'UltraButton1
        '
        Me.UltraButton1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraButton1.Location = New System.Drawing.Point(0, 239)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(284, 23)
        Me.UltraButton1.TabIndex = 1
        Me.UltraButton1.Text = "UltraButton1"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UserControl12 As WinForms_UltraGrid.UserControl1
    Friend WithEvents UserControl11 As WinForms_UltraGrid.UserControl1
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton

End Class
