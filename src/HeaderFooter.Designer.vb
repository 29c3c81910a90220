<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaderFooter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cbSizeH = New System.Windows.Forms.ComboBox()
        Me.cbFontNameH = New System.Windows.Forms.ComboBox()
        Me.lFont = New System.Windows.Forms.Label()
        Me.lSize = New System.Windows.Forms.Label()
        Me.lPos = New System.Windows.Forms.Label()
        Me.cbPosH = New System.Windows.Forms.ComboBox()
        Me.lColorL = New System.Windows.Forms.Label()
        Me.lColorSH = New System.Windows.Forms.Label()
        Me.lTransH = New System.Windows.Forms.Label()
        Me.tbTransH = New System.Windows.Forms.TrackBar()
        Me.lTransVH = New System.Windows.Forms.Label()
        Me.gbHeader = New System.Windows.Forms.GroupBox()
        Me.llGetCodeH = New System.Windows.Forms.LinkLabel()
        Me.tbHeader = New System.Windows.Forms.TextBox()
        Me.cbUnderH = New System.Windows.Forms.CheckBox()
        Me.cbItalicH = New System.Windows.Forms.CheckBox()
        Me.cbBoldH = New System.Windows.Forms.CheckBox()
        Me.lText = New System.Windows.Forms.Label()
        Me.cbHeader = New System.Windows.Forms.CheckBox()
        Me.gbFooter = New System.Windows.Forms.GroupBox()
        Me.llGetCodeF = New System.Windows.Forms.LinkLabel()
        Me.tbFooter = New System.Windows.Forms.TextBox()
        Me.cbUnderF = New System.Windows.Forms.CheckBox()
        Me.cbItalicF = New System.Windows.Forms.CheckBox()
        Me.cbBoldF = New System.Windows.Forms.CheckBox()
        Me.cbPosF = New System.Windows.Forms.ComboBox()
        Me.lTransVF = New System.Windows.Forms.Label()
        Me.lFontF = New System.Windows.Forms.Label()
        Me.tbTransF = New System.Windows.Forms.TrackBar()
        Me.lSizeF = New System.Windows.Forms.Label()
        Me.lTextF = New System.Windows.Forms.Label()
        Me.lPosF = New System.Windows.Forms.Label()
        Me.lColorSF = New System.Windows.Forms.Label()
        Me.lColorF = New System.Windows.Forms.Label()
        Me.cbSizeF = New System.Windows.Forms.ComboBox()
        Me.lTransF = New System.Windows.Forms.Label()
        Me.cbFontNameF = New System.Windows.Forms.ComboBox()
        Me.cbFooter = New System.Windows.Forms.CheckBox()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.lPreview = New System.Windows.Forms.Label()
        Me.pbPreview = New System.Windows.Forms.PictureBox()
        Me.bFull = New System.Windows.Forms.Button()
        Me.bReset = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.tbTransH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbHeader.SuspendLayout()
        Me.gbFooter.SuspendLayout()
        CType(Me.tbTransF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbSizeH
        '
        Me.cbSizeH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeH.FormattingEnabled = True
        Me.cbSizeH.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cbSizeH.Location = New System.Drawing.Point(110, 112)
        Me.cbSizeH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSizeH.Name = "cbSizeH"
        Me.cbSizeH.Size = New System.Drawing.Size(50, 23)
        Me.cbSizeH.TabIndex = 7
        '
        'cbFontNameH
        '
        Me.cbFontNameH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFontNameH.FormattingEnabled = True
        Me.cbFontNameH.Location = New System.Drawing.Point(110, 80)
        Me.cbFontNameH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbFontNameH.Name = "cbFontNameH"
        Me.cbFontNameH.Size = New System.Drawing.Size(334, 23)
        Me.cbFontNameH.TabIndex = 5
        '
        'lFont
        '
        Me.lFont.AccessibleDescription = "font_name"
        Me.lFont.AutoSize = True
        Me.lFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lFont.Location = New System.Drawing.Point(32, 84)
        Me.lFont.Name = "lFont"
        Me.lFont.Size = New System.Drawing.Size(64, 15)
        Me.lFont.TabIndex = 4
        Me.lFont.Text = "Font name"
        '
        'lSize
        '
        Me.lSize.AccessibleDescription = "font_size"
        Me.lSize.AutoSize = True
        Me.lSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lSize.Location = New System.Drawing.Point(44, 116)
        Me.lSize.Name = "lSize"
        Me.lSize.Size = New System.Drawing.Size(53, 15)
        Me.lSize.TabIndex = 6
        Me.lSize.Text = "Font size"
        '
        'lPos
        '
        Me.lPos.AccessibleDescription = "pos"
        Me.lPos.AutoSize = True
        Me.lPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lPos.Location = New System.Drawing.Point(50, 148)
        Me.lPos.Name = "lPos"
        Me.lPos.Size = New System.Drawing.Size(50, 15)
        Me.lPos.TabIndex = 11
        Me.lPos.Text = "Position"
        '
        'cbPosH
        '
        Me.cbPosH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPosH.FormattingEnabled = True
        Me.cbPosH.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.cbPosH.Location = New System.Drawing.Point(110, 144)
        Me.cbPosH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbPosH.Name = "cbPosH"
        Me.cbPosH.Size = New System.Drawing.Size(334, 23)
        Me.cbPosH.TabIndex = 12
        '
        'lColorL
        '
        Me.lColorL.AccessibleDescription = "color"
        Me.lColorL.AutoSize = True
        Me.lColorL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lColorL.Location = New System.Drawing.Point(64, 180)
        Me.lColorL.Name = "lColorL"
        Me.lColorL.Size = New System.Drawing.Size(36, 15)
        Me.lColorL.TabIndex = 13
        Me.lColorL.Text = "Color"
        '
        'lColorSH
        '
        Me.lColorSH.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lColorSH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lColorSH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lColorSH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lColorSH.Location = New System.Drawing.Point(110, 176)
        Me.lColorSH.Name = "lColorSH"
        Me.lColorSH.Size = New System.Drawing.Size(246, 23)
        Me.lColorSH.TabIndex = 14
        '
        'lTransH
        '
        Me.lTransH.AccessibleDescription = "trans"
        Me.lTransH.AutoSize = True
        Me.lTransH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTransH.Location = New System.Drawing.Point(18, 210)
        Me.lTransH.Name = "lTransH"
        Me.lTransH.Size = New System.Drawing.Size(78, 15)
        Me.lTransH.TabIndex = 16
        Me.lTransH.Text = "Transparency"
        '
        'tbTransH
        '
        Me.tbTransH.AutoSize = False
        Me.tbTransH.LargeChange = 10
        Me.tbTransH.Location = New System.Drawing.Point(110, 208)
        Me.tbTransH.Maximum = 100
        Me.tbTransH.Name = "tbTransH"
        Me.tbTransH.Size = New System.Drawing.Size(305, 36)
        Me.tbTransH.TabIndex = 17
        Me.tbTransH.TickFrequency = 5
        '
        'lTransVH
        '
        Me.lTransVH.AutoSize = True
        Me.lTransVH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTransVH.Location = New System.Drawing.Point(421, 210)
        Me.lTransVH.Name = "lTransVH"
        Me.lTransVH.Size = New System.Drawing.Size(35, 15)
        Me.lTransVH.TabIndex = 260
        Me.lTransVH.Text = "100%"
        '
        'gbHeader
        '
        Me.gbHeader.AccessibleDescription = "header1"
        Me.gbHeader.Controls.Add(Me.llGetCodeH)
        Me.gbHeader.Controls.Add(Me.tbHeader)
        Me.gbHeader.Controls.Add(Me.cbUnderH)
        Me.gbHeader.Controls.Add(Me.cbItalicH)
        Me.gbHeader.Controls.Add(Me.cbBoldH)
        Me.gbHeader.Controls.Add(Me.cbPosH)
        Me.gbHeader.Controls.Add(Me.lTransVH)
        Me.gbHeader.Controls.Add(Me.lText)
        Me.gbHeader.Controls.Add(Me.lFont)
        Me.gbHeader.Controls.Add(Me.tbTransH)
        Me.gbHeader.Controls.Add(Me.lSize)
        Me.gbHeader.Controls.Add(Me.lPos)
        Me.gbHeader.Controls.Add(Me.lColorSH)
        Me.gbHeader.Controls.Add(Me.lColorL)
        Me.gbHeader.Controls.Add(Me.cbSizeH)
        Me.gbHeader.Controls.Add(Me.lTransH)
        Me.gbHeader.Controls.Add(Me.cbFontNameH)
        Me.gbHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbHeader.Location = New System.Drawing.Point(9, 9)
        Me.gbHeader.Name = "gbHeader"
        Me.gbHeader.Size = New System.Drawing.Size(469, 253)
        Me.gbHeader.TabIndex = 1
        Me.gbHeader.TabStop = False
        Me.gbHeader.Text = "Header"
        '
        'llGetCodeH
        '
        Me.llGetCodeH.AccessibleDescription = "color_code"
        Me.llGetCodeH.AutoSize = True
        Me.llGetCodeH.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llGetCodeH.Location = New System.Drawing.Point(363, 180)
        Me.llGetCodeH.Name = "llGetCodeH"
        Me.llGetCodeH.Size = New System.Drawing.Size(84, 15)
        Me.llGetCodeH.TabIndex = 15
        Me.llGetCodeH.TabStop = True
        Me.llGetCodeH.Text = "Get color code"
        '
        'tbHeader
        '
        Me.tbHeader.Location = New System.Drawing.Point(110, 48)
        Me.tbHeader.Name = "tbHeader"
        Me.tbHeader.Size = New System.Drawing.Size(334, 23)
        Me.tbHeader.TabIndex = 3
        '
        'cbUnderH
        '
        Me.cbUnderH.AccessibleDescription = "underline"
        Me.cbUnderH.AutoSize = True
        Me.cbUnderH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUnderH.Location = New System.Drawing.Point(279, 114)
        Me.cbUnderH.Name = "cbUnderH"
        Me.cbUnderH.Size = New System.Drawing.Size(77, 19)
        Me.cbUnderH.TabIndex = 10
        Me.cbUnderH.Text = "Underline"
        Me.cbUnderH.UseVisualStyleBackColor = True
        '
        'cbItalicH
        '
        Me.cbItalicH.AccessibleDescription = "italic"
        Me.cbItalicH.AutoSize = True
        Me.cbItalicH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbItalicH.Location = New System.Drawing.Point(222, 114)
        Me.cbItalicH.Name = "cbItalicH"
        Me.cbItalicH.Size = New System.Drawing.Size(51, 19)
        Me.cbItalicH.TabIndex = 9
        Me.cbItalicH.Text = "Italic"
        Me.cbItalicH.UseVisualStyleBackColor = True
        '
        'cbBoldH
        '
        Me.cbBoldH.AccessibleDescription = "bold"
        Me.cbBoldH.AutoSize = True
        Me.cbBoldH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbBoldH.Location = New System.Drawing.Point(166, 114)
        Me.cbBoldH.Name = "cbBoldH"
        Me.cbBoldH.Size = New System.Drawing.Size(50, 19)
        Me.cbBoldH.TabIndex = 8
        Me.cbBoldH.Text = "Bold"
        Me.cbBoldH.UseVisualStyleBackColor = True
        '
        'lText
        '
        Me.lText.AccessibleDescription = "text"
        Me.lText.AutoSize = True
        Me.lText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lText.Location = New System.Drawing.Point(69, 52)
        Me.lText.Name = "lText"
        Me.lText.Size = New System.Drawing.Size(29, 15)
        Me.lText.TabIndex = 2
        Me.lText.Text = "Text"
        '
        'cbHeader
        '
        Me.cbHeader.AccessibleDescription = "enable_header"
        Me.cbHeader.AutoSize = True
        Me.cbHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbHeader.Location = New System.Drawing.Point(106, 30)
        Me.cbHeader.Name = "cbHeader"
        Me.cbHeader.Size = New System.Drawing.Size(100, 19)
        Me.cbHeader.TabIndex = 0
        Me.cbHeader.Text = "Enable header"
        Me.cbHeader.UseVisualStyleBackColor = True
        '
        'gbFooter
        '
        Me.gbFooter.AccessibleDescription = "footer"
        Me.gbFooter.Controls.Add(Me.llGetCodeF)
        Me.gbFooter.Controls.Add(Me.tbFooter)
        Me.gbFooter.Controls.Add(Me.cbUnderF)
        Me.gbFooter.Controls.Add(Me.cbItalicF)
        Me.gbFooter.Controls.Add(Me.cbBoldF)
        Me.gbFooter.Controls.Add(Me.cbPosF)
        Me.gbFooter.Controls.Add(Me.lTransVF)
        Me.gbFooter.Controls.Add(Me.lFontF)
        Me.gbFooter.Controls.Add(Me.tbTransF)
        Me.gbFooter.Controls.Add(Me.lSizeF)
        Me.gbFooter.Controls.Add(Me.lTextF)
        Me.gbFooter.Controls.Add(Me.lPosF)
        Me.gbFooter.Controls.Add(Me.lColorSF)
        Me.gbFooter.Controls.Add(Me.lColorF)
        Me.gbFooter.Controls.Add(Me.cbSizeF)
        Me.gbFooter.Controls.Add(Me.lTransF)
        Me.gbFooter.Controls.Add(Me.cbFontNameF)
        Me.gbFooter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbFooter.Location = New System.Drawing.Point(9, 271)
        Me.gbFooter.Name = "gbFooter"
        Me.gbFooter.Size = New System.Drawing.Size(469, 253)
        Me.gbFooter.TabIndex = 19
        Me.gbFooter.TabStop = False
        Me.gbFooter.Text = "Footer"
        '
        'llGetCodeF
        '
        Me.llGetCodeF.AccessibleDescription = "color_code"
        Me.llGetCodeF.AutoSize = True
        Me.llGetCodeF.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llGetCodeF.Location = New System.Drawing.Point(362, 180)
        Me.llGetCodeF.Name = "llGetCodeF"
        Me.llGetCodeF.Size = New System.Drawing.Size(84, 15)
        Me.llGetCodeF.TabIndex = 33
        Me.llGetCodeF.TabStop = True
        Me.llGetCodeF.Text = "Get color code"
        '
        'tbFooter
        '
        Me.tbFooter.Location = New System.Drawing.Point(110, 48)
        Me.tbFooter.Name = "tbFooter"
        Me.tbFooter.Size = New System.Drawing.Size(334, 23)
        Me.tbFooter.TabIndex = 21
        Me.tbFooter.Text = "Copyright © 2018 My Company. All rights reserved."
        '
        'cbUnderF
        '
        Me.cbUnderF.AccessibleDescription = "underline"
        Me.cbUnderF.AutoSize = True
        Me.cbUnderF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUnderF.Location = New System.Drawing.Point(290, 114)
        Me.cbUnderF.Name = "cbUnderF"
        Me.cbUnderF.Size = New System.Drawing.Size(77, 19)
        Me.cbUnderF.TabIndex = 28
        Me.cbUnderF.Text = "Underline"
        Me.cbUnderF.UseVisualStyleBackColor = True
        '
        'cbItalicF
        '
        Me.cbItalicF.AccessibleDescription = "italic"
        Me.cbItalicF.AutoSize = True
        Me.cbItalicF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbItalicF.Location = New System.Drawing.Point(233, 114)
        Me.cbItalicF.Name = "cbItalicF"
        Me.cbItalicF.Size = New System.Drawing.Size(51, 19)
        Me.cbItalicF.TabIndex = 27
        Me.cbItalicF.Text = "Italic"
        Me.cbItalicF.UseVisualStyleBackColor = True
        '
        'cbBoldF
        '
        Me.cbBoldF.AccessibleDescription = "bold"
        Me.cbBoldF.AutoSize = True
        Me.cbBoldF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbBoldF.Location = New System.Drawing.Point(177, 114)
        Me.cbBoldF.Name = "cbBoldF"
        Me.cbBoldF.Size = New System.Drawing.Size(50, 19)
        Me.cbBoldF.TabIndex = 26
        Me.cbBoldF.Text = "Bold"
        Me.cbBoldF.UseVisualStyleBackColor = True
        '
        'cbPosF
        '
        Me.cbPosF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPosF.FormattingEnabled = True
        Me.cbPosF.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.cbPosF.Location = New System.Drawing.Point(110, 144)
        Me.cbPosF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbPosF.Name = "cbPosF"
        Me.cbPosF.Size = New System.Drawing.Size(334, 23)
        Me.cbPosF.TabIndex = 30
        '
        'lTransVF
        '
        Me.lTransVF.AutoSize = True
        Me.lTransVF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTransVF.Location = New System.Drawing.Point(421, 210)
        Me.lTransVF.Name = "lTransVF"
        Me.lTransVF.Size = New System.Drawing.Size(35, 15)
        Me.lTransVF.TabIndex = 569
        Me.lTransVF.Text = "100%"
        '
        'lFontF
        '
        Me.lFontF.AccessibleDescription = "font_name"
        Me.lFontF.AutoSize = True
        Me.lFontF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lFontF.Location = New System.Drawing.Point(32, 84)
        Me.lFontF.Name = "lFontF"
        Me.lFontF.Size = New System.Drawing.Size(66, 15)
        Me.lFontF.TabIndex = 22
        Me.lFontF.Text = "Font Name"
        '
        'tbTransF
        '
        Me.tbTransF.AutoSize = False
        Me.tbTransF.LargeChange = 10
        Me.tbTransF.Location = New System.Drawing.Point(110, 208)
        Me.tbTransF.Maximum = 100
        Me.tbTransF.Name = "tbTransF"
        Me.tbTransF.Size = New System.Drawing.Size(305, 36)
        Me.tbTransF.TabIndex = 35
        Me.tbTransF.TickFrequency = 5
        '
        'lSizeF
        '
        Me.lSizeF.AccessibleDescription = "font_size"
        Me.lSizeF.AutoSize = True
        Me.lSizeF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lSizeF.Location = New System.Drawing.Point(44, 116)
        Me.lSizeF.Name = "lSizeF"
        Me.lSizeF.Size = New System.Drawing.Size(54, 15)
        Me.lSizeF.TabIndex = 24
        Me.lSizeF.Text = "Font Size"
        '
        'lTextF
        '
        Me.lTextF.AccessibleDescription = "text"
        Me.lTextF.AutoSize = True
        Me.lTextF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTextF.Location = New System.Drawing.Point(69, 52)
        Me.lTextF.Name = "lTextF"
        Me.lTextF.Size = New System.Drawing.Size(29, 15)
        Me.lTextF.TabIndex = 20
        Me.lTextF.Text = "Text"
        '
        'lPosF
        '
        Me.lPosF.AccessibleDescription = "pos"
        Me.lPosF.AutoSize = True
        Me.lPosF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lPosF.Location = New System.Drawing.Point(50, 148)
        Me.lPosF.Name = "lPosF"
        Me.lPosF.Size = New System.Drawing.Size(50, 15)
        Me.lPosF.TabIndex = 29
        Me.lPosF.Text = "Position"
        '
        'lColorSF
        '
        Me.lColorSF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lColorSF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lColorSF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lColorSF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lColorSF.Location = New System.Drawing.Point(110, 176)
        Me.lColorSF.Name = "lColorSF"
        Me.lColorSF.Size = New System.Drawing.Size(246, 23)
        Me.lColorSF.TabIndex = 32
        '
        'lColorF
        '
        Me.lColorF.AccessibleDescription = "color"
        Me.lColorF.AutoSize = True
        Me.lColorF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lColorF.Location = New System.Drawing.Point(64, 180)
        Me.lColorF.Name = "lColorF"
        Me.lColorF.Size = New System.Drawing.Size(36, 15)
        Me.lColorF.TabIndex = 31
        Me.lColorF.Text = "Color"
        '
        'cbSizeF
        '
        Me.cbSizeF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeF.FormattingEnabled = True
        Me.cbSizeF.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cbSizeF.Location = New System.Drawing.Point(110, 112)
        Me.cbSizeF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSizeF.Name = "cbSizeF"
        Me.cbSizeF.Size = New System.Drawing.Size(50, 23)
        Me.cbSizeF.TabIndex = 25
        '
        'lTransF
        '
        Me.lTransF.AccessibleDescription = "trans"
        Me.lTransF.AutoSize = True
        Me.lTransF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTransF.Location = New System.Drawing.Point(18, 210)
        Me.lTransF.Name = "lTransF"
        Me.lTransF.Size = New System.Drawing.Size(78, 15)
        Me.lTransF.TabIndex = 34
        Me.lTransF.Text = "Transparency"
        '
        'cbFontNameF
        '
        Me.cbFontNameF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFontNameF.FormattingEnabled = True
        Me.cbFontNameF.Location = New System.Drawing.Point(110, 80)
        Me.cbFontNameF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbFontNameF.Name = "cbFontNameF"
        Me.cbFontNameF.Size = New System.Drawing.Size(334, 23)
        Me.cbFontNameF.TabIndex = 23
        '
        'cbFooter
        '
        Me.cbFooter.AccessibleDescription = "enable_footer"
        Me.cbFooter.AutoSize = True
        Me.cbFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbFooter.Location = New System.Drawing.Point(72, 291)
        Me.cbFooter.Name = "cbFooter"
        Me.cbFooter.Size = New System.Drawing.Size(96, 19)
        Me.cbFooter.TabIndex = 18
        Me.cbFooter.Text = "Enable footer"
        Me.cbFooter.UseVisualStyleBackColor = True
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(664, 533)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(91, 27)
        Me.bOK.TabIndex = 39
        Me.bOK.Text = "OK"
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bCancel.Location = New System.Drawing.Point(764, 533)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(91, 27)
        Me.bCancel.TabIndex = 40
        Me.bCancel.Text = "Cancel"
        '
        'lPreview
        '
        Me.lPreview.AccessibleDescription = "preview"
        Me.lPreview.AutoSize = True
        Me.lPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPreview.Location = New System.Drawing.Point(487, 9)
        Me.lPreview.Name = "lPreview"
        Me.lPreview.Size = New System.Drawing.Size(48, 15)
        Me.lPreview.TabIndex = 36
        Me.lPreview.Text = "Preview"
        '
        'pbPreview
        '
        Me.pbPreview.AccessibleName = "full_size_tip"
        Me.pbPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbPreview.Location = New System.Drawing.Point(487, 33)
        Me.pbPreview.Name = "pbPreview"
        Me.pbPreview.Size = New System.Drawing.Size(368, 491)
        Me.pbPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPreview.TabIndex = 18
        Me.pbPreview.TabStop = False
        '
        'bFull
        '
        Me.bFull.AccessibleDescription = "full_size"
        Me.bFull.AutoSize = True
        Me.bFull.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bFull.Location = New System.Drawing.Point(487, 533)
        Me.bFull.Name = "bFull"
        Me.bFull.Size = New System.Drawing.Size(91, 27)
        Me.bFull.TabIndex = 38
        Me.bFull.Text = "Full size"
        '
        'bReset
        '
        Me.bReset.AccessibleDescription = "reset_no_save"
        Me.bReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bReset.Location = New System.Drawing.Point(9, 533)
        Me.bReset.Name = "bReset"
        Me.bReset.Size = New System.Drawing.Size(469, 27)
        Me.bReset.TabIndex = 37
        Me.bReset.Text = "Reset without Save"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'HeaderFooter
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "head_foot"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(865, 569)
        Me.Controls.Add(Me.cbHeader)
        Me.Controls.Add(Me.cbFooter)
        Me.Controls.Add(Me.pbPreview)
        Me.Controls.Add(Me.lPreview)
        Me.Controls.Add(Me.bReset)
        Me.Controls.Add(Me.bFull)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.gbFooter)
        Me.Controls.Add(Me.gbHeader)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HeaderFooter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Header & footer"
        CType(Me.tbTransH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHeader.ResumeLayout(False)
        Me.gbHeader.PerformLayout()
        Me.gbFooter.ResumeLayout(False)
        Me.gbFooter.PerformLayout()
        CType(Me.tbTransF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbSizeH As System.Windows.Forms.ComboBox
    Friend WithEvents cbFontNameH As System.Windows.Forms.ComboBox
    Friend WithEvents lFont As System.Windows.Forms.Label
    Friend WithEvents lSize As System.Windows.Forms.Label
    Friend WithEvents lPos As System.Windows.Forms.Label
    Friend WithEvents cbPosH As System.Windows.Forms.ComboBox
    Friend WithEvents lColorL As System.Windows.Forms.Label
    Friend WithEvents lColorSH As System.Windows.Forms.Label
    Friend WithEvents lTransH As System.Windows.Forms.Label
    Friend WithEvents tbTransH As System.Windows.Forms.TrackBar
    Friend WithEvents lTransVH As System.Windows.Forms.Label
    Friend WithEvents gbHeader As System.Windows.Forms.GroupBox
    Friend WithEvents gbFooter As System.Windows.Forms.GroupBox
    Friend WithEvents cbPosF As System.Windows.Forms.ComboBox
    Friend WithEvents lTransVF As System.Windows.Forms.Label
    Friend WithEvents lFontF As System.Windows.Forms.Label
    Friend WithEvents tbTransF As System.Windows.Forms.TrackBar
    Friend WithEvents lSizeF As System.Windows.Forms.Label
    Friend WithEvents lPosF As System.Windows.Forms.Label
    Friend WithEvents lColorSF As System.Windows.Forms.Label
    Friend WithEvents lColorF As System.Windows.Forms.Label
    Friend WithEvents cbSizeF As System.Windows.Forms.ComboBox
    Friend WithEvents lTransF As System.Windows.Forms.Label
    Friend WithEvents cbFontNameF As System.Windows.Forms.ComboBox
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents lPreview As System.Windows.Forms.Label
    Friend WithEvents pbPreview As System.Windows.Forms.PictureBox
    Friend WithEvents cbHeader As System.Windows.Forms.CheckBox
    Friend WithEvents cbFooter As System.Windows.Forms.CheckBox
    Friend WithEvents bFull As System.Windows.Forms.Button
    Friend WithEvents tbHeader As System.Windows.Forms.TextBox
    Friend WithEvents cbUnderH As System.Windows.Forms.CheckBox
    Friend WithEvents cbItalicH As System.Windows.Forms.CheckBox
    Friend WithEvents cbBoldH As System.Windows.Forms.CheckBox
    Friend WithEvents lText As System.Windows.Forms.Label
    Friend WithEvents tbFooter As System.Windows.Forms.TextBox
    Friend WithEvents lTextF As System.Windows.Forms.Label
    Friend WithEvents cbUnderF As System.Windows.Forms.CheckBox
    Friend WithEvents cbItalicF As System.Windows.Forms.CheckBox
    Friend WithEvents cbBoldF As System.Windows.Forms.CheckBox
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents llGetCodeH As System.Windows.Forms.LinkLabel
    Friend WithEvents llGetCodeF As System.Windows.Forms.LinkLabel
End Class
