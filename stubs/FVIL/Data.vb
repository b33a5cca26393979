' Stand-in for the vision library FVIL, which can't be had here: an image that holds its
' pixels, one byte each (0 to 255 for IMAGETYPE_MONO8, 0 or 1 for IMAGETYPE_BINARY).
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace FVIL.Data
    Public Class CFviImage
        Friend ReadOnly Width As Integer
        Friend ReadOnly Height As Integer
        Friend ReadOnly Type As ImageType
        Friend ReadOnly Pixels As Byte()

        Public Sub New(ByVal horz As Integer, ByVal vert As Integer, ByVal type As ImageType, ByVal channels As Integer)
            Width = horz
            Height = vert
            Me.Type = type
            Pixels = New Byte(horz * vert * channels - 1) {}
        End Sub

        ''' <summary>The gray level of a pixel; a binary 1 reads as 255.</summary>
        Friend Function Level(ByVal x As Integer, ByVal y As Integer) As Integer
            Dim value As Integer = Pixels(y * Width + x)
            Return If(Type = ImageType.IMAGETYPE_BINARY, value * 255, value)
        End Function

        ''' <summary>A 24-bit copy for drawing and saving; binary pixels become black and white.</summary>
        Friend Function ToBitmap() As Bitmap
            Dim bmp As New Bitmap(Width, Height, PixelFormat.Format24bppRgb)
            Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, Width, Height), ImageLockMode.WriteOnly, bmp.PixelFormat)
            Dim row(data.Stride - 1) As Byte
            For y As Integer = 0 To Height - 1
                For x As Integer = 0 To Width - 1
                    Dim v As Byte = CByte(Level(x, y))
                    row(x * 3) = v
                    row(x * 3 + 1) = v
                    row(x * 3 + 2) = v
                Next
                Marshal.Copy(row, 0, data.Scan0 + y * data.Stride, data.Stride)
            Next
            bmp.UnlockBits(data)
            Return bmp
        End Function
    End Class
End Namespace
