' Stand-in for the Infragistics.Win.UltraWinEditors members that src/ calls; no registry serves Infragistics' controls.
Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>
    ''' Shows its Image centred: at its own size for ScaleImage.Never, else shrunk to fit where it is larger.
    ''' </summary>
    Public Class UltraPictureBox
        Inherits Control

        Private _image As Object

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BorderShadowColor As Color
        Public Property ScaleImage As ScaleImage

        Public Property Image As Object
            Get
                Return _image
            End Get
            Set(value As Object)
                _image = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim picture = TryCast(_image, System.Drawing.Image)
            If picture IsNot Nothing Then
                Dim size = picture.Size
                If ScaleImage <> ScaleImage.Never Then
                    Dim ratio = Math.Min(1, Math.Min(Width / size.Width, Height / size.Height))
                    size = New Size(CInt(size.Width * ratio), CInt(size.Height * ratio))
                End If
                e.Graphics.DrawImage(picture, (Width - size.Width) \ 2, (Height - size.Height) \ 2, size.Width, size.Height)
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Enum EnterEditModeMouseBehavior
        EnterEditMode
        ''' <summary>The click that enters edit mode also reaches the control under the pointer.</summary>
        EnterEditModeAndClick
    End Enum

    ''' <summary>
    ''' A grid column's editor: RenderingControl paints the cells, EditingControl stands over the cell in edit
    ''' mode; each is given the cell's value through the property named for it.
    ''' </summary>
    Public Class UltraControlContainerEditor
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property ContainingControl As ContainerControl
        Public Property EditingControl As Control
        Public Property EditingControlPropertyName As String
        Public Property RenderingControl As Control
        Public Property RenderingControlPropertyName As String
        Public Property EnterEditModeMouseBehavior As EnterEditModeMouseBehavior

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
