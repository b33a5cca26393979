' Stand-in for the vision library FVIL, which can't be had here: the image view, a plain
' control that paints its image scaled by Display.Magnification and, when the A-scope overlay
' is enabled and active, the gray-level profile of the image's middle row over it.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports FVIL.Data
Imports FVIL.GDI

Namespace FVIL.Forms
    Public Class CFviImageView
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Display As New CFviDisplay
        Public Property EnableMouseGrip As Boolean
        Public Property EnableScrollBar As Boolean
        Public Property FocusMode As FocusMode
        Public Property Image As CFviImage

        ''' <summary>Sets the magnification at which the whole image fits the view.</summary>
        Public Sub FitImageSize()
            If Image Is Nothing Then Return
            Display.Magnification = Math.Min(ClientSize.Width / Image.Width, ClientSize.Height / Image.Height)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            If Image Is Nothing Then Return
            Dim mag As Double = Display.Magnification
            e.Graphics.InterpolationMode = InterpolationMode.NearestNeighbor
            Using bmp As Bitmap = Image.ToBitmap()
                e.Graphics.DrawImage(bmp, New RectangleF(0, 0, CSng(Image.Width * mag), CSng(Image.Height * mag)))
            End Using
            If Display.OverlayAscope.Enable AndAlso Display.OverlayAscope.Active Then
                ' Level 0 at the image's bottom edge, 255 at its top.
                Dim row As Integer = Image.Height \ 2
                Dim points(Image.Width - 1) As PointF
                For x As Integer = 0 To Image.Width - 1
                    points(x) = New PointF(CSng((x + 0.5) * mag), CSng((Image.Height - 1) * (255 - Image.Level(x, row)) / 255 * mag))
                Next
                e.Graphics.DrawLines(Pens.Lime, points)
            End If
        End Sub
    End Class
End Namespace
