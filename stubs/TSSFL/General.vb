' Replaces the maker's TSSFL library (TSSFL.Utility.General), which can't be had: only the members the program calls.
Namespace TSSFL.Utility

    Partial Public Module General

        ''' <summary>True when value equals one of the list.</summary>
        Public Function InStrings(value As String, ParamArray list() As String) As Boolean
            If list Is Nothing Then Return False
            For Each s As String In list
                If String.Equals(value, s) Then Return True
            Next
            Return False
        End Function

        ''' <summary>True when every character of text is ASCII.</summary>
        Public Function PureAscii(text As String) As Boolean
            If text Is Nothing Then Return True
            For Each c As Char In text
                If AscW(c) > 127 Then Return False
            Next
            Return True
        End Function

        ''' <summary>The value of key in [section] of an INI file; "" when absent.</summary>
        Public Function ReadIni(file As String, section As String, key As String) As String
            If Not IO.File.Exists(file) Then Return ""
            Dim inSection As Boolean = False
            For Each raw As String In IO.File.ReadAllLines(file)
                Dim line As String = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection Then
                    Dim eq As Integer = line.IndexOf("="c)
                    If eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                        Return line.Substring(eq + 1).Trim()
                    End If
                End If
            Next
            Return ""
        End Function

    End Module

End Namespace
