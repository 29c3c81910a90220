''' <summary>
''' Shows the saved conversion options in a dialog and writes them back. When the form is shown,
''' captions are filled from the language file and then each control is set from My.Settings.
''' Settings are written only from bOK_Click, which saves and then closes. The background color and
''' the sound file are picked through a color dialog and a file dialog, and the header/footer button
''' first makes sure a preview image exists before opening its own dialog.
''' </summary>
Public Class Options
    Private Sub Me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()
        LoadSettings()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Control texts are looked up by the key held in AccessibleDescription.
        Me.Text = GetWord(Me.AccessibleDescription)

        ' Only top-level controls and the direct children of a GroupBox are translated. Controls
        ' nested deeper, or inside any other container, keep their designer text.
        For Each ctl As Control In Me.Controls
            ' Controls without a key, or with an empty one, keep their designer text.
            If ctl.AccessibleDescription IsNot Nothing Then
                If ctl.AccessibleDescription.Length > 0 Then
                    ctl.Text = GetWord(ctl.AccessibleDescription)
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
    End Sub

    Private Sub LoadSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Each choice falls to the same side as Convert reads it, e.g. any color but "T" is
        ' greyscale there.
        Dim s As My.MySettings = My.MySettings.Default
        ' A NumericUpDown rejects a value outside its Minimum and Maximum. Outside Debug that line
        ' is skipped and the control keeps its designer value.
        Me.nudRes.Value = s.resolution
        If s.color = "T" Then
            Me.rbColor.Checked = True
        Else
            Me.rbGray.Checked = True
        End If
        Me.nudDegree.Value = s.rotate
        If s.direction = "L" Then
            Me.rbLeft.Checked = True
        Else
            Me.rbRight.Checked = True
        End If
        Me.cbSubFolder.Checked = s.sub_folder
        If s.file_no = "Z" Then
            Me.rbZero.Checked = True
        Else
            Me.rbPlain.Checked = True
        End If
        Me.cbCombine.Checked = s.com_output
        If s.com_direction = "H" Then
            Me.rbHorizontal.Checked = True
        Else
            Me.rbVertical.Checked = True
        End If
        Me.nudImagesNum.Value = s.com_images_num
        Me.nudMargin.Value = s.com_margin
        Me.nudSpacing.Value = s.com_spacing
        ' FromArgb reads back the full ARGB integer that SaveSettings stores with ToArgb, alpha
        ' included; for example, opaque white is stored as -1.
        Me.lBgColorS.BackColor = Color.FromArgb(s.com_bgcolor)
        Me.tbSound.Text = s.play_sound
    End Sub

    Private Sub SaveSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim s As My.MySettings = My.MySettings.Default
        s.resolution = CInt(Me.nudRes.Value)
        ' Each radio pair is saved as one letter. LoadSettings tests only the first button's
        ' letter (T, L, Z, H), so the other letter simply means "not the first".
        s.color = IIf(Me.rbColor.Checked, "T", "G")
        s.rotate = CInt(Me.nudDegree.Value)
        s.direction = IIf(Me.rbLeft.Checked, "L", "R")
        s.sub_folder = Me.cbSubFolder.Checked
        s.file_no = IIf(Me.rbZero.Checked, "Z", "N")
        s.com_output = Me.cbCombine.Checked
        s.com_direction = IIf(Me.rbHorizontal.Checked, "H", "V")
        s.com_images_num = CInt(Me.nudImagesNum.Value)
        s.com_margin = CInt(Me.nudMargin.Value)
        s.com_spacing = CInt(Me.nudSpacing.Value)
        s.com_bgcolor = Me.lBgColorS.BackColor.ToArgb
        ' Trim makes a blank box save as an empty string.
        s.play_sound = Me.tbSound.Text.Trim
        ' Save raises SettingsSaving, where MySettings reassigns every property before writing.
        s.Save()
    End Sub

    Private Sub bOK_Click(sender As System.Object, e As System.EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        SaveSettings()
        Me.Close()
    End Sub

    Private Sub lBgColorS_Click(sender As Object, e As System.EventArgs) Handles lBgColorS.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim clrDlg As New ColorDialog
        ' The dialog opens on the current color, so Cancel leaves the label unchanged.
        clrDlg.Color = Me.lBgColorS.BackColor
        If clrDlg.ShowDialog = Windows.Forms.DialogResult.OK Then Me.lBgColorS.BackColor = clrDlg.Color
    End Sub

    Private Sub bSound_Click(sender As System.Object, e As System.EventArgs) Handles bSound.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim ofd As New OpenFileDialog
        ofd.Filter = GetWord("wav_file")
        ' The filter text comes from the language file. A malformed filter makes the Filter setter
        ' throw, and outside Debug the dialog then opens unfiltered.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then Me.tbSound.Text = ofd.FileName
    End Sub

    Private Sub bHeadFoot_Click(sender As System.Object, e As System.EventArgs) Handles bHeadFoot.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' HeaderFooter draws its preview on preview.jpeg in this folder; a blank white page
        ' stands in when there is none.
        Dim dir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\PTJ"
        IO.Directory.CreateDirectory(dir)
        If Not IO.File.Exists(dir & "\preview.jpeg") Then
            Using bmp As New Bitmap(595, 842)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                End Using
                bmp.Save(NativePath(dir & "\preview.jpeg"), Imaging.ImageFormat.Jpeg)
            End Using
        End If
        ' HeaderFooter lays its labels out from where they stand: each opening takes a fresh form.
        HeaderFooter.ShowDialog(Me)
        HeaderFooter.Dispose()
    End Sub

End Class
