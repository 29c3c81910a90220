<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputPwd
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
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.l = New System.Windows.Forms.Label()
        Me.tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'bOK
        '
        Me.bOK.AccessibleDescription = "ok"
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(163, 65)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(75, 27)
        Me.bOK.TabIndex = 1
        Me.bOK.Text = "OK"
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bCancel.Location = New System.Drawing.Point(247, 65)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 27)
        Me.bCancel.TabIndex = 2
        Me.bCancel.Text = "Cancel"
        '
        'l
        '
        Me.l.AccessibleDescription = "input_pass"
        Me.l.AutoSize = True
        Me.l.Location = New System.Drawing.Point(9, 9)
        Me.l.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.l.Name = "l"
        Me.l.Size = New System.Drawing.Size(230, 15)
        Me.l.TabIndex = 3
        Me.l.Text = "Please input the password for selected file."
        '
        'tb
        '
        Me.tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb.Location = New System.Drawing.Point(9, 33)
        Me.tb.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tb.Name = "tb"
        Me.tb.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb.Size = New System.Drawing.Size(313, 23)
        Me.tb.TabIndex = 0
        '
        'InputPwd
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(331, 99)
        Me.Controls.Add(Me.tb)
        Me.Controls.Add(Me.l)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputPwd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents l As System.Windows.Forms.Label
    Friend WithEvents tb As System.Windows.Forms.TextBox
End Class
