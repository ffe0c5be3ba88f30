Option Strict On
Option Explicit On

' The settings of the program, user-scoped. The class itself, with its Default instance, is in
' 001_InstallClass/src/My/MySettings.Designer.vb, which this project builds.
Namespace My

    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DBLocation() As String
            Get
                Return CType(Me("DBLocation"),String)
            End Get
            Set
                Me("DBLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BannerImage() As String
            Get
                Return CType(Me("BannerImage"),String)
            End Get
            Set
                Me("BannerImage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ToolTips() As Boolean
            Get
                Return CType(Me("ToolTips"),Boolean)
            End Get
            Set
                Me("ToolTips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TitleCase() As Boolean
            Get
                Return CType(Me("TitleCase"),Boolean)
            End Get
            Set
                Me("TitleCase") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Navy")>  _
        Public Property ColorText() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorText"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LemonChiffon")>  _
        Public Property ColorTextBoxEdit() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorTextBoxEdit"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorTextBoxEdit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 192, 192")>  _
        Public Property ColorTextBoxError() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorTextBoxError"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorTextBoxError") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gainsboro")>  _
        Public Property ColorButtonBackground() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorButtonBackground"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorButtonBackground") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ColorButtonText() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorButtonText"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorButtonText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightSteelBlue")>  _
        Public Property ColorStatusBarBackground() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorStatusBarBackground"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorStatusBarBackground") = value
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
        Friend ReadOnly Property Settings() As Global.PelvoTix.My.MySettings
            Get
                Return Global.PelvoTix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
