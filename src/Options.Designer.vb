<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.gbImage = New System.Windows.Forms.GroupBox()
        Me.lRes = New System.Windows.Forms.Label()
        Me.nudRes = New System.Windows.Forms.NumericUpDown()
        Me.rbColor = New System.Windows.Forms.RadioButton()
        Me.rbGray = New System.Windows.Forms.RadioButton()
        Me.gbRotate = New System.Windows.Forms.GroupBox()
        Me.lDegree = New System.Windows.Forms.Label()
        Me.nudDegree = New System.Windows.Forms.NumericUpDown()
        Me.rbRight = New System.Windows.Forms.RadioButton()
        Me.rbLeft = New System.Windows.Forms.RadioButton()
        Me.gbFile = New System.Windows.Forms.GroupBox()
        Me.cbSubFolder = New System.Windows.Forms.CheckBox()
        Me.rbZero = New System.Windows.Forms.RadioButton()
        Me.rbPlain = New System.Windows.Forms.RadioButton()
        Me.gbCombine = New System.Windows.Forms.GroupBox()
        Me.cbCombine = New System.Windows.Forms.CheckBox()
        Me.rbVertical = New System.Windows.Forms.RadioButton()
        Me.rbHorizontal = New System.Windows.Forms.RadioButton()
        Me.lImagesNum = New System.Windows.Forms.Label()
        Me.nudImagesNum = New System.Windows.Forms.NumericUpDown()
        Me.lMargin = New System.Windows.Forms.Label()
        Me.nudMargin = New System.Windows.Forms.NumericUpDown()
        Me.lSpacing = New System.Windows.Forms.Label()
        Me.nudSpacing = New System.Windows.Forms.NumericUpDown()
        Me.lBgColor = New System.Windows.Forms.Label()
        Me.lBgColorS = New System.Windows.Forms.Label()
        Me.gbOther = New System.Windows.Forms.GroupBox()
        Me.lSound = New System.Windows.Forms.Label()
        Me.tbSound = New System.Windows.Forms.TextBox()
        Me.bSound = New System.Windows.Forms.Button()
        Me.bHeadFoot = New System.Windows.Forms.Button()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.gbImage.SuspendLayout()
        CType(Me.nudRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRotate.SuspendLayout()
        CType(Me.nudDegree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFile.SuspendLayout()
        Me.gbCombine.SuspendLayout()
        CType(Me.nudImagesNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImage
        '
        Me.gbImage.AccessibleDescription = "output_image"
        Me.gbImage.Controls.Add(Me.lRes)
        Me.gbImage.Controls.Add(Me.nudRes)
        Me.gbImage.Controls.Add(Me.rbColor)
        Me.gbImage.Controls.Add(Me.rbGray)
        Me.gbImage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbImage.Location = New System.Drawing.Point(9, 9)
        Me.gbImage.Name = "gbImage"
        Me.gbImage.Size = New System.Drawing.Size(300, 82)
        Me.gbImage.TabIndex = 0
        Me.gbImage.TabStop = False
        Me.gbImage.Text = "Output image"
        '
        'lRes
        '
        Me.lRes.AccessibleDescription = "resolution"
        Me.lRes.AutoSize = True
        Me.lRes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lRes.Location = New System.Drawing.Point(15, 26)
        Me.lRes.Name = "lRes"
        Me.lRes.Size = New System.Drawing.Size(103, 15)
        Me.lRes.TabIndex = 0
        Me.lRes.Text = "Resolution (DPI):"
        '
        'nudRes
        '
        Me.nudRes.Location = New System.Drawing.Point(200, 22)
        Me.nudRes.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.nudRes.Minimum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.nudRes.Name = "nudRes"
        Me.nudRes.Size = New System.Drawing.Size(80, 23)
        Me.nudRes.TabIndex = 1
        Me.nudRes.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'rbColor
        '
        Me.rbColor.AccessibleDescription = "full_color"
        Me.rbColor.AutoSize = True
        Me.rbColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbColor.Location = New System.Drawing.Point(15, 52)
        Me.rbColor.Name = "rbColor"
        Me.rbColor.Size = New System.Drawing.Size(75, 19)
        Me.rbColor.TabIndex = 2
        Me.rbColor.TabStop = True
        Me.rbColor.Text = "Full color"
        Me.rbColor.UseVisualStyleBackColor = True
        '
        'rbGray
        '
        Me.rbGray.AccessibleDescription = "greyscale"
        Me.rbGray.AutoSize = True
        Me.rbGray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGray.Location = New System.Drawing.Point(160, 52)
        Me.rbGray.Name = "rbGray"
        Me.rbGray.Size = New System.Drawing.Size(74, 19)
        Me.rbGray.TabIndex = 3
        Me.rbGray.TabStop = True
        Me.rbGray.Text = "Greyscale"
        Me.rbGray.UseVisualStyleBackColor = True
        '
        'gbRotate
        '
        Me.gbRotate.AccessibleDescription = "rotation"
        Me.gbRotate.Controls.Add(Me.lDegree)
        Me.gbRotate.Controls.Add(Me.nudDegree)
        Me.gbRotate.Controls.Add(Me.rbRight)
        Me.gbRotate.Controls.Add(Me.rbLeft)
        Me.gbRotate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbRotate.Location = New System.Drawing.Point(9, 97)
        Me.gbRotate.Name = "gbRotate"
        Me.gbRotate.Size = New System.Drawing.Size(300, 82)
        Me.gbRotate.TabIndex = 1
        Me.gbRotate.TabStop = False
        Me.gbRotate.Text = "Rotation"
        '
        'lDegree
        '
        Me.lDegree.AccessibleDescription = "degrees"
        Me.lDegree.AutoSize = True
        Me.lDegree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lDegree.Location = New System.Drawing.Point(15, 26)
        Me.lDegree.Name = "lDegree"
        Me.lDegree.Size = New System.Drawing.Size(118, 15)
        Me.lDegree.TabIndex = 0
        Me.lDegree.Text = "Rotate by (degrees):"
        '
        'nudDegree
        '
        Me.nudDegree.Location = New System.Drawing.Point(200, 22)
        Me.nudDegree.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.nudDegree.Name = "nudDegree"
        Me.nudDegree.Size = New System.Drawing.Size(80, 23)
        Me.nudDegree.TabIndex = 1
        '
        'rbRight
        '
        Me.rbRight.AccessibleDescription = "clockwise"
        Me.rbRight.AutoSize = True
        Me.rbRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRight.Location = New System.Drawing.Point(15, 52)
        Me.rbRight.Name = "rbRight"
        Me.rbRight.Size = New System.Drawing.Size(77, 19)
        Me.rbRight.TabIndex = 2
        Me.rbRight.TabStop = True
        Me.rbRight.Text = "Clockwise"
        Me.rbRight.UseVisualStyleBackColor = True
        '
        'rbLeft
        '
        Me.rbLeft.AccessibleDescription = "anticlockwise"
        Me.rbLeft.AutoSize = True
        Me.rbLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLeft.Location = New System.Drawing.Point(160, 52)
        Me.rbLeft.Name = "rbLeft"
        Me.rbLeft.Size = New System.Drawing.Size(98, 19)
        Me.rbLeft.TabIndex = 3
        Me.rbLeft.TabStop = True
        Me.rbLeft.Text = "Anticlockwise"
        Me.rbLeft.UseVisualStyleBackColor = True
        '
        'gbFile
        '
        Me.gbFile.AccessibleDescription = "file_names"
        Me.gbFile.Controls.Add(Me.cbSubFolder)
        Me.gbFile.Controls.Add(Me.rbZero)
        Me.gbFile.Controls.Add(Me.rbPlain)
        Me.gbFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbFile.Location = New System.Drawing.Point(9, 185)
        Me.gbFile.Name = "gbFile"
        Me.gbFile.Size = New System.Drawing.Size(300, 104)
        Me.gbFile.TabIndex = 2
        Me.gbFile.TabStop = False
        Me.gbFile.Text = "File names"
        '
        'cbSubFolder
        '
        Me.cbSubFolder.AccessibleDescription = "sub_folder"
        Me.cbSubFolder.AutoSize = True
        Me.cbSubFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSubFolder.Location = New System.Drawing.Point(15, 24)
        Me.cbSubFolder.Name = "cbSubFolder"
        Me.cbSubFolder.Size = New System.Drawing.Size(231, 19)
        Me.cbSubFolder.TabIndex = 0
        Me.cbSubFolder.Text = "Put each PDF's images in a sub folder"
        Me.cbSubFolder.UseVisualStyleBackColor = True
        '
        'rbZero
        '
        Me.rbZero.AccessibleDescription = "zero_padded"
        Me.rbZero.AutoSize = True
        Me.rbZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbZero.Location = New System.Drawing.Point(15, 50)
        Me.rbZero.Name = "rbZero"
        Me.rbZero.Size = New System.Drawing.Size(199, 19)
        Me.rbZero.TabIndex = 1
        Me.rbZero.TabStop = True
        Me.rbZero.Text = "Zero-padded page numbers (001)"
        Me.rbZero.UseVisualStyleBackColor = True
        '
        'rbPlain
        '
        Me.rbPlain.AccessibleDescription = "plain_no"
        Me.rbPlain.AutoSize = True
        Me.rbPlain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPlain.Location = New System.Drawing.Point(15, 76)
        Me.rbPlain.Name = "rbPlain"
        Me.rbPlain.Size = New System.Drawing.Size(148, 19)
        Me.rbPlain.TabIndex = 2
        Me.rbPlain.TabStop = True
        Me.rbPlain.Text = "Plain page numbers (1)"
        Me.rbPlain.UseVisualStyleBackColor = True
        '
        'gbCombine
        '
        Me.gbCombine.AccessibleDescription = "combining"
        Me.gbCombine.Controls.Add(Me.cbCombine)
        Me.gbCombine.Controls.Add(Me.rbVertical)
        Me.gbCombine.Controls.Add(Me.rbHorizontal)
        Me.gbCombine.Controls.Add(Me.lImagesNum)
        Me.gbCombine.Controls.Add(Me.nudImagesNum)
        Me.gbCombine.Controls.Add(Me.lMargin)
        Me.gbCombine.Controls.Add(Me.nudMargin)
        Me.gbCombine.Controls.Add(Me.lSpacing)
        Me.gbCombine.Controls.Add(Me.nudSpacing)
        Me.gbCombine.Controls.Add(Me.lBgColor)
        Me.gbCombine.Controls.Add(Me.lBgColorS)
        Me.gbCombine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbCombine.Location = New System.Drawing.Point(318, 9)
        Me.gbCombine.Name = "gbCombine"
        Me.gbCombine.Size = New System.Drawing.Size(300, 196)
        Me.gbCombine.TabIndex = 3
        Me.gbCombine.TabStop = False
        Me.gbCombine.Text = "Combining"
        '
        'cbCombine
        '
        Me.cbCombine.AccessibleDescription = "combine"
        Me.cbCombine.AutoSize = True
        Me.cbCombine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCombine.Location = New System.Drawing.Point(15, 24)
        Me.cbCombine.Name = "cbCombine"
        Me.cbCombine.Size = New System.Drawing.Size(170, 19)
        Me.cbCombine.TabIndex = 0
        Me.cbCombine.Text = "Combine pages into images"
        Me.cbCombine.UseVisualStyleBackColor = True
        '
        'rbVertical
        '
        Me.rbVertical.AccessibleDescription = "top_bottom"
        Me.rbVertical.AutoSize = True
        Me.rbVertical.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbVertical.Location = New System.Drawing.Point(15, 50)
        Me.rbVertical.Name = "rbVertical"
        Me.rbVertical.Size = New System.Drawing.Size(98, 19)
        Me.rbVertical.TabIndex = 1
        Me.rbVertical.TabStop = True
        Me.rbVertical.Text = "Top to bottom"
        Me.rbVertical.UseVisualStyleBackColor = True
        '
        'rbHorizontal
        '
        Me.rbHorizontal.AccessibleDescription = "side_side"
        Me.rbHorizontal.AutoSize = True
        Me.rbHorizontal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbHorizontal.Location = New System.Drawing.Point(160, 50)
        Me.rbHorizontal.Name = "rbHorizontal"
        Me.rbHorizontal.Size = New System.Drawing.Size(87, 19)
        Me.rbHorizontal.TabIndex = 2
        Me.rbHorizontal.TabStop = True
        Me.rbHorizontal.Text = "Side by side"
        Me.rbHorizontal.UseVisualStyleBackColor = True
        '
        'lImagesNum
        '
        Me.lImagesNum.AccessibleDescription = "images_num"
        Me.lImagesNum.AutoSize = True
        Me.lImagesNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lImagesNum.Location = New System.Drawing.Point(15, 80)
        Me.lImagesNum.Name = "lImagesNum"
        Me.lImagesNum.Size = New System.Drawing.Size(145, 15)
        Me.lImagesNum.TabIndex = 3
        Me.lImagesNum.Text = "Pages per image (0 = all):"
        '
        'nudImagesNum
        '
        Me.nudImagesNum.Location = New System.Drawing.Point(200, 76)
        Me.nudImagesNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudImagesNum.Name = "nudImagesNum"
        Me.nudImagesNum.Size = New System.Drawing.Size(80, 23)
        Me.nudImagesNum.TabIndex = 4
        '
        'lMargin
        '
        Me.lMargin.AccessibleDescription = "margin"
        Me.lMargin.AutoSize = True
        Me.lMargin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lMargin.Location = New System.Drawing.Point(15, 109)
        Me.lMargin.Name = "lMargin"
        Me.lMargin.Size = New System.Drawing.Size(92, 15)
        Me.lMargin.TabIndex = 5
        Me.lMargin.Text = "Margin (pixels):"
        '
        'nudMargin
        '
        Me.nudMargin.Location = New System.Drawing.Point(200, 105)
        Me.nudMargin.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMargin.Name = "nudMargin"
        Me.nudMargin.Size = New System.Drawing.Size(80, 23)
        Me.nudMargin.TabIndex = 6
        '
        'lSpacing
        '
        Me.lSpacing.AccessibleDescription = "spacing"
        Me.lSpacing.AutoSize = True
        Me.lSpacing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lSpacing.Location = New System.Drawing.Point(15, 138)
        Me.lSpacing.Name = "lSpacing"
        Me.lSpacing.Size = New System.Drawing.Size(96, 15)
        Me.lSpacing.TabIndex = 7
        Me.lSpacing.Text = "Spacing (pixels):"
        '
        'nudSpacing
        '
        Me.nudSpacing.Location = New System.Drawing.Point(200, 134)
        Me.nudSpacing.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudSpacing.Name = "nudSpacing"
        Me.nudSpacing.Size = New System.Drawing.Size(80, 23)
        Me.nudSpacing.TabIndex = 8
        '
        'lBgColor
        '
        Me.lBgColor.AccessibleDescription = "bg_color"
        Me.lBgColor.AutoSize = True
        Me.lBgColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lBgColor.Location = New System.Drawing.Point(15, 167)
        Me.lBgColor.Name = "lBgColor"
        Me.lBgColor.Size = New System.Drawing.Size(105, 15)
        Me.lBgColor.TabIndex = 9
        Me.lBgColor.Text = "Background color:"
        '
        'lBgColorS
        '
        Me.lBgColorS.BackColor = System.Drawing.Color.White
        Me.lBgColorS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lBgColorS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lBgColorS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lBgColorS.Location = New System.Drawing.Point(200, 163)
        Me.lBgColorS.Name = "lBgColorS"
        Me.lBgColorS.Size = New System.Drawing.Size(80, 23)
        Me.lBgColorS.TabIndex = 10
        '
        'gbOther
        '
        Me.gbOther.AccessibleDescription = "other"
        Me.gbOther.Controls.Add(Me.lSound)
        Me.gbOther.Controls.Add(Me.tbSound)
        Me.gbOther.Controls.Add(Me.bSound)
        Me.gbOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbOther.Location = New System.Drawing.Point(318, 211)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(300, 78)
        Me.gbOther.TabIndex = 4
        Me.gbOther.TabStop = False
        Me.gbOther.Text = "Other"
        '
        'lSound
        '
        Me.lSound.AccessibleDescription = "play_sound"
        Me.lSound.AutoSize = True
        Me.lSound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lSound.Location = New System.Drawing.Point(15, 22)
        Me.lSound.Name = "lSound"
        Me.lSound.Size = New System.Drawing.Size(99, 15)
        Me.lSound.TabIndex = 0
        Me.lSound.Text = "Sound when done:"
        '
        'tbSound
        '
        Me.tbSound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSound.Location = New System.Drawing.Point(15, 43)
        Me.tbSound.Name = "tbSound"
        Me.tbSound.Size = New System.Drawing.Size(200, 23)
        Me.tbSound.TabIndex = 1
        '
        'bSound
        '
        Me.bSound.AccessibleDescription = "browse"
        Me.bSound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bSound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bSound.Location = New System.Drawing.Point(221, 42)
        Me.bSound.Name = "bSound"
        Me.bSound.Size = New System.Drawing.Size(70, 25)
        Me.bSound.TabIndex = 2
        Me.bSound.Text = "Browse..."
        '
        'bHeadFoot
        '
        Me.bHeadFoot.AccessibleDescription = "head_foot"
        Me.bHeadFoot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bHeadFoot.Location = New System.Drawing.Point(9, 298)
        Me.bHeadFoot.Name = "bHeadFoot"
        Me.bHeadFoot.Size = New System.Drawing.Size(150, 27)
        Me.bHeadFoot.TabIndex = 5
        Me.bHeadFoot.Text = "Header & footer"
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(427, 298)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(91, 27)
        Me.bOK.TabIndex = 6
        Me.bOK.Text = "OK"
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bCancel.Location = New System.Drawing.Point(527, 298)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(91, 27)
        Me.bCancel.TabIndex = 7
        Me.bCancel.Text = "Cancel"
        '
        'Options
        '
        Me.AcceptButton = Me.bOK
        Me.AccessibleDescription = "options"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(627, 334)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bHeadFoot)
        Me.Controls.Add(Me.gbOther)
        Me.Controls.Add(Me.gbCombine)
        Me.Controls.Add(Me.gbFile)
        Me.Controls.Add(Me.gbRotate)
        Me.Controls.Add(Me.gbImage)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.gbImage.ResumeLayout(False)
        Me.gbImage.PerformLayout()
        CType(Me.nudRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRotate.ResumeLayout(False)
        Me.gbRotate.PerformLayout()
        CType(Me.nudDegree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFile.ResumeLayout(False)
        Me.gbFile.PerformLayout()
        Me.gbCombine.ResumeLayout(False)
        Me.gbCombine.PerformLayout()
        CType(Me.nudImagesNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOther.ResumeLayout(False)
        Me.gbOther.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImage As System.Windows.Forms.GroupBox
    Friend WithEvents lRes As System.Windows.Forms.Label
    Friend WithEvents nudRes As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbGray As System.Windows.Forms.RadioButton
    Friend WithEvents gbRotate As System.Windows.Forms.GroupBox
    Friend WithEvents lDegree As System.Windows.Forms.Label
    Friend WithEvents nudDegree As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRight As System.Windows.Forms.RadioButton
    Friend WithEvents rbLeft As System.Windows.Forms.RadioButton
    Friend WithEvents gbFile As System.Windows.Forms.GroupBox
    Friend WithEvents cbSubFolder As System.Windows.Forms.CheckBox
    Friend WithEvents rbZero As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlain As System.Windows.Forms.RadioButton
    Friend WithEvents gbCombine As System.Windows.Forms.GroupBox
    Friend WithEvents cbCombine As System.Windows.Forms.CheckBox
    Friend WithEvents rbVertical As System.Windows.Forms.RadioButton
    Friend WithEvents rbHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents lImagesNum As System.Windows.Forms.Label
    Friend WithEvents nudImagesNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents lMargin As System.Windows.Forms.Label
    Friend WithEvents nudMargin As System.Windows.Forms.NumericUpDown
    Friend WithEvents lSpacing As System.Windows.Forms.Label
    Friend WithEvents nudSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents lBgColor As System.Windows.Forms.Label
    Friend WithEvents lBgColorS As System.Windows.Forms.Label
    Friend WithEvents gbOther As System.Windows.Forms.GroupBox
    Friend WithEvents lSound As System.Windows.Forms.Label
    Friend WithEvents tbSound As System.Windows.Forms.TextBox
    Friend WithEvents bSound As System.Windows.Forms.Button
    Friend WithEvents bHeadFoot As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
End Class
