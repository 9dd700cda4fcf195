Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The user settings of the main window (view options, SIF tags and the default fabric colour).
    ''' Defaults come from the DefaultSettingValue attributes; App.config holds no userSettings block.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono writes an empty value for a setting that was read but not assigned in this
        ''' process, so every property is assigned once before saving.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Tag4() As Boolean
            Get
                Return CType(Me("Tag4"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Tag4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Tag5IsColor() As Boolean
            Get
                Return CType(Me("Tag5IsColor"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Tag5IsColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("128, 128, 255")> _
        Public Property FabricColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("FabricColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FabricColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CatalogView() As Boolean
            Get
                Return CType(Me("CatalogView"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CatalogView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AlwaysOnTop() As Boolean
            Get
                Return CType(Me("AlwaysOnTop"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AlwaysOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewStatusBar() As Boolean
            Get
                Return CType(Me("ViewStatusBar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewStatusBar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewPartNumber() As Boolean
            Get
                Return CType(Me("ViewPartNumber"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewPartNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewImgOnTile() As Boolean
            Get
                Return CType(Me("ViewImgOnTile"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewImgOnTile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ViewTips() As Boolean
            Get
                Return CType(Me("ViewTips"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ViewTips") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.OBNOVO.My.MySettings
            Get
                Return Global.OBNOVO.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
