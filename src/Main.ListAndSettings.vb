' Lays out the main form's file list and settings: dropped, passed-in or double-click-chosen files
' go to AddFiles, and selecting a row overlays an open button, a page-range combo box and a result
' button on its cells. The Convert button checks the output folder, prior conversions and the
' license before calling Convert. Chosen format and output folder are restored from My.Settings
' when the form is shown and saved when it closes. Each handler ignores runtime errors unless
' startPath ends with "Debug", so there exceptions surface.
Imports TSSFL.Utility
Imports TSSFL.UIControl

Partial Public Class Main

#Region "是否開工"

    Private Sub tlv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles tlv.DoubleClick
        ' With errors resumed, a failure skips only the failing statement.
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Double-clicking empty space behaves like the bOpen button; each row's ToolTipText holds
        ' its file path.
        If tlv.SelectedItems.Count < 1 Then
            bOpen.PerformClick()
        Else
            ' A row whose file has since been moved or deleted only gets a message.
            If FileIO.FileSystem.FileExists(tlv.SelectedItems(0).ToolTipText) Then
                TFile.ExecFileFolder(tlv.SelectedItems(0).ToolTipText, AppWinStyle.NormalFocus)
            Else
                MsgBox(GetWord("file_no_exist") & vbCrLf & tlv.SelectedItems(0).ToolTipText, MsgBoxStyle.Information, "PDF to JPG")
            End If
        End If
    End Sub

    Private Sub tlv_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles tlv.DragDrop
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' DragEnter accepts any data, so non-file drops are filtered here instead.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim paths() As String = e.Data.GetData(DataFormats.FileDrop)
            AddFiles(paths)
        End If
    End Sub

    ''' <summary>
    ''' DragDropEffects.All lets the drop go ahead whatever is dragged.
    ''' </summary>
    Private Sub tlv_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles tlv.DragEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        e.Effect = DragDropEffects.All
    End Sub

    Private Sub tlv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tlv.SelectedIndexChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Overlays are placed only for a single selection and never while _sorting is set;
        ' otherwise they are hidden.
        If tlv.SelectedItems.Count = 1 AndAlso Not _sorting Then
            Dim lviSelected As ListViewItem = tlv.SelectedItems(0)
            bOpenPDF.Visible = True
            ' Buttons sit 29 pixels inside a column's right edge: with X 0 and column 0 at 200
            ' wide, bOpenPDF lands 171 pixels right of tlv.Left.
            bOpenPDF.Left = tlv.Left + lviSelected.Position.X + tlv.Columns(0).Width - 29
            bOpenPDF.Top = tlv.Top + lviSelected.Position.Y + 1
            bOpenPDF.BringToFront()
            ' Column 2 holds the page count, or the need_pass word for a locked file, which gets
            ' no range editor or result button.
            If lviSelected.SubItems(2).Text = GetWord("need_pass") Then
                cb.Visible = False
                bOpenResult.Visible = False
                ' Column resizing and row removal also change selection, so the password dialog is
                ' held back then.
                If _chgColWid OrElse _removing Then Exit Sub
                InputPwd.ShowDialog()
                Exit Sub
            End If
            cb.Visible = True
            ' The combo box covers column 3 exactly, its left edge being the sum of the three
            ' earlier widths.
            cb.Left = tlv.Left + lviSelected.Position.X + tlv.Columns(0).Width + tlv.Columns(1).Width + tlv.Columns(2).Width - 3
            cb.Top = tlv.Top + lviSelected.Position.Y + 1
            cb.Width = tlv.Columns(3).Width
            cb.Text = tlv.SelectedItems(0).SubItems(3).Text
            cb.BringToFront()
            ' Column 4 is the status; any value outside these four words counts as a finished
            ' conversion with a result to open.
            If InStrings(lviSelected.SubItems(4).Text, {GetWord("need_pass"), GetWord("ready"), GetWord("no_exist"), GetWord("error")}) Then
                bOpenResult.Visible = False
            Else
                bOpenResult.Visible = True
                bOpenResult.Left = tlv.Left + lviSelected.Position.X + tlv.Columns(0).Width + tlv.Columns(1).Width + tlv.Columns(2).Width + tlv.Columns(3).Width + tlv.Columns(4).Width - 29
                bOpenResult.Top = tlv.Top + lviSelected.Position.Y + 1
                bOpenResult.BringToFront()
            End If
        Else
            HideOneRowCtls()
        End If
    End Sub

#End Region

#Region "轉換"

    Private Sub bDo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bDo.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If tlv.Items.Count < 1 Then
            MsgBox(GetWord("no_pdf"), MsgBoxStyle.Information, "PDF to JPG")
            Exit Sub
        End If

        If rbCustomize.Checked Then
            If Not FileIO.FileSystem.DirectoryExists(tbPath.Text) Then
                ' Creating the folder may fail silently, so existence is checked again before
                ' going on.
                FileIO.FileSystem.CreateDirectory(tbPath.Text)
                If Not FileIO.FileSystem.DirectoryExists(tbPath.Text) Then
                    MsgBox(GetWord("path_no_exist") & vbCrLf & tbPath.Text, MsgBoxStyle.Information, "PDF to JPG")
                    Call tbPath.Select()
                    Exit Sub
                End If
            End If
        End If

        ' _convertAgain stays Yes when no row has been converted; otherwise it holds the user's
        ' Yes or No.
        _convertAgain = MsgBoxResult.Yes
        For Each lvi As ListViewItem In tlv.Items
            ' The question is asked once, at the first converted row found.
            If Not InStrings(lvi.SubItems(4).Text, {GetWord("need_pass"), GetWord("ready"), GetWord("no_exist"), GetWord("error")}) Then
                _convertAgain = MsgBox(GetWord("already_converted"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "PDF to JPG")
                If _convertAgain = MsgBoxResult.Cancel Then Exit Sub
                Exit For
            End If
        Next

        If licenseType.Length < 1 Then
            ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel style. Yes opens the
            ' purchase prompt and then converts anyway, No converts without it, and Cancel stops.
            Select Case MsgBox(GetWord("dear_user") & vbCrLf & vbCrLf & GetWord("trial_limit_ptj") & vbCrLf & vbCrLf & GetWord("no_limit") & vbCrLf & vbCrLf & GetWord("ask_purchase"), MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "PDF to JPG")
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    Call Purchase(False)
                    Exit Select
                Case Else
                    Exit Select
            End Select
        Else
            ' Compares the executable's size in KB with the number shown in tsmiVFS: 2050 against
            ' 2046 differs by 4, so VGetFileSize is called.
            If Math.Abs(CInt(New IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(tsmiVFS.Text)) > 3 Then
                Call VGetFileSize()
            End If
        End If

        Call Convert()
    End Sub

    Private Sub cb_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cb.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Column 2 is read as the page count to validate cb.Text against.
        If CheckPagesRange(cb.Text, CInt(tlv.SelectedItems(0).SubItems(2).Text)) Then
            tlv.SelectedItems(0).SubItems(3).Text = cb.Text
            ' The Tag's pages key becomes "all" for the all word and an empty string for any
            ' custom range, whose text stays in column 3.
            If tlv.SelectedItems(0).SubItems(3).Text = GetWord("all") Then
                CType(tlv.SelectedItems(0).Tag, Dictionary(Of String, String)).Item("pages") = "all"
            Else
                CType(tlv.SelectedItems(0).Tag, Dictionary(Of String, String)).Item("pages") = ""
            End If
        Else
            MsgBox(GetWord("invalid_range") & vbCrLf & GetWord("start_end"), MsgBoxStyle.Information, "PDF to JPG")
            ' An invalid range resets only the shown text; the Tag's pages key is left as it was.
            tlv.SelectedItems(0).SubItems(3).Text = GetWord("all")
        End If
    End Sub

#End Region

#Region "初始化/離開"

    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Settings are saved before the temporary folder under common application data is deleted
        ' with all its contents.
        SaveSettings()
        If FileIO.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTJ_Temp_Data") Then _
            FileIO.FileSystem.DeleteDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTJ_Temp_Data", FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Images are added in order, so locked is index 0 and unlocked index 1.
        il.Images.Add(My.Resources.locked24)
        il.Images.Add(My.Resources.unlocked24)
        tbPath.Text = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' The arrow marks column 0 as the ascending sort key used by the comparer.
        tlv.Columns(0).Text &= " ▲"
        tlv.ListViewItemSorter = New ListViewItemComparer(0, SortOrder.Ascending)
        tlv.Sorting = SortOrder.Ascending
        ' Language text loads before settings and before files from the command line are added.
        Call LoadLangText()
        Call LoadSettings()

        If Environment.GetCommandLineArgs.Length > 1 Then
            ' The first argument loses its first seven characters and the rest is split on "|", so
            ' a remainder "a.pdf|b.pdf" adds two files.
            Dim paths() As String = Environment.GetCommandLineArgs(1).Substring(7).Split("|"c)
            AddFiles(paths)
        End If
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Places the form 38.2% into the free space: a 1920-wide work area and an 800-wide form
        ' give a left edge of 1120 × 0.382 ≈ 428.
        Left = (Screen.PrimaryScreen.WorkingArea.Width - Width) * 0.382
        Top = (Screen.PrimaryScreen.WorkingArea.Height - Height) * 0.382
    End Sub

    Friend Sub LoadSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' An empty format selects JPG; an unrecognised value leaves the radio buttons as they are.
        If My.Settings.format.Length < 1 Then
            rbJPG.Checked = True
        Else
            Select Case My.Settings.format
                Case "JPG"
                    rbJPG.Checked = True
                Case "PNG"
                    rbPNG.Checked = True
                Case "GIF"
                    rbGIF.Checked = True
                Case "BMP"
                    rbBMP.Checked = True
                Case "TIF"
                    rbTIF.Checked = True
                Case "PCX"
                    rbPCX.Checked = True
                Case "TGA"
                    rbTGA.Checked = True
            End Select
        End If

        If My.Settings.path.Length < 1 Then
            rbSame.Checked = True
        Else
            ' "S" selects rbSame; any other non-empty value is taken as a custom folder path.
            Select Case My.Settings.path
                Case "S"
                    rbSame.Checked = True
                Case Else
                    rbCustomize.Checked = True
                    tbPath.Text = My.Settings.path
            End Select
        End If
    End Sub

    Private Sub SaveSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Select Case True takes the first checked radio; with none checked the stored value is
        ' unchanged.
        Select Case True
            Case rbJPG.Checked
                My.Settings.format = "JPG"
            Case rbPNG.Checked
                My.Settings.format = "PNG"
            Case rbGIF.Checked
                My.Settings.format = "GIF"
            Case rbBMP.Checked
                My.Settings.format = "BMP"
            Case rbTIF.Checked
                My.Settings.format = "TIF"
            Case rbPCX.Checked
                My.Settings.format = "PCX"
            Case rbTGA.Checked
                My.Settings.format = "TGA"
        End Select

        Select Case True
            Case rbSame.Checked
                My.Settings.path = "S"
            Case rbCustomize.Checked
                My.Settings.path = tbPath.Text
        End Select

        My.Settings.Save()
    End Sub

#End Region

#Region "選項"

    Private Sub rbCustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCustomize.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Checking rbCustomize focuses tbPath and focusing tbPath checks rbCustomize; setting
        ' Checked to True when already True raises no CheckedChanged, so the pair stops after one
        ' round.
        If rbCustomize.Checked Then
            tbPath.Select()
        End If
    End Sub

    Private Sub tbPath_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbPath.GotFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        rbCustomize.Checked = True
    End Sub

#End Region

End Class
