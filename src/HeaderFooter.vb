' Edits and previews header and footer text overlays for images, and keeps the values in
' My.Settings. When the form is shown it fills the font lists, localizes and lays out the
' controls, copies saved values into them and renders a preview. After that, most control changes
' raise GetPreview, which reruns Preview to rebuild the overlay images from a base preview file
' and show the result. Values go back to settings only through SaveSettings, which the OK button
' calls. It refuses to save when an enabled section has empty text or 100% transparency. Each
' method begins by turning on Resume Next unless startPath ends in "Debug".
Imports System.Drawing.Text
Imports TSSFL.Utility

Public Class HeaderFooter
    ''' <summary>
    ''' Full file paths, empty until Me_Shown sets them. Preview reads the base file and writes the
    ''' header and footer files.
    ''' </summary>
    Dim _basePic As String = ""
    Dim _footerPic As String = ""
    Dim _headerPic As String = ""
    Private Sub LoadSettings()
        ' Unless startPath ends in "Debug", a runtime error is skipped and execution resumes at
        ' the next statement. One bad setting then leaves its control unchanged and loading
        ' continues.
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim s As My.MySettings = My.MySettings.Default
        cbHeader.Checked = s.use_header
        gbHeader.Enabled = s.use_header
        If s.header_text.Length < 1 Then
            tbHeader.Text = GetWord("copyright") & Now.Year & " XXXX. " & GetWord("rights")
        Else
            tbHeader.Text = s.header_text
        End If
        If s.header_fn.Length < 1 Then
            cbFontNameH.Text = "Arial"
        Else
            cbFontNameH.Text = s.header_fn
        End If
        If s.header_fs < 1 Then
            cbSizeH.Text = "14"
        Else
            cbSizeH.Text = s.header_fs.ToString
        End If
        cbBoldH.Checked = s.header_bold
        cbItalicH.Checked = s.header_italic
        cbUnderH.Checked = s.header_under
        ' Stored positions are the letters L, C and R, mapped to combo indexes 0–2. Anything else,
        ' including an empty value, selects the centre (1). The items must already exist, which
        ' LoadLangText ensures.
        Select Case s.header_pos
            Case "L"
                cbPosH.SelectedIndex = 0
            Case "C"
                cbPosH.SelectedIndex = 1
            Case "R"
                cbPosH.SelectedIndex = 2
            Case Else
                cbPosH.SelectedIndex = 1
        End Select
        ' A stored colour of 0 is read as unset and replaced by a fixed default ARGB value, so a
        ' saved colour whose ARGB is exactly 0 cannot be kept.
        If s.header_color = 0 Then
            Me.lColorSH.BackColor = Color.FromArgb(-16727872)
        Else
            Me.lColorSH.BackColor = Color.FromArgb(s.header_color)
        End If
        Me.tbTransH.Value = s.header_trans
        ' The label is set here because TrackBar raises Scroll only on user moves, not when Value
        ' is assigned in code.
        Me.lTransVH.Text = s.header_trans & "%"

        ' The footer block mirrors the header block with its own settings keys and controls.
        cbFooter.Checked = s.use_footer
        gbFooter.Enabled = s.use_footer
        If s.footer_text.Length < 1 Then
            tbFooter.Text = GetWord("copyright") & Now.Year & " XXXX. " & GetWord("rights")
        Else
            tbFooter.Text = s.footer_text
        End If
        If s.footer_fn.Length < 1 Then
            cbFontNameF.Text = "Arial"
        Else
            cbFontNameF.Text = s.footer_fn
        End If
        If s.footer_fs < 1 Then
            cbSizeF.Text = "14"
        Else
            cbSizeF.Text = s.footer_fs.ToString
        End If
        cbBoldF.Checked = s.footer_bold
        cbItalicF.Checked = s.footer_italic
        cbUnderF.Checked = s.footer_under
        Select Case s.footer_pos
            Case "L"
                cbPosF.SelectedIndex = 0
            Case "C"
                cbPosF.SelectedIndex = 1
            Case "R"
                cbPosF.SelectedIndex = 2
            Case Else
                cbPosF.SelectedIndex = 1
        End Select
        If s.footer_color = 0 Then
            Me.lColorSF.BackColor = Color.FromArgb(-16727872)
        Else
            Me.lColorSF.BackColor = Color.FromArgb(s.footer_color)
        End If
        Me.tbTransF.Value = s.footer_trans
        Me.lTransVF.Text = s.footer_trans & "%"
    End Sub

    Private Sub Me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The paths are set before LoadSettings because each control change made while loading
        ' raises GetPreview, which reads them. All three files sit in one folder under the roaming
        ' application-data directory.
        _basePic = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\PTJ\preview.jpeg"
        _headerPic = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\PTJ\header.jpeg"
        _footerPic = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\PTJ\footer.jpeg"

        ' Both font lists are rebuilt from the installed families each time the form is shown.
        ' Clear keeps repeated showings from duplicating entries.
        cbFontNameH.Items.Clear()
        cbFontNameF.Items.Clear()
        For Each font As FontFamily In New InstalledFontCollection().Families
            cbFontNameH.Items.Add(font.Name)
            cbFontNameF.Items.Add(font.Name)
        Next
        ' LoadLangText comes before LoadSettings because it clears and refills the position
        ' combos, which would drop a selected index set earlier. The final Preview call renders
        ' the state after all controls hold their saved values.
        LoadLangText()
        LoadSettings()
        Preview()
    End Sub

    ''' <summary>
    ''' Shared by both colour swatches; the sender's Name picks which one gets the chosen colour.
    ''' Assigning BackColor raises BackColorChanged, which GetPreview handles, so the preview
    ''' refreshes with no explicit call. Cancelling leaves the colour as it was.
    ''' </summary>
    Private Sub SelectColor(sender As Object, e As System.EventArgs) Handles lColorSH.Click, lColorSF.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim clrDlg As New ColorDialog
        If clrDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case DirectCast(sender, Control).Name
                Case lColorSH.Name
                    Me.lColorSH.BackColor = clrDlg.Color
                Case lColorSF.Name
                    Me.lColorSF.BackColor = clrDlg.Color
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keeps the percent label in step while the user drags. GetPreview also handles Scroll, so the
    ''' same move rebuilds the preview.
    ''' </summary>
    Private Sub tbTrans_Scroll(sender As Object, e As System.EventArgs) Handles tbTransH.Scroll, tbTransF.Scroll
        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case DirectCast(sender, Control).Name
            Case tbTransH.Name
                Me.lTransVH.Text = Me.tbTransH.Value & "%"
            Case tbTransF.Name
                Me.lTransVF.Text = Me.tbTransF.Value & "%"
        End Select
    End Sub

    ''' <summary>
    ''' Disabling a section's group box greys out its controls but keeps their values, and
    ''' SaveSettings still writes them.
    ''' </summary>
    Private Sub EnableDisable(sender As Object, e As System.EventArgs) Handles cbHeader.CheckedChanged, cbFooter.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case DirectCast(sender, Control).Name
            Case cbHeader.Name
                gbHeader.Enabled = cbHeader.Checked
            Case cbFooter.Name
                gbFooter.Enabled = cbFooter.Checked
        End Select
    End Sub


    ''' <summary>
    ''' Returns True only after writing and saving all values. Each validation failure shows a
    ''' message, focuses the control at fault and exits, leaving the Boolean default False so
    ''' bOK_Click keeps the form open. Checks apply only to enabled sections, so a disabled section
    ''' may keep empty text.
    ''' </summary>
    Private Function SaveSettings() As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        If Me.cbHeader.Checked Then
            If Me.tbHeader.Text.Trim.Length < 1 Then
                MsgBox(GetWord("header_text"), MsgBoxStyle.Information, "PDF to JPG")
                Me.tbHeader.Select()
                Exit Function
            End If
            ' 100% is refused because Preview turns it into 0 for the last AddWatermarkText
            ' argument (255 - CInt(100 * 2.55) = 0).
            If Me.tbTransH.Value = 100 Then
                MsgBox(GetWord("header_trans"), MsgBoxStyle.Information, "PDF to JPG")
                Me.tbTransH.Select()
                Exit Function
            End If
        End If
        If Me.cbFooter.Checked Then
            If Me.tbFooter.Text.Trim.Length < 1 Then
                MsgBox(GetWord("footer_text"), MsgBoxStyle.Information, "PDF to JPG")
                Me.tbFooter.Select()
                Exit Function
            End If
            If Me.tbTransF.Value = 100 Then
                MsgBox(GetWord("footer_trans"), MsgBoxStyle.Information, "PDF to JPG")
                Me.tbTransF.Select()
                Exit Function
            End If
        End If

        Dim s As My.MySettings = My.MySettings.Default
        s.use_header = Me.cbHeader.Checked
        s.use_footer = Me.cbFooter.Checked
        ' Text is stored trimmed, matching what Preview passes on.
        s.header_text = Me.tbHeader.Text.Trim
        s.footer_text = Me.tbFooter.Text.Trim
        s.header_fn = cbFontNameH.Text
        s.footer_fn = cbFontNameF.Text
        ' CInt raises an error on non-numeric size text. Outside Debug, Resume Next skips the
        ' assignment and the previously stored size stays.
        s.header_fs = CInt(cbSizeH.Text)
        s.footer_fs = CInt(cbSizeF.Text)
        s.header_bold = cbBoldH.Checked
        s.footer_bold = cbBoldF.Checked
        s.header_italic = cbItalicH.Checked
        s.footer_italic = cbItalicF.Checked
        s.header_under = cbUnderH.Checked
        s.footer_under = cbUnderF.Checked
        ' This mapping is the inverse of the one in LoadSettings. An index of -1 (nothing
        ' selected) matches no case and leaves the stored letter as it was.
        Select Case cbPosH.SelectedIndex
            Case 0
                s.header_pos = "L"
            Case 1
                s.header_pos = "C"
            Case 2
                s.header_pos = "R"
        End Select
        Select Case cbPosF.SelectedIndex
            Case 0
                s.footer_pos = "L"
            Case 1
                s.footer_pos = "C"
            Case 2
                s.footer_pos = "R"
        End Select
        ' Colours are stored as signed ARGB integers, the form LoadSettings reads back with
        ' Color.FromArgb and llGetCode copies.
        s.header_color = Me.lColorSH.BackColor.ToArgb
        s.footer_color = Me.lColorSF.BackColor.ToArgb
        s.header_trans = Me.tbTransH.Value
        s.footer_trans = Me.tbTransF.Value
        ' Until Save runs, the assignments above exist only in memory.
        s.Save()
        Return True
    End Function

    Private Sub bOK_Click(sender As System.Object, e As System.EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Closes only on a True result. A failed validation leaves the dialog open with focus on
        ' the field at fault.
        If Me.SaveSettings Then Me.Close()
    End Sub

    Private Sub bReset_Click(sender As System.Object, e As System.EventArgs) Handles bReset.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Resets the controls to the defaults LoadSettings uses for unset values but writes
        ' nothing to settings; OK must still be pressed. Both sections end unchecked, and each
        ' change raises GetPreview, so the preview falls back to the base image.
        Me.cbHeader.Checked = False
        Me.tbHeader.Text = GetWord("copyright") & Now.Year & " XXXX. " & GetWord("rights")
        Me.cbFontNameH.Text = "Arial"
        Me.cbSizeH.Text = "14"
        Me.cbBoldH.Checked = False
        Me.cbItalicH.Checked = False
        Me.cbUnderH.Checked = False
        Me.cbPosH.SelectedIndex = 1
        Me.lColorSH.BackColor = Color.FromArgb(-16727872)
        Me.tbTransH.Value = 0
        Me.lTransVH.Text = "0%"

        Me.cbFooter.Checked = False
        Me.tbFooter.Text = GetWord("copyright") & Now.Year & " XXXX. " & GetWord("rights")
        Me.cbFontNameF.Text = "Arial"
        Me.cbSizeF.Text = "14"
        Me.cbBoldF.Checked = False
        Me.cbItalicF.Checked = False
        Me.cbUnderF.Checked = False
        Me.cbPosF.SelectedIndex = 1
        Me.lColorSF.BackColor = Color.FromArgb(-16727872)
        Me.tbTransF.Value = 0
        Me.lTransVF.Text = "0%"

    End Sub

    Private Sub bFull_Click(sender As System.Object, e As System.EventArgs) Handles bFull.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Hands whichever image the preview box currently shows (base, header or footer output) to
        ' TFile.ExecFileFolder with a normal focused window style.
        TFile.ExecFileFolder(Me.pbPreview.ImageLocation, AppWinStyle.NormalFocus)
    End Sub

    Private Sub pbPreview_DoubleClick(sender As System.Object, e As System.EventArgs) Handles pbPreview.DoubleClick
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Reuses the button's handler so both actions behave the same.
        Me.bFull.PerformClick()
    End Sub

    ''' <summary>
    ''' Builds the preview as a chain of files. The header pass reads the base image and writes
    ''' header.jpeg. The footer pass reads header.jpeg when the header is enabled, otherwise the
    ''' base image, and writes footer.jpeg. The box shows the last file written, or the base image
    ''' when both sections are off.
    ''' </summary>
    Private Sub Preview()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' wmPos is assigned only inside the Select blocks. An index outside 0–2 leaves it at its
        ' previous value, which for the footer can be the header's top position.
        Dim wmPos As TImage.WatermarkPosition
        If Not Me.cbHeader.Checked AndAlso Not Me.cbFooter.Checked Then
            Me.pbPreview.ImageLocation = _basePic
        Else
            If Me.cbHeader.Checked Then
                Select Case cbPosH.SelectedIndex
                    Case 0
                        wmPos = TImage.WatermarkPosition.TopLeft
                    Case 1
                        wmPos = TImage.WatermarkPosition.TopCenter
                    Case 2
                        wmPos = TImage.WatermarkPosition.TopRight
                End Select
                ' The last argument maps the transparency percent to 0–255 in reverse: for 40%, 40
                ' * 2.55 = 102 and 255 - 102 = 153. 0% gives 255 and 100% gives 0.
                TImage.AddWatermarkText(_basePic,
                                    _headerPic,
                                    Imaging.ImageFormat.Jpeg,
                                    Me.tbHeader.Text.Trim,
                                    Me.cbFontNameH.Text,
                                    CInt(Me.cbSizeH.Text),
                                    Me.cbBoldH.Checked,
                                    Me.cbItalicH.Checked,
                                    Me.cbUnderH.Checked, wmPos, Me.lColorSH.BackColor, 255 - CInt(Me.tbTransH.Value * 2.55))
                Me.pbPreview.ImageLocation = _headerPic
            End If
            If Me.cbFooter.Checked Then
                Select Case cbPosF.SelectedIndex
                    Case 0
                        wmPos = TImage.WatermarkPosition.BottomLeft
                    Case 1
                        wmPos = TImage.WatermarkPosition.BottomCenter
                    Case 2
                        wmPos = TImage.WatermarkPosition.BottomRight
                End Select
                ' Reading _headerPic here puts both texts on one image when both sections are on.
                If Me.cbHeader.Checked Then
                    TImage.AddWatermarkText(_headerPic,
                                        _footerPic,
                                        Imaging.ImageFormat.Jpeg,
                                        Me.tbFooter.Text.Trim,
                                        Me.cbFontNameF.Text,
                                        CInt(Me.cbSizeF.Text),
                                        Me.cbBoldF.Checked,
                                        Me.cbItalicF.Checked,
                                        Me.cbUnderF.Checked, wmPos, Me.lColorSF.BackColor, 255 - CInt(Me.tbTransF.Value * 2.55))
                Else
                    TImage.AddWatermarkText(_basePic,
                                        _footerPic,
                                        Imaging.ImageFormat.Jpeg,
                                        Me.tbFooter.Text.Trim,
                                        Me.cbFontNameF.Text,
                                        CInt(Me.cbSizeF.Text),
                                        Me.cbBoldF.Checked,
                                        Me.cbItalicF.Checked,
                                        Me.cbUnderF.Checked, wmPos, Me.lColorSF.BackColor, 255 - CInt(Me.tbTransF.Value * 2.55))
                End If


                Me.pbPreview.ImageLocation = _footerPic
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refresh point for the listed control events. Font name and size refresh only on
    ''' SelectedIndexChanged, so text typed into those combos is not previewed until another listed
    ''' change occurs. It also fires for each control that LoadSettings and bReset_Click set, so
    ''' those calls rebuild the preview several times.
    ''' </summary>
    Private Sub GetPreview(sender As System.Object, e As System.EventArgs) Handles cbHeader.CheckedChanged, cbFooter.CheckedChanged, tbTransH.Scroll, tbTransF.Scroll, tbHeader.TextChanged, tbFooter.TextChanged, cbFontNameH.SelectedIndexChanged, cbFontNameF.SelectedIndexChanged, cbSizeH.SelectedIndexChanged, cbSizeF.SelectedIndexChanged, cbBoldH.CheckedChanged, cbBoldF.CheckedChanged, cbItalicH.CheckedChanged, cbItalicF.CheckedChanged, cbUnderF.CheckedChanged, cbPosF.SelectedIndexChanged, cbUnderH.CheckedChanged, cbPosH.SelectedIndexChanged, lColorSH.BackColorChanged, lColorSF.BackColorChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        Preview()
    End Sub

    ''' <summary>
    ''' Localizes texts by passing each control's AccessibleDescription to GetWord, and its
    ''' AccessibleName for tooltips. It walks the top-level controls and one level into group boxes,
    ''' and sets tooltips only for top-level controls. It then rebuilds the position lists and lays
    ''' out both sections, because translated label widths change where the inputs can start.
    ''' </summary>
    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        Me.Text = GetWord(Me.AccessibleDescription)

        For Each ctl As Control In Me.Controls
            If ctl.AccessibleDescription IsNot Nothing Then
                If ctl.AccessibleDescription.Length > 0 Then
                    ctl.Text = GetWord(ctl.AccessibleDescription)
                End If
            End If
            If ctl.AccessibleName IsNot Nothing Then
                If ctl.AccessibleName.Length > 0 Then
                    tt.SetToolTip(ctl, GetWord(ctl.AccessibleName))
                End If
            End If
            If TypeOf ctl Is GroupBox Then
                For Each child As Control In ctl.Controls
                    If child.AccessibleDescription IsNot Nothing Then
                        If child.AccessibleDescription.Length > 0 Then
                            child.Text = GetWord(child.AccessibleDescription)
                        End If
                    End If
                Next child
            End If
        Next ctl

        ' Clearing the items resets SelectedIndex to -1, which is why this runs before
        ' LoadSettings. The order must stay left, centre, right to match the 0–2 indexes used
        ' elsewhere.
        Me.cbPosH.Items.Clear()
        Me.cbPosF.Items.Clear()
        Me.cbPosH.Items.Add(GetWord("left1"))
        Me.cbPosH.Items.Add(GetWord("center1"))
        Me.cbPosH.Items.Add(GetWord("right1"))
        Me.cbPosF.Items.Add(GetWord("left1"))
        Me.cbPosF.Items.Add(GetWord("center1"))
        Me.cbPosF.Items.Add(GetWord("right1"))

        ' widest ends as the width of the widest of the six header labels after localization. With
        ' the designer texts that is lTransH at 78.
        Dim widest As Integer = Me.lText.Width
        If Me.lFont.Width > widest Then widest = Me.lFont.Width
        If Me.lSize.Width > widest Then widest = Me.lSize.Width
        If Me.lPos.Width > widest Then widest = Me.lPos.Width
        If Me.lColorL.Width > widest Then widest = Me.lColorL.Width
        If Me.lTransH.Width > widest Then widest = Me.lTransH.Width
        ' Right-aligns the six labels to one edge. lText moves right by the width difference, then
        ' the others are placed so their right edges meet its right edge. With lText at Left 10
        ' and Width 40 and widest 78, lText moves to 48 and every label ends at 88.
        Me.lText.Left = Me.lText.Left + widest - Me.lText.Width
        Me.lFont.Left = Me.lText.Left + Me.lText.Width - Me.lFont.Width
        Me.lSize.Left = Me.lText.Left + Me.lText.Width - Me.lSize.Width
        Me.lPos.Left = Me.lText.Left + Me.lText.Width - Me.lPos.Width
        Me.lColorL.Left = Me.lText.Left + Me.lText.Width - Me.lColorL.Width
        Me.lTransH.Left = Me.lText.Left + Me.lText.Width - Me.lTransH.Width

        ' Inputs start SPACING past that shared edge. The trackbar is pulled back by SPACING, and
        ' the enable checkbox is pushed forward by SPACING relative to the inputs.
        Me.tbHeader.Left = Me.lText.Left + Me.lText.Width + SPACING
        Me.cbFontNameH.Left = Me.tbHeader.Left
        Me.cbSizeH.Left = Me.tbHeader.Left
        Me.cbPosH.Left = Me.tbHeader.Left
        Me.lColorSH.Left = Me.tbHeader.Left
        Me.tbTransH.Left = Me.tbHeader.Left - SPACING
        Me.cbHeader.Left = Me.tbHeader.Left + SPACING

        ' Widths are measured from the group box's right side. The text box and combos stop before
        ' the link label, and 35 pixels plus SPACING are reserved at the right for the percent
        ' label, with the trackbar filling the gap up to it.
        Me.tbHeader.Width = Me.gbHeader.Width - 1 - tbHeader.Left - Me.llGetCodeH.Width - SPACING
        Me.cbFontNameH.Width = Me.tbHeader.Width
        Me.cbPosH.Width = Me.tbHeader.Width
        Me.lTransVH.Left = Me.gbHeader.Width - 1 - 35 - SPACING
        Me.llGetCodeH.Left = Me.gbHeader.Width - 1 - Me.llGetCodeH.Width - SPACING
        Me.tbTransH.Width = Me.lTransVH.Left - 1 - Me.tbTransH.Left
        Me.lColorSH.Width = Me.llGetCodeH.Left - SPACING - Me.lColorSH.Left
        ' The style checkboxes run left to right after the size combo, each SPACING apart.
        Me.cbBoldH.Left = Me.cbSizeH.Left + Me.cbSizeH.Width + SPACING
        Me.cbItalicH.Left = Me.cbBoldH.Left + Me.cbBoldH.Width + SPACING
        Me.cbUnderH.Left = Me.cbItalicH.Left + Me.cbItalicH.Width + SPACING

        ' The footer copies the header's positions and widths instead of measuring its own labels,
        ' so both sections line up column for column.
        Me.lTextF.Left = Me.lText.Left
        Me.lFontF.Left = Me.lFont.Left
        Me.lSizeF.Left = Me.lSize.Left
        Me.lPosF.Left = Me.lPos.Left
        Me.lColorF.Left = Me.lColorL.Left
        Me.lTransF.Left = Me.lTransH.Left
        Me.tbFooter.Left = Me.tbHeader.Left
        Me.cbFontNameF.Left = Me.cbFontNameH.Left
        Me.cbSizeF.Left = Me.cbSizeH.Left
        Me.cbPosF.Left = Me.cbPosH.Left
        Me.lColorSF.Left = Me.lColorSH.Left
        Me.tbTransF.Left = Me.tbTransH.Left
        Me.cbFooter.Left = Me.cbHeader.Left


        Me.tbFooter.Width = Me.tbHeader.Width
        Me.cbFontNameF.Width = Me.tbHeader.Width
        Me.cbPosF.Width = Me.tbHeader.Width
        Me.lColorSF.Width = Me.lColorSH.Width
        Me.lTransVF.Left = Me.lTransVH.Left
        Me.llGetCodeF.Left = Me.llGetCodeH.Left
        Me.tbTransF.Width = Me.tbTransH.Width
        Me.cbBoldF.Left = Me.cbBoldH.Left
        Me.cbItalicF.Left = Me.cbItalicH.Left
        Me.cbUnderF.Left = Me.cbUnderH.Left

    End Sub

    Private Sub llGetCode_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llGetCodeH.LinkClicked, llGetCodeF.LinkClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Copies the chosen section's colour as a decimal signed ARGB integer, the form stored in
        ' settings, then shows a confirmation. Clear runs first, so old clipboard content is gone
        ' even if SetText fails under Resume Next.
        Clipboard.Clear()
        Select Case DirectCast(sender, Control).Name
            Case llGetCodeH.Name
                Clipboard.SetText(Me.lColorSH.BackColor.ToArgb().ToString)
            Case llGetCodeF.Name
                Clipboard.SetText(Me.lColorSF.BackColor.ToArgb().ToString)
        End Select
        MsgBox(GetWord("copied_ccode"), MsgBoxStyle.Information, "PDF to JPG")
    End Sub

End Class
