Namespace My

    ' Benutzereinstellungen: aktuelles Element (ID, IDMax), Toleranzweitenfaktor und die
    ' Standardwerte für neue Maßelemente.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Object, ByVal e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property IDMax() As Integer
            Get
                Return CType(Me("IDMax"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDMax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property ID() As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("6")> _
        Public Property TolWidth() As Double
            Get
                Return CType(Me("TolWidth"), Double)
            End Get
            Set(ByVal value As Double)
                Me("TolWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property shaft() As Boolean
            Get
                Return CType(Me("shaft"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("shaft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TolFree() As Boolean
            Get
                Return CType(Me("TolFree"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TolFree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Hole() As Integer
            Get
                Return CType(Me("Hole"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Hole") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property ISO() As Integer
            Get
                Return CType(Me("ISO"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ISO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Direction() As Integer
            Get
                Return CType(Me("Direction"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Direction") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Distribution() As Integer
            Get
                Return CType(Me("Distribution"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Distribution") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.statTol.My.MySettings
            Get
                Return Global.statTol.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
