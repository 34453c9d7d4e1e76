Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LOGGED() As Boolean
            Get
                Return CType(Me("LOGGED"),Boolean)
            End Get
            Set
                Me("LOGGED") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FIRSTRUN() As Boolean
            Get
                Return CType(Me("FIRSTRUN"),Boolean)
            End Get
            Set
                Me("FIRSTRUN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USERID() As String
            Get
                Return CType(Me("USERID"),String)
            End Get
            Set
                Me("USERID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USERPASSWORD() As String
            Get
                Return CType(Me("USERPASSWORD"),String)
            End Get
            Set
                Me("USERPASSWORD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CAPTUREAUTO() As Boolean
            Get
                Return CType(Me("CAPTUREAUTO"),Boolean)
            End Get
            Set
                Me("CAPTUREAUTO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property COPYLINK() As Boolean
            Get
                Return CType(Me("COPYLINK"),Boolean)
            End Get
            Set
                Me("COPYLINK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property STARTUP() As Boolean
            Get
                Return CType(Me("STARTUP"),Boolean)
            End Get
            Set
                Me("STARTUP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PNG() As Boolean
            Get
                Return CType(Me("PNG"),Boolean)
            End Get
            Set
                Me("PNG") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property JPG() As Boolean
            Get
                Return CType(Me("JPG"),Boolean)
            End Get
            Set
                Me("JPG") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RECTANGLESCRWHITE() As Boolean
            Get
                Return CType(Me("RECTANGLESCRWHITE"),Boolean)
            End Get
            Set
                Me("RECTANGLESCRWHITE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RECTANGLESCRBLACK() As Boolean
            Get
                Return CType(Me("RECTANGLESCRBLACK"),Boolean)
            End Get
            Set
                Me("RECTANGLESCRBLACK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RECTANGLESCRPINK() As Boolean
            Get
                Return CType(Me("RECTANGLESCRPINK"),Boolean)
            End Get
            Set
                Me("RECTANGLESCRPINK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DISABLEPROXY() As Boolean
            Get
                Return CType(Me("DISABLEPROXY"),Boolean)
            End Get
            Set
                Me("DISABLEPROXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ENABLEPROXY() As Boolean
            Get
                Return CType(Me("ENABLEPROXY"),Boolean)
            End Get
            Set
                Me("ENABLEPROXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PHOST() As String
            Get
                Return CType(Me("PHOST"),String)
            End Get
            Set
                Me("PHOST") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PPORT() As String
            Get
                Return CType(Me("PPORT"),String)
            End Get
            Set
                Me("PPORT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LEFTTOP() As Boolean
            Get
                Return CType(Me("LEFTTOP"),Boolean)
            End Get
            Set
                Me("LEFTTOP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MIDDLETOP() As Boolean
            Get
                Return CType(Me("MIDDLETOP"),Boolean)
            End Get
            Set
                Me("MIDDLETOP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RIGHTTOP() As Boolean
            Get
                Return CType(Me("RIGHTTOP"),Boolean)
            End Get
            Set
                Me("RIGHTTOP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LEFTMIDDLE() As Boolean
            Get
                Return CType(Me("LEFTMIDDLE"),Boolean)
            End Get
            Set
                Me("LEFTMIDDLE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MIDDLECENTER() As Boolean
            Get
                Return CType(Me("MIDDLECENTER"),Boolean)
            End Get
            Set
                Me("MIDDLECENTER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RIGHTMIDDLE() As Boolean
            Get
                Return CType(Me("RIGHTMIDDLE"),Boolean)
            End Get
            Set
                Me("RIGHTMIDDLE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LEFTBOTTOM() As Boolean
            Get
                Return CType(Me("LEFTBOTTOM"),Boolean)
            End Get
            Set
                Me("LEFTBOTTOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MIDDLEBOTTOM() As Boolean
            Get
                Return CType(Me("MIDDLEBOTTOM"),Boolean)
            End Get
            Set
                Me("MIDDLEBOTTOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RIGHTBOTTOM() As Boolean
            Get
                Return CType(Me("RIGHTBOTTOM"),Boolean)
            End Get
            Set
                Me("RIGHTBOTTOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IMAGE() As String
            Get
                Return CType(Me("IMAGE"),String)
            End Get
            Set
                Me("IMAGE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IMGURURL() As String
            Get
                Return CType(Me("IMGURURL"),String)
            End Get
            Set
                Me("IMGURURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IMAGELURL() As String
            Get
                Return CType(Me("IMAGELURL"),String)
            End Get
            Set
                Me("IMAGELURL") = value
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
        Friend ReadOnly Property Settings() As Global.Quarenia.My.MySettings
            Get
                Return Global.Quarenia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
