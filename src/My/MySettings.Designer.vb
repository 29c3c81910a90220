Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.5.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property key() As String
            Get
                Return CType(Me("key"),String)
            End Get
            Set
                Me("key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property upgraded() As Boolean
            Get
                Return CType(Me("upgraded"),Boolean)
            End Get
            Set
                Me("upgraded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lang() As String
            Get
                Return CType(Me("lang"),String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property format() As String
            Get
                Return CType(Me("format"),String)
            End Get
            Set
                Me("format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property resolution() As Integer
            Get
                Return CType(Me("resolution"),Integer)
            End Get
            Set
                Me("resolution") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rotate() As Integer
            Get
                Return CType(Me("rotate"),Integer)
            End Get
            Set
                Me("rotate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property direction() As String
            Get
                Return CType(Me("direction"),String)
            End Get
            Set
                Me("direction") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property color() As String
            Get
                Return CType(Me("color"),String)
            End Get
            Set
                Me("color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property path() As String
            Get
                Return CType(Me("path"),String)
            End Get
            Set
                Me("path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_header() As Boolean
            Get
                Return CType(Me("use_header"),Boolean)
            End Get
            Set
                Me("use_header") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property header_fn() As String
            Get
                Return CType(Me("header_fn"),String)
            End Get
            Set
                Me("header_fn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_fs() As Integer
            Get
                Return CType(Me("header_fs"),Integer)
            End Get
            Set
                Me("header_fs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_under() As Boolean
            Get
                Return CType(Me("header_under"),Boolean)
            End Get
            Set
                Me("header_under") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_bold() As Boolean
            Get
                Return CType(Me("header_bold"),Boolean)
            End Get
            Set
                Me("header_bold") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_italic() As Boolean
            Get
                Return CType(Me("header_italic"),Boolean)
            End Get
            Set
                Me("header_italic") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_color() As Integer
            Get
                Return CType(Me("header_color"),Integer)
            End Get
            Set
                Me("header_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property header_trans() As Integer
            Get
                Return CType(Me("header_trans"),Integer)
            End Get
            Set
                Me("header_trans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_footer() As Boolean
            Get
                Return CType(Me("use_footer"),Boolean)
            End Get
            Set
                Me("use_footer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property footer_fn() As String
            Get
                Return CType(Me("footer_fn"),String)
            End Get
            Set
                Me("footer_fn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_fs() As Integer
            Get
                Return CType(Me("footer_fs"),Integer)
            End Get
            Set
                Me("footer_fs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_under() As Boolean
            Get
                Return CType(Me("footer_under"),Boolean)
            End Get
            Set
                Me("footer_under") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_bold() As Boolean
            Get
                Return CType(Me("footer_bold"),Boolean)
            End Get
            Set
                Me("footer_bold") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_italic() As Boolean
            Get
                Return CType(Me("footer_italic"),Boolean)
            End Get
            Set
                Me("footer_italic") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_color() As Integer
            Get
                Return CType(Me("footer_color"),Integer)
            End Get
            Set
                Me("footer_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property footer_trans() As Integer
            Get
                Return CType(Me("footer_trans"),Integer)
            End Get
            Set
                Me("footer_trans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property header_text() As String
            Get
                Return CType(Me("header_text"),String)
            End Get
            Set
                Me("header_text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property footer_text() As String
            Get
                Return CType(Me("footer_text"),String)
            End Get
            Set
                Me("footer_text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property header_pos() As String
            Get
                Return CType(Me("header_pos"),String)
            End Get
            Set
                Me("header_pos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property footer_pos() As String
            Get
                Return CType(Me("footer_pos"),String)
            End Get
            Set
                Me("footer_pos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/help.htm?selectedTab=cli")>  _
        Public Property u_cli() As String
            Get
                Return CType(Me("u_cli"),String)
            End Get
            Set
                Me("u_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://youtu.be/EXAMPLEVIDEO")>  _
        Public Property u_ytb() As String
            Get
                Return CType(Me("u_ytb"),String)
            End Get
            Set
                Me("u_ytb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/support.htm")>  _
        Public Property u_support() As String
            Get
                Return CType(Me("u_support"),String)
            End Get
            Set
                Me("u_support") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/?source=ptj-ui")>  _
        Public Property u_solution() As String
            Get
                Return CType(Me("u_solution"),String)
            End Get
            Set
                Me("u_solution") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/?source=ptj-ui")>  _
        Public Property u_company() As String
            Get
                Return CType(Me("u_company"),String)
            End Get
            Set
                Me("u_company") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/order-ptj.htm?source=ui")>  _
        Public Property u_order() As String
            Get
                Return CType(Me("u_order"),String)
            End Get
            Set
                Me("u_order") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/translate.htm")>  _
        Public Property u_translate() As String
            Get
                Return CType(Me("u_translate"),String)
            End Get
            Set
                Me("u_translate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://twitter.com/ExampleProduct")>  _
        Public Property u_twitter() As String
            Get
                Return CType(Me("u_twitter"),String)
            End Get
            Set
                Me("u_twitter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm?selectedTab=key")>  _
        Public Property u_key() As String
            Get
                Return CType(Me("u_key"),String)
            End Get
            Set
                Me("u_key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.facebook.com/ExampleProduct/")>  _
        Public Property u_facebook() As String
            Get
                Return CType(Me("u_facebook"),String)
            End Get
            Set
                Me("u_facebook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/files/pdf2jpg.zip")>  _
        Public Property u_installer() As String
            Get
                Return CType(Me("u_installer"),String)
            End Get
            Set
                Me("u_installer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/?source=ui")>  _
        Public Property u_home() As String
            Get
                Return CType(Me("u_home"),String)
            End Get
            Set
                Me("u_home") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/")>  _
        Public Property u_home_clean() As String
            Get
                Return CType(Me("u_home_clean"),String)
            End Get
            Set
                Me("u_home_clean") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/help.htm")>  _
        Public Property u_help() As String
            Get
                Return CType(Me("u_help"),String)
            End Get
            Set
                Me("u_help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/?selectedTab=updates")>  _
        Public Property u_updates() As String
            Get
                Return CType(Me("u_updates"),String)
            End Get
            Set
                Me("u_updates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/pdf-to-jpg/?selectedTab=recommend")>  _
        Public Property u_recommend() As String
            Get
                Return CType(Me("u_recommend"),String)
            End Get
            Set
                Me("u_recommend") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://product.example/pdf-to-jpg/latestver.txt")>  _
        Public Property u_ver() As String
            Get
                Return CType(Me("u_ver"),String)
            End Get
            Set
                Me("u_ver") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/pdf-to-jpg/help.htm?selectedTab=cli")>  _
        Public Property u_cli_de() As String
            Get
                Return CType(Me("u_cli_de"),String)
            End Get
            Set
                Me("u_cli_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/pdf-to-jpg/help.htm?selectedTab=cli")>  _
        Public Property u_cli_fr() As String
            Get
                Return CType(Me("u_cli_fr"),String)
            End Get
            Set
                Me("u_cli_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/support.htm")>  _
        Public Property u_support_de() As String
            Get
                Return CType(Me("u_support_de"),String)
            End Get
            Set
                Me("u_support_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/support.htm")>  _
        Public Property u_support_fr() As String
            Get
                Return CType(Me("u_support_fr"),String)
            End Get
            Set
                Me("u_support_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/?source=ptj-ui")>  _
        Public Property u_solution_de() As String
            Get
                Return CType(Me("u_solution_de"),String)
            End Get
            Set
                Me("u_solution_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/?source=ptj-ui")>  _
        Public Property u_solution_fr() As String
            Get
                Return CType(Me("u_solution_fr"),String)
            End Get
            Set
                Me("u_solution_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/?source=ptj-ui")>  _
        Public Property u_company_de() As String
            Get
                Return CType(Me("u_company_de"),String)
            End Get
            Set
                Me("u_company_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/?source=ptj-ui")>  _
        Public Property u_company_fr() As String
            Get
                Return CType(Me("u_company_fr"),String)
            End Get
            Set
                Me("u_company_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/order-ptj.htm?source=ui")>  _
        Public Property u_order_de() As String
            Get
                Return CType(Me("u_order_de"),String)
            End Get
            Set
                Me("u_order_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/order-ptj.htm?source=ui")>  _
        Public Property u_order_fr() As String
            Get
                Return CType(Me("u_order_fr"),String)
            End Get
            Set
                Me("u_order_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm?selectedTab=key")>  _
        Public Property u_key_de() As String
            Get
                Return CType(Me("u_key_de"),String)
            End Get
            Set
                Me("u_key_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm?selectedTab=key")>  _
        Public Property u_key_fr() As String
            Get
                Return CType(Me("u_key_fr"),String)
            End Get
            Set
                Me("u_key_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/pdf-to-jpg/?source=ui")>  _
        Public Property u_home_de() As String
            Get
                Return CType(Me("u_home_de"),String)
            End Get
            Set
                Me("u_home_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/pdf-to-jpg/?source=ui")>  _
        Public Property u_home_fr() As String
            Get
                Return CType(Me("u_home_fr"),String)
            End Get
            Set
                Me("u_home_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/pdf-to-jpg/help.htm")>  _
        Public Property u_help_de() As String
            Get
                Return CType(Me("u_help_de"),String)
            End Get
            Set
                Me("u_help_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/pdf-to-jpg/help.htm")>  _
        Public Property u_help_fr() As String
            Get
                Return CType(Me("u_help_fr"),String)
            End Get
            Set
                Me("u_help_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/pdf-to-jpg/?selectedTab=recommend")>  _
        Public Property u_recommend_de() As String
            Get
                Return CType(Me("u_recommend_de"),String)
            End Get
            Set
                Me("u_recommend_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/pdf-to-jpg/?selectedTab=recommend")>  _
        Public Property u_recommend_fr() As String
            Get
                Return CType(Me("u_recommend_fr"),String)
            End Get
            Set
                Me("u_recommend_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/pdf-to-jpg/help.htm")>  _
        Public Property u_help_sc() As String
            Get
                Return CType(Me("u_help_sc"),String)
            End Get
            Set
                Me("u_help_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/pdf-to-jpg/?selectedTab=recommend")>  _
        Public Property u_recommend_sc() As String
            Get
                Return CType(Me("u_recommend_sc"),String)
            End Get
            Set
                Me("u_recommend_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/support.htm")>  _
        Public Property u_support_sc() As String
            Get
                Return CType(Me("u_support_sc"),String)
            End Get
            Set
                Me("u_support_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/?source=ptj-ui")>  _
        Public Property u_solution_sc() As String
            Get
                Return CType(Me("u_solution_sc"),String)
            End Get
            Set
                Me("u_solution_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/order-ptj.htm?source=ui")>  _
        Public Property u_order_sc() As String
            Get
                Return CType(Me("u_order_sc"),String)
            End Get
            Set
                Me("u_order_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/pdf-to-jpg/?source=ui")>  _
        Public Property u_home_sc() As String
            Get
                Return CType(Me("u_home_sc"),String)
            End Get
            Set
                Me("u_home_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/pdf-to-jpg/help.htm?selectedTab=cli")>  _
        Public Property u_cli_sc() As String
            Get
                Return CType(Me("u_cli_sc"),String)
            End Get
            Set
                Me("u_cli_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/pdf-to-jpg/help.htm")>  _
        Public Property u_help_tc() As String
            Get
                Return CType(Me("u_help_tc"),String)
            End Get
            Set
                Me("u_help_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/pdf-to-jpg/?selectedTab=recommend")>  _
        Public Property u_recommend_tc() As String
            Get
                Return CType(Me("u_recommend_tc"),String)
            End Get
            Set
                Me("u_recommend_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/support.htm")>  _
        Public Property u_support_tc() As String
            Get
                Return CType(Me("u_support_tc"),String)
            End Get
            Set
                Me("u_support_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/?source=ptj-ui")>  _
        Public Property u_solution_tc() As String
            Get
                Return CType(Me("u_solution_tc"),String)
            End Get
            Set
                Me("u_solution_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/order-ptj.htm?source=ui")>  _
        Public Property u_order_tc() As String
            Get
                Return CType(Me("u_order_tc"),String)
            End Get
            Set
                Me("u_order_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/pdf-to-jpg/?source=ui")>  _
        Public Property u_home_tc() As String
            Get
                Return CType(Me("u_home_tc"),String)
            End Get
            Set
                Me("u_home_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/pdf-to-jpg/help.htm?selectedTab=cli")>  _
        Public Property u_cli_tc() As String
            Get
                Return CType(Me("u_cli_tc"),String)
            End Get
            Set
                Me("u_cli_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/?source=ptj-ui")>  _
        Public Property u_company_sc() As String
            Get
                Return CType(Me("u_company_sc"),String)
            End Get
            Set
                Me("u_company_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/?source=ptj-ui")>  _
        Public Property u_company_tc() As String
            Get
                Return CType(Me("u_company_tc"),String)
            End Get
            Set
                Me("u_company_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm?selectedTab=key")>  _
        Public Property u_key_sc() As String
            Get
                Return CType(Me("u_key_sc"),String)
            End Get
            Set
                Me("u_key_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm?selectedTab=key")>  _
        Public Property u_key_tc() As String
            Get
                Return CType(Me("u_key_tc"),String)
            End Get
            Set
                Me("u_key_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property play_sound() As String
            Get
                Return CType(Me("play_sound"),String)
            End Get
            Set
                Me("play_sound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/pdf-to-jpg/?selectedTab=updates")>  _
        Public Property u_updates_sc() As String
            Get
                Return CType(Me("u_updates_sc"),String)
            End Get
            Set
                Me("u_updates_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/pdf-to-jpg/?selectedTab=updates")>  _
        Public Property u_updates_tc() As String
            Get
                Return CType(Me("u_updates_tc"),String)
            End Get
            Set
                Me("u_updates_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property u_show_help() As String
            Get
                Return CType(Me("u_show_help"),String)
            End Get
            Set
                Me("u_show_help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sub_folder() As Boolean
            Get
                Return CType(Me("sub_folder"),Boolean)
            End Get
            Set
                Me("sub_folder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property com_direction() As String
            Get
                Return CType(Me("com_direction"),String)
            End Get
            Set
                Me("com_direction") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_margin() As Integer
            Get
                Return CType(Me("com_margin"),Integer)
            End Get
            Set
                Me("com_margin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_spacing() As Integer
            Get
                Return CType(Me("com_spacing"),Integer)
            End Get
            Set
                Me("com_spacing") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_bgcolor() As Integer
            Get
                Return CType(Me("com_bgcolor"),Integer)
            End Get
            Set
                Me("com_bgcolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_images_num() As Integer
            Get
                Return CType(Me("com_images_num"),Integer)
            End Get
            Set
                Me("com_images_num") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_output() As Boolean
            Get
                Return CType(Me("com_output"),Boolean)
            End Get
            Set
                Me("com_output") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property file_no() As String
            Get
                Return CType(Me("file_no"),String)
            End Get
            Set
                Me("file_no") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
