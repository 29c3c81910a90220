' Replaces the maker's TSSFL library (licence members of TSSFL.Utility.General). This is a stand-in for the
' licence server's client, which can't be had: it always refuses, for every key and every cached string,
' returning "ERR_KEY" and filling nothing, so the program stays a trial.
Namespace TSSFL.Utility

    Partial Public Module General

        ''' <summary>Always refuses: returns "ERR_KEY" and leaves every ByRef argument as it was.</summary>
        Public Function VerifyLicense(key As String, product As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function

        ''' <summary>Always refuses: returns "ERR_KEY" and leaves every ByRef argument as it was.</summary>
        Public Function OfflineVerify(cached As String, ByRef company As String, ByRef user As String, ByRef type As String, ByRef pcs As String, ByRef expire As String) As String
            Return "ERR_KEY"
        End Function

    End Module

End Namespace
