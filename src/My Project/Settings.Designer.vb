Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute(".")>
        Public Property DirectoryPath() As String
            Get
                Return CType(Me("DirectoryPath"), String)
            End Get
            Set
                Me("DirectoryPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("LightSkyBlue")>
        Public Property Color渓() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color渓"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color渓") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Khaki")>
        Public Property Color回() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color回"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color回") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("LightGreen")>
        Public Property Color森() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color森"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color森") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Plum")>
        Public Property Color庭() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color庭"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color庭") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Wheat")>
        Public Property Color市() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color市"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color市") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Lavender")>
        Public Property Color白() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color白"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color白") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("RosyBrown")>
        Public Property Color黒() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color黒"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color黒") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("LightSalmon")>
        Public Property Colorエ() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colorエ"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Colorエ") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Aquamarine")>
        Public Property Colorジ() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colorジ"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Colorジ") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Pink")>
        Public Property Color他() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color他"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color他") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Silver")>
        Public Property Color済() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color済"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Color済") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.RoKojoNavi.My.MySettings
            Get
                Return Global.RoKojoNavi.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
