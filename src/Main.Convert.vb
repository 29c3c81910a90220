' Converts each PDF listed in tlv into image files, one item at a time, and then moves the results
' into the chosen output folder. Convert locks the form and shows a progress strip. For each item
' it reads the source path, page range and status from the item's subitems and the password from
' its Tag dictionary, and exports pages into a "ptjtmp" working folder. It then runs the header,
' footer, rotation, watermark, GIF and combine stages in that order, and each stage rewrites that
' same folder. Results and output paths go back into the Tag dictionary, which the closing "view
' now" prompt reads. The other handlers send context-menu clicks and shortcut keys to existing
' buttons, and ViewIn opens the selected PDFs or their folders.
Imports System.Runtime.InteropServices

Imports System.Drawing
Imports System.Drawing.Imaging

Imports TSSFL
Imports TSSFL.Utility
Imports TSSFL.UIControl
Imports TSSFL.Security

Partial Public Class Main

    ''' <summary>
    ''' Each lvi.Tag must be a Dictionary holding the keys "result", "tmp_path", "pwd" and
    ''' "out_path". ToolTipText holds the source path, subitem 2 the page count, subitem 3 the page
    ''' range text and subitem 4 the status. converted turns True once any item succeeds, and only
    ''' then is the view prompt shown.
    ''' </summary>
    Friend Sub Convert()
        Dim converted As Boolean = False
        Dim tmpFolder As String = String.Empty
        Dim outFolder As String = String.Empty
        Dim tags As Dictionary(Of String, String)

        ' i feeds the progress text and bar. It is advanced only after an item goes through the
        ' conversion block.
        Dim i As Integer = 1
        ' Every top-level control is disabled so the list and options can't change while
        ' Application.DoEvents pumps messages between items. The loop at the end of Convert
        ' enables them again.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = False
        Next
        ' The form can't be resized or maximized during the run, so the progress panel stays
        ' aligned with tlv.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        ' Lays the progress panel as a strip along the bottom edge of tlv, with the same left edge
        ' and width.
        With pProgress
            .Left = tlv.Left
            .Top = tlv.Top + tlv.Height - .Height
            .Width = tlv.Width
        End With
        lProgText.Text = String.Empty
        lProgText.Width = 0
        pProgress.Visible = True
        pProgress.Enabled = True
        pProgress.BringToFront()

        For Each lvi As Windows.Forms.ListViewItem In tlv.Items
            lProgText.Text = SelfService.GetWord("converting1") + " " + i.ToString + " / " + tlv.Items.Count.ToString + " PDF(s)..."
            ' The bar width is proportional to progress. With pProgress 400 px wide and 5 items,
            ' the third item gives 400 / 5 * 3 = 240. The division is floating point and the
            ' result is converted when assigned to Width.
            lProgText.Width = pProgress.Width / tlv.Items.Count * i
            tags = lvi.Tag
            ' A missing source file marks the item no_exist in red, and nothing else is done for
            ' it.
            If Not FileIO.FileSystem.FileExists(lvi.ToolTipText) Then
                lvi.SubItems(4).Text = SelfService.GetWord("no_exist")
                tags("result") = "no_exist"
                lvi.SubItems(4).ForeColor = Color.Red
            Else
                ' Items whose status shows need_pass are skipped entirely.
                If lvi.SubItems(4).Text <> SelfService.GetWord("need_pass") Then
                    ' stillWant is True when the status is still one of the listed words, meaning
                    ' the item was never converted or it failed. It is also True when
                    ' _convertAgain is anything other than No. So an item whose status already
                    ' holds an output name is converted again only if _convertAgain allows it.
                    Dim stillWant As Boolean = Utility.General.InStrings(lvi.SubItems(4).Text, {SelfService.GetWord("need_pass"), SelfService.GetWord("ready"), SelfService.GetWord("no_exist"), SelfService.GetWord("error")}) OrElse _convertAgain <> MsgBoxResult.No

                    If stillWant Then
                        ' Reset for each item so one item's temporary folder doesn't carry over to
                        ' the next.
                        tmpFolder = String.Empty
                        If rbSame.Checked Then
                            outFolder = System.IO.Path.GetDirectoryName(lvi.ToolTipText)
                        Else
                            outFolder = tbPath.Text
                        End If
                        ' When the output path has non-ASCII characters, export and all image
                        ' stages work under a fixed folder in common application data. Only the
                        ' final move goes to outFolder.
                        If Not Utility.General.PureAscii(outFolder) Then
                            tmpFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\TSSPTJ_Temp_Data\Output"
                            FileIO.FileSystem.CreateDirectory(tmpFolder)
                        End If

                        Dim fromP As String = String.Empty
                        Dim toP As String = String.Empty
                        Dim pages As String = String.Empty
                        ' The range text is lower-cased and trimmed before being compared with the
                        ' localized "all" word. Then "all" gives 1 to the page count in subitem 2,
                        ' "3-7" gives from "3" to "7", and "5" gives "5" to "5". The values stay
                        ' strings until the CInt calls in the rename loop.
                        pages = lvi.SubItems(3).Text.ToLower.Trim
                        If pages = SelfService.GetWord("all_l") Then
                            fromP = "1"
                            toP = lvi.SubItems(2).Text
                        Else
                            Dim s() As String = pages.Split("-")
                            If s.Length = 1 Then
                                fromP = s(0).Trim
                                toP = fromP
                            Else
                                fromP = s(0).Trim
                                toP = s(1).Trim
                            End If
                        End If


                        ' exportFormat is the format code handed to ExportIMG and imgFormat is the
                        ' format used by the later re-save steps. GIF shares the JPEG code. PCX and
                        ' TGA leave imgFormat unset, which is why every stage that saves with
                        ' imgFormat is skipped for them.
                        Dim exportFormat As Integer
                        Dim imgFormat As ImageFormat
                        ' Select Case True takes the first checked format radio button.
                        Select Case True
                            Case rbJPG.Checked
                                exportFormat = 2
                                imgFormat = ImageFormat.Jpeg
                            Case rbBMP.Checked
                                exportFormat = 1
                                imgFormat = ImageFormat.Bmp
                            Case rbTIF.Checked
                                exportFormat = 3
                                imgFormat = ImageFormat.Tiff
                            Case rbPNG.Checked
                                exportFormat = 4
                                imgFormat = ImageFormat.Png
                            Case rbGIF.Checked
                                exportFormat = 2
                                imgFormat = ImageFormat.Jpeg
                            Case rbPCX.Checked
                                exportFormat = 6
                            Case rbTGA.Checked
                                exportFormat = 7
                        End Select
                        ' wPos is shared by the header and footer stages. A position setting other
                        ' than L, C or R leaves it unchanged.
                        Dim wPos As TImage.WatermarkPosition
                        Try

                            Dim tmp_pdf As String = String.Empty
                            Dim out_path As String = String.Empty
                            ' A non-empty tmp_path makes that file the one opened, in place of the
                            ' listed source path.
                            If tags("tmp_path").Length > 0 Then
                                tmp_pdf = tags("tmp_path")
                            Else
                                tmp_pdf = lvi.ToolTipText
                            End If
                            If tmpFolder.Length > 0 Then
                                out_path = tmpFolder
                            Else
                                out_path = outFolder
                            End If

                            ' The document handle from OpenPDF is passed to ExportIMG and then
                            ' closed. Colour depth is 24 when the color setting is "T" and 8
                            ' otherwise. Pages fromP to toP are written into out_path\ptjtmp.
                            Dim idoc As Integer = SelfService.OpenPDF(tmp_pdf, tags.Item("pwd"))
                            SelfService.ExportIMG(idoc, out_path + "\ptjtmp", "", exportFormat, My.Settings.resolution, IIf(My.Settings.color = "T", 24, 8), fromP, toP, 0)
                            SelfService.ClosePDF(idoc)

                            ' currDir is the working folder that every later stage reads and
                            ' rewrites, and that the final move empties.
                            Dim currDir As IO.DirectoryInfo = New IO.DirectoryInfo(out_path & "\ptjtmp")


                            ' Skipped for PCX and TGA because imgFormat is Nothing for those formats.
                            If Not rbPCX.Checked AndAlso Not rbTGA.Checked Then
                                With My.Settings
                                    If .use_header OrElse .use_footer Then
                                        '	Header
                                        If .use_header Then
                                            '	Header of PDF
                                            Select Case .header_pos
                                                ' Header positions map L, C and R to the top row of
                                                ' watermark positions.
                                                Case "L"
                                                    wPos = TImage.WatermarkPosition.TopLeft
                                                Case "C"
                                                    wPos = TImage.WatermarkPosition.TopCenter
                                                Case "R"
                                                    wPos = TImage.WatermarkPosition.TopRight
                                            End Select
                                            Try
                                                ' Each stage writes into a sibling folder and then
                                                ' merges it back over currDir with overwrite, so the
                                                ' same file names pass to the next stage. GetFiles
                                                ' lists only files, so the temporary subfolder is
                                                ' never processed itself. An error in a stage ends
                                                ' the item, and the outer Catch marks it as an error.
                                                FileIO.FileSystem.CreateDirectory(currDir.FullName & "\headertmp")
                                                For Each f As IO.FileInfo In currDir.GetFiles
                                                    ' Opacity is 255 - header_trans * 2.55, so a
                                                    ' transparency of 0 gives 255, 40 gives 153 and 100
                                                    ' gives 0.
                                                    TImage.AddWatermarkText(f.FullName, currDir.FullName & "\headertmp\" & f.Name, imgFormat, .header_text, .header_fn, .header_fs, .header_bold, .header_italic, .header_under, wPos, Color.FromArgb(.header_color), 255 - .header_trans * 2.55)
                                                Next
                                                FileIO.FileSystem.MoveDirectory(currDir.FullName & "\headertmp", currDir.FullName, True)
                                            Catch ex As Exception
                                                Throw
                                            End Try
                                        End If
                                        ' The footer stage follows the header pattern, with bottom
                                        ' positions and its own folder and settings.
                                        If .use_footer Then
                                            '	Footer of PDF
                                            Select Case .footer_pos
                                                Case "L"
                                                    wPos = TImage.WatermarkPosition.BottomLeft
                                                Case "C"
                                                    wPos = TImage.WatermarkPosition.BottomCenter
                                                Case "R"
                                                    wPos = TImage.WatermarkPosition.BottomRight
                                            End Select
                                            Try
                                                FileIO.FileSystem.CreateDirectory(currDir.FullName & "\footertmp")
                                                For Each f As IO.FileInfo In currDir.GetFiles
                                                    ' Uses the same opacity formula as the header, with
                                                    ' footer_trans.
                                                    TImage.AddWatermarkText(f.FullName, currDir.FullName & "\footertmp\" & f.Name, imgFormat, .footer_text, .footer_fn, .footer_fs, .footer_bold, .footer_italic, .footer_under, wPos, Color.FromArgb(.footer_color), 255 - .footer_trans * 2.55)
                                                Next
                                                FileIO.FileSystem.MoveDirectory(currDir.FullName & "\footertmp", currDir.FullName, True)
                                            Catch ex As Exception
                                                Throw
                                            End Try
                                        End If
                                    End If
                                End With
                            End If


                            If Not rbPCX.Checked AndAlso Not rbTGA.Checked Then
                                If My.Settings.rotate Then
                                    Try
                                        ' Rotated copies go to rotatetmp and are then merged back
                                        ' over currDir, as in the header stage.
                                        FileIO.FileSystem.CreateDirectory(currDir.FullName & "\rotatetmp")
                                        For Each f As IO.FileInfo In currDir.GetFiles
                                            ' The angle comes from My.Settings.rotate, and a
                                            ' direction of "L" negates it. Each result is saved in
                                            ' imgFormat under its original name.
                                            SelfService.Rotate(Image.FromFile(NativePath(f.FullName)), IIf(My.Settings.direction = "L", -(My.Settings.rotate), My.Settings.rotate)).Save(NativePath(currDir.FullName & "\rotatetmp" & "\" & f.Name), imgFormat)
                                        Next
                                        FileIO.FileSystem.MoveDirectory(currDir.FullName & "\rotatetmp", currDir.FullName, True)
                                    Catch ex As Exception
                                        Throw
                                    End Try
                                End If
                            End If

                            ' When licenseType is empty, a fixed red text block is stamped at the
                            ' middle centre of every image. The empty Catch means a failure in
                            ' this stage doesn't mark the item as an error, and the item carries
                            ' on to the next stage.
                            If (licenseType.Length < 1) Then
                                If Not rbPCX.Checked AndAlso Not rbTGA.Checked Then
                                    Try
                                        FileIO.FileSystem.CreateDirectory(currDir.FullName & "\watertmp")
                                        For Each f As IO.FileInfo In currDir.GetFiles
                                            '   to unregistered version, but if in trial, it is not for free!
                                            TImage.AddWatermarkText(f.FullName, currDir.FullName & "\watertmp" & "\" & f.Name, imgFormat, "Converted by PDF to JPG" & vbCrLf & vbCrLf & My.Settings.u_home_clean, "Arial", 29, False, False, False, TImage.WatermarkPosition.MiddleCenter, Color.Red, 99)
                                        Next
                                        FileIO.FileSystem.MoveDirectory(currDir.FullName & "\watertmp", currDir.FullName, True)
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If

                            ' GIF output was exported with the JPEG code, so each file is
                            ' re-encoded here as a .gif beside it. The image is disposed before
                            ' Kill removes every .jpg. The new name comes from the lower-cased
                            ' name, so "Page1.JPG" becomes "page1.gif".
                            If rbGIF.Checked Then
                                Try
                                    For Each f As IO.FileInfo In currDir.GetFiles
                                        Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(NativePath(f.FullName))
                                        ' Only ".jpg" in the lower-cased name is replaced, so a
                                        ' file with another extension would keep it.
                                        img.Save(NativePath(f.DirectoryName + "\" + f.Name.ToLower.Replace(".jpg", ".gif")), ImageFormat.Gif)
                                        img.Dispose()
                                    Next
                                    Kill(currDir.FullName & "\*.jpg")
                                Catch ex As Exception
                                    Throw
                                End Try
                            End If

                            If Not rbPCX.Checked AndAlso Not rbTGA.Checked Then
                                ' Combining joins images into larger sheets in name order, placing
                                ' them as com_direction sets with margin, spacing and background
                                ' colour from settings.
                                If My.Settings.com_output Then
                                    Try
                                        FileIO.FileSystem.CreateDirectory(currDir.FullName & "\combinetmp")

                                        Dim group As List(Of String)
                                        Dim allFiles As New List(Of String)
                                        For Each f As IO.FileInfo In currDir.GetFiles()
                                            allFiles.Add(f.FullName)
                                        Next
                                        ' The list is sorted by full path, so images are joined in
                                        ' the order of their file names.
                                        allFiles.Sort()

                                        ' A group size of 0, or one at least as large as the file
                                        ' count, joins every image into a single "00001" file. The
                                        ' extension of the first file is used.
                                        If My.Settings.com_images_num = 0 OrElse My.Settings.com_images_num >= allFiles.Count Then
                                            ' GIF output needs ImageFormat.Gif here, because
                                            ' imgFormat is still JPEG for GIF.
                                            TImage.CombineImages(allFiles, My.Settings.com_direction, currDir.FullName & "\combinetmp\00001" & IO.Path.GetExtension(allFiles(0)), IIf(rbGIF.Checked, ImageFormat.Gif, imgFormat), Color.FromArgb(My.Settings.com_bgcolor), My.Settings.com_margin, My.Settings.com_spacing)
                                        Else
                                            ' Groups of com_images_num files are made from index 0
                                            ' to max. For example, with 7 files and a group size
                                            ' of 3, max is 6. k = 0 takes files 0 to 2, k = 3
                                            ' takes 3 to 5 because 3 + 3 > 6 is False, and k = 6
                                            ' takes the single remaining file.
                                            Dim max As Integer = allFiles.Count - 1
                                            Dim j As Integer = 1
                                            For k As Integer = 0 To max Step My.Settings.com_images_num
                                                If k + My.Settings.com_images_num > max Then
                                                    group = allFiles.GetRange(k, max + 1 - k)
                                                Else
                                                    group = allFiles.GetRange(k, My.Settings.com_images_num)
                                                End If
                                                ' A group of one file is only moved, not redrawn.
                                                ' Only the last group can hold one file.
                                                If group.Count = 1 Then
                                                    ' Output names are "0000" followed by j, so groups 1
                                                    ' to 3 become 00001, 00002 and 00003.
                                                    Rename(group(0), currDir.FullName & "\combinetmp\" & "0000" & j.ToString & IO.Path.GetExtension(allFiles(0)))
                                                Else
                                                    TImage.CombineImages(group, My.Settings.com_direction, currDir.FullName & "\combinetmp\" & "0000" & j.ToString & IO.Path.GetExtension(allFiles(0)), IIf(rbGIF.Checked, ImageFormat.Gif, imgFormat), Color.FromArgb(My.Settings.com_bgcolor), My.Settings.com_margin, My.Settings.com_spacing)
                                                End If
                                                j += 1
                                            Next
                                        End If
                                        ' Only files are deleted here, so the combinetmp subfolder
                                        ' survives and is then merged back over currDir. Kill throws
                                        ' when no file matches, as when every image was moved alone.
                                        If currDir.GetFiles.Length > 0 Then Kill(currDir.FullName & "\*")
                                        ' Merges the combined sheets back into currDir so the
                                        ' rename loop sees only them.
                                        FileIO.FileSystem.MoveDirectory(currDir.FullName & "\combinetmp", currDir.FullName, True)
                                    Catch ex As Exception
                                        Throw
                                    End Try
                                End If
                            End If

                            ' Names the final files after the PDF. The array from GetFiles is read
                            ' once, but the one-file check asks GetFiles again on each pass.
                            For Each f As IO.FileInfo In currDir.GetFiles
                                ' A single-page range, or a single remaining file, takes the PDF's
                                ' own name. For example, "report.pdf" becomes "report.jpg": the
                                ' lower-cased extension has ".pdf" replaced by the image
                                ' extension.
                                If CInt(toP) - CInt(fromP) = 0 OrElse currDir.GetFiles.Length = 1 Then  'if only one file then rename it by the PDF file name
                                    Rename(f.FullName, f.DirectoryName + "\" + System.IO.Path.GetFileNameWithoutExtension(lvi.Text) + System.IO.Path.GetExtension(lvi.Text).ToLower.Replace(".pdf", f.Extension))
                                Else
                                    ' The part of the name before a four-character extension is
                                    ' turned into an integer, so "00003.jpg" gives 3. This relies
                                    ' on that part being numeric.
                                    Dim nIdx As Integer = f.Name.Substring(0, f.Name.Length - 4)
                                    If My.Settings.file_no = "Z" Then
                                        '   Use a zero to the left of the page number, no zero otherwise
                                        Rename(f.FullName, f.DirectoryName + "\" + System.IO.Path.GetFileNameWithoutExtension(lvi.Text) + Strings.Format(nIdx, StrDup(CInt(lvi.SubItems(2).Text).ToString.Length, "0")) + f.Extension)
                                    Else
                                        Rename(f.FullName, f.DirectoryName + "\" + System.IO.Path.GetFileNameWithoutExtension(lvi.Text) + nIdx.ToString + f.Extension)
                                    End If
                                End If
                            Next

                            Dim finalPath As String = String.Empty
                            ' In sub-folder mode, the whole working folder is moved to
                            ' outFolder\<PDF name>. If that name is taken by a file or folder, 0,
                            ' 1, 2 and so on are appended until one is free, so "report" becomes
                            ' "report0".
                            If My.Settings.sub_folder Then
                                '   In one sub folder
                                finalPath = outFolder + "\" + System.IO.Path.GetFileNameWithoutExtension(lvi.Text)
                                If FileIO.FileSystem.FileExists(finalPath) OrElse FileIO.FileSystem.DirectoryExists(finalPath) Then
                                    For n As Integer = 0 To 10000
                                        If Not (FileIO.FileSystem.FileExists(finalPath + n.ToString)) AndAlso Not (FileIO.FileSystem.DirectoryExists(finalPath + n.ToString)) Then
                                            finalPath += n.ToString
                                            Exit For
                                        End If
                                    Next
                                End If
                                FileIO.FileSystem.MoveDirectory(currDir.FullName, finalPath, True)
                            Else
                                '                   No sub folder
                                '   Move all files to parent folder
                                finalPath = outFolder
                                Dim checkPath As String = String.Empty
                                For Each f As IO.FileInfo In currDir.GetFiles
                                    checkPath = finalPath + "\" + f.Name
                                    If FileIO.FileSystem.FileExists(checkPath) OrElse FileIO.FileSystem.DirectoryExists(checkPath) Then
                                        For n As Integer = 0 To 10000
                                            ' Each try is built from the file's own name: a taken
                                            ' "p.jpg" is tried as "p0.jpg", then "p1.jpg", then
                                            ' "p2.jpg", and so on until a free name is found.
                                            checkPath = finalPath + "\" + System.IO.Path.GetFileNameWithoutExtension(f.Name) + n.ToString + f.Extension
                                            If Not (FileIO.FileSystem.FileExists(checkPath)) AndAlso Not (FileIO.FileSystem.DirectoryExists(checkPath)) Then
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    Rename(f.FullName, checkPath)
                                Next
                                FileIO.FileSystem.DeleteDirectory(currDir.FullName, FileIO.DeleteDirectoryOption.DeleteAllContents)
                            End If

                            ' On success the status shows the last segment of finalPath in blue.
                            ' result is cleared, and out_path is kept for the view prompt.
                            lvi.SubItems(4).Text = System.IO.Path.GetFileName(finalPath)
                            tags("result") = String.Empty
                            tags("out_path") = finalPath
                            lvi.SubItems(4).ForeColor = Color.Blue
                            converted = True
                        Catch ex As Exception
                            lvi.SubItems(4).Text = SelfService.GetWord("error")
                            tags("result") = "error"
                            lvi.SubItems(4).ForeColor = Color.Red
                            tags("out_path") = String.Empty
                        End Try
                        i += 1
                        ' DoEvents lets the progress text and bar repaint between items. Input is
                        ' ignored because the controls are disabled.
                        Application.DoEvents()
                    End If
                End If
            End If
        Next

        lProgText.Text = SelfService.GetWord("done")
        ' The bar is set to full width, whatever count was reached.
        lProgText.Width = pProgress.Width
        ' A sound is played only when the play_sound setting names an existing file.
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then
            My.Computer.Audio.Play(My.Settings.play_sound)
        End If

        If converted Then
            ' Yes opens each item's out_path that exists as a directory. No and Cancel open
            ' nothing.
            If MsgBox(SelfService.GetWord("complete") + vbCrLf + SelfService.GetWord("view_now"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "PDF to JPG") = MsgBoxResult.Yes Then
                For Each lvi As ListViewItem In tlv.Items
                    tags = lvi.Tag
                    If FileIO.FileSystem.DirectoryExists(tags("out_path")) Then TFile.ExecFileFolder(tags("out_path"), AppWinStyle.NormalFocus)
                Next
            End If
        End If

        ' The list is sorted again now that statuses have changed.
        tlv.Sort()

        ' Undoes the locking done at the start, then calls Me_Resize so the layout fits the form
        ' that can be resized again.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = True
        Next
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Me_Resize(Me, New EventArgs())
        pProgress.Visible = False
    End Sub

    ''' <summary>
    ''' Unless startPath ends in "Debug", errors are ignored. The menu is hidden first, then each
    ''' item is sent to the matching button or to ViewIn, so the menu runs the same code as the
    ''' buttons.
    ''' </summary>
    Private Sub cms_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cms.ItemClicked

        If Not startPath Like "*Debug" Then On Error Resume Next
        cms.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiAdd"
                bOpen.PerformClick()
            Case "tsmiRemove"
                bRemove.PerformClick()

            Case "tsmiEmpty"
                bEmpty.PerformClick()
            Case "tsmiPDF"
                Me.ViewIn("F")
            Case "tsmiPDFLoc"
                Me.ViewIn("D")
            Case "tsmiOutput"
                bViewOutput.PerformClick()
        End Select

    End Sub

    ''' <summary>
    ''' With "F", each selected item's source PDF is opened. Any other value opens the folder that
    ''' holds it. The message appears only when nothing was opened, which includes the case where
    ''' nothing is selected.
    ''' </summary>
    Private Sub ViewIn(ByVal type As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim openImgInFront As Boolean = False
        For Each lvi As ListViewItem In tlv.SelectedItems
            If type = "F" Then
                If FileIO.FileSystem.FileExists(lvi.ToolTipText) Then
                    Utility.TFile.ExecFileFolder(lvi.ToolTipText, AppWinStyle.NormalFocus)
                    openImgInFront = True
                End If
            Else
                If FileIO.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(lvi.ToolTipText)) Then
                    Utility.TFile.ExecFileFolder(System.IO.Path.GetDirectoryName(lvi.ToolTipText), AppWinStyle.NormalFocus)
                    openImgInFront = True
                End If
            End If
        Next

        If Not openImgInFront Then
            MsgBox(SelfService.GetWord("no_pdf_view"), MsgBoxStyle.Information, "PDF to JPG")
        End If
    End Sub

    ''' <summary>
    ''' Delete removes list items unless focus is in one of the named input controls, so Delete
    ''' still edits their text. F5 starts a conversion through bDo. Ctrl+O, Ctrl+E and Ctrl+W map to
    ''' open, empty and view output.
    ''' </summary>
    Private Sub Me_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Delete
                If Not Utility.General.InStrings(Me.ActiveControl.Name, New String() {"tbPath", "nudRes", "cb", "nudDegree"}) Then
                    bRemove.PerformClick()
                End If
            Case Windows.Forms.Keys.F5
                bDo.PerformClick()
        End Select
        If e.Control Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.O
                    bOpen.PerformClick()
                Case Windows.Forms.Keys.E
                    bEmpty.PerformClick()
                Case Windows.Forms.Keys.W
                    bViewOutput.PerformClick()
            End Select
        End If
    End Sub
End Class
