Imports System.Drawing.Imaging
''' <summary>
''' Image helpers of the map editor: TGA files are decoded by the Pfim package.
''' </summary>
Public Class ImageOperators

    ''' <summary>
    ''' Decodes a 24- or 32-bit TGA file into a Bitmap.
    ''' </summary>
    Public Shared Function ConvertTga2Bmp(ByVal File As String) As Image
        Using Tga As Pfim.IImage = Pfim.Pfim.FromFile(File)
            Dim Format As PixelFormat = If(Tga.Format = Pfim.ImageFormat.Rgba32, PixelFormat.Format32bppArgb, PixelFormat.Format24bppRgb)
            Dim Result As New Bitmap(Tga.Width, Tga.Height, Format)
            Dim Bits As BitmapData = Result.LockBits(New Rectangle(0, 0, Tga.Width, Tga.Height), ImageLockMode.WriteOnly, Format)
            For Row As Integer = 0 To Tga.Height - 1
                Runtime.InteropServices.Marshal.Copy(Tga.Data, Row * Tga.Stride, Bits.Scan0 + Row * Bits.Stride, Math.Min(Tga.Stride, Bits.Stride))
            Next
            Result.UnlockBits(Bits)
            Return Result
        End Using
    End Function

    ''' <summary>
    ''' Returns a new image of the given size with the source drawn stretched onto it.
    ''' </summary>
    Public Shared Function ResizeImage(ByVal Image As Image, ByVal Width As Integer, ByVal Height As Integer, ByVal InterpolationMode As Drawing2D.InterpolationMode) As Image
        Dim Result As New Bitmap(Width, Height)
        Using g As Graphics = Graphics.FromImage(Result)
            g.InterpolationMode = InterpolationMode
            g.DrawImage(Image, 0, 0, Width, Height)
        End Using
        Return Result
    End Function

End Class
