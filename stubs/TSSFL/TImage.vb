' Replaces the maker's TSSFL library (TSSFL.Utility.TImage), which can't be had: only the members the program calls.
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace TSSFL.Utility

    Public NotInheritable Class TImage

        ''' <summary>Where AddWatermarkText puts the text.</summary>
        Public Enum WatermarkPosition
            TopLeft = 0
            TopCenter = 1
            TopRight = 2
            MiddleCenter = 3
            BottomLeft = 4
            BottomCenter = 5
            BottomRight = 6
        End Enum

        Private Const TextMargin As Integer = 10

        ''' <summary>Draws text (it may hold line breaks) onto the source image and saves the result to target.
        ''' alpha goes from 0 (clear) to 255 (opaque). The source stays unchanged and is not left open.</summary>
        Public Shared Sub AddWatermarkText(source As String, target As String, format As ImageFormat, text As String,
                                           fontName As String, fontSize As Single, bold As Boolean, italic As Boolean, underline As Boolean,
                                           position As WatermarkPosition, color As Color, alpha As Integer)
            ' LoadImage gives a 24/32-bit copy in memory: the file is not kept open, and Graphics.FromImage
            ' works even when the source is indexed (8-bit greyscale PNG/BMP).
            Using canvas As Bitmap = LoadImage(source)
                Using g As Graphics = Graphics.FromImage(canvas)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim style As FontStyle = FontStyle.Regular
                    If bold Then style = style Or FontStyle.Bold
                    If italic Then style = style Or FontStyle.Italic
                    If underline Then style = style Or FontStyle.Underline
                    text = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)

                    Using font As New Font(fontName, fontSize, style),
                          brush As New SolidBrush(Color.FromArgb(Math.Max(0, Math.Min(255, alpha)), color)),
                          sf As New StringFormat()
                        ' Lines are laid out in the width between the margins, aligned left, centred or right.
                        Dim width As Single = canvas.Width - 2 * TextMargin
                        Select Case position
                            Case WatermarkPosition.TopLeft, WatermarkPosition.BottomLeft
                                sf.Alignment = StringAlignment.Near
                            Case WatermarkPosition.TopRight, WatermarkPosition.BottomRight
                                sf.Alignment = StringAlignment.Far
                            Case Else
                                sf.Alignment = StringAlignment.Center
                        End Select
                        Dim height As Single = g.MeasureString(text, font, CInt(width), sf).Height
                        Dim y As Single
                        Select Case position
                            Case WatermarkPosition.TopLeft, WatermarkPosition.TopCenter, WatermarkPosition.TopRight
                                y = TextMargin
                            Case WatermarkPosition.MiddleCenter
                                y = (canvas.Height - height) / 2.0F
                            Case Else
                                y = canvas.Height - height - TextMargin
                        End Select
                        g.DrawString(text, font, brush, New RectangleF(TextMargin, y, width, canvas.Height - y), sf)
                    End Using
                End Using
                SaveImage(canvas, target, format)
            End Using
        End Sub

        ''' <summary>Draws the images in the list's order on one canvas of the background colour, "V" top to
        ''' bottom, "H" left to right, margin pixels around all and spacing pixels between, and saves it to
        ''' target. The sources are not left open.</summary>
        Public Shared Sub CombineImages(files As List(Of String), direction As String, target As String, format As ImageFormat,
                                        background As Color, margin As Integer, spacing As Integer)
            Dim images As New List(Of Bitmap)
            Try
                For Each file As String In files
                    images.Add(LoadImage(file))
                Next
                Dim vertical As Boolean = String.Equals(direction, "V", StringComparison.OrdinalIgnoreCase)
                Dim width, height As Integer
                For Each img As Bitmap In images
                    If vertical Then
                        width = Math.Max(width, img.Width)
                        height += img.Height
                    Else
                        width += img.Width
                        height = Math.Max(height, img.Height)
                    End If
                Next
                If vertical Then
                    height += spacing * (images.Count - 1)
                Else
                    width += spacing * (images.Count - 1)
                End If
                width += 2 * margin
                height += 2 * margin

                Using canvas As New Bitmap(width, height, PixelFormat.Format24bppRgb)
                    If images(0).HorizontalResolution > 0 AndAlso images(0).VerticalResolution > 0 Then canvas.SetResolution(images(0).HorizontalResolution, images(0).VerticalResolution)
                    Using g As Graphics = Graphics.FromImage(canvas)
                        g.Clear(background)
                        Dim pos As Integer = margin
                        For Each img As Bitmap In images
                            If vertical Then
                                g.DrawImage(img, margin, pos, img.Width, img.Height)
                                pos += img.Height + spacing
                            Else
                                g.DrawImage(img, pos, margin, img.Width, img.Height)
                                pos += img.Width + spacing
                            End If
                        Next
                    End Using
                    SaveImage(canvas, target, format)
                End Using
            Finally
                For Each img As Bitmap In images
                    img.Dispose()
                Next
            End Try
        End Sub

        ' The program's paths use "\", which GDI+ outside Windows does not map. GDI+ writes the file itself:
        ' a managed stream would meet Mono's share check, which empties the file first and then fails
        ' while a PictureBox is still reading it (HeaderFooter's preview).
        Private Shared Sub SaveImage(image As Image, target As String, format As ImageFormat)
            image.Save(target.Replace("\"c, IO.Path.DirectorySeparatorChar), format)
        End Sub

        ' A copy of the image in memory, so the file is not kept open.
        Private Shared Function LoadImage(file As String) As Bitmap
            Using ms As New IO.MemoryStream(IO.File.ReadAllBytes(file)), img As Image = Image.FromStream(ms)
                Dim hasAlpha As Boolean = Image.IsAlphaPixelFormat(img.PixelFormat) OrElse (img.Flags And ImageFlags.HasAlpha) <> 0
                Dim copy As New Bitmap(img.Width, img.Height, If(hasAlpha, PixelFormat.Format32bppArgb, PixelFormat.Format24bppRgb))
                If img.HorizontalResolution > 0 AndAlso img.VerticalResolution > 0 Then copy.SetResolution(img.HorizontalResolution, img.VerticalResolution)
                Using g As Graphics = Graphics.FromImage(copy)
                    g.DrawImage(img, 0, 0, img.Width, img.Height)
                End Using
                Return copy
            End Using
        End Function

    End Class

End Namespace
