' Handlers for the main form's help, license and language context menus, plus the routine that
' fills the file list view with PDFs. Most menu items open a settings-stored link picked by the
' current language code in My.Settings.lang. Each handler first hides its menu, then branches on
' the clicked item's Name, or on its Text for the language menu. License entry checks a key,
' refreshes the displayed license and persists the result to settings. AddFiles builds one list
' row per new PDF and attaches a dictionary of per-file values to the row's Tag.
Imports System.IO
Imports System.Security.Permissions
Imports System.ComponentModel
Imports TSSFL.Utility.General

Partial Public Class Main
    ''' <summary>
    ''' On Error Resume Next takes effect only when startPath does not end with "Debug", so failures
    ''' are stepped over at run time but still raise when started from a Debug folder; every handler
    ''' here uses the same guard.
    ''' </summary>
    Private Sub cmsHelp_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The menu is hidden before acting so that it is not left open over any dialog or page the
        ' item brings up.
        cmsHelp.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiCLI"
                ' Only "de", "fr", "sc" and "tc" have their own links; every other language code,
                ' including an unset one, falls through to the default link.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_cli_de)
                    Case "fr"
                        OpenRes(My.Settings.u_cli_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_cli_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_cli_tc)
                    Case Else
                        OpenRes(My.Settings.u_cli)
                End Select
            Case "tsmiHHelp"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_help_de)
                    Case "fr"
                        OpenRes(My.Settings.u_help_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_help_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_help_tc)
                    Case Else
                        OpenRes(My.Settings.u_help)
                End Select
            Case "tsmiHVT"
                OpenRes(My.Settings.u_ytb)
            ' The updates page has localized links only for "sc" and "tc"; German and French users
            ' get the default link here, unlike the other items.
            Case "tsmiNew"
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_updates_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_updates_tc)
                    Case Else
                        OpenRes(My.Settings.u_updates)
                End Select
            Case "tsmiHRecommend"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_recommend_de)
                    Case "fr"
                        OpenRes(My.Settings.u_recommend_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_recommend_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_recommend_tc)
                    Case Else
                        OpenRes(My.Settings.u_recommend)
                End Select
            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_support_de)
                    Case "fr"
                        OpenRes(My.Settings.u_support_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_support_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_support_tc)
                    Case Else
                        OpenRes(My.Settings.u_support)
                End Select
            Case "tsmiHHome"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_home_de)
                    Case "fr"
                        OpenRes(My.Settings.u_home_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "tsmiHPH"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_solution_de)
                    Case "fr"
                        OpenRes(My.Settings.u_solution_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_solution_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_solution_tc)
                    Case Else
                        OpenRes(My.Settings.u_solution)
                End Select
            Case "tsmiHTSS"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiHFB"
                OpenRes(My.Settings.u_facebook)
            Case "tsmiHTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "tsmiHTrans"
                OpenRes(My.Settings.u_translate)
            Case "tsmiHLatest"
                ' The wait prompt is shown in lProgress for the length of the blocking
                ' CheckLatestVer call and removed afterwards, so the check runs on the UI thread.
                WaitPrompt(GetWord("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
            Case "tsmiHAbout" '打开关于界面
                About.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Pressing F1 on the form opens the same language-specific help link as the tsmiHHelp menu
    ''' item.
    ''' </summary>
    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_help_de)
            Case "fr"
                OpenRes(My.Settings.u_help_fr)
            Case "sc"
                OpenRes(My.Settings.u_help_sc)
            Case "tc"
                OpenRes(My.Settings.u_help_tc)
            Case Else
                OpenRes(My.Settings.u_help)
        End Select
    End Sub

    Private Sub cmsLicense_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLicense.ItemClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        cmsLicense.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiLBuy"
                Purchase(False)
            Case "tsmiLInput"
                Dim key As String
                ' Only a rejected key ("ERR_KEY") leads back to the prompt; a connection, expiry
                ' or PC-count error, any other non-empty code, or blank input ends the handler
                ' without saving anything.
                Do
                    ' A cancelled InputBox returns an empty string, so after Trim it is caught by
                    ' the length check below just like blank input.
                    key = InputBox(GetWord("input_key_prompt"), "PDF to JPG").Trim
                    If key.Length < 1 Then
                        Exit Sub
                    End If

                    '校验序列号
                    WaitPrompt(GetWord("verifying"), Me, lProgress)
                    Dim errMes As String = VerifyLicense(key, "PTJ", licCompany, licUser, licenseType, licensedPCs, licExpire)
                    AfterPrompt(Me, lProgress)
                    ' The displayed license is refreshed after every attempt, whether verification
                    ' passed or failed, using whatever values the license variables hold after the
                    ' call.
                    DisplayLicense(Me)
                    If errMes.Length > 0 Then
                        Select Case errMes
                            Case "ERR_KEY"
                                MsgBox(GetWord("error_key"), MsgBoxStyle.Exclamation, "PDF to JPG")
                            Case "ERR_CONN"
                                MsgBox(GetWord("internet_err"), MsgBoxStyle.Exclamation, "PDF to JPG")
                                Exit Sub
                            Case "ERR_TIME"
                                ' Expiry and PC-limit errors offer purchase; only Yes opens it,
                                ' while No and Cancel both just leave.
                                If MsgBox(GetWord("lic_expi") & vbCrLf & vbCrLf & GetWord("renew_lic"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "PDF to JPG") = MsgBoxResult.Yes Then Purchase(False)
                                Exit Sub
                            Case "ERR_PCS"
                                If MsgBox(GetWord("used_up_pcs"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "PDF to JPG") = MsgBoxResult.Yes Then Purchase(False)
                                Exit Sub
                            Case Else
                                Exit Sub
                        End Select
                    Else
                        Exit Do
                    End If
                Loop

                'Save license and expire date to u_show_help
                Dim licStr As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire
                ' The five license fields are joined with "|!" separators, such as
                ' company|!user|!type|!pcs|!expiry. The result is Base64-encoded from UTF-8 and
                ' appended after "/" to the support link, then stored in u_show_help.
                My.Settings.u_show_help = My.Settings.u_support & "/" & System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(licStr))
                ' The key is saved only after a successful verification, because every failure
                ' path exits before reaching this point.
                My.Settings.key = key
                My.Settings.Save()
                MsgBox(GetWord("congratulation"), MsgBoxStyle.Information, "PDF to JPG")
            Case "tsmiLRetrieve"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_key_de)
                    Case "fr"
                        OpenRes(My.Settings.u_key_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_key_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_key_tc)
                    Case Else
                        OpenRes(My.Settings.u_key)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Files that are missing, have a name shorter than five characters or do not end in ".pdf" (in
    ''' any case) are skipped without a message. A file already in the list, matched
    ''' case-insensitively on the full path kept in ToolTipText, is reported and skipped.
    ''' </summary>
    Friend Sub AddFiles(ByRef paths() As String)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If paths.Length > 0 Then
            tlv.BeginUpdate()
            For Each singleFile As String In paths
                If IO.File.Exists(singleFile) = False Then Continue For
                If singleFile.Length < 5 Then Continue For
                If singleFile.Substring(singleFile.Length - 4).ToLower <> ".pdf" Then Continue For

                For Each li As ListViewItem In tlv.Items
                    If singleFile.ToLower = li.ToolTipText.ToLower Then
                        MsgBox(GetWord("exist_skip") & vbCrLf & singleFile, MsgBoxStyle.Information, "PDF to JPG")
                        ' GoTo jumps past the rest of the body so the duplicate is not added; a
                        ' plain Exit For would only leave the inner loop.
                        GoTo NextFile
                    End If
                Next

                Dim fileInfo As New IO.FileInfo(singleFile)
                ' Row columns are fixed by insertion order: 0 name, 1 size, 2 page count, 3 page
                ' range, 4 status. Later code refers to SubItems(2) and SubItems(4) by index, so
                ' the order must not change.
                Dim lvi As ListViewItem = tlv.Items.Add(fileInfo.Name)
                ' Turning off item style lets single subitems be coloured red independently of the
                ' row.
                lvi.UseItemStyleForSubItems = False
                lvi.ToolTipText = fileInfo.FullName
                ' Size is shown in rounded kilobytes, e.g. 1,536,000 bytes / 1024 = 1500 and is
                ' displayed as "1,500 KB". The exact byte count is kept in the subitem Tag with a
                ' "BYNUM" prefix.
                lvi.SubItems.Add(Format(Math.Round(fileInfo.Length / 1024), "#,0") & " KB")
                lvi.SubItems(1).Tag = "BYNUM" & fileInfo.Length.ToString
                Dim tags As New Dictionary(Of String, String)
                ' tmp_path stays empty unless the path holds non-ASCII characters and a copy is
                ' made below.
                tags.Add("tmp_path", "")

                ' For a path that is not pure ASCII, the PDF is copied to the first unused name
                ' pdf-0.pdf, pdf-1.pdf … pdf-10000.pdf in a temp folder under
                ' CommonApplicationData, and pages are counted from that copy. The copy overwrites
                ' any file of the same name.
                If Not PureAscii(fileInfo.FullName) Then
                    For i As Integer = 0 To 10000
                        If FileIO.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTJ_Temp_Data\pdf-" & i.ToString & ".pdf") = False Then
                            tags("tmp_path") = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\TSSPTJ_Temp_Data\pdf-" & i.ToString & ".pdf"
                            Exit For
                        End If
                    Next
                    FileIO.FileSystem.CopyFile(fileInfo.FullName, tags("tmp_path"), True)
                    lvi.SubItems.Add(Format(GetPages(tags("tmp_path"), ""), "#,0"))
                Else
                    lvi.SubItems.Add(Format(GetPages(fileInfo.FullName, ""), "#,0"))
                End If

                ' GetPages returning -1 is formatted as "-1", which marks a file that needs a
                ' password. It gets a red label and image index 0, and image index 0 then decides
                ' the status column below.
                If lvi.SubItems(2).Text = "-1" Then
                    lvi.SubItems(2).Text = GetWord("need_pass")
                    lvi.SubItems(2).ForeColor = Color.Red
                    lvi.ImageIndex = 0
                End If
                lvi.SubItems.Add(GetWord("all"))
                ' Each row starts with the whole document selected, no password and no output
                ' path; the status key is "ready" or "need_pass" to match the status column.
                tags.Add("pages", "all")
                tags.Add("pwd", "")
                tags.Add("out_path", "")
                If lvi.ImageIndex <> 0 Then
                    lvi.SubItems.Add(GetWord("ready"))
                    tags.Add("result", "ready")
                Else
                    lvi.SubItems.Add(GetWord("need_pass"))
                    tags.Add("result", "need_pass")
                    lvi.SubItems(4).ForeColor = Color.Red
                End If
                lvi.Tag = tags
