' Holds program-wide constants and shared mutable fields in one module, so other code reads them
' without creating an instance.
Imports System.Xml

Public Module Declarer
    Public Const MAIN_VER As String = "21.1",
        BUILD_VER As String = "086",
        PRODUCT_NAME As String = "PDF to JPG",
        SPACING As Integer = 9

    ''' <summary>
    ''' Each constant holds a language's name written in that language, not a language code.
    ''' </summary>
    Public Const AF As String = "Afrikaans", IN_L As String = "Bahasa Indonesia", DE As String = "Deutsch", EN As String = "English", ES As String = "Español", FR As String = "Français",
        HR As String = "Hrvatski", IT As String = "Italiano", HU As String = "Magyar", NL As String = "Nederlands", PL As String = "Polski", PT_BR As String = "Português (Brasil)",
        PT_PT As String = "Português (Portugal)", SK As String = "Slovenčina", SL As String = "Slovenščina", SV As String = "Svenska", TR As String = "Türkçe", EL As String = "Ελληνικά", RU As String = "Русский",
        UK As String = "Українська", SC As String = "简体中文", TC As String = "繁體中文", JA As String = "日本語", KO As String = "한국어"

    Public startPath As String = String.Empty
    ''' <summary>
    ''' The end year is read from the clock once, when the module is first initialized, and is not
    ''' refreshed afterwards.
    ''' </summary>
    Public copyright As String = "2010-" & Now.Year.ToString()

    ''' <summary>
    ''' These start as False and empty strings, and nothing in this module changes them.
    ''' </summary>
    Public verifiedKey As Boolean = False,
        licenseType As String = String.Empty,
        licensedPCs As String = String.Empty,
        licCompany As String = String.Empty,
        licUser As String = String.Empty,
        licExpire As String = String.Empty

    ''' <summary>
    ''' langDoc exists from module start, but langText stays Nothing until something assigns it.
    ''' </summary>
    Public langText As XmlElement, langDoc As New XmlDocument
End Module
