' About dialog that fills its labels with localized text when built, and adds license details once
' the form is shown. The licensee name and label colors depend on the license type. Clicking
' either logo opens a link chosen by the current language setting. Each method runs under On Error
' Resume Next unless the startup path ends in "Debug", so errors stop execution only in a Debug
' build folder.
Imports TSSFL.Utility

Public Class About

    Public Sub New()
        ' Outside a path ending in "Debug", a failing statement is skipped and the rest of the
        ' method still runs.
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LoadLangText()


    End Sub


    Private Sub LoadLicense()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' An empty license type is treated as a trial: trial text and orange-red colors instead of
        ' the green licensed colors.
        If Declarer.licenseType.Length > 0 Then
            lLicensed.Text = SelfService.GetWord("licensed_to")
            ' SG, PS and HM prefer the user name and fall back to the company when it is blank; TM
            ' and EP do the reverse. Any other non-empty type leaves the label text as it is.
            If General.InStrings(Declarer.licenseType, "SG", "PS", "HM") = True Then
                lCUName.Text = Declarer.licUser
                If lCUName.Text.Trim.Length < 1 Then lCUName.Text = Declarer.licCompany
            ElseIf General.InStrings(Declarer.licenseType, "TM", "EP") = True Then
                lCUName.Text = Declarer.licCompany
                If lCUName.Text.Trim.Length < 1 Then lCUName.Text = Declarer.licUser
            End If

            ' A single & in a Label marks a mnemonic, so doubling it shows "A & B" literally.
            lCUName.Text = lCUName.Text.Replace("&", "&&")
            lCUName.ForeColor = Color.FromArgb(0, 174, 29)
            lLicenseType.ForeColor = Color.FromArgb(0, 174, 29)
        Else
            lLicensed.Text = SelfService.GetWord("trial_version")
            lCUName.Text = SelfService.GetWord("limit_ptj")
            lCUName.ForeColor = Color.FromArgb(243, 82, 37)
            lLicenseType.ForeColor = Color.FromArgb(243, 82, 37)
        End If


        SelfService.DisplayLicense(Me)
    End Sub


    Private Sub Pictures_Click(sender As System.Object, e As System.EventArgs) Handles pbCompLogo.Click, pbProdLogo.Click
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Both logos share this handler; any sender other than pbCompLogo opens the product home
        ' link.
        If CType(sender, Control).Name = "pbCompLogo" Then
            ' Languages other than de, fr, sc and tc use the default link setting.
            Select Case My.Settings.lang
                Case "de"
                    SelfService.OpenRes(My.Settings.u_company_de)
                Case "fr"
                    SelfService.OpenRes(My.Settings.u_company_fr)
                Case "sc"
                    SelfService.OpenRes(My.Settings.u_company_sc)
                Case "tc"
                    SelfService.OpenRes(My.Settings.u_company_tc)
                Case Else
                    SelfService.OpenRes(My.Settings.u_company)
            End Select
        Else
            Select Case My.Settings.lang
                Case "de"
                    SelfService.OpenRes(My.Settings.u_home_de)
                Case "fr"
                    SelfService.OpenRes(My.Settings.u_home_fr)
                Case "sc"
                    SelfService.OpenRes(My.Settings.u_home_sc)
                Case "tc"
                    SelfService.OpenRes(My.Settings.u_home_tc)
                Case Else
                    SelfService.OpenRes(My.Settings.u_home)
            End Select
        End If

    End Sub

    Private Sub Me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' License labels are filled at Shown, after the constructor has set the language text.
        LoadLicense()

    End Sub

    Private Sub LoadLangText()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Me.Text = SelfService.GetWord("about") & "PDF to JPG"
        lVer.Text = SelfService.GetWord("version") & MAIN_VER & " (" & SelfService.GetWord("build") & BUILD_VER & ")"
        lCopyright.Text = SelfService.GetWord("copyright") & Declarer.copyright & " ZaldaNor Software Limited. " & SelfService.GetWord("rights")
        tt.SetToolTip(pbProdLogo, SelfService.GetWord("prod_home"))
        tt.SetToolTip(pbCompLogo, SelfService.GetWord("comp_home"))

        ' Right-aligns the company logo inside p with a 3-pixel margin; for example, p 400 wide
        ' and a logo 100 wide give Left = 297.
        pbCompLogo.Left = p.Width - pbCompLogo.Width - 3
    End Sub

End Class
