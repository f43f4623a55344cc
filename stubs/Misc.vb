' Stand-in for the Infragistics.Win.Misc controls that src/ calls; no registry serves Infragistics' controls.
Imports System.Windows.Forms.Layout

Namespace Infragistics.Win.Misc

    ''' <summary>
    ''' A label that draws its text with its Appearance, and a solid outer border where BorderStyleOuter says so.
    ''' </summary>
    Public Class UltraLabel
        Inherits Control

        Public Property Appearance As New Appearance
        Public Property BorderStyleOuter As UIElementBorderStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim textColor = If(Appearance.ForeColor.IsEmpty, ForeColor, Appearance.ForeColor)
            Using brush As New SolidBrush(textColor), format As New StringFormat
                Select Case Appearance.TextVAlignAsString
                    Case "Middle" : format.LineAlignment = StringAlignment.Center
                    Case "Bottom" : format.LineAlignment = StringAlignment.Far
                End Select
                e.Graphics.DrawString(Text, Font, brush, ClientRectangle, format)
            End Using
            If BorderStyleOuter = UIElementBorderStyle.Solid Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class UltraButton
        Inherits Button
    End Class

    ''' <summary>
    ''' A panel whose controls stand on its ClientArea, which scrolls them when AutoScroll is set.
    ''' </summary>
    Public Class UltraPanel
        Inherits Control

        Public ReadOnly Property ClientArea As New UltraPanelClientArea

        Public Sub New()
            ClientArea.Dock = DockStyle.Fill
            Controls.Add(ClientArea)
        End Sub

        Public Property AutoScroll As Boolean
            Get
                Return ClientArea.AutoScroll
            End Get
            Set(value As Boolean)
                ClientArea.AutoScroll = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The part of an UltraPanel that holds its controls; an UltraFlowLayoutManager may lay them out.
    ''' </summary>
    Public Class UltraPanelClientArea
        Inherits Panel

        Friend FlowLayout As LayoutEngine

        Public Overrides ReadOnly Property LayoutEngine As LayoutEngine
            Get
                Return If(FlowLayout, MyBase.LayoutEngine)
            End Get
        End Property

        ''' <summary>
        ''' Scales the user controls on it with it, as Windows does; Mono moves them but leaves their size.
        ''' </summary>
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each control In Controls.OfType(Of ContainerControl)()
                control.Size = Size.Round(New SizeF(control.Width * factor.Width, control.Height * factor.Height))
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Lays out its ContainerControl's controls one under another, VerticalGap apart, whatever their Dock,
    ''' in the order the designer gave them (the last added first, as docking to the top would).
    ''' </summary>
    Public Class UltraFlowLayoutManager
        Inherits Component
        Implements ISupportInitialize

        Private _containerControl As UltraPanelClientArea

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property VerticalGap As Integer

        Public Property ContainerControl As Control
            Get
                Return _containerControl
            End Get
            Set(value As Control)
                _containerControl = DirectCast(value, UltraPanelClientArea)
                _containerControl.FlowLayout = New FlowLayout(Me)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Class FlowLayout
            Inherits LayoutEngine

            Private ReadOnly _manager As UltraFlowLayoutManager

            Public Sub New(manager As UltraFlowLayoutManager)
                _manager = manager
            End Sub

            Public Overrides Function Layout(container As Object, e As LayoutEventArgs) As Boolean
                Dim parent = DirectCast(container, Control)
                Dim top = parent.DisplayRectangle.Top
                For Each control In parent.Controls.Cast(Of Control).Reverse()
                    control.Location = New Point(parent.DisplayRectangle.Left, top)
                    top += control.Height + _manager.VerticalGap
                Next
                Return False
            End Function
        End Class
    End Class

End Namespace
