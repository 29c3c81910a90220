Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.chFN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPages = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSelected = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chResult = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEmpty = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPDFLoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.cb = New System.Windows.Forms.ComboBox()
        Me.bDo = New System.Windows.Forms.Button()
        Me.bOpen = New System.Windows.Forms.Button()
        Me.gbOpt = New System.Windows.Forms.GroupBox()
        Me.llOpt = New System.Windows.Forms.LinkLabel()
        Me.llReset = New System.Windows.Forms.LinkLabel()
        Me.lFormat = New System.Windows.Forms.Label()
        Me.lPath = New System.Windows.Forms.Label()
        Me.pPath = New System.Windows.Forms.Panel()
        Me.llOpen = New System.Windows.Forms.LinkLabel()
        Me.llSelPath = New System.Windows.Forms.LinkLabel()
        Me.rbSame = New System.Windows.Forms.RadioButton()
        Me.rbCustomize = New System.Windows.Forms.RadioButton()
        Me.tbPath = New System.Windows.Forms.TextBox()
        Me.rbTGA = New System.Windows.Forms.RadioButton()
        Me.rbPCX = New System.Windows.Forms.RadioButton()
        Me.rbTIF = New System.Windows.Forms.RadioButton()
        Me.rbBMP = New System.Windows.Forms.RadioButton()
        Me.rbGIF = New System.Windows.Forms.RadioButton()
        Me.rbPNG = New System.Windows.Forms.RadioButton()
        Me.rbJPG = New System.Windows.Forms.RadioButton()
        Me.bRemove = New System.Windows.Forms.Button()
        Me.bLicense = New System.Windows.Forms.Button()
        Me.bHelp = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.bEmpty = New System.Windows.Forms.Button()
        Me.bOpenResult = New System.Windows.Forms.Button()
        Me.bOpenPDF = New System.Windows.Forms.Button()
        Me.bViewOutput = New System.Windows.Forms.Button()
        Me.bLang = New System.Windows.Forms.Button()
        Me.bOpt = New System.Windows.Forms.Button()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiHHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCLI = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHVT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHLatest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHPH = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTSS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHFB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTwitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVFS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVCU = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tBg = New System.Windows.Forms.Timer(Me.components)
        Me.pProgress = New System.Windows.Forms.Panel()
        Me.lProgText = New System.Windows.Forms.Label()
        Me.tDS = New System.Windows.Forms.Timer(Me.components)
        Me.tLK = New System.Windows.Forms.Timer(Me.components)
        Me.tCU = New System.Windows.Forms.Timer(Me.components)
        ' Mono's ContextMenuStrip(container) leaves the menu out of the container, where LoadLangText finds it.
        Me.components.Add(Me.cms)
        Me.components.Add(Me.cmsHelp)
        Me.components.Add(Me.cmsLicense)
        Me.cms.SuspendLayout()
        Me.gbOpt.SuspendLayout()
        Me.pPath.SuspendLayout()
        Me.cmsHelp.SuspendLayout()
        Me.cmsLicense.SuspendLayout()
        Me.pProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlv
        '
        Me.tlv.AllowDrop = True
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFN, Me.chSize, Me.chPages, Me.chSelected, Me.chResult})
        Me.tlv.ContextMenuStrip = Me.cms
        Me.tlv.FullRowSelect = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 62)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(882, 377)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.TabIndex = 8
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chFN
        '
        Me.chFN.Tag = "file_name"
        Me.chFN.Text = "File name"
        Me.chFN.Width = 300
        '
        'chSize
        '
        Me.chSize.Tag = "size"
        Me.chSize.Text = "Size"
        Me.chSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSize.Width = 90
        '
        'chPages
        '
        Me.chPages.Tag = "pages"
        Me.chPages.Text = "Pages"
        Me.chPages.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chPages.Width = 80
        '
        'chSelected
        '
        Me.chSelected.Tag = "page_range"
        Me.chSelected.Text = "Page range"
        Me.chSelected.Width = 130
        '
        'chResult
        '
        Me.chResult.Tag = "status"
        Me.chResult.Text = "Status"
        Me.chResult.Width = 180
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdd, Me.ToolStripMenuItem1, Me.tsmiRemove, Me.tsmiEmpty, Me.ToolStripMenuItem2, Me.tsmiPDF, Me.tsmiPDFLoc, Me.ToolStripSeparator7, Me.tsmiOutput})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(231, 154)
        '
        'tsmiAdd
        '
        Me.tsmiAdd.AccessibleDescription = "add_pdf"
        Me.tsmiAdd.Name = "tsmiAdd"
        Me.tsmiAdd.ShortcutKeyDisplayString = "Ctrl+O"
        Me.tsmiAdd.Size = New System.Drawing.Size(230, 22)
        Me.tsmiAdd.Text = "Add PDF(s)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(227, 6)
        '
        'tsmiRemove
        '
        Me.tsmiRemove.AccessibleDescription = "remove"
        Me.tsmiRemove.Name = "tsmiRemove"
        Me.tsmiRemove.ShortcutKeyDisplayString = "Del"
        Me.tsmiRemove.Size = New System.Drawing.Size(230, 22)
        Me.tsmiRemove.Text = "Remove"
        '
        'tsmiEmpty
        '
        Me.tsmiEmpty.AccessibleDescription = "empty"
        Me.tsmiEmpty.Name = "tsmiEmpty"
        Me.tsmiEmpty.ShortcutKeyDisplayString = "Ctrl+E"
        Me.tsmiEmpty.Size = New System.Drawing.Size(230, 22)
        Me.tsmiEmpty.Text = "Empty"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(227, 6)
        '
        'tsmiPDF
        '
        Me.tsmiPDF.AccessibleDescription = "view_pdf"
        Me.tsmiPDF.Name = "tsmiPDF"
        Me.tsmiPDF.Size = New System.Drawing.Size(230, 22)
        Me.tsmiPDF.Text = "Open PDF"
        '
        'tsmiPDFLoc
        '
        Me.tsmiPDFLoc.AccessibleDescription = "open_pdf_folder"
        Me.tsmiPDFLoc.Name = "tsmiPDFLoc"
        Me.tsmiPDFLoc.Size = New System.Drawing.Size(230, 22)
        Me.tsmiPDFLoc.Text = "Open PDF's folder"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(227, 6)
        '
        'tsmiOutput
        '
        Me.tsmiOutput.AccessibleDescription = "view_output"
        Me.tsmiOutput.Name = "tsmiOutput"
        Me.tsmiOutput.ShortcutKeyDisplayString = "Ctrl+W"
        Me.tsmiOutput.Size = New System.Drawing.Size(230, 22)
        Me.tsmiOutput.Text = "View output"
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(24, 24)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'cb
        '
        Me.cb.FormattingEnabled = True
        Me.cb.Location = New System.Drawing.Point(489, 160)
        Me.cb.Name = "cb"
        Me.cb.Size = New System.Drawing.Size(130, 23)
        Me.cb.TabIndex = 9
        Me.cb.Visible = False
        '
        'bDo
        '
        Me.bDo.AccessibleDescription = "convert"
        Me.bDo.AccessibleName = "convert_tip"
        Me.bDo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.bDo.Location = New System.Drawing.Point(771, 448)
        Me.bDo.Name = "bDo"
        Me.bDo.Size = New System.Drawing.Size(150, 103)
        Me.bDo.TabIndex = 14
        Me.bDo.Text = "Convert"
        Me.bDo.UseVisualStyleBackColor = True
        '
        'bOpen
        '
        Me.bOpen.AccessibleDescription = "add_pdf"
        Me.bOpen.AccessibleName = "add_pdf_tip"
        Me.bOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bOpen.Image = Global.My.Resources.Resources.add32
        Me.bOpen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bOpen.Location = New System.Drawing.Point(9, 9)
        Me.bOpen.Name = "bOpen"
        Me.bOpen.Size = New System.Drawing.Size(190, 44)
        Me.bOpen.TabIndex = 0
        Me.bOpen.Text = "Add PDF(s)"
        Me.bOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bOpen.UseVisualStyleBackColor = True
        '
        'gbOpt
        '
        Me.gbOpt.AccessibleDescription = "output_opt"
        Me.gbOpt.Controls.Add(Me.llOpt)
        Me.gbOpt.Controls.Add(Me.llReset)
        Me.gbOpt.Controls.Add(Me.lFormat)
        Me.gbOpt.Controls.Add(Me.lPath)
        Me.gbOpt.Controls.Add(Me.pPath)
        Me.gbOpt.Controls.Add(Me.rbTGA)
        Me.gbOpt.Controls.Add(Me.rbPCX)
        Me.gbOpt.Controls.Add(Me.rbTIF)
        Me.gbOpt.Controls.Add(Me.rbBMP)
        Me.gbOpt.Controls.Add(Me.rbGIF)
        Me.gbOpt.Controls.Add(Me.rbPNG)
        Me.gbOpt.Controls.Add(Me.rbJPG)
        Me.gbOpt.Location = New System.Drawing.Point(9, 441)
        Me.gbOpt.Name = "gbOpt"
        Me.gbOpt.Size = New System.Drawing.Size(753, 110)
        Me.gbOpt.TabIndex = 13
        Me.gbOpt.TabStop = False
        Me.gbOpt.Text = "Output options"
        '
        'llOpt
        '
        Me.llOpt.AccessibleDescription = "more_opt"
        Me.llOpt.AutoSize = True
        Me.llOpt.Location = New System.Drawing.Point(56, 86)
        Me.llOpt.Name = "llOpt"
        Me.llOpt.Size = New System.Drawing.Size(93, 15)
        Me.llOpt.TabIndex = 13
        Me.llOpt.TabStop = True
        Me.llOpt.Text = "More options..."
        '
        'llReset
        '
        Me.llReset.AccessibleDescription = "reset"
        Me.llReset.AutoSize = True
        Me.llReset.Location = New System.Drawing.Point(9, 86)
        Me.llReset.Name = "llReset"
        Me.llReset.Size = New System.Drawing.Size(38, 15)
        Me.llReset.TabIndex = 12
        Me.llReset.TabStop = True
        Me.llReset.Text = "Reset"
        '
        'lFormat
        '
        Me.lFormat.AccessibleDescription = "format"
        Me.lFormat.AutoSize = True
        Me.lFormat.Location = New System.Drawing.Point(9, 26)
        Me.lFormat.Name = "lFormat"
        Me.lFormat.Size = New System.Drawing.Size(88, 15)
        Me.lFormat.TabIndex = 0
        Me.lFormat.Text = "Output format:"
        '
        'lPath
        '
        Me.lPath.AccessibleDescription = "output_path"
        Me.lPath.AutoSize = True
        Me.lPath.Location = New System.Drawing.Point(21, 56)
        Me.lPath.Name = "lPath"
        Me.lPath.Size = New System.Drawing.Size(76, 15)
        Me.lPath.TabIndex = 8
        Me.lPath.Text = "Output path:"
        '
        'pPath
        '
        Me.pPath.Controls.Add(Me.llOpen)
        Me.pPath.Controls.Add(Me.llSelPath)
        Me.pPath.Controls.Add(Me.rbSame)
        Me.pPath.Controls.Add(Me.rbCustomize)
        Me.pPath.Controls.Add(Me.tbPath)
        Me.pPath.Location = New System.Drawing.Point(106, 50)
        Me.pPath.Name = "pPath"
        Me.pPath.Size = New System.Drawing.Size(645, 28)
        Me.pPath.TabIndex = 9
        '
        'llOpen
        '
        Me.llOpen.AccessibleDescription = "open_path"
        Me.llOpen.AutoSize = True
        Me.llOpen.Location = New System.Drawing.Point(600, 6)
        Me.llOpen.Name = "llOpen"
        Me.llOpen.Size = New System.Drawing.Size(36, 15)
        Me.llOpen.TabIndex = 4
        Me.llOpen.TabStop = True
        Me.llOpen.Text = "Open"
        '
        'llSelPath
        '
        Me.llSelPath.AccessibleDescription = "sel_path"
        Me.llSelPath.AutoSize = True
        Me.llSelPath.Location = New System.Drawing.Point(538, 6)
        Me.llSelPath.Name = "llSelPath"
        Me.llSelPath.Size = New System.Drawing.Size(53, 15)
        Me.llSelPath.TabIndex = 3
        Me.llSelPath.TabStop = True
        Me.llSelPath.Text = "Browse..."
        '
        'rbSame
        '
        Me.rbSame.AccessibleDescription = "same_folder"
        Me.rbSame.AutoSize = True
        Me.rbSame.Checked = True
        Me.rbSame.Location = New System.Drawing.Point(0, 4)
        Me.rbSame.Name = "rbSame"
        Me.rbSame.Size = New System.Drawing.Size(131, 19)
        Me.rbSame.TabIndex = 0
        Me.rbSame.TabStop = True
        Me.rbSame.Text = "Same folder as PDF"
        Me.rbSame.UseVisualStyleBackColor = True
        '
        'rbCustomize
        '
        Me.rbCustomize.AccessibleDescription = "customize"
        Me.rbCustomize.AutoSize = True
        Me.rbCustomize.Location = New System.Drawing.Point(200, 4)
        Me.rbCustomize.Name = "rbCustomize"
        Me.rbCustomize.Size = New System.Drawing.Size(80, 19)
        Me.rbCustomize.TabIndex = 1
        Me.rbCustomize.Text = "Customize"
        Me.rbCustomize.UseVisualStyleBackColor = True
        '
        'tbPath
        '
        Me.tbPath.Location = New System.Drawing.Point(239, 3)
        Me.tbPath.Name = "tbPath"
        Me.tbPath.Size = New System.Drawing.Size(270, 23)
        Me.tbPath.TabIndex = 2
        '
        'rbTGA
        '
        Me.rbTGA.AutoSize = True
        Me.rbTGA.Location = New System.Drawing.Point(430, 24)
        Me.rbTGA.Name = "rbTGA"
        Me.rbTGA.Size = New System.Drawing.Size(45, 19)
        Me.rbTGA.TabIndex = 7
        Me.rbTGA.Text = "TGA"
        Me.rbTGA.UseVisualStyleBackColor = True
        '
        'rbPCX
        '
        Me.rbPCX.AutoSize = True
        Me.rbPCX.Location = New System.Drawing.Point(376, 24)
        Me.rbPCX.Name = "rbPCX"
        Me.rbPCX.Size = New System.Drawing.Size(45, 19)
        Me.rbPCX.TabIndex = 6
        Me.rbPCX.Text = "PCX"
        Me.rbPCX.UseVisualStyleBackColor = True
        '
        'rbTIF
        '
        Me.rbTIF.AutoSize = True
        Me.rbTIF.Location = New System.Drawing.Point(326, 24)
        Me.rbTIF.Name = "rbTIF"
        Me.rbTIF.Size = New System.Drawing.Size(41, 19)
        Me.rbTIF.TabIndex = 5
        Me.rbTIF.Text = "TIF"
        Me.rbTIF.UseVisualStyleBackColor = True
        '
        'rbBMP
        '
        Me.rbBMP.AutoSize = True
        Me.rbBMP.Location = New System.Drawing.Point(270, 24)
        Me.rbBMP.Name = "rbBMP"
        Me.rbBMP.Size = New System.Drawing.Size(47, 19)
        Me.rbBMP.TabIndex = 4
        Me.rbBMP.Text = "BMP"
        Me.rbBMP.UseVisualStyleBackColor = True
        '
        'rbGIF
        '
        Me.rbGIF.AutoSize = True
        Me.rbGIF.Location = New System.Drawing.Point(218, 24)
        Me.rbGIF.Name = "rbGIF"
        Me.rbGIF.Size = New System.Drawing.Size(43, 19)
        Me.rbGIF.TabIndex = 3
        Me.rbGIF.Text = "GIF"
        Me.rbGIF.UseVisualStyleBackColor = True
        '
        'rbPNG
        '
        Me.rbPNG.AutoSize = True
        Me.rbPNG.Location = New System.Drawing.Point(162, 24)
        Me.rbPNG.Name = "rbPNG"
        Me.rbPNG.Size = New System.Drawing.Size(47, 19)
        Me.rbPNG.TabIndex = 2
        Me.rbPNG.Text = "PNG"
        Me.rbPNG.UseVisualStyleBackColor = True
        '
        'rbJPG
        '
        Me.rbJPG.AutoSize = True
        Me.rbJPG.Checked = True
        Me.rbJPG.Location = New System.Drawing.Point(106, 24)
        Me.rbJPG.Name = "rbJPG"
        Me.rbJPG.Size = New System.Drawing.Size(47, 19)
        Me.rbJPG.TabIndex = 1
        Me.rbJPG.TabStop = True
        Me.rbJPG.Text = "JPG"
        Me.rbJPG.UseVisualStyleBackColor = True
        '
        'bRemove
        '
        Me.bRemove.AccessibleDescription = "remove"
        Me.bRemove.AccessibleName = "remove_tip"
        Me.bRemove.AutoSize = True
        Me.bRemove.Image = Global.My.Resources.Resources.remove24
        Me.bRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bRemove.Location = New System.Drawing.Point(208, 9)
        Me.bRemove.Name = "bRemove"
        Me.bRemove.Size = New System.Drawing.Size(90, 44)
        Me.bRemove.TabIndex = 1
        Me.bRemove.Text = "Remove"
        Me.bRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bRemove.UseVisualStyleBackColor = True
        '
        'bLicense
        '
        Me.bLicense.AccessibleName = "license_tip"
        Me.bLicense.Image = Global.My.Resources.Resources.license24
        Me.bLicense.Location = New System.Drawing.Point(812, 9)
        Me.bLicense.Name = "bLicense"
        Me.bLicense.Size = New System.Drawing.Size(40, 44)
        Me.bLicense.TabIndex = 6
        Me.bLicense.UseVisualStyleBackColor = True
        '
        'bHelp
        '
        Me.bHelp.AccessibleName = "help_tip"
        Me.bHelp.Image = Global.My.Resources.Resources.help24
        Me.bHelp.Location = New System.Drawing.Point(851, 9)
        Me.bHelp.Name = "bHelp"
        Me.bHelp.Size = New System.Drawing.Size(40, 44)
        Me.bHelp.TabIndex = 7
        Me.bHelp.UseVisualStyleBackColor = True
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'bEmpty
        '
        Me.bEmpty.AccessibleDescription = "empty"
        Me.bEmpty.AccessibleName = "empty_tip"
        Me.bEmpty.AutoSize = True
        Me.bEmpty.Image = Global.My.Resources.Resources.empty24
        Me.bEmpty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bEmpty.Location = New System.Drawing.Point(307, 9)
        Me.bEmpty.Name = "bEmpty"
        Me.bEmpty.Size = New System.Drawing.Size(84, 44)
        Me.bEmpty.TabIndex = 2
        Me.bEmpty.Text = "Empty"
        Me.bEmpty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bEmpty.UseVisualStyleBackColor = True
        '
        'bOpenResult
        '
        Me.bOpenResult.AccessibleName = "open_result_tip"
        Me.bOpenResult.FlatAppearance.BorderSize = 0
        Me.bOpenResult.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpenResult.Image = Global.My.Resources.Resources.openfolder24
        Me.bOpenResult.Location = New System.Drawing.Point(862, 160)
        Me.bOpenResult.Name = "bOpenResult"
        Me.bOpenResult.Size = New System.Drawing.Size(26, 24)
        Me.bOpenResult.TabIndex = 11
        Me.bOpenResult.UseVisualStyleBackColor = True
        Me.bOpenResult.Visible = False
        '
        'bOpenPDF
        '
        Me.bOpenPDF.AccessibleName = "open_pdf_tip"
        Me.bOpenPDF.FlatAppearance.BorderSize = 0
        Me.bOpenPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bOpenPDF.Image = Global.My.Resources.Resources.openfolder24
        Me.bOpenPDF.Location = New System.Drawing.Point(280, 160)
        Me.bOpenPDF.Name = "bOpenPDF"
        Me.bOpenPDF.Size = New System.Drawing.Size(26, 24)
        Me.bOpenPDF.TabIndex = 10
        Me.bOpenPDF.UseVisualStyleBackColor = True
        Me.bOpenPDF.Visible = False
        '
        'bViewOutput
        '
        Me.bViewOutput.AccessibleDescription = "view_output"
        Me.bViewOutput.AccessibleName = "view_output_tip"
        Me.bViewOutput.AutoSize = True
        Me.bViewOutput.Image = Global.My.Resources.Resources.view24
        Me.bViewOutput.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bViewOutput.Location = New System.Drawing.Point(400, 9)
        Me.bViewOutput.Name = "bViewOutput"
        Me.bViewOutput.Size = New System.Drawing.Size(114, 44)
        Me.bViewOutput.TabIndex = 3
        Me.bViewOutput.Text = "View output"
        Me.bViewOutput.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bViewOutput.UseVisualStyleBackColor = True
        '
        'bLang
        '
        Me.bLang.AccessibleName = "lang_tip"
        Me.bLang.Image = Global.My.Resources.Resources.lang24
        Me.bLang.Location = New System.Drawing.Point(773, 9)
        Me.bLang.Name = "bLang"
        Me.bLang.Size = New System.Drawing.Size(40, 44)
        Me.bLang.TabIndex = 5
        Me.bLang.UseVisualStyleBackColor = True
        '
        'bOpt
        '
        Me.bOpt.AccessibleName = "opt_tip"
        Me.bOpt.Image = Global.My.Resources.Resources.opt24
        Me.bOpt.Location = New System.Drawing.Point(734, 9)
        Me.bOpt.Name = "bOpt"
        Me.bOpt.Size = New System.Drawing.Size(40, 44)
        Me.bOpt.TabIndex = 4
        Me.bOpt.UseVisualStyleBackColor = True
        '
        'lProgress
        '
        Me.lProgress.BackColor = System.Drawing.SystemColors.Info
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lProgress.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lProgress.Location = New System.Drawing.Point(270, 220)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(360, 80)
        Me.lProgress.TabIndex = 16
        Me.lProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lProgress.Visible = False
        '
        'cmsHelp
        '
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHHelp, Me.tsmiCLI, Me.tsmiHVT, Me.ToolStripSeparator5, Me.tsmiNew, Me.tsmiHLatest, Me.ToolStripSeparator1, Me.tsmiHRecommend, Me.tsmiSupport, Me.ToolStripSeparator2, Me.tsmiHHome, Me.tsmiHPH, Me.tsmiHTSS, Me.ToolStripSeparator3, Me.tsmiHFB, Me.tsmiHTwitter, Me.ToolStripSeparator4, Me.tsmiHTrans, Me.ToolStripSeparator6, Me.tsmiHAbout, Me.tsmiVFS, Me.tsmiVCU})
        Me.cmsHelp.Name = "cmsHelp"
        Me.cmsHelp.Size = New System.Drawing.Size(221, 380)
        '
        'tsmiHHelp
        '
        Me.tsmiHHelp.AccessibleDescription = "help"
        Me.tsmiHHelp.Name = "tsmiHHelp"
        Me.tsmiHHelp.ShortcutKeyDisplayString = "F1"
        Me.tsmiHHelp.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHHelp.Text = "Help"
        '
        'tsmiCLI
        '
        Me.tsmiCLI.AccessibleDescription = "cli"
        Me.tsmiCLI.Name = "tsmiCLI"
        Me.tsmiCLI.Size = New System.Drawing.Size(220, 22)
        Me.tsmiCLI.Text = "Command line"
        '
        'tsmiHVT
        '
        Me.tsmiHVT.AccessibleDescription = "video"
        Me.tsmiHVT.Name = "tsmiHVT"
        Me.tsmiHVT.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHVT.Text = "Video tutorial"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiNew
        '
        Me.tsmiNew.AccessibleDescription = "whats_new"
        Me.tsmiNew.Name = "tsmiNew"
        Me.tsmiNew.Size = New System.Drawing.Size(220, 22)
        Me.tsmiNew.Text = "What's new"
        '
        'tsmiHLatest
        '
        Me.tsmiHLatest.AccessibleDescription = "check_update"
        Me.tsmiHLatest.Name = "tsmiHLatest"
        Me.tsmiHLatest.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHLatest.Text = "Check for updates"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiHRecommend
        '
        Me.tsmiHRecommend.AccessibleDescription = "recommend"
        Me.tsmiHRecommend.Name = "tsmiHRecommend"
        Me.tsmiHRecommend.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHRecommend.Text = "Recommend to a friend"
        '
        'tsmiSupport
        '
        Me.tsmiSupport.AccessibleDescription = "support"
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.Size = New System.Drawing.Size(220, 22)
        Me.tsmiSupport.Text = "Technical support"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiHHome
        '
        Me.tsmiHHome.AccessibleDescription = "homepage"
        Me.tsmiHHome.Name = "tsmiHHome"
        Me.tsmiHHome.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHHome.Text = "Homepage"
        '
        'tsmiHPH
        '
        Me.tsmiHPH.AccessibleDescription = "solutions"
        Me.tsmiHPH.Name = "tsmiHPH"
        Me.tsmiHPH.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHPH.Text = "PDF solutions"
        '
        'tsmiHTSS
        '
        Me.tsmiHTSS.AccessibleDescription = "company"
        Me.tsmiHTSS.Name = "tsmiHTSS"
        Me.tsmiHTSS.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHTSS.Text = "Company homepage"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiHFB
        '
        Me.tsmiHFB.AccessibleDescription = "facebook"
        Me.tsmiHFB.Name = "tsmiHFB"
        Me.tsmiHFB.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHFB.Text = "Follow us on Facebook"
        '
        'tsmiHTwitter
        '
        Me.tsmiHTwitter.AccessibleDescription = "twitter"
        Me.tsmiHTwitter.Name = "tsmiHTwitter"
        Me.tsmiHTwitter.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHTwitter.Text = "Follow us on Twitter"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiHTrans
        '
        Me.tsmiHTrans.AccessibleDescription = "translate"
        Me.tsmiHTrans.Name = "tsmiHTrans"
        Me.tsmiHTrans.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHTrans.Text = "Help translate"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(217, 6)
        '
        'tsmiHAbout
        '
        Me.tsmiHAbout.Name = "tsmiHAbout"
        Me.tsmiHAbout.Size = New System.Drawing.Size(220, 22)
        Me.tsmiHAbout.Text = "About PDF to JPG"
        '
        'tsmiVFS
        '
        Me.tsmiVFS.Name = "tsmiVFS"
        Me.tsmiVFS.Size = New System.Drawing.Size(220, 22)
        Me.tsmiVFS.Text = "180"
        Me.tsmiVFS.Visible = False
        '
        'tsmiVCU
        '
        Me.tsmiVCU.Name = "tsmiVCU"
        Me.tsmiVCU.Size = New System.Drawing.Size(220, 22)
        Me.tsmiVCU.Visible = False
        '
        'cmsLicense
        '
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cmsLicense"
        Me.cmsLicense.Size = New System.Drawing.Size(201, 70)
        '
        'tsmiLBuy
        '
        Me.tsmiLBuy.AccessibleDescription = "buy_now"
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.Size = New System.Drawing.Size(200, 22)
        Me.tsmiLBuy.Text = "Buy now"
        '
        'tsmiLInput
        '
        Me.tsmiLInput.AccessibleDescription = "input_key"
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.Size = New System.Drawing.Size(200, 22)
        Me.tsmiLInput.Text = "Enter license key"
        '
        'tsmiLRetrieve
        '
        Me.tsmiLRetrieve.AccessibleDescription = "retrieve_key"
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.Size = New System.Drawing.Size(200, 22)
        Me.tsmiLRetrieve.Text = "Retrieve lost key"
        '
        'cmsLangs
        '
        Me.cmsLangs.Name = "cmsLangs"
        Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
        '
        'tBg
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 500
        '
        'pProgress
        '
        Me.pProgress.BackColor = System.Drawing.SystemColors.Window
        Me.pProgress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pProgress.Controls.Add(Me.lProgText)
        Me.pProgress.Location = New System.Drawing.Point(9, 413)
        Me.pProgress.Name = "pProgress"
        Me.pProgress.Size = New System.Drawing.Size(882, 26)
        Me.pProgress.TabIndex = 15
        Me.pProgress.Visible = False
        '
        'lProgText
        '
        Me.lProgText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lProgText.Location = New System.Drawing.Point(0, 0)
        Me.lProgText.Name = "lProgText"
        Me.lProgText.Size = New System.Drawing.Size(0, 24)
        Me.lProgText.TabIndex = 0
        Me.lProgText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tDS
        '
        Me.tDS.Enabled = True
        Me.tDS.Interval = 3000
        '
        'tLK
        '
        Me.tLK.Enabled = True
        Me.tLK.Interval = 4000
        '
        'tCU
        '
        Me.tCU.Enabled = True
        Me.tCU.Interval = 5000
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.pProgress)
        Me.Controls.Add(Me.bOpenResult)
        Me.Controls.Add(Me.bOpenPDF)
        Me.Controls.Add(Me.cb)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bDo)
        Me.Controls.Add(Me.gbOpt)
        Me.Controls.Add(Me.bOpt)
        Me.Controls.Add(Me.bLang)
        Me.Controls.Add(Me.bLicense)
        Me.Controls.Add(Me.bHelp)
        Me.Controls.Add(Me.bViewOutput)
        Me.Controls.Add(Me.bEmpty)
        Me.Controls.Add(Me.bRemove)
        Me.Controls.Add(Me.bOpen)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(780, 480)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PDF to JPG"
        Me.cms.ResumeLayout(False)
        Me.gbOpt.ResumeLayout(False)
        Me.gbOpt.PerformLayout()
        Me.pPath.ResumeLayout(False)
        Me.pPath.PerformLayout()
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsLicense.ResumeLayout(False)
        Me.pProgress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents tlv As TSSFL.UIControl.TListView
    Friend WithEvents chFN As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPages As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSelected As System.Windows.Forms.ColumnHeader
    Friend WithEvents chResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents cb As System.Windows.Forms.ComboBox
    Friend WithEvents bDo As System.Windows.Forms.Button
    Friend WithEvents bOpen As System.Windows.Forms.Button
    Friend WithEvents rbJPG As System.Windows.Forms.RadioButton
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents gbOpt As System.Windows.Forms.GroupBox
    Friend WithEvents rbSame As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomize As System.Windows.Forms.RadioButton
    Friend WithEvents tbPath As System.Windows.Forms.TextBox
    Friend WithEvents bRemove As System.Windows.Forms.Button
    Friend WithEvents bLicense As System.Windows.Forms.Button
    Friend WithEvents bHelp As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents bEmpty As System.Windows.Forms.Button
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents bOpenResult As System.Windows.Forms.Button
    Friend WithEvents bOpenPDF As System.Windows.Forms.Button
    Friend WithEvents bViewOutput As System.Windows.Forms.Button
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEmpty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHLatest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbPNG As System.Windows.Forms.RadioButton
    Friend WithEvents rbTGA As System.Windows.Forms.RadioButton
    Friend WithEvents rbPCX As System.Windows.Forms.RadioButton
    Friend WithEvents rbTIF As System.Windows.Forms.RadioButton
    Friend WithEvents rbBMP As System.Windows.Forms.RadioButton
    Friend WithEvents rbGIF As System.Windows.Forms.RadioButton
    Friend WithEvents pPath As System.Windows.Forms.Panel
    Friend WithEvents lPath As System.Windows.Forms.Label
    Friend WithEvents lFormat As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHTwitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHPH As System.Windows.Forms.ToolStripMenuItem
End Class
