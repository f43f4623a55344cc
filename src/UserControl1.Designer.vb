<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl1))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Name1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.upicboxDelete = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.upicboxEdit = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.Contact2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Heading = New Infragistics.Win.Misc.UltraLabel()
        Me.Contact1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Name1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.upicboxDelete, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.upicboxEdit, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraPictureBox1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Contact2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Heading, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Contact1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(446, 121)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Name1
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance1.TextVAlignAsString = "Middle"
        Me.Name1.Appearance = Appearance1
        Me.TableLayoutPanel1.SetColumnSpan(Me.Name1, 4)
        Me.Name1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Name1.Location = New System.Drawing.Point(3, 34)
        Me.Name1.Name = "Name1"
        Me.Name1.Size = New System.Drawing.Size(440, 24)
        Me.Name1.TabIndex = 9
        Me.Name1.Text = "Name : "
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TableLayoutPanel1.SetColumnSpan(Me.UltraLabel1, 4)
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 30)
        Me.UltraLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(446, 1)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "UltraLabel1"
        '
        'upicboxDelete
        '
        Me.upicboxDelete.BorderShadowColor = System.Drawing.Color.Empty
        Me.upicboxDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.upicboxDelete.Image = CType(resources.GetObject("upicboxDelete.Image"), Object)
        Me.upicboxDelete.Location = New System.Drawing.Point(414, 3)
        Me.upicboxDelete.Name = "upicboxDelete"
        Me.upicboxDelete.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.upicboxDelete.Size = New System.Drawing.Size(29, 24)
        Me.upicboxDelete.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.upicboxDelete, "Delete")
        '
        'upicboxEdit
        '
        Me.upicboxEdit.BorderShadowColor = System.Drawing.Color.Empty
        Me.upicboxEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.upicboxEdit.Image = CType(resources.GetObject("upicboxEdit.Image"), Object)
        Me.upicboxEdit.Location = New System.Drawing.Point(379, 3)
        Me.upicboxEdit.Name = "upicboxEdit"
        Me.upicboxEdit.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.upicboxEdit.Size = New System.Drawing.Size(29, 24)
        Me.upicboxEdit.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.upicboxEdit, "Edit")
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(344, 3)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.UltraPictureBox1.Size = New System.Drawing.Size(29, 24)
        Me.UltraPictureBox1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.UltraPictureBox1, "Copy")
        '
        'Contact2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.Contact2.Appearance = Appearance9
        Me.TableLayoutPanel1.SetColumnSpan(Me.Contact2, 4)
        Me.Contact2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Contact2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contact2.Location = New System.Drawing.Point(3, 94)
        Me.Contact2.Name = "Contact2"
        Me.Contact2.Size = New System.Drawing.Size(440, 24)
        Me.Contact2.TabIndex = 5
        Me.Contact2.Text = "Contact 2:"
        '
        'Heading
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance2.TextVAlignAsString = "Middle"
        Me.Heading.Appearance = Appearance2
        Me.Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Heading.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Heading.Location = New System.Drawing.Point(3, 3)
        Me.Heading.Name = "Heading"
        Me.Heading.Size = New System.Drawing.Size(335, 24)
        Me.Heading.TabIndex = 8
        Me.Heading.Text = "Heading"
        '
        'Contact1
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.Contact1.Appearance = Appearance10
        Me.TableLayoutPanel1.SetColumnSpan(Me.Contact1, 4)
        Me.Contact1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Contact1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Contact1.Location = New System.Drawing.Point(3, 64)
        Me.Contact1.Name = "Contact1"
        Me.Contact1.Size = New System.Drawing.Size(440, 24)
        Me.Contact1.TabIndex = 10
        Me.Contact1.Text = "Contact 1:"
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(446, 121)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents upicboxDelete As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents upicboxEdit As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Name1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Contact2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Heading As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Contact1 As Infragistics.Win.Misc.UltraLabel

End Class
