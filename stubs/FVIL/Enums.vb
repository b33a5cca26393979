' Stand-in for the vision library FVIL, which can't be had here: the enumerations that the
' sample's forms name, with the values they name.
Namespace FVIL
    Public Enum ErrorCode
        SUCCESS = 0
        ERR_IMAGE_CANNOT_RAWSAVE
        ERR_IMAGEFILE_TYPE_UNSUPPORTED
        ERR_INIFILE_LOAD
    End Enum

    Public Enum ImageType
        IMAGETYPE_BINARY
        IMAGETYPE_MONO8
    End Enum

    Public Enum AllocateLibraryType
        LIBRARY_INSIDE_MEMORY
    End Enum

    Public Enum PixelMode
        PIXELMODE_DEFAULT = 0
    End Enum
End Namespace

Namespace FVIL.Data
    Public NotInheritable Class Pattern
        Public Enum MaskBit
            MASK_BIT_1 = 1
        End Enum
    End Class
End Namespace

Namespace FVIL.Forms
    Public Enum FocusMode
        IMAGEFOCUS
    End Enum
End Namespace

Namespace FVIL.GDI
    Public Enum BackBufferMode
        BACKBUFFER_NONE
    End Enum

    Public Enum BkMode
        BK_TRANSPARENT = 1
        BK_OPAQUE = 2
    End Enum

    Public Enum BrushStyle
        BS_SOLID
    End Enum

    Public Enum FigureStyle
        FS_CROSS
    End Enum

    Public Enum HatchStyle
        HS_HORIZONTAL
    End Enum

    Public Enum MaskCursorMode
        MASK_CURSOR_SQUARE
    End Enum

    Public Enum PenStyle
        PS_SOLID
    End Enum

    Public Enum ScalingMode
        SCALING_AUTO
        SCALING_MANUAL
    End Enum
End Namespace
