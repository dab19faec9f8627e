'------------------------------------------------------------------------------
' The program's user settings, in the form that the settings designer generates.
'------------------------------------------------------------------------------
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("mi")> _
        Public Property Units() As String
            Get
                Return CType(Me("Units"), String)
            End Get
            Set(value As String)
                Me("Units") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UseHome() As Boolean
            Get
                Return CType(Me("UseHome"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UseHome") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-999")> _
        Public Property HomeLatitude() As Double
            Get
                Return CType(Me("HomeLatitude"), Double)
            End Get
            Set(value As Double)
                Me("HomeLatitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-999")> _
        Public Property HomeLongitude() As Double
            Get
                Return CType(Me("HomeLongitude"), Double)
            End Get
            Set(value As Double)
                Me("HomeLongitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property WindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(value As Global.System.Drawing.Point)
                Me("WindowPosition") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.projDistanceCalculator.My.MySettings
            Get
                Return Global.projDistanceCalculator.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