NextFile:
            Next

            ' After sorting, all rows are deselected and the first row in sorted order is selected
            ' and focused, whether or not it was one of the files just added.
            If tlv.Items.Count > 0 Then
                tlv.Sort()
                For Each li As ListViewItem In tlv.Items
                    li.Selected = False
                Next
                tlv.Items(0).Selected = True
                tlv.Select()
            End If
        End If
        tlv.EndUpdate()
    End Sub

    Private Sub cmsLangs_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        cmsLangs.Visible = False
        ' The old code is kept so that the language file is reloaded only when the choice actually
        ' changes.
        Dim oriLang As String = My.Settings.lang

        Select Case e.ClickedItem.Text
            Case "Afrikaans"
                My.Settings.lang = "af"
            Case "Bahasa Indonesia"
                My.Settings.lang = "in"
            Case "Deutsch"
                My.Settings.lang = "de"
            Case "English"
                My.Settings.lang = "en"
            Case "Italiano"
                My.Settings.lang = "it"
            Case "Hrvatski"
                My.Settings.lang = "hr"
            Case "Svenska"
                My.Settings.lang = "sv"
            Case "Português (Brasil)"
                My.Settings.lang = "pt_br"
            Case "Português (Portugal)"
                My.Settings.lang = "pt_pt"
            Case "简体中文"
                My.Settings.lang = "sc"
            Case "繁體中文"
                My.Settings.lang = "tc"
            Case "Polski"
                My.Settings.lang = "pl"
            Case "Magyar"
                My.Settings.lang = "hu"
            Case "Русский"
                My.Settings.lang = "ru"
            Case "Nederlands"
                My.Settings.lang = "nl"
            Case "Slovenčina"
                My.Settings.lang = "sk"
            Case "Slovenščina"
                My.Settings.lang = "sl"
            Case "Українська"
                My.Settings.lang = "uk"
            Case "Español"
                My.Settings.lang = "es"
            Case "Français"
                My.Settings.lang = "fr"
            Case "Türkçe"
                My.Settings.lang = "tr"
            Case "한국어"
                My.Settings.lang = "ko"
            Case "Ελληνικά"
                My.Settings.lang = "el"
            Case "日本語"
                My.Settings.lang = "ja"
            ' This entry is matched by its translated text and opens the translation page instead
            ' of changing language. Because lang stays the same, no reload follows.
            Case GetWord("free_key")
                OpenRes(My.Settings.u_translate)
        End Select
        ' Settings are saved on every click, including when the language did not change.
        My.Settings.Save()

        If oriLang <> My.Settings.lang Then
            ' The new language is read from langs\<code>.xml under startPath, and its LANG_TEXT
            ' element becomes the source of interface strings before the interface is reloaded.
            langDoc.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
            langText = langDoc("LANG_TEXT")
            ReloadInterfacesWithLang()
        End If
    End Sub
End Class
