' Stand-in for the Infragistics.Win members that src/ calls; no registry serves Infragistics' controls.
Namespace Infragistics.Win

    ''' <summary>
    ''' The colour and vertical alignment a control draws its text with.
    ''' </summary>
    Public Class Appearance
        Public Property ForeColor As Color
        ''' <summary>"Top", "Middle" or "Bottom".</summary>
        Public Property TextVAlignAsString As String
    End Class

    Public Enum UIElementBorderStyle
        None
        Solid
    End Enum

    Public Enum ScaleImage
        ''' <summary>A larger image is shrunk to fit.</summary>
        OnlyWhenNeeded
        Never
    End Enum

End Namespace
