' My.Settings of each plug-in: the window position (and size, for the Message Tracer) that
' ClosePlugin saves and ShowWindow restores. Every plug-in project compiles this one file.
Namespace My

    Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' One shared instance, wrapped by Synchronized so calls from several threads are
        ''' serialized.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings = CType(Synchronized(New MySettings()), MySettings)

        ''' <summary>
        ''' The default 0, 0 reads back as Point.Empty, which ShowAtLastLocation takes as no saved
        ''' position and so leaves the window's own start position.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property LastLocation() As Point
            Get
                ' The indexer key must equal the property's name.
                Return CType(Me("LastLocation"), Point)
            End Get
            Set(ByVal value As Point)
                Me("LastLocation") = value
            End Set
        End Property

        ''' <summary>
        ''' Likewise 0, 0 is Size.Empty, which the Message Tracer's ShowWindow skips.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property LastSize() As Size
            Get
                Return CType(Me("LastSize"), Size)
            End Get
            Set(ByVal value As Size)
                Me("LastSize") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Lets code write My.Settings without the module name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
