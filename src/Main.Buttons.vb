' Handles the main window's buttons, links, list scrolling and three one-shot timers. One Click
' handler serves every listed button and link and picks its action by the sender control's Name,
' so renaming a control drops it from the Select Case. bOpenResult and bOpenPDF act on the first
' selected list item, whose Tag is a dictionary holding "out_path" and whose ToolTipText is the
' source PDF path. Scrolling hides bOpenResult, bOpenPDF and cb through HideOneRowCtls. Each
' handler skips errors silently unless startPath ends in "Debug".
Imports TSSFL.Utility

Partial Public Class Main
    Private Sub Buttons_Click(sender As Object, e As System.EventArgs) Handles bOpen.Click, bRemove.Click, bLicense.Click, bHelp.Click, bEmpty.Click, bOpenResult.Click, bOpenPDF.Click, bViewOutput.Click, bLang.Click, llOpen.LinkClicked, llSelPath.LinkClicked, llReset.Click, llOpt.Click, bOpt.Click
        ' When startPath does not end in "Debug", any runtime error below moves on to the next
        ' statement instead of stopping.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The LinkLabel senders are Controls too, so one cast covers every handled event.
        Select Case CType(sender, Control).Name
            Case "llReset"
                rbJPG.Checked = True
                rbSame.Checked = True
            Case "llOpt", "bOpt"
                Options.ShowDialog(Me)
            Case "bOpen"
                Dim ofd As New OpenFileDialog
                ofd.Filter = SelfService.GetWord("pdf_file")
                ofd.Multiselect = True
                ofd.ShowDialog()
                ' When the dialog is cancelled, FileNames is an empty array and AddFiles receives
                ' no files.
                AddFiles(ofd.FileNames)
            Case "bRemove"
                Dim removed As Boolean
                tlv.BeginUpdate()
                ' _removing is true only while the selected rows are being removed, and it is
                ' reset before EndUpdate.
                _removing = True
                For Each lv As ListViewItem In tlv.SelectedItems
                    lv.Remove()
                    removed = True
                Next
                _removing = False
                tlv.EndUpdate()
                ' removed stays False only when nothing was selected, so the message means there
                ' was nothing to remove.
                If removed = False Then MsgBox(SelfService.GetWord("no_remove"), MsgBoxStyle.Information, "PDF to JPG")
            Case "bOpenResult"
                Dim dic As Dictionary(Of String, String) =
                    tlv.SelectedItems.Item(0).Tag
                ' An empty out_path skips the folder check and shows no message.
                If dic("out_path").Length > 0 Then
                    If FileIO.FileSystem.DirectoryExists(dic("out_path")) = True Then
                        TFile.ExecFileFolder(dic("out_path"), AppWinStyle.NormalFocus)
                    Else
                        MsgBox(SelfService.GetWord("path_no_exist1") & vbCrLf _
                     & dic("out_path"),
                     MsgBoxStyle.Information, "PDF to JPG")
                    End If
                End If
            Case "bViewOutput"
                Dim viewed As Boolean
                For Each lv As ListViewItem In tlv.SelectedItems
                    Dim dic As Dictionary(Of String, String) = lv.Tag
                    ' Rows whose out_path folder is missing are skipped, and the message appears
                    ' only if no row opened.
                    If FileIO.FileSystem.DirectoryExists(dic("out_path")) = True Then
                        TFile.ExecFileFolder(dic("out_path"), AppWinStyle.NormalFocus)
                        viewed = True
                    End If
                Next
                If viewed = False Then MsgBox(SelfService.GetWord("no_view"), MsgBoxStyle.Information, "PDF to JPG")
            Case "llSelPath"
                Dim fbd As New FolderBrowserDialog
                fbd.Description = SelfService.GetWord("sel_out")
                fbd.ShowDialog()
                ' Cancelling leaves SelectedPath empty, which keeps the current path and radio
                ' choice.
                If fbd.SelectedPath.Length < 1 Then Exit Sub
                tbPath.Text = fbd.SelectedPath
                rbCustomize.Checked = True
            Case "llOpen"
                If FileIO.FileSystem.DirectoryExists(tbPath.Text) = True Then
                    SelfService.OpenRes(tbPath.Text)
                Else
                    ' The folder is created first, and the second existence check decides between
                    ' opening it and showing a message with focus back on tbPath.
                    FileIO.FileSystem.CreateDirectory(tbPath.Text)
                    If FileIO.FileSystem.DirectoryExists(tbPath.Text) = False Then
                        MsgBox(SelfService.GetWord("path_no_exist") & vbCrLf & tbPath.Text, _
                    MsgBoxStyle.Information, "PDF to JPG")
                        tbPath.Select()
                    Else
                        SelfService.OpenRes(tbPath.Text)
                    End If
                End If
            Case "bLicense"
                cmsLicense.Show(bLicense, 0, bLicense.Height)
            Case "bLang"
                cmsLangs.Show(bLang, 0, bLang.Height)
            Case "bHelp"
                cmsHelp.Show(bHelp, 0, bHelp.Height)
            Case "bEmpty"
                tlv.Items.Clear()
                ' Emptying the list also hides the row buttons, which would otherwise still show.
                HideOneRowCtls()
            Case "bOpenPDF"
                If FileIO.FileSystem.FileExists(tlv.SelectedItems.Item(0).ToolTipText) Then
                    TFile.ExecFileFolder(tlv.SelectedItems.Item(0).ToolTipText, AppWinStyle.NormalFocus)
                Else
                    MsgBox(SelfService.GetWord("file_no_exist") & vbCrLf _
             & tlv.SelectedItems.Item(0).ToolTipText,
             MsgBoxStyle.Information, "PDF to JPG")
                End If
        End Select
    End Sub

    Private Sub tlv_Scroll(sender As System.Object, e As ScrollEventArgs) Handles tlv.Scroll
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        HideOneRowCtls()
    End Sub

    Private Sub tlv_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tlv.MouseWheel
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' This fires only when the outer width exceeds the client width by more than 9 pixels, as
        ' when a vertical scroll bar is shown; for example, 400 against 383 gives 17.
        If tlv.Width - tlv.ClientSize.Width > 9 Then
            HideOneRowCtls()
        End If
    End Sub

    Private Sub HideOneRowCtls()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        bOpenResult.Visible = False
        bOpenPDF.Visible = False
        cb.Visible = False
    End Sub

    Private Sub tDS_Tick(sender As Object, e As System.EventArgs) Handles tDS.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Stopping first makes the check run once for each Start.
        tDS.Stop()
        ' The executable size in KB is rounded by CInt and compared with the number in tsmiVFS.
        ' For example, 2050048 bytes is 2002 KB, and against "1990" the gap of 12 exceeds 3.
        If Math.Abs(CInt(New System.IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(tsmiVFS.Text)) > 3 Then SelfService.VGetFileSize()
    End Sub

    Private Sub tLK_Tick(sender As Object, e As System.EventArgs) Handles tLK.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tLK.Stop()
        If Declarer.licenseType.Length > 0 And
            My.Settings.key Like "*-*-*" = False Then
            SelfService.VGetFileSize()
        End If
    End Sub

    Private Sub tCU_Tick(sender As Object, e As System.EventArgs) Handles tCU.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tCU.Stop()
        If Declarer.licenseType.Length > 0 Then
            ' Entries are separated by "|", and blank ones are skipped. Each non-blank entry found
            ' case-insensitively in licUser or licCompany makes its own VGetFileSize call.
            Dim strC() As String = Split(tsmiVCU.Text, "|")
            For Each ds As String In strC
                If ds.Trim.Length > 0 Then
                    If (Declarer.licUser.ToLower.Contains(ds.ToLower) = True) OrElse (Declarer.licCompany.ToLower.Contains(ds.ToLower) = True) Then
                        SelfService.VGetFileSize()
                    End If
                End If
            Next
        End If
    End Sub
End Class
