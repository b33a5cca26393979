' Stand-in for the vision library FVIL, which can't be had here: image file saving, in the
' format that the file's extension names.
Imports System.Drawing.Imaging
Imports FVIL.Data

Namespace FVIL.File
    Public NotInheritable Class [Function]
        ''' <summary>
        ''' Writes bmp/dib, png, jpg/jpeg and tif/tiff through System.Drawing, and raw as the bare
        ''' pixels; any other extension throws ERR_IMAGEFILE_TYPE_UNSUPPORTED.
        ''' </summary>
        Public Shared Sub SaveImageFile(ByVal path As String, ByVal image As CFviImage)
            Dim format As ImageFormat
            Select Case IO.Path.GetExtension(path).ToLowerInvariant()
                Case ".raw"
                    IO.File.WriteAllBytes(path, image.Pixels)
                    Return
                Case ".bmp", ".dib"
                    format = ImageFormat.Bmp
                Case ".png"
                    format = ImageFormat.Png
                Case ".jpg", ".jpeg"
                    format = ImageFormat.Jpeg
                Case ".tif", ".tiff"
                    format = ImageFormat.Tiff
                Case Else
                    Throw New CFviException(ErrorCode.ERR_IMAGEFILE_TYPE_UNSUPPORTED, "SaveImageFile")
            End Select
            Using bmp As Bitmap = image.ToBitmap()
                bmp.Save(path, format)
            End Using
        End Sub
    End Class
End Namespace
