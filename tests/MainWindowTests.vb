Imports System.Net
Imports System.Reflection

''' <summary>The main window, its menus and the routines of SelfService that they reach.</summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Shown anew by the constructor for each test and closed in Dispose.
    ''' </summary>
    Private ReadOnly _main As Main
    ''' <summary>
    ''' Log of the fake xdg-open; each line is one argument the program asked the system to open.
    ''' </summary>
    Private ReadOnly _opened As String

    Public Sub New()
        ' Settings are reset and the fake opener is put on PATH before the window starts, so any
        ' link it opens is logged.
        StartProgram()
        _opened = FakeOpener()
        _main = ShowMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _main.Close()
        ' verifiedKey is shared static state and is set back so it does not carry into the next
        ' test.
        Declarer.verifiedKey = False
    End Sub

    Private Sub Raise(target As Control, handler As String, e As EventArgs)
        ' Protected On… methods are called through reflection to run the control's own event
        ' handling; Pump then lets queued messages and BeginInvoke calls run.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
        Pump()
    End Sub

    Private Function Click(item As ToolStripItem, ParamArray answers() As Object) As List(Of String)
        ' The Answers timer runs before the click, because a handler may open a modal window that
        ' waits for an answer; Seen stays readable after the timer is disposed.
        Using a As New Answers(answers)
            Raise(item.Owner, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
            Return a.Seen
        End Using
    End Function

    <Fact>
    Public Sub WindowShowsItsWordsAndTrialStateAndKeepsItsSettings()
        Assert.Equal({"Convert", "Size", "Add PDF(s)"}, {_main.bDo.Text, _main.tlv.Columns(1).Text, _main.bOpen.Text})
        Declarer.verifiedKey = True
        ' Even with verifiedKey set, the title must keep the trial text; the sleep and Pump let
        ' pending timer ticks run first.
        Threading.Thread.Sleep(600)
        Pump()
        Assert.Equal("PDF to JPG - Trial version", _main.Text)
        _main.rbPNG.Checked = True
        _main.rbCustomize.Checked = True
        _main.tbPath.Text = "/tmp/ptj-out"
        _main.Close()
        ' A new Main is built from the settings left by the closed one, so the choices must have
        ' been kept on closing and read back on start.
        Dim again As Main = ShowMain()
        Assert.True(again.rbPNG.Checked AndAlso again.rbCustomize.Checked)
        Assert.Equal("/tmp/ptj-out", again.tbPath.Text)
    End Sub

    <Fact>
    Public Sub ButtonsMenusHeadersAndKeysReachTheirHandlers()
        Dim dir As String = NewFolder()
        File.WriteAllText(Path.Combine(dir, "notes.txt"), "not a pdf")
        ' The text file is not listed, and the two PDFs appear in name order although b.pdf was
        ' added first.
        _main.AddFiles({PagesPdf(dir, "b.pdf"), PagesPdf(dir, "a.pdf"), Path.Combine(dir, "notes.txt")})
        Assert.Equal({"a.pdf", "b.pdf"}, _main.tlv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' Sorting by a header click: descending first, then ascending.
        Raise(_main.tlv, "OnColumnClick", New ColumnClickEventArgs(0))
        ' The first header click sorts descending and marks the header with " ▼".
        Assert.Equal({"b.pdf", "a.pdf"}, _main.tlv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.EndsWith(" ▼", _main.tlv.Columns(0).Text)
        ' The list's menu opens the selected PDF's folder.
        _main.tlv.SelectedItems.Clear()
        _main.tlv.Items(0).Selected = True
        Click(_main.tsmiPDFLoc)
        ' After the descending sort the first row is b.pdf, so its folder is the one logged.
        Assert.Equal({dir}, Opened(_opened))
        ' The same file again is skipped with a message.
        Using a As New Answers(DialogResult.OK)
            _main.AddFiles({Path.Combine(dir, "a.pdf")})
            ' The message is the exist_skip word and the full path, joined by CRLF.
            Assert.Equal({SelfService.GetWord("exist_skip") & vbCrLf & Path.Combine(dir, "a.pdf")}, a.Seen)
        End Using
        _main.bRemove.PerformClick()
        Assert.Equal(1, _main.tlv.Items.Count)
        Raise(_main, "OnKeyUp", New KeyEventArgs(Keys.Control Or Keys.E))
        ' Control+E sent through OnKeyUp clears the row left after the removal.
        Assert.Equal(0, _main.tlv.Items.Count)
        ' Convert with an empty list asks for files.
        Assert.Equal({SelfService.GetWord("no_pdf")}, ClickConvert())
    End Sub

    Private Function ClickConvert() As List(Of String)
        ' One OK closes the message box that Convert opens, and its text is returned.
        Using a As New Answers(DialogResult.OK)
            _main.bDo.PerformClick()
            Return a.Seen
        End Using
    End Function

    <Fact>
    Public Sub PageRangesOutsideTheFileAreRefused()
        _main.AddFiles({PagesPdf(NewFolder())})
        ' With 12 pages, "All", single pages and start-end pairs inside 1 to 12 pass; spaces
        ' around the numbers are allowed.
        For Each good As String In {"All", "3", " 2 - 5 ", "1-12"}
            Assert.True(SelfService.CheckPagesRange(good, 12), good)
        Next
        For Each bad As String In {"5-2", "0", "13", "1-13", "-3", "1-2-3", "two", ""}
            Assert.False(SelfService.CheckPagesRange(bad, 12), bad)
        Next
        ' Typed into the row's box, a bad range shows the message and the row goes back to All.
        _main.cb.Text = "5-2"
        Using a As New Answers(DialogResult.OK)
            ' The row's box checks its text on losing focus; "5-2" is reversed, so the message
            ' shows and the Pages sub-item returns to "All".
            Raise(_main.cb, "OnLostFocus", EventArgs.Empty)
            Assert.Equal({SelfService.GetWord("invalid_range") & vbCrLf & SelfService.GetWord("start_end")}, a.Seen)
        End Using
        Assert.Equal("All", _main.tlv.Items(0).SubItems(3).Text)
        _main.cb.Text = "2-5"
        Raise(_main.cb, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("2-5", _main.tlv.Items(0).SubItems(3).Text)
    End Sub

    <Fact>
    Public Sub UpdateCheckReadsTheServedVersion()
        Dim server As New HttpListener()
        ' The port is picked at random between 18000 and 18999.
        Dim port As Integer = 18000 + New Random().Next(1000)
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        Dim latest As String = "99.0.000"
        ' Each request is answered with the current value of latest and a line feed; after Stop,
        ' GetContext throws and the empty Catch ends the thread.
        Dim serving As New Threading.Thread(Sub()
                                                 Try
                                                     Do
                                                         Dim ctx As HttpListenerContext = server.GetContext()
                                                         Dim body As Byte() = Text.Encoding.ASCII.GetBytes(latest & vbLf)
                                                         ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                         ctx.Response.Close()
                                                     Loop
                                                 Catch ex As Exception
                                                 End Try
                                             End Sub) With {.IsBackground = True}
        serving.Start()
        My.MySettings.Default.u_ver = "http://127.0.0.1:" & port & "/latestver.txt"
        ' Yes on the new-version question makes the program open the update page, which the fake
        ' opener logs.
        Dim seen As List(Of String) = Click(_main.tsmiHLatest, DialogResult.Yes)
        Assert.Equal({SelfService.GetWord("new_version") & "99.0.000" & vbCrLf & SelfService.GetWord("get_new")}, seen)
        Assert.Equal({My.MySettings.Default.u_updates}, Opened(_opened))
        ' Serving the program's own version, MAIN_VER "." BUILD_VER, brings the up-to-date
        ' message.
        latest = Declarer.MAIN_VER & "." & Declarer.BUILD_VER
        Assert.Equal({SelfService.GetWord("latest_ver")}, Click(_main.tsmiHLatest, DialogResult.OK))
        server.Stop()
        ' With the server stopped the request fails and the internet error word is shown.
        Assert.Equal({SelfService.GetWord("internet_err")}, Click(_main.tsmiHLatest, DialogResult.OK))
    End Sub

    <Fact>
    Public Sub LinksFollowTheLanguage()
        ' The "fr" order link comes from its own setting, while "sv" opens the single help link.
        My.MySettings.Default.lang = "fr"
        Click(_main.tsmiLBuy)
        Assert.Equal({My.MySettings.Default.u_order_fr}, Opened(_opened))
        ' The log is deleted so the next Opened reads only the new line.
        File.Delete(_opened)
        My.MySettings.Default.lang = "sv"
        Click(_main.tsmiHHelp)
        Assert.Equal({My.MySettings.Default.u_help}, Opened(_opened))
    End Sub

    <Fact>
    Public Sub LicenceKeysAreRefusedAndTheProgramStaysATrial()
        Dim typeKey As Action(Of Form) = Sub(f)
                                             f.Controls.OfType(Of TextBox).First().Text = "ABCD-EFGH-IJKL"
                                             f.AcceptButton.PerformClick()
                                         End Sub
        ' Answers in order: the key is typed and accepted, the error message gets OK, then the
        ' licence window is cancelled.
        Dim seen As List(Of String) = Click(_main.tsmiLInput, typeKey, DialogResult.OK, New Action(Of Form)(Sub(f) f.CancelButton.PerformClick()))
        Assert.Equal({SelfService.GetWord("error_key")}, seen)
        ' A refused key leaves both the licence type and the saved key empty.
        Assert.Equal("", Declarer.licenseType)
        Assert.Equal("", My.MySettings.Default.key)
        Dim shownType As String = Nothing
        ' The About label is read while the window is open, then the window is closed so Click can
        ' return.
        Click(_main.tsmiHAbout, New Action(Of Form)(Sub(f)
                                                        shownType = CType(f, About).lLicenseType.Text
                                                        f.Close()
                                                    End Sub))
        Assert.Equal("Trial version", shownType)
    End Sub
End Class
