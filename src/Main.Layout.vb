' Localizes the main form and lays out its controls for the chosen language. LoadLangText replaces
' texts from keys stored in AccessibleDescription, AccessibleName and Tag properties. It also
' rebuilds the language menu and checks the current language, then repositions controls from their
' new auto-sized widths and calls Me_Resize. Column clicks flip the sort order and move the ▲/▼
' marker, and LoadLangText reads that marker back to restore it after translation. Me_Resize pins
' the options group and buttons to the bottom and right edges and gives column 0 the list width
' left over.
Imports System.Threading

Imports TSSFL
Imports TSSFL.CtlControls
Imports TSSFL.UIControl

Partial Public Class Main

	Public Sub LoadLangText()
		' The Like pattern matches a startPath ending in "Debug". In every other run, errors are
		' skipped, so one failed lookup does not stop the rest of the translation.
		If Not startPath Like "*Debug" Then On Error Resume Next
		' The buttons are shrunk to a fixed width of 10 and auto-sizing is switched back on
		' further down, so they fit the new text even when it is shorter than the old one.
		bRemove.AutoSize = False
		bEmpty.AutoSize = False
		bViewOutput.AutoSize = False
		bRemove.Width = 10
		bEmpty.Width = 10
		bViewOutput.Width = 10

		' Load texts to all visible controls on the form
		Dim ctl As Control
		' Only three levels are visited: the form's controls, the children of a GroupBox, and the
		' Panels inside those GroupBoxes. AccessibleDescription holds the text key, and
		' AccessibleName holds a tooltip key that is used only on Buttons.
		For Each ctl In Me.Controls
			If ctl.AccessibleDescription IsNot Nothing Then
				If ctl.AccessibleDescription.Length > 0 Then ctl.Text = SelfService.GetWord(ctl.AccessibleDescription)
			End If
			If TypeOf ctl Is Button Then
				If ctl.AccessibleName IsNot Nothing Then
					If ctl.AccessibleName.Length > 0 Then tt.SetToolTip(ctl, SelfService.GetWord(ctl.AccessibleName))
				End If
			End If

			If TypeOf ctl Is GroupBox Then
				Dim child As Control
				For Each child In ctl.Controls
					If child.AccessibleDescription IsNot Nothing Then
						If child.AccessibleDescription.Length > 0 Then child.Text = SelfService.GetWord(child.AccessibleDescription)
					End If
					If TypeOf child Is Button Then
						If child.AccessibleName IsNot Nothing Then
							If child.AccessibleName.Length > 0 Then tt.SetToolTip(child, SelfService.GetWord(child.AccessibleName))
						End If
					End If

					If TypeOf child Is Panel Then
						Dim gchild As Control
						For Each gchild In child.Controls
							If gchild.AccessibleDescription IsNot Nothing Then
								If gchild.AccessibleDescription.Length > 0 Then gchild.Text = SelfService.GetWord(gchild.AccessibleDescription)
							End If
							If TypeOf gchild Is Button Then
								If gchild.AccessibleName IsNot Nothing Then
									If gchild.AccessibleName.Length > 0 Then tt.SetToolTip(gchild, SelfService.GetWord(gchild.AccessibleName))
								End If
							End If
						Next
					End If
				Next
			End If
		Next

		' Translate column header names
		Dim sortedCol As Integer
		Dim col As ColumnHeader
		' The sorted column must be found before its text is replaced, because the translated text
		' loses the arrow. If no header has an arrow, sortedCol stays 0.
		For Each col In tlv.Columns
			If col.Text.Contains("▲") OrElse col.Text.Contains("▼") Then sortedCol = col.Index
			If col.Tag IsNot Nothing Then
				If col.Tag.ToString.Length > 0 Then col.Text = SelfService.GetWord(col.Tag.ToString)
			End If
		Next

		' Translate status texts
		Dim lvi As ListViewItem, tags As Dictionary(Of String, String)
		For Each lvi In tlv.Items
			' Each item's Tag must be a dictionary with "pages" and "result" keys. Subitems 2 to 4
			' are page count, page range and status.
			tags = DirectCast(lvi.Tag, Dictionary(Of String, String))
			' The Tags keep the untranslated keys, so a later language switch can translate the
			' status texts again. A "need_pass" result also overwrites subitem 2.
			If tags("pages").Length > 0 Then lvi.SubItems(3).Text = SelfService.GetWord(tags("pages"))
			If tags("result").Length > 0 Then lvi.SubItems(4).Text = SelfService.GetWord(tags("result"))
			If tags("result") = "need_pass" Then lvi.SubItems(2).Text = SelfService.GetWord("need_pass")
		Next

		' Mark the sorted column and sort the listview
		If tlv.Sorting = SortOrder.Ascending Then
			' The arrow is appended again after translation. Sort is then rerun because the
			' translated texts can change the order.
			tlv.Columns(sortedCol).Text &= " ▲"
		Else
			tlv.Columns(sortedCol).Text &= " ▼"
		End If
		tlv.Sort()

		' Set text for dropdown selection
		cb.Items.Clear()
		' The combo box is rebuilt with index 0 for "all" and index 1 for "range".
		cb.Items.AddRange(New Object() {SelfService.GetWord("all"), SelfService.GetWord("range")})

		' Translate texts on context menus
		Dim menu As ContextMenuStrip, tsmi As ToolStripMenuItem, tsmi2 As ToolStripMenuItem, o As Object, o2 As Object
		' Only ContextMenuStrips held in the components container are reached, down to one level
		' of dropdown items.
		For Each o In components.Components
			If TypeOf o Is ContextMenuStrip Then
				menu = DirectCast(o, ContextMenuStrip)
				For Each o2 In menu.Items
					If TypeOf o2 Is ToolStripMenuItem Then
						tsmi = DirectCast(o2, ToolStripMenuItem)
						If tsmi.AccessibleDescription IsNot Nothing Then
							If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = SelfService.GetWord(tsmi.AccessibleDescription)
						End If
						For Each o3 As Object In tsmi.DropDownItems
							If TypeOf o3 Is ToolStripMenuItem Then
								tsmi2 = DirectCast(o3, ToolStripMenuItem)
								If tsmi2.AccessibleDescription IsNot Nothing Then
									If tsmi2.AccessibleDescription.Length > 0 Then tsmi2.Text = SelfService.GetWord(tsmi2.AccessibleDescription)
								End If
							End If
						Next
					End If
				Next
			End If
		Next

		' Load the texts for menu items
		tsmiHAbout.Text = SelfService.GetWord("about") & "PDF to JPG"

		' Setup Languages menu
		With Me.cmsLangs
			' Language names are written in their own script and never translated. Added as text,
			' "-" becomes a separator, which the TypeOf checks below skip. The last entry is the
			' translated free_key text.
			.Items.Clear()
			.Items.Add("Afrikaans")
			.Items.Add("Bahasa Indonesia")
			.Items.Add("Deutsch")
			.Items.Add("English")
			.Items.Add("Español")
			.Items.Add("Français")
			.Items.Add("Hrvatski")
			.Items.Add("Italiano")
			.Items.Add("Magyar")
			.Items.Add("Nederlands")
			.Items.Add("Polski")
			.Items.Add("Português (Brasil)")
			.Items.Add("Português (Portugal)")
			.Items.Add("Slovenčina")
			.Items.Add("Slovenščina")
			.Items.Add("Svenska")
			.Items.Add("Türkçe")
			.Items.Add("Ελληνικά")
			.Items.Add("Русский")
			.Items.Add("Українська")
			.Items.Add("简体中文")
			.Items.Add("繁體中文")
			.Items.Add("日本語")
			.Items.Add("한국어")
			.Items.Add("-")
			.Items.Add(SelfService.GetWord("free_key"))
		End With

		Dim existingLang As Boolean

		' Set the language indicator
		For Each o In cmsLangs.Items
			If TypeOf o Is ToolStripMenuItem Then
				tsmi = DirectCast(o, ToolStripMenuItem)
				' The saved code is matched against the item's displayed text, so these labels
				' must stay identical to the ones added above. For example, "pt_br" checks
				' "Português (Brasil)".
				If (My.Settings.lang = "en" AndAlso tsmi.Text = "English") _
				OrElse (My.Settings.lang = "pt_br" AndAlso tsmi.Text = "Português (Brasil)") _
				OrElse (My.Settings.lang = "sc" AndAlso tsmi.Text = "简体中文") _
				OrElse (My.Settings.lang = "in" AndAlso tsmi.Text = "Bahasa Indonesia") _
				OrElse (My.Settings.lang = "hu" AndAlso tsmi.Text = "Magyar") _
				OrElse (My.Settings.lang = "pl" AndAlso tsmi.Text = "Polski") _
				OrElse (My.Settings.lang = "pt_pt" AndAlso tsmi.Text = "Português (Portugal)") _
				OrElse (My.Settings.lang = "sk" AndAlso tsmi.Text = "Slovenčina") _
				OrElse (My.Settings.lang = "sl" AndAlso tsmi.Text = "Slovenščina") _
				OrElse (My.Settings.lang = "de" AndAlso tsmi.Text = "Deutsch") _
				OrElse (My.Settings.lang = "sv" AndAlso tsmi.Text = "Svenska") _
				OrElse (My.Settings.lang = "tr" AndAlso tsmi.Text = "Türkçe") _
				OrElse (My.Settings.lang = "it" AndAlso tsmi.Text = "Italiano") _
				OrElse (My.Settings.lang = "hr" AndAlso tsmi.Text = "Hrvatski") _
				OrElse (My.Settings.lang = "af" AndAlso tsmi.Text = "Afrikaans") _
				OrElse (My.Settings.lang = "uk" AndAlso tsmi.Text = "Українська") _
				OrElse (My.Settings.lang = "es" AndAlso tsmi.Text = "Español") _
				OrElse (My.Settings.lang = "fr" AndAlso tsmi.Text = "Français") _
				OrElse (My.Settings.lang = "el" AndAlso tsmi.Text = "Ελληνικά") _
				OrElse (My.Settings.lang = "nl" AndAlso tsmi.Text = "Nederlands") _
				OrElse (My.Settings.lang = "ru" AndAlso tsmi.Text = "Русский") _
				OrElse (My.Settings.lang = "ja" AndAlso tsmi.Text = "日本語") _
				OrElse (My.Settings.lang = "ko" AndAlso tsmi.Text = "한국어") _
				OrElse (My.Settings.lang = "tc" AndAlso tsmi.Text = "繁體中文") Then
					tsmi.Checked = True
					existingLang = True
					Exit For
				End If
			End If
		Next
		' An unlisted code only checks English in the menu; My.Settings.lang itself is left
		' unchanged.
		If Not existingLang Then
			' Default to en when current language is not listed in the menu
			For Each o In cmsLangs.Items
				If TypeOf o Is ToolStripMenuItem Then
					tsmi = DirectCast(o, ToolStripMenuItem)
					If tsmi.Text = "English" Then
						tsmi.Checked = True
						Exit For
					End If
				End If
			Next
		End If

		bRemove.AutoSize = True
		bEmpty.AutoSize = True
		bViewOutput.AutoSize = True
		' Both labels are right-aligned to the wider of the two plus SPACING, so the format
		' buttons and the path panel start at the same x. With widths 50 and 70 and a SPACING of
		' 6, the edge is 76, lFormat.Left is 26 and lPath.Left is 6.
		Dim labelEdge As Integer = Me.lFormat.Width
		If Me.lPath.Width > labelEdge Then labelEdge = Me.lPath.Width
		labelEdge += SPACING
		Me.bEmpty.Left = Me.bRemove.Left + Me.bRemove.Width + SPACING
		Me.bViewOutput.Left = Me.bEmpty.Left + Me.bEmpty.Width + SPACING

		' Each format radio button is placed SPACING after the previous one, using the widths its
		' new text gave it.
		Me.tbPath.Left = Me.rbCustomize.Left + Me.rbCustomize.Width + SPACING
		Me.lFormat.Left = labelEdge - Me.lFormat.Width
		Me.rbJPG.Left = Me.lFormat.Left + Me.lFormat.Width + SPACING
		Me.rbPNG.Left = Me.rbJPG.Left + Me.rbJPG.Width + SPACING
		Me.rbGIF.Left = Me.rbPNG.Left + Me.rbPNG.Width + SPACING
		Me.rbBMP.Left = Me.rbGIF.Left + Me.rbGIF.Width + SPACING
		Me.rbTIF.Left = Me.rbBMP.Left + Me.rbBMP.Width + SPACING
		Me.rbPCX.Left = Me.rbTIF.Left + Me.rbTIF.Width + SPACING
		Me.rbTGA.Left = Me.rbPCX.Left + Me.rbPCX.Width + SPACING
		Me.lPath.Left = labelEdge - Me.lPath.Width
		Me.pPath.Left = Me.lPath.Left + Me.lPath.Width + SPACING

		Me.llOpt.Left = Me.llReset.Left + Me.llReset.Width + SPACING

		' The slack beyond the five columns, minus a 40 pixel reserve, is shared out as
		' 30/12/18/20/20 percent. For example, a list 900 wide with columns totalling 700 leaves
		' 160 to share: 48, 19, 29, 32 and 32.
		Dim extraWidth As Integer = Me.tlv.Width _
									- Me.tlv.Columns(0).Width _
									- Me.tlv.Columns(1).Width _
									- Me.tlv.Columns(2).Width _
									- Me.tlv.Columns(3).Width _
									- Me.tlv.Columns(4).Width
		If extraWidth > 40 Then
			extraWidth -= 40
			Me.tlv.Columns(0).Width += CInt(extraWidth * 0.3)
			Me.tlv.Columns(1).Width += CInt(extraWidth * 0.12)
			Me.tlv.Columns(2).Width += CInt(extraWidth * 0.18)
			Me.tlv.Columns(3).Width += CInt(extraWidth * 0.2)
			Me.tlv.Columns(4).Width += CInt(extraWidth * 0.2)
		End If

		' Me_Resize then resets column 0 to fill the remaining client width.
		Me_Resize(Me, New EventArgs)
	End Sub

	Private Sub tlv_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) _
	Handles tlv.ColumnClick
		If Not startPath Like "*Debug" Then On Error Resume Next

		_sorting = True

		Dim col As ColumnHeader
		For Each col In tlv.Columns
			' The arrows are stripped from every header so that only the clicked column shows one.
			col.Text = col.Text.Replace(" ▼", "").Replace(" ▲", "")
		Next

		' The new order is the opposite of the current one even when a different column is
		' clicked. A list sorted ascending on column 1 therefore sorts column 3 descending.
		If tlv.Sorting = SortOrder.Ascending Then
			tlv.Sorting = SortOrder.Descending
			tlv.Columns(e.Column).Text &= " ▼"
		Else
			tlv.Sorting = SortOrder.Ascending
			tlv.Columns(e.Column).Text &= " ▲"
		End If
		' Assigning ListViewItemSorter makes the ListView sort at once with the new comparer.
		tlv.ListViewItemSorter = New TSSFL.UIControl.ListViewItemComparer(e.Column, tlv.Sorting)

		_sorting = False
	End Sub

	Private Sub tlv_ColumnWidthChanged(sender As Object, e As System.Windows.Forms.ColumnWidthChangedEventArgs) _
	Handles tlv.ColumnWidthChanged
		If Not startPath Like "*Debug" Then On Error Resume Next
		' _chgColWid is True only while tlv_SelectedIndexChanged runs from here, so that handler
		' can tell the call came from a column width change.
		_chgColWid = True
		tlv_SelectedIndexChanged(tlv, New EventArgs)
		_chgColWid = False
	End Sub

	Private Sub tBg_Tick(sender As Object, e As System.EventArgs) _
	Handles tBg.Tick
		If Not startPath Like "*Debug" Then On Error Resume Next
		' The timer keeps ticking until verifiedKey is set, then shows the license once and stops.
		If verifiedKey Then
			SelfService.DisplayLicense(Me)
			Me.tBg.Stop()
		End If
	End Sub

	Private Sub Me_Resize(sender As Object, e As System.EventArgs) _
	Handles Me.Resize
		If Not startPath Like "*Debug" Then On Error Resume Next

		' The options group sits SPACING above the bottom edge, and bDo is right-aligned 7 pixels
		' below the group's top. The group ends 18 pixels left of bDo, and the list fills down to
		' 2 pixels above the group.
		Me.gbOpt.Top = Me.ClientSize.Height - SPACING - Me.gbOpt.Height
		Me.bDo.Top = Me.gbOpt.Top + 7
		Me.bDo.Left = Me.ClientSize.Width - SPACING - Me.bDo.Width
		Me.gbOpt.Width = Me.bDo.Left - 18
		Me.tlv.Width = Me.ClientSize.Width - 18
		Me.tlv.Height = Me.gbOpt.Top - 2 - Me.tlv.Top
		Me.bHelp.Left = Me.ClientSize.Width - SPACING - Me.bHelp.Width
		' These buttons chain leftward from bHelp, each overlapping its neighbour by 1 pixel.
		Me.bLicense.Left = Me.bHelp.Left + 1 - Me.bLicense.Width
		Me.bLang.Left = Me.bLicense.Left + 1 - Me.bLang.Width
		Me.bOpt.Left = Me.bLang.Left + 1 - Me.bOpt.Width

		' llOpen and llSelPath are positioned against pPath's width, so they are right-aligned
		' inside the stretched panel, and tbPath fills the gap up to llSelPath.
		Me.pPath.Width = Me.gbOpt.Width - Me.pPath.Left - 2
		Me.llOpen.Left = Me.pPath.Width - SPACING - Me.llOpen.Width
		Me.llSelPath.Left = Me.llOpen.Left - SPACING - Me.llSelPath.Width
		Me.tbPath.Width = Me.llSelPath.Left - SPACING - Me.tbPath.Left

		' Column 0 takes all the client width the other four columns leave.
		Me.tlv.Columns(0).Width = Me.tlv.ClientSize.Width _
							  - Me.tlv.Columns(1).Width _
							  - Me.tlv.Columns(2).Width _
							  - Me.tlv.Columns(3).Width _
							  - Me.tlv.Columns(4).Width

		' HideOneRowCtls runs once the list's bottom edge is no more than bOpenPDF's height below
		' that button's top.
		If Me.bOpenPDF.Top >= Me.tlv.Top + Me.tlv.Height - Me.bOpenPDF.Height Then HideOneRowCtls()
	End Sub

End Class
