''' <summary>The list and the conversion: SelfService's PDF routines as Main's AddFiles and Convert use them.</summary>
Public Class ConvertTests
    Implements IDisposable

    Private ReadOnly _main As Main
    Private ReadOnly _out As String

    Public Sub New()
        StartProgram()
        _main = ShowMain()
        _out = NewFolder("out")
        _main.rbCustomize.Checked = True
        _main.tbPath.Text = _out
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _main.Close()
    End Sub

    ''' <summary>Clicks Convert as a user does: no purchase at the trial prompt, no viewing at the end.</summary>
    Private Function ConvertAll(ParamArray first() As Object) As List(Of String)
        Using a As New Answers(first.Concat({DialogResult.No, DialogResult.No}).ToArray())
            _main.bDo.PerformClick()
            Return a.Seen
        End Using
    End Function

    Private Function Pixels(img As Bitmap, area As Rectangle, test As Func(Of Color, Boolean)) As Integer
        Dim n As Integer
        For x As Integer = area.Left To area.Right - 1 Step 2
            For y As Integer = area.Top To area.Bottom - 1 Step 2
                If test(img.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    Private Shared ReadOnly Blue As Func(Of Color, Boolean) = Function(c) c.B > 150 AndAlso c.R < 100 AndAlso c.G < 100
    Private Shared ReadOnly Red As Func(Of Color, Boolean) = Function(c) c.R > 200 AndAlso c.R - c.G > 50 AndAlso c.R - c.B > 50
    ' The page's "P2" stands in the top left; the trial watermark in the middle.
    Private Shared ReadOnly TextArea As New Rectangle(40, 70, 200, 130)
    Private Shared ReadOnly Middle As New Rectangle(0, 300, 600, 150)

    <Fact>
    Public Sub ListShowsPageCountsAndAPasswordOpensALockedFile()
        Dim dir As String = NewFolder()
        Dim foreign As String = NewFolder("Übersicht-文件")
        Using a As New Answers("wrong", DialogResult.OK, "secret")
            ' Sorted by name, the locked file comes first and is selected: the password dialog opens.
            _main.AddFiles({PagesPdf(dir), LockedPdf(dir), PagesPdf(foreign, "ümlaut.pdf"), Path.Combine(dir, "missing.pdf")})
            Assert.Contains(SelfService.GetWord("incorrect_pass") & vbCrLf & SelfService.GetWord("caps"), a.Seen)
            Assert.Equal(0, a.Left)
        End Using
        Dim rows = _main.tlv.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.Text)
        Assert.Equal(3, rows.Count)
        Assert.Equal({"3", "Ready"}, {rows("locked.pdf").SubItems(2).Text, rows("locked.pdf").SubItems(4).Text})
        Assert.Equal("secret", CType(rows("locked.pdf").Tag, Dictionary(Of String, String))("pwd"))
        Assert.Equal("3", rows("report.pdf").SubItems(2).Text)
        Assert.Equal("3", rows("ümlaut.pdf").SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub LockedFileShowsNeedPassUntilOpened()
        Using a As New Answers(DialogResult.Cancel)
            _main.AddFiles({LockedPdf(NewFolder())})
        End Using
        Dim row As ListViewItem = _main.tlv.Items(0)
        Assert.Equal({"Password needed", "Password needed"}, {row.SubItems(2).Text, row.SubItems(4).Text})
        Assert.Equal(0, row.ImageIndex)
    End Sub

    <Fact>
    Public Sub EachFormatWritesTheChosenPagesWithTheTrialWatermark()
        Dim pdf As String = PagesPdf(NewFolder())
        Dim formats = {(_main.rbJPG, "jpg", "JPEG"), (_main.rbPNG, "png", "PNG"), (_main.rbGIF, "gif", "GIF"), (_main.rbBMP, "bmp", "BMP"),
                       (_main.rbTIF, "tif", "TIFF"), (_main.rbPCX, "pcx", "PCX"), (_main.rbTGA, "tga", "TGA")}
        For Each f In formats
            Dim out As String = Path.Combine(_out, f.Item2)
            _main.tbPath.Text = out
            Directory.CreateDirectory(out)
            f.Item1.Checked = True
            _main.bEmpty.PerformClick()
            _main.AddFiles({pdf})
            _main.tlv.Items(0).SubItems(3).Text = "2-3"
            ConvertAll()
            Assert.Equal({"report2." & f.Item2, "report3." & f.Item2}, Directory.GetFiles(out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p))
            ' ImageMagick names the format and the pixel size that 150 dpi gives a 4 x 5 inch page.
            Assert.StartsWith(f.Item3 & " 600x750", Run("identify", "-format ""%m %wx%h"" """ & Path.Combine(out, "report2." & f.Item2) & """"))
            If f.Item2 <> "pcx" AndAlso f.Item2 <> "tga" Then
                Using img As New Bitmap(Path.Combine(out, "report2." & f.Item2))
                    Assert.True(Pixels(img, TextArea, Blue) > 100, f.Item2 & ": the page's text")
                    Assert.True(Pixels(img, Middle, Red) > 50, f.Item2 & ": the trial watermark")
                End Using
            End If
        Next
        _main.tlv.Items(0).SubItems(3).Text = SelfService.GetWord("all")
        _main.rbJPG.Checked = True
        ConvertAll(DialogResult.Yes)
        Assert.True(File.Exists(Path.Combine(_out, "tga", "report1.jpg")))
    End Sub

    <Fact>
    Public Sub TakenNamesGetTheNextFreeNumber()
        Dim pdf As String = PagesPdf(NewFolder())
        _main.AddFiles({pdf})
        _main.tlv.Items(0).SubItems(3).Text = "1"
        For i As Integer = 1 To 4
            ConvertAll(DialogResult.Yes)
        Next
        Assert.Equal({"report.jpg", "report0.jpg", "report1.jpg", "report2.jpg"}, Directory.GetFiles(_out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p.Length).ThenBy(Function(p) p))
    End Sub
End Class
