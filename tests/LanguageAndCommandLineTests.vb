Imports System.Reflection
Imports System.Xml

''' <summary>
''' Checks two ways into the program after StartProgram resets it to English with default settings:
''' switching the language from the menu of the shown main window, and running App.exe under mono
''' with PDF paths as arguments. The first test compares each language file's keys with the English
''' ones and checks that the window's texts take the new words. The second test answers the closing
''' question with Escape through xdotool, then checks the JPG files, the trial watermark and the
''' saved user.config.
''' </summary>
Public Class LanguageAndCommandLineTests
    Public Sub New()
        StartProgram()
    End Sub

    <Fact>
    Public Sub EveryLanguageInTheMenuLoadsItsWords()
        ' The English file loaded by StartProgram gives the reference keys; every language file
        ' must hold the same keys in the same order, since the arrays are compared element by
        ' element.
        Dim keys As String() = Declarer.langText.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name).ToArray()
        Dim main As Main = ShowMain()
        ' Only the first 24 menu items are tried, and the check after the loop requires them to be
        ' 24 distinct names.
        Dim names As String() = main.cmsLangs.Items.OfType(Of ToolStripMenuItem).Select(Function(i) i.Text).Take(24).ToArray()
        For Each name As String In names
            Dim item As ToolStripItem = main.cmsLangs.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = name)
            ' OnItemClicked is protected, so reflection runs the menu's click handling as a real
            ' click would; the chosen code is then read back from the lang setting.
            main.cmsLangs.GetType().GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.cmsLangs, {New ToolStripItemClickedEventArgs(item)})
            Dim words As New XmlDocument()
            words.Load(Path.Combine(Declarer.startPath, "langs", My.MySettings.Default.lang & ".xml"))
            Dim root As XmlElement = words("LANG_TEXT")
            Assert.Equal(keys, root.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name).ToArray())
            ' "all_l" must be the lower-case form of "all", for example "All" and "all".
            Assert.Equal(root("all").InnerText.ToLower(), root("all_l").InnerText)
            Assert.Equal(root("convert").InnerText, main.bDo.Text)
            Assert.Equal(root("status").InnerText, main.tlv.Columns(4).Text)
            ' The Help, Licence and list menus and the title follow too.
            Assert.Equal({root("help").InnerText, root("buy_now").InnerText, root("add_pdf").InnerText}, {main.tsmiHHelp.Text, main.tsmiLBuy.Text, main.tsmiAdd.Text})
            Assert.EndsWith(root("trial_version").InnerText, main.Text)
        Next
        Assert.Equal(24, names.Distinct().Count())
        main.Close()
    End Sub

    <Fact>
    Public Sub CommandLineConvertsEachPdfWithoutTheWindow()
        Dim dir As String = NewFolder()
        Dim home As String = NewFolder("home")
        ' Two copies of the twelve-page PDF and one path that does not exist; HOME points at a
        ' fresh folder so the child's user.config can be found there afterwards.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(Declarer.startPath, "App.exe") & """ """ & PagesPdf(dir, "a.pdf") & """ """ & PagesPdf(dir, "b.pdf") & """ """ & Path.Combine(dir, "none.pdf") & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        psi.EnvironmentVariables("HOME") = home
        Using app As Process = Process.Start(psi)
            ' The window never opens; the closing question is the only window, and Escape answers it.
            ' The key is sent to that window alone (no focus change), so none reaches this process.
            Do Until app.HasExited OrElse app.StartTime.AddSeconds(120) < Now
                ' Polls every two seconds for at most 120 seconds from the child's start.
                Threading.Thread.Sleep(2000)
                For Each id As String In Run("xdotool", "search --onlyvisible --name ""^PDF to JPG""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    ' The search pattern also matches longer names, so the exact title is asserted
                    ' before Escape is sent.
                    Assert.Equal("PDF to JPG", Run("xdotool", "getwindowname " & id).Trim())
                    Run("xdotool", "key --window " & id & " Escape")
                Next
            Loop
            Assert.True(app.HasExited)
            ' The child's standard error becomes the failure message.
            Assert.True(app.ExitCode = 0, app.StandardError.ReadToEnd())
        End Using
        Dim files As String() = Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).ToArray()
        For i As Integer = 1 To 12
            ' Page numbers get two digits, so page 7 of b.pdf is b07.jpg.
            Assert.Contains("a" & i.ToString("00") & ".jpg", files)
            Assert.Contains("b" & i.ToString("00") & ".jpg", files)
        Next
        Using img As New Bitmap(Path.Combine(dir, "b07.jpg"))
            ' A 288x360 pt page gives 600x750 px: 288 × 600/288 = 600 and 360 × 600/288 = 750.
            Assert.Equal(New Size(600, 750), img.Size)
            ' Every second pixel of the band from 300 to 450 px is sampled, at most 300 × 75 =
            ' 22,500; more than 50 light red ones count as the watermark.
            Assert.True(Pixels(img, New Rectangle(0, 300, 600, 150), Red) > 50, "the trial watermark")
        End Using
        ' Settings still at their defaults are saved with their values, not empty.
        Dim config As New XmlDocument()
        config.Load(Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).Single())
        For Each name As String In {"u_order", "u_ver", "u_help", "u_home_clean"}
            ' The saved text must equal the settings class's default value.
            Assert.Equal(CStr(My.MySettings.Default.Properties(name).DefaultValue), config.SelectSingleNode("//setting[@name='" & name & "']/value").InnerText)
        Next
    End Sub
End Class
