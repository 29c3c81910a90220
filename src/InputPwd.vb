''' <summary>
''' Asks for a password for the row selected in Main.tlv and checks it by asking
''' SelfService.GetPages for a page count. A correct password is stored in the row's Tag dictionary
''' and the row is marked ready. A wrong one leaves the dialog open for another try. Each handler
''' swallows errors unless startPath ends in Debug.
''' </summary>
Public Class InputPwd
    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Me.Dispose()
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Uses the first selected row; its Tag dictionary holds tmp_path, pwd and result.
        Dim item As ListViewItem = Main.tlv.SelectedItems(0)
        Dim tags As Dictionary(Of String, String) = item.Tag
        ' A non-empty tmp_path wins over the tooltip path; -1 means the password failed.
        Dim pages As Integer = SelfService.GetPages(IIf(tags("tmp_path").Length > 0, tags("tmp_path"), item.ToolTipText), tb.Text)
        If pages <> -1 Then
            item.SubItems(2).Text = pages.ToString
            item.ImageIndex = 1
            tags("pwd") = tb.Text
            item.SubItems(4).Text = SelfService.GetWord("ready")
            tags("result") = "ready"
            ' Pages and status take column 3's colour.
            item.SubItems(2).ForeColor = item.SubItems(3).ForeColor
            item.SubItems(4).ForeColor = item.SubItems(3).ForeColor
            Me.Close()
        Else
            MsgBox(SelfService.GetWord("incorrect_pass") & vbCrLf & SelfService.GetWord("caps"), MsgBoxStyle.Information, "PDF to JPG")
            tb.Text = ""
        End If
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Me.Text = SelfService.GetWord("need_pass")

        For Each c As Control In Me.Controls
            If Not c.AccessibleDescription Is Nothing Then
                If c.AccessibleDescription.Length > 0 Then c.Text = SelfService.GetWord(c.AccessibleDescription)
            End If
        Next
        ' With l.Left 10, l.Width 200 and SPACING 8, the width becomes 218, and Cancel then OK are
        ' right-aligned SPACING apart.
        Me.ClientSize = New System.Drawing.Size(l.Left + l.Width + SPACING, Me.ClientSize.Height)
        tb.Width = l.Width
        bCancel.Left = Me.ClientSize.Width - SPACING - bCancel.Width
        bOK.Left = bCancel.Left - SPACING - bOK.Width
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        LoadLangText()
    End Sub


End Class
