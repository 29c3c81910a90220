''' <summary>The list and the conversion: SelfService's PDF routines as Main's AddFiles and Convert use them.</summary>
Public Class ConvertTests
    Implements IDisposable

    Private ReadOnly _main As Main
    Private ReadOnly _out As String

    Public Sub New()
        StartProgram()
        _main = ShowMain()
        _out = NewFolder("out")
        ' Choosing a custom folder and pointing it at a fresh "out" folder keeps each test's
        ' output apart, so the tests can assert exact file lists.
        _main.rbCustomize.Checked = True
        _main.tbPath.Text = _out
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the main window after each test leaves the next test to open its own.
        _main.Close()
    End Sub

    ''' <summary>Clicks Convert as a user does: no purchase at the trial prompt, no viewing at the end.</summary>
    Private Function ConvertAll(ParamArray first() As Object) As List(Of String)
        ' The caller's answers are queued first, then the two No answers for the trial prompt and
        ' the closing prompt, so one click runs to the end without waiting on a dialog.
        Using a As New Answers(first.Concat({DialogResult.No, DialogResult.No}).ToArray())
            _main.bDo.PerformClick()
            Return a.Seen
        End Using
    End Function

    ' The page's "P2" stands in the top left; the trial watermark in the middle.
    Private Shared ReadOnly TextArea As New Rectangle(40, 70, 200, 130)
    ''' <summary>
    ''' The band covers rows 300 to 450 of the 600 x 750 page, around its centre row 375, where a
    ''' middle-centred watermark falls.
    ''' </summary>
    Private Shared ReadOnly Middle As New Rectangle(0, 300, 600, 150)

    <Fact>
    Public Sub ListShowsPageCountsAndAPasswordOpensALockedFile()
        Dim dir As String = NewFolder()
        Dim foreign As String = NewFolder("Übersicht-文件")
        ' The answers in turn give a wrong password, close the error message, then give the right
        ' one.
        Using a As New Answers("wrong", DialogResult.OK, "secret")
            ' Sorted by name, the locked file comes first and is selected: the password dialog opens.
            _main.AddFiles({PagesPdf(dir), LockedPdf(dir), PagesPdf(foreign, "ümlaut.pdf"), Path.Combine(dir, "missing.pdf")})
            ' The wrong password must bring the message that joins "incorrect_pass" and "caps" on
            ' two lines.
            Assert.Contains(SelfService.GetWord("incorrect_pass") & vbCrLf & SelfService.GetWord("caps"), a.Seen)
            ' No queued answer is left over, so the password dialog was shown exactly twice.
            Assert.Equal(0, a.Left)
        End Using
        Dim rows = _main.tlv.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.Text)
        ' Four paths go in but only three rows come out, because the missing file gets no row.
        Assert.Equal(3, rows.Count)
        Assert.Equal({"12", "Ready"}, {rows("locked.pdf").SubItems(2).Text, rows("locked.pdf").SubItems(4).Text})
        ' The accepted password is kept in the row's Tag dictionary under "pwd", for use when the
        ' file is converted.
        Assert.Equal("secret", CType(rows("locked.pdf").Tag, Dictionary(Of String, String))("pwd"))
        ' Page counts also work for a folder and a file name with non-ASCII characters.
        Assert.Equal("12", rows("report.pdf").SubItems(2).Text)
        Assert.Equal("12", rows("ümlaut.pdf").SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub LockedFileShowsNeedPassUntilOpened()
        ' Cancelling the password prompt leaves the file in the list but unopened.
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
            ' Emptying the list each round keeps the fresh row at index 0, where the page range is
            ' then typed.
            _main.bEmpty.PerformClick()
            _main.AddFiles({pdf})
            ' Column 3 holds the page range, so "2-3" converts pages 2 and 3 of the 12.
            _main.tlv.Items(0).SubItems(3).Text = "2-3"
            ConvertAll()
            ' With 12 pages the numbers get two digits: pages 2 and 3 become "02" and "03".
            Assert.Equal({"report02." & f.Item2, "report03." & f.Item2}, Directory.GetFiles(out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p))
            ' ImageMagick names the format and the pixel size that 150 dpi gives a 4 x 5 inch page.
            Assert.Matches("^" & f.Item3 & "\d? 600x750", Run("identify", "-format ""%m %wx%h"" """ & Path.Combine(out, "report02." & f.Item2) & """"))
            Dim seen As String = Path.Combine(NewFolder(), "seen.png")
            ' Every format is first turned into one PNG, so the same pixel checks read all seven
            ' outputs.
            Run("convert", """" & Path.Combine(out, "report02." & f.Item2) & """ """ & seen & """")
            Using img As New Bitmap(seen)
                Assert.True(Pixels(img, TextArea, Blue) > 100, f.Item2 & ": the page's text")
                Assert.True(Pixels(img, Middle, Red) > 50, f.Item2 & ": the trial watermark")
            End Using
        Next
        ' With "all" pages and JPEG, the extra Yes is queued before the two No answers.
        _main.tlv.Items(0).SubItems(3).Text = SelfService.GetWord("all")
        _main.rbJPG.Checked = True
        ConvertAll(DialogResult.Yes)
        ' tbPath still points at the last folder of the loop ("tga"), and "report12" proves all 12
        ' pages were written.
        Assert.True(File.Exists(Path.Combine(_out, "tga", "report12.jpg")))
    End Sub

    <Fact>
    Public Sub TakenNamesGetTheNextFreeNumber()
        Dim pdf As String = PagesPdf(NewFolder())
        _main.AddFiles({pdf})
        _main.tlv.Items(0).SubItems(3).Text = "1"
        For i As Integer = 1 To 4
            ' Each of the four runs converts the same single page into the same folder.
            ConvertAll(DialogResult.Yes)
        Next
        ' Sorting by length, then by name, puts the bare name first: the first run gets
        ' "report.jpg" and each later run the next free number, 0, 1 and then 2.
        Assert.Equal({"report.jpg", "report0.jpg", "report1.jpg", "report2.jpg"}, Directory.GetFiles(_out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p.Length).ThenBy(Function(p) p))
    End Sub

    ''' <summary>Opens Options from the window and works it with the given steps.</summary>
    Private Function WorkOptions(ParamArray steps() As Action(Of Form)) As List(Of String)
        ' Each step acts on the form that is open at that moment, in the order given.
        Using a As New Answers(steps)
            _main.bOpt.PerformClick()
            Return a.Seen
        End Using
    End Function

    Private Sub ConvertPages(range As String)
        _main.AddFiles({PagesPdf(NewFolder())})
        _main.tlv.Items(0).SubItems(3).Text = range
        ConvertAll()
    End Sub

    <Fact>
    Public Sub OptionsChosenInTheDialogShapeTheOutput()
        ' This sets 72 dpi, grey, a 90-degree right turn, a subfolder per file and plain naming,
        ' then confirms.
        WorkOptions(Sub(f)
                        Dim o As Options = f
                        o.nudRes.Value = 72
                        o.rbGray.Checked = True
                        o.nudDegree.Value = 90
                        o.rbRight.Checked = True
                        o.cbSubFolder.Checked = True
                        o.rbPlain.Checked = True
                        o.bOK.PerformClick()
                    End Sub)
        ConvertPages("2-3")
        ' The subfolder takes the PDF's name, "report".
        Assert.True(File.Exists(Path.Combine(_out, "report", "report3.jpg")))
        Using img As New Bitmap(Path.Combine(_out, "report", "report2.jpg"))
            ' At 72 dpi the 4 x 5 inch page is 288 x 360, and the quarter turn swaps it to 360 x
            ' 288.
            Assert.Equal(New Size(360, 288), img.Size)
            ' Turned clockwise, the page's text stands in the top right, in grey.
            Assert.Equal(0, Pixels(img, New Rectangle(0, 0, 360, 288), Blue))
            ' Dark pixels whose red and blue are within 20 of each other count as grey text.
            Assert.True(Pixels(img, New Rectangle(265, 15, 60, 95), Function(c) c.R < 100 AndAlso Math.Abs(CInt(c.R) - c.B) < 20) > 20)
        End Using
        ' Reopened, the dialog shows what was saved; Cancel keeps it.
        Dim shown As Decimal
        WorkOptions(Sub(f)
                        Dim o As Options = f
                        shown = o.nudRes.Value
                        o.nudRes.Value = 300
                        o.bCancel.PerformClick()
                    End Sub)
        ' Reopening the dialog shows the saved 72, and Cancel drops the 300 typed after it.
        Assert.Equal(72D, shown)
        Assert.Equal(72, My.MySettings.Default.resolution)
    End Sub

    <Fact>
    Public Sub CombinedPagesShareOneImageAndTheSoundIsPlayed()
        Dim wav As String = Path.Combine(NewFolder(), "done.wav")
        Dim samples As Integer = 800
        ' This writes a minimal PCM WAV: one channel, 8 bits, 8000 Hz and 800 zero samples, which
        ' is 0.1 s of silence.
        Using w As New BinaryWriter(File.Create(wav))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + samples) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(samples) : w.Write(New Byte(samples - 1) {})
        End Using
        WorkOptions(Sub(f)
                        Dim o As Options = f
                        o.nudRes.Value = 72
                        ' Combining is on with a horizontal layout, a 10-pixel margin, 5 pixels of
                        ' spacing and a red background.
                        o.cbCombine.Checked = True
                        o.rbHorizontal.Checked = True
                        o.nudMargin.Value = 10
                        o.nudSpacing.Value = 5
                        o.lBgColorS.BackColor = Color.Red
                        o.tbSound.Text = wav
                        o.bOK.PerformClick()
                    End Sub)
        ConvertPages("2-3")
        ' Both pages end up in a single file named after the PDF.
        Assert.Equal({"report.jpg"}, Directory.GetFiles(_out).Select(Function(p) Path.GetFileName(p)))
        Using img As New Bitmap(Path.Combine(_out, "report.jpg"))
            ' Traced through CombineImages: width is 2 x 10 + 288 + 288 + 5 = 601, and height is 2
            ' x 10 + 360 = 380.
            Assert.Equal(New Size(10 + 288 + 5 + 288 + 10, 10 + 360 + 10), img.Size)
            ' Pixel (4,4) lies in the margin, and x = 300 lies in the 5-pixel gap from 298 to 303.
            Assert.True(Red(img.GetPixel(4, 4)) AndAlso Red(img.GetPixel(10 + 288 + 2, 200)), "margin and spacing in the background colour")
            ' The second page starts at x = 10 + 288 + 5 = 303.
            Assert.True(Pixels(img, New Rectangle(10, 10, 288, 100), Blue) > 20 AndAlso Pixels(img, New Rectangle(303, 10, 288, 100), Blue) > 20)
        End Using
        Assert.Equal(wav, My.MySettings.Default.play_sound)
        ' One page an image moves each page alone, and every page still reaches the folder.
        _main.bEmpty.PerformClick()
        ' With one page per image, each page is saved alone.
        My.MySettings.Default.com_images_num = 1
        ConvertPages("2-3")
        ' "report.jpg" is left from the combined run, and the new files are numbered 01 and 02 by
        ' output image, not by page.
        Assert.Equal({"report.jpg", "report01.jpg", "report02.jpg"}, Directory.GetFiles(_out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p))
    End Sub

    <Fact>
    Public Sub HeaderAndFooterAreCheckedSavedAndDrawn()
        Dim header As HeaderFooter = Nothing
        ' Each opening lays the dialog out the same, and a reopening shows what was saved.
        Dim lefts As New List(Of Integer), texts As New List(Of String)
        ' Clicking the button in Options opens HeaderFooter again, so the next step can read it.
        Dim reopen As Action(Of Form) = Sub(f) CType(f, Options).bHeadFoot.PerformClick()
        Dim look As Action(Of Form) = Sub(f)
                                          Dim h As HeaderFooter = f
                                          lefts.Add(h.lText.Left)
                                          texts.Add(h.tbHeader.Text & "|" & h.tbFooter.Text)
                                          h.bCancel.PerformClick()
                                      End Sub
        ' The steps, in order: open HeaderFooter, submit a blank header and close the message,
        ' submit transparency 100 and close the message, add a footer and confirm, then reopen and
        ' look twice before confirming Options.
        Dim seen As List(Of String) = WorkOptions(
            Sub(f) CType(f, Options).bHeadFoot.PerformClick(),
            Sub(f)
                header = f
                lefts.Add(header.lText.Left)
                header.cbHeader.Checked = True
                header.tbHeader.Text = " "
                header.bOK.PerformClick()
            End Sub,
            Sub(f) f.DialogResult = DialogResult.OK,
            Sub(f)
                header.tbHeader.Text = "Top words"
                header.tbTransH.Value = 100
                header.bOK.PerformClick()
            End Sub,
            Sub(f) f.DialogResult = DialogResult.OK,
            Sub(f)
                header.tbTransH.Value = 0
                header.cbFooter.Checked = True
                header.tbFooter.Text = "Bottom words"
                header.bOK.PerformClick()
            End Sub,
            reopen, look, reopen, look,
            Sub(f) CType(f, Options).bOK.PerformClick())
        ' Only the blank-header and transparency messages appear; the last OK goes through.
        Assert.Equal({SelfService.GetWord("header_text"), SelfService.GetWord("header_trans")}, seen)
        ' The three openings put lText at the same place each time.
        Assert.Equal({lefts(0), lefts(0), lefts(0)}, lefts)
        Assert.Equal({"Top words|Bottom words", "Top words|Bottom words"}, texts)
        Assert.Equal({"Top words", "Bottom words"}, {My.MySettings.Default.header_text, My.MySettings.Default.footer_text})
        ' The preview page that Options made carries both texts.
        Dim teal As Func(Of Color, Boolean) = Function(c) c.R < 100 AndAlso c.G > 120 AndAlso c.B > 120
        ' Options keeps this preview image under the user's application data folder.
        Using img As New Bitmap(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TSS", "PTJ", "footer.jpeg"))
            ' Teal pixels in the top 80 rows and the bottom 80 rows show the header and the
            ' footer.
            Assert.True(Pixels(img, New Rectangle(0, 0, img.Width, 80), teal) > 20 AndAlso Pixels(img, New Rectangle(0, img.Height - 80, img.Width, 80), teal) > 20)
        End Using
        ConvertPages("2")
        Using img As New Bitmap(Path.Combine(_out, "report.jpg"))
            Assert.True(Pixels(img, New Rectangle(0, 0, 600, 80), teal) > 20, "header")
            ' On the 750-row page, rows 670 to 750 hold the footer.
            Assert.True(Pixels(img, New Rectangle(0, 670, 600, 80), teal) > 20, "footer")
        End Using
    End Sub
End Class
