Imports System.IO
Imports TSSFL.Utility.General
Imports TSSFL.Utility.TFile
Imports System.Threading


Namespace My
    Partial Class MyApplication

        ''' <summary>
        ''' Startup runs its steps in a fixed order: load the UI language, initialise settings,
        ''' start the background license thread, then handle command-line arguments.
        ''' </summary>
        Private Sub Me_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' With errors suppressed, a failing step such as a missing language file is skipped
            ' and the next step still runs.
            On Error Resume Next

            startPath = IO.Path.GetDirectoryName(AppDomain.CurrentDomain.BaseDirectory)

            'Check if user selected a Language
            If MySettings.Default.lang.Length < 1 Then
                'Read current run translation from Ini/Lang,
                'then write into a new MySetting for further use
                MySettings.Default.lang = ReadIni(startPath + "\lang.ini", "Language", "lang")
                ' Saving the language read from lang.ini means later launches skip reading the ini
                ' file.
                MySettings.Default.Save()
            End If

            'Read from XML
            Dim xmlPath As String = startPath + "\langs\" + MySettings.Default.lang + ".xml"
            ' The language code names the file, so lang "en" loads startPath\langs\en.xml.
            langDoc.Load(xmlPath)
            langText = langDoc.Item("LANG_TEXT")

            'Initial Settings when first launch
            UpgradeSettings()
            ' InitSettings runs only when resolution is below 2, for example 0 or 1.
            If MySettings.Default.resolution < 2 Then InitSettings()

            'BackJobs (Verify license, CheckLatestVer etc.)
            Dim backStart As Thread
            ' BackJobs runs on its own thread, so license checks and the version check do not
            ' block startup.
            backStart = New Thread(AddressOf BackJobs)
            backStart.Start()

            'Command Line Interface
            Dim cmdArgs As String() = Environment.GetCommandLineArgs()
            For Each s As String In cmdArgs
                ' Any argument containing "-FILES:" ends startup here, before the CLI branch and
                ' without waiting for verification.
                If InStr(s, "-FILES:") > 0 Then Exit Sub
            Next

            If Environment.GetCommandLineArgs.Length > 1 Then
                ' This polls once a second until BackJobs sets verifiedKey, pumping messages while
                ' it waits.
                Do While verifiedKey = False
                    Thread.Sleep(1000)
                    Application.DoEvents()
                Loop
                CLI()
            End If
        End Sub

        Private Sub BackJobs()
            ' Errors are suppressed unless startPath ends in "Debug".
            If startPath Like "*Debug" = False Then
                On Error Resume Next
            End If

            Dim verifyResult As String = String.Empty

            ' The online check runs only on days 2, 8, 14, 20 and 26 of the month; on other days
            ' the cached result saved below is used.
            If InStrings(CStr(Now.Day), {"2", "8", "14", "20", "26"}) Then
                verifyResult = VerifyLicense(MySettings.Default.key, "PTJ", licCompany, licUser, licenseType, licensedPCs, licExpire)
                Dim scsRegKey As String = licCompany + "|!" + licUser + "|!" + licenseType + "|!" + licensedPCs + "|!" + licExpire
                ' The license fields are joined with "|!", Base64-encoded and stored after the
                ' u_support prefix in u_show_help.
                MySettings.Default.u_show_help = MySettings.Default.u_support + "/" + Convert.ToBase64String(System.Text.UTF8Encoding.UTF8.GetBytes(scsRegKey))
                MySettings.Default.Save()
            Else
                ' Removing the prefix recovers the Base64 string written in the online branch.
                verifyResult = OfflineVerify(MySettings.Default.u_show_help.Replace(MySettings.Default.u_support + "/", ""), licCompany, licUser, licenseType, licensedPCs, licExpire)
            End If

            ' Only ERR_TIME and ERR_PCS show a prompt; an empty result or any other value
            ' continues silently.
            If verifyResult.Length > 0 Then
                Select Case verifyResult
                    Case "ERR_TIME"
                        If MsgBox(getWord("lic_expi") + vbCrLf + vbCrLf + getWord("renew_lic"), vbQuestion + vbYesNoCancel + vbMsgBoxSetForeground, "PDF to JPG") = vbYes Then
                            SelfService.Purchase(False)
                        End If
                    Case "ERR_PCS"
                        If MsgBox(getWord("used_up_pcs"), vbQuestion + vbYesNoCancel + vbMsgBoxSetForeground) = vbYes Then
                            SelfService.Purchase(False)
                        End If
                End Select
            End If

            ' This is set whatever the result, which ends the wait loop in Startup.
            verifiedKey = True

            CheckLatestVer(True)

        End Sub
    End Class
End Namespace
