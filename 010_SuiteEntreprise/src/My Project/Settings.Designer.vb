' My.Settings of the main program, as Settings.settings in this folder describes them: the main
' window's place, size and state, the splitter positions, the user's preferences, the navigation
' link chosen last, and the flag set once the settings are brought up to date. User settings,
' read back by Reload and written by Save (Mainform).
Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property MainFormLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("MainFormLocation"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("MainFormLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 768")>
        Public Property MainFormSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("MainFormSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("MainFormSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property MainFormWindowState() As Integer
            Get
                Return CType(Me("MainFormWindowState"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MainFormWindowState") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("200")>
        Public Property Splitter1Position() As Integer
            Get
                Return CType(Me("Splitter1Position"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Splitter1Position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property Splitter2Position() As Integer
            Get
                Return CType(Me("Splitter2Position"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Splitter2Position") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property Preference() As Global.SuiteEntreprise.Preference.ConfigurationPreferences
            Get
                Return CType(Me("Preference"), Global.SuiteEntreprise.Preference.ConfigurationPreferences)
            End Get
            Set(ByVal value As Global.SuiteEntreprise.Preference.ConfigurationPreferences)
                Me("Preference") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property LinkSelectionnePrecedemment() As Global.DevExpress.XtraNavBar.NavBarItem
            Get
                Return CType(Me("LinkSelectionnePrecedemment"), Global.DevExpress.XtraNavBar.NavBarItem)
            End Get
            Set(ByVal value As Global.DevExpress.XtraNavBar.NavBarItem)
                Me("LinkSelectionnePrecedemment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UpdateRequired() As Boolean
            Get
                Return CType(Me("UpdateRequired"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UpdateRequired") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SuiteEntreprise.My.MySettings
            Get
                Return Global.SuiteEntreprise.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
