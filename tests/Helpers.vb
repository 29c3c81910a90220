Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program's parts the way My.MyApplication does, and makes test files.</summary>
Friend Module Helpers
    Public ReadOnly DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    ''' <summary>Start path, English words and first-launch settings, as Me_Startup sets them.</summary>
    Public Sub StartProgram()
        Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        Declarer.langDoc.Load(Declarer.startPath & "\langs\en.xml")
        Declarer.langText = Declarer.langDoc("LANG_TEXT")
        Declarer.licenseType = String.Empty
        ' Every setting back to its default (Mono's Reset keeps the saved values).
        For Each p As Configuration.SettingsProperty In My.MySettings.Default.Properties
            Dim text As String = CStr(p.DefaultValue)
            My.MySettings.Default(p.Name) = If(String.IsNullOrEmpty(text) AndAlso p.PropertyType IsNot GetType(String), Activator.CreateInstance(p.PropertyType), ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(text))
        Next
        My.MySettings.Default.lang = "en"
        ' No update server unless a test serves one.
        My.MySettings.Default.u_ver = "http://127.0.0.1:9/latestver.txt"
        SelfService.InitSettings()
        My.MyProject.Forms.Main = Nothing
    End Sub

    ''' <summary>The main window, shown, as the program starts it.</summary>
    Public Function ShowMain() As Main
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        ' Until Me_Shown has run (it sets the list's sorter): a cold start takes a while.
        Dim limit As Date = Now.AddSeconds(30)
        Do
            Pump()
        Loop Until m.tlv.ListViewItemSorter IsNot Nothing OrElse Now > limit
        Return m
    End Function

    Public Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    Public Function NewFolder(Optional name As String = "ptj") As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ptj-tests-" & Guid.NewGuid().ToString("N").Substring(0, 8), name)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>A copy of the twelve-page test PDF (pages "P1" to "P12", 288x360 pt).</summary>
    Public Function PagesPdf(dir As String, Optional name As String = "report.pdf") As String
        Dim target As String = Path.Combine(dir, name)
        File.Copy(Path.Combine(DataDir, "pages.pdf"), target)
        Return target
    End Function

    ''' <summary>The test PDF locked with the user password "secret".</summary>
    Public Function LockedPdf(dir As String) As String
        Dim target As String = Path.Combine(dir, "locked.pdf")
        Using p As Process = Process.Start("qpdf", "--encrypt secret owner 256 -- """ & Path.Combine(DataDir, "pages.pdf") & """ """ & target & """")
            p.WaitForExit()
        End Using
        Return target
    End Function

    ''' <summary>How many pixels of the area (every second one) pass the test.</summary>
    Public Function Pixels(img As Bitmap, area As Rectangle, test As Func(Of Color, Boolean)) As Integer
        Dim n As Integer
        For x As Integer = area.Left To area.Right - 1 Step 2
            For y As Integer = area.Top To area.Bottom - 1 Step 2
                If test(img.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    Public ReadOnly Blue As Func(Of Color, Boolean) = Function(c) c.B > 150 AndAlso c.R < 100 AndAlso c.G < 100
    ' The trial watermark's light red.
    Public ReadOnly Red As Func(Of Color, Boolean) = Function(c) c.R > 200 AndAlso CInt(c.R) - c.G > 50 AndAlso CInt(c.R) - c.B > 50

    ''' <summary>Runs a program with arguments and returns what it printed.</summary>
    Public Function Run(tool As String, args As String) As String
        Dim psi As New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Puts a logging xdg-open first on PATH; returns the log file that it writes.</summary>
    Public Function FakeOpener() As String
        Dim dir As String = NewFolder("bin")
        Dim log As String = Path.Combine(dir, "opened.log")
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        Run("chmod", "+x """ & Path.Combine(dir, "xdg-open") & """")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function

    Public Function Opened(log As String) As String()
        Dim limit As Date = Now.AddSeconds(5)
        Do Until File.Exists(log) OrElse Now > limit
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(100)
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function
End Module

''' <summary>
''' Answers the modal windows that the program opens while it lives: a DialogResult closes a
''' message box (its text is kept in Seen), a String is typed into the password dialog and OK
''' pressed, an Action(Of Form) works the window itself.
''' </summary>
Friend Class Answers
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly _answers As Queue(Of Object)
    Private WithEvents _timer As New Timer With {.Interval = 100}
    Private _quietUntil As Date

    Public Sub New(ParamArray answers() As Object)
        _answers = New Queue(Of Object)(answers)
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        ' After an answer the window is given time to close or to open the next one.
        If Now < _quietUntil Then Exit Sub
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then top = f
        Next
        If top Is Nothing OrElse _answers.Count = 0 Then Exit Sub
        _quietUntil = Now.AddMilliseconds(600)
        Dim answer As Object = _answers.Dequeue()
        If top.GetType().Name = "MessageBoxForm" Then
            Seen.Add(CStr(top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(top)))
        End If
        ' Mono fires no tick while a tick runs: what may open another window runs after it.
        If TypeOf answer Is DialogResult Then
            top.DialogResult = answer
        ElseIf TypeOf answer Is String Then
            CType(top, InputPwd).tb.Text = answer
            top.BeginInvoke(New Action(AddressOf CType(top, InputPwd).bOK.PerformClick))
        Else
            top.BeginInvoke(answer, top)
        End If
    End Sub

    Public ReadOnly Property Left As Integer
        Get
            Return _answers.Count
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
