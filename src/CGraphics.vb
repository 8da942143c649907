Imports System.Drawing.Drawing2D
Imports System.IO

''' <summary>
''' Draws picture files onto a printer page.
''' </summary>
Public Class CGraphics

    ''' <summary>
    ''' Draws the picture file into the cell at (x, y), sngWidth wide and sngHeight high, in the
    ''' current unit of g, keeping the picture's proportions and centring it in the cell. The
    ''' picture's own pixel size is first scaled by sngQuality (0.05 to 1), so a lower quality
    ''' sends fewer pixels to the printer. bFlag1 and bFlag2 have no effect.
    ''' </summary>
    Public Sub StretchPrinterPicture(ByVal g As Graphics, ByVal strFile As String, ByVal x As Single, ByVal y As Single, ByVal sngWidth As Single, ByVal sngHeight As Single, ByVal sngQuality As Single, ByVal bFlag1 As Boolean, ByVal bFlag2 As Boolean)
        ' Read through a stream, since Image.FromFile does not take the "\" paths under Mono.
        Using fs As New FileStream(strFile, FileMode.Open, FileAccess.Read)
            Using img As Image = Image.FromStream(fs)
                Dim lngPixelsX As Integer = Math.Max(1, CInt(img.Width * sngQuality))
                Dim lngPixelsY As Integer = Math.Max(1, CInt(img.Height * sngQuality))
                ' A 4000 x 3000 picture at 0.1 quality goes to the printer as 400 x 300 pixels.
                Using bmp As New Bitmap(lngPixelsX, lngPixelsY)
                    Using gBmp As Graphics = Graphics.FromImage(bmp)
                        gBmp.InterpolationMode = InterpolationMode.HighQualityBicubic
                        gBmp.DrawImage(img, 0, 0, lngPixelsX, lngPixelsY)
                    End Using

                    ' The smaller of the two ratios fits the whole picture into the cell.
                    Dim sngScale As Single = Math.Min(sngWidth / img.Width, sngHeight / img.Height)
                    Dim sngDrawWidth As Single = img.Width * sngScale
                    Dim sngDrawHeight As Single = img.Height * sngScale
                    g.DrawImage(bmp, New RectangleF(x + (sngWidth - sngDrawWidth) / 2, y + (sngHeight - sngDrawHeight) / 2, sngDrawWidth, sngDrawHeight))
                End Using
            End Using
        End Using
    End Sub
End Class
