' Stand-in for the DirectShow webcam class Capture: no camera here, so each frame is a drawn picture (gradient and time).
Public Class Capture
    Implements IDisposable
    Private ReadOnly view As Control
    ' libgdiplus (Mono) reads a 24bpp bitmap made on a caller's buffer with 4 bytes per pixel.
    Private ReadOnly px As Integer = If(Type.GetType("Mono.Runtime") Is Nothing, 3, 4)

    Public ReadOnly Property Width As Integer
    Public ReadOnly Property Height As Integer
    Public ReadOnly Property Stride As Integer

    Public Sub New(ByVal device As Integer, ByVal width As Integer, ByVal height As Integer, ByVal bpp As Integer, ByVal control As Control)
        _Width = width
        _Height = height
        _Stride = (width * px + 3) And Not 3
        view = control
        Dim pic = TryCast(view, PictureBox)
        If pic IsNot Nothing Then pic.Image = Frame()
    End Sub

    Private Function Frame() As Bitmap
        Dim b As New Bitmap(Width, Height, Imaging.PixelFormat.Format24bppRgb)
        Using g = Graphics.FromImage(b), br As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), Color.SteelBlue, Color.LightYellow, 45.0F), f As New Font(FontFamily.GenericSansSerif, Height / 12.0F)
            g.FillRectangle(br, 0, 0, Width, Height)
            g.DrawString(DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss"), f, Brushes.Black, 10, 10)
        End Using
        Return b
    End Function

    ' A CoTaskMem frame of Height rows of Stride bytes, bottom row first; the caller frees it.
    Public Function Click() As IntPtr
        Dim buf = Runtime.InteropServices.Marshal.AllocCoTaskMem(Stride * Height)
        Using b = Frame()
            Dim d = b.LockBits(New Rectangle(0, 0, Width, Height), Imaging.ImageLockMode.ReadOnly, If(px = 3, Imaging.PixelFormat.Format24bppRgb, Imaging.PixelFormat.Format32bppRgb))
            Dim row(Stride - 1) As Byte
            For y = 0 To Height - 1
                Runtime.InteropServices.Marshal.Copy(d.Scan0 + y * d.Stride, row, 0, Width * px)
                Runtime.InteropServices.Marshal.Copy(row, 0, buf + (Height - 1 - y) * Stride, Stride)
            Next
            b.UnlockBits(d)
        End Using
        Return buf
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
