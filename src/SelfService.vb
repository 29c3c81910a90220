Imports System.Drawing.Imaging
Imports System.Net
Imports System.Text.RegularExpressions
Imports TSSFL.Utility

''' <summary>
''' Routines that the forms share: words, links, the licence state, settings, page ranges,
''' rotation, the update check, the command line, and the PDF routines. PDF pages are rendered by
''' poppler-utils (pdfinfo, pdftoppm); GDI+ writes JPG, BMP and TIF, ImageMagick PCX and TGA.
''' </summary>
Public Module SelfService
    ' Handle -> {path, password} of each PDF opened with OpenPDF.
    Private ReadOnly _docs As New Dictionary(Of Integer, String())
    Private _lastDoc As Integer

    Public Function GetWord(ByVal key As String) As String
        Dim word As Xml.XmlElement = langText(key)
        If word Is Nothing Then Return String.Empty
        Return word.InnerText
    End Function

    Public Sub OpenRes(ByVal target As String)
        TFile.ExecFileFolder(target, AppWinStyle.NormalFocus)
    End Sub

    Public Sub Purchase(ByVal renew As Boolean)
        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_order_de)
            Case "fr"
                OpenRes(My.Settings.u_order_fr)
            Case "sc"
                OpenRes(My.Settings.u_order_sc)
            Case "tc"
                OpenRes(My.Settings.u_order_tc)
            Case Else
                OpenRes(My.Settings.u_order)
        End Select
    End Sub

    Public Sub DisplayLicense(ByVal form As Form)
        If Not startPath Like "*Debug" Then On Error Resume Next
        If TypeOf form Is About Then
            CType(form, About).lLicenseType.Text = IIf(licenseType.Length > 0, licenseType, GetWord("trial_version"))
        ElseIf licenseType.Length > 0 Then
            form.Text = PRODUCT_NAME & " - " & IIf(licUser.Length > 0, licUser, licCompany)
        Else
            form.Text = PRODUCT_NAME & " - " & GetWord("trial_version")
        End If
    End Sub

    Public Sub WaitPrompt(ByVal text As String, ByVal form As Form, ByVal label As Label)
        label.Text = text
        label.Left = (form.ClientSize.Width - label.Width) / 2
        label.Visible = True
        label.BringToFront()
        form.Cursor = Cursors.WaitCursor
        form.Refresh()
    End Sub

    Public Sub AfterPrompt(ByVal form As Form, ByVal label As Label)
        label.Visible = False
        form.Cursor = Cursors.Default
    End Sub

    Public Sub CheckLatestVer(ByVal silent As Boolean)
        ' The file holds one line such as "21.2.090": the main version, then the build.
        Dim latest As String, newer As Boolean
        Try
            Using wc As New WebClient
                latest = wc.DownloadString(My.Settings.u_ver).Trim
            End Using
            newer = New Version(latest) > New Version(MAIN_VER & "." & BUILD_VER)
        Catch ex As Exception
            If Not silent Then MsgBox(GetWord("internet_err"), MsgBoxStyle.Exclamation, "PDF to JPG")
            Exit Sub
        End Try
        If newer Then
            If MsgBox(GetWord("new_version") & latest & vbCrLf & GetWord("get_new"), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "PDF to JPG") = MsgBoxResult.Yes Then
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_updates_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_updates_tc)
                    Case Else
                        OpenRes(My.Settings.u_updates)
                End Select
            End If
        ElseIf Not silent Then
            MsgBox(GetWord("latest_ver"), MsgBoxStyle.Information, "PDF to JPG")
        End If
    End Sub

    ''' <summary>Revokes the licence when it looks tampered with.</summary>
    Public Sub VGetFileSize()
        licCompany = String.Empty
        licUser = String.Empty
        licenseType = String.Empty
        licensedPCs = String.Empty
        licExpire = String.Empty
        My.Settings.key = String.Empty
        My.Settings.Save()
        DisplayLicense(Main)
    End Sub

    ''' <summary>True for the word "all", for "n" and for "n-m" with 1 &lt;= n &lt;= m &lt;= pages.</summary>
    Public Function CheckPagesRange(ByVal text As String, ByVal pages As Integer) As Boolean
        If text.Trim = GetWord("all") Then Return True
        Dim s() As String = text.Split("-"c)
        Dim n, m As Integer
        If s.Length > 2 OrElse Not Integer.TryParse(s(0), n) OrElse Not Integer.TryParse(s(s.Length - 1), m) Then Return False
        Return 1 <= n AndAlso n <= m AndAlso m <= pages
    End Function

    ''' <summary>A new image of the source turned clockwise by degrees, the uncovered corners white.</summary>
    Public Function Rotate(ByVal image As Image, ByVal degrees As Integer) As Image
        Dim rad As Double = degrees * Math.PI / 180
        Dim w As Integer = Math.Round(Math.Abs(image.Width * Math.Cos(rad)) + Math.Abs(image.Height * Math.Sin(rad)))
        Dim h As Integer = Math.Round(Math.Abs(image.Width * Math.Sin(rad)) + Math.Abs(image.Height * Math.Cos(rad)))
        Dim turned As New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(turned)
            g.Clear(Color.White)
            g.TranslateTransform(w / 2, h / 2)
            g.RotateTransform(degrees)
            g.DrawImage(image, CSng(-image.Width / 2), CSng(-image.Height / 2), CSng(image.Width), CSng(image.Height))
        End Using
        image.Dispose()
        Return turned
    End Function

    Public Sub UpgradeSettings()
        If My.Settings.upgraded Then Exit Sub
        My.Settings.Upgrade()
        My.Settings.upgraded = True
        My.Settings.Save()
    End Sub

    Public Sub InitSettings()
        With My.Settings
            .resolution = 150
            .color = "T"
            .format = "JPG"
            .path = "S"
            .rotate = 0
            .direction = "R"
            .file_no = "Z"
            .com_direction = "V"
            .com_bgcolor = Color.White.ToArgb
            .com_images_num = 0
            .Save()
        End With
    End Sub

    Public Sub ReloadInterfacesWithLang()
        Main.LoadLangText()
        DisplayLicense(Main)
    End Sub

    ''' <summary>Converts the PDFs named on the command line with the saved options, then ends.</summary>
    Public Sub CLI()
        Dim files() As String = Environment.GetCommandLineArgs().Skip(1).ToArray()
        Main.LoadSettings()
        Main.AddFiles(files)
        Main.Convert()
        End
    End Sub

#Region "PDF"

    ''' <summary>The page count, or -1 when the password does not open the file.</summary>
    Public Function GetPages(ByVal path As String, ByVal password As String) As Integer
        Dim output As String = String.Empty
        If RunTool("pdfinfo", PasswordArgs(password) & Quote(NativePath(path)), output) = 0 Then
            Return CInt(Regex.Match(output, "^Pages:\s*(\d+)", RegexOptions.Multiline).Groups(1).Value)
        End If
        Return IIf(output.Contains("Incorrect password"), -1, 0)
    End Function

    Public Function OpenPDF(ByVal path As String, ByVal password As String) As Integer
        _lastDoc += 1
        _docs(_lastDoc) = {path, password}
        Return _lastDoc
    End Function

    Public Sub ClosePDF(ByVal handle As Integer)
        _docs.Remove(handle)
    End Sub

    ''' <summary>
    ''' Renders pages fromPage to toPage into folder, one file a page named by its number padded to
    ''' five digits. Formats: 1 BMP, 2 JPEG, 3 TIFF, 4 PNG, 6 PCX, 7 TGA; depth 8 is greyscale.
    ''' </summary>
    Public Sub ExportIMG(ByVal handle As Integer, ByVal folder As String, ByVal prefix As String, ByVal format As Integer, ByVal dpi As Integer, ByVal depth As Integer, ByVal fromPage As String, ByVal toPage As String, ByVal options As Integer)
        Dim doc() As String = _docs(handle)
        Dim ext As String = {"", "bmp", "jpg", "tif", "png", "", "pcx", "tga"}(format)
        folder = NativePath(folder)
        IO.Directory.CreateDirectory(folder)
        Dim output As String = String.Empty
        For page As Integer = CInt(fromPage) To CInt(toPage)
            Dim target As String = IO.Path.Combine(folder, prefix & page.ToString("00000") & "." & ext)
            Dim rendered As String = IO.Path.Combine(folder, prefix & page.ToString("00000") & "_render")
            If RunTool("pdftoppm", String.Format("-r {0} -f {1} -l {1} -singlefile -png {2}{3}{4} {5}", dpi, page, IIf(depth = 8, "-gray ", ""), PasswordArgs(doc(1)), Quote(NativePath(doc(0))), Quote(rendered)), output) <> 0 Then
                Throw New IO.IOException(output)
            End If
            rendered &= ".png"
            Select Case format
                Case 4
                    IO.File.Move(rendered, target)
                Case 6, 7
                    ' Convert draws the trial watermark only on the formats that GDI+ writes, so
                    ' these two get it here (AddWatermarkText reads the page before it writes).
                    If licenseType.Length < 1 Then TImage.AddWatermarkText(rendered, rendered, ImageFormat.Png, "Converted by PDF to JPG" & vbCrLf & vbCrLf & My.Settings.u_home_clean, "Arial", 29, False, False, False, TImage.WatermarkPosition.MiddleCenter, Color.Red, 99)
                    RunTool("convert", Quote(rendered) & " " & Quote(target), output)
                    IO.File.Delete(rendered)
                Case Else
                    Using img As Image = Image.FromFile(rendered)
                        img.Save(target, {Nothing, ImageFormat.Bmp, ImageFormat.Jpeg, ImageFormat.Tiff}(format))
                    End Using
                    IO.File.Delete(rendered)
            End Select
        Next
    End Sub

    Private Function PasswordArgs(ByVal password As String) As String
        If String.IsNullOrEmpty(password) Then Return String.Empty
        Return "-opw " & Quote(password) & " -upw " & Quote(password) & " "
    End Function

    Private Function Quote(ByVal arg As String) As String
        Return """" & arg.Replace("""", "\""") & """"
    End Function

    ' The forms join paths with "\"; MONO_IOMAP maps them for Mono's own file calls, but GDI+ and
    ' the tools outside Mono need the system's separator.
    Public Function NativePath(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Private Function RunTool(ByVal tool As String, ByVal args As String, ByRef output As String) As Integer
        Dim psi As New ProcessStartInfo(tool, args)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.CreateNoWindow = True
        Using p As Process = Process.Start(psi)
            Dim errors = p.StandardError.ReadToEndAsync()
            output = p.StandardOutput.ReadToEnd() & errors.Result
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

#End Region

End Module
