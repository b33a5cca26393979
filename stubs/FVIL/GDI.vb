' Stand-in for the vision library FVIL, which can't be had here: the display, overlay and GDI
' settings that the form designer writes, as plain properties. CFviImageView reads
' Magnification and OverlayAscope; the rest is only kept.
Namespace FVIL.GDI
    Public Class CFviDisplay
        Public Property AllocateOption As AllocateLibraryType
        Public Property BackBufferMode As BackBufferMode
        Public Property BackBufferSize As Size
        Public Property Background As CFviGdiBrush
        Public Property BkColor As Color
        Public Property BkMode As BkMode
        Public Property DenyDisposeBody As Boolean
        Public Property DisplayChannel As UInteger
        Public Property DisplayRect As Rectangle
        Public Property ErrorCode As ErrorCode
        Public Property EssentialMaskColor As Color
        Public Property EssentialMaskEnable As Boolean
        Public Property HalftoneMode As Boolean
        Public Property ImageSize As Size
        Public Property Magnification As Double = 1
        Public Property MaskAlpha As Byte
        Public Property MaskColor As Color
        Public Property MaskEnable As Boolean
        Public Property OverlayAscope As New CFviDrawAscope
        Public Property OverlayGrid As CFviDrawGrid
        Public Property OverlayPatternModify As CFviDrawPatternModify
        Public Property OverlayPatternRegist As CFviDrawPatternRegist
        Public Property OverlayProcarea As CFviDrawProcarea
        Public Property PixelMode As PixelMode
    End Class

    Public Class CFviDrawAscope
        Public Property Active As Boolean
        Public Property AllocateOption As AllocateLibraryType
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Scaling As Boolean
        Public Property ScalingMode As ScalingMode
    End Class

    Public Class CFviDrawGrid
        Public Property Active As Boolean
        Public Property AllocateOption As AllocateLibraryType
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Scaling As Boolean
        Public Property ScalingMode As ScalingMode
    End Class

    Public Class CFviDrawProcarea
        Public Property Active As Boolean
        Public Property AllocateOption As AllocateLibraryType
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Scaling As Boolean
        Public Property ScalingMode As ScalingMode
    End Class

    Public Class CFviDrawPatternModify
        Public Property Active As Boolean
        Public Property AllocateOption As AllocateLibraryType
        Public Property ColorEssential As Color
        Public Property ColorMask As Color
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property MaskBit As Data.Pattern.MaskBit
        Public Property MaskCursorMode As MaskCursorMode
        Public Property MaskCursorSize As Size
        Public Property Scaling As Boolean
        Public Property ScalingMode As ScalingMode
    End Class

    Public Class CFviDrawPatternRegist
        Public Property Active As Boolean
        Public Property AllocateOption As AllocateLibraryType
        Public Property CenterMark As CFviGdiPoint
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property RegistRect As CFviGdiRectangle
        Public Property Scaling As Boolean
        Public Property ScalingMode As ScalingMode
    End Class

    Public Class CFviGdiBrush
        Public Property AllocateOption As AllocateLibraryType
        Public Property Color As Color
        Public Property DenyDisposeBody As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Hatch As HatchStyle
        Public Property Style As BrushStyle
    End Class

    Public Class CFviGdiPen
        Public Property AllocateOption As AllocateLibraryType
        Public Property Color As Color
        Public Property DenyDisposeBody As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Style As PenStyle
        Public Property Width As UInteger
    End Class

    Public Class CFviGdiPoint
        Public Property AllocateOption As AllocateLibraryType
        Public Property BkColor As Color
        Public Property BkMode As BkMode
        Public Property Brush As CFviGdiBrush
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property Pen As CFviGdiPen
        Public Property [Select] As Boolean
        Public Property Size As Size
        Public Property Style As FigureStyle
        Public Property X As Integer
        Public Property Y As Integer
    End Class

    Public Class CFviGdiRectangle
        Public Property AllocateOption As AllocateLibraryType
        Public Property BkColor As Color
        Public Property BkMode As BkMode
        Public Property Bottom As Integer
        Public Property Brush As CFviGdiBrush
        Public Property DenyDisposeBody As Boolean
        Public Property Enable As Boolean
        Public Property ErrorCode As ErrorCode
        Public Property FillAlpha As Byte
        Public Property FillColor As Color
        Public Property FillEnable As Boolean
        Public Property Left As Integer
        Public Property Pen As CFviGdiPen
        Public Property Right As Integer
        Public Property RoundSize As Size
        Public Property [Select] As Boolean
        Public Property Top As Integer
    End Class
End Namespace
