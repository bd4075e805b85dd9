Option Strict On
Option Explicit On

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
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property Units() As Integer
            Get
                Return CType(Me("Units"), Integer)
            End Get
            Set(value As Integer)
                Me("Units") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Scale() As Decimal
            Get
                Return CType(Me("Scale"), Decimal)
            End Get
            Set(value As Decimal)
                Me("Scale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1")> _
        Public Property Freezone() As Decimal
            Get
                Return CType(Me("Freezone"), Decimal)
            End Get
            Set(value As Decimal)
                Me("Freezone") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.01")> _
        Public Property XYTolerance() As Decimal
            Get
                Return CType(Me("XYTolerance"), Decimal)
            End Get
            Set(value As Decimal)
                Me("XYTolerance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.01")> _
        Public Property ZUTolerance() As Decimal
            Get
                Return CType(Me("ZUTolerance"), Decimal)
            End Get
            Set(value As Decimal)
                Me("ZUTolerance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0.01")> _
        Public Property ZDTolerance() As Decimal
            Get
                Return CType(Me("ZDTolerance"), Decimal)
            End Get
            Set(value As Decimal)
                Me("ZDTolerance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property XYToleranceOn() As Boolean
            Get
                Return CType(Me("XYToleranceOn"), Boolean)
            End Get
            Set(value As Boolean)
                Me("XYToleranceOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ZUToleranceOn() As Boolean
            Get
                Return CType(Me("ZUToleranceOn"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ZUToleranceOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ZDToleranceOn() As Boolean
            Get
                Return CType(Me("ZDToleranceOn"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ZDToleranceOn") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.XYZDifferences.My.MySettings
            Get
                Return Global.XYZDifferences.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
