' Replaces the maker's TSSFL library (TSSFL.Utility.TFile), which can't be had: only the members the program calls.
Namespace TSSFL.Utility

    Public NotInheritable Class TFile

        ''' <summary>Opens a file, folder or web address with the desktop's default handler: starts xdg-open
        ''' with the path. A failure to open is not raised.</summary>
        Public Shared Sub ExecFileFolder(path As String, style As AppWinStyle)
            Try
                ' The program builds paths with backslashes (MONO_IOMAP maps them for its own file access);
                ' xdg-open needs the real path.
                If IO.Path.DirectorySeparatorChar = "/"c AndAlso Not path.Contains("://") Then path = path.Replace("\", "/")
                Dim psi As New Diagnostics.ProcessStartInfo("xdg-open", """" & path.Replace("\", "\\").Replace("""", "\""") & """")
                psi.UseShellExecute = False
                Diagnostics.Process.Start(psi)
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
