Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DriveServer() As String
            Get
                Return CType(Me("DriveServer"), String)
            End Get
            Set(ByVal value As String)
                Me("DriveServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".")> _
        Public Property PathServer() As String
            Get
                Return CType(Me("PathServer"), String)
            End Get
            Set(ByVal value As String)
                Me("PathServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DriveLocale() As String
            Get
                Return CType(Me("DriveLocale"), String)
            End Get
            Set(ByVal value As String)
                Me("DriveLocale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".")> _
        Public Property PathLocale() As String
            Get
                Return CType(Me("PathLocale"), String)
            End Get
            Set(ByVal value As String)
                Me("PathLocale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Università degli Studi")> _
        Public Property Dip_Intestazione1() As String
            Get
                Return CType(Me("Dip_Intestazione1"), String)
            End Get
            Set(ByVal value As String)
                Me("Dip_Intestazione1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Dipartimento")> _
        Public Property Dip_Intestazione2() As String
            Get
                Return CType(Me("Dip_Intestazione2"), String)
            End Get
            Set(ByVal value As String)
                Me("Dip_Intestazione2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("SAC")> _
        Public Property Dip_CodSACInventario() As String
            Get
                Return CType(Me("Dip_CodSACInventario"), String)
            End Get
            Set(ByVal value As String)
                Me("Dip_CodSACInventario") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property CentroSpesa_Numero() As String
            Get
                Return CType(Me("CentroSpesa_Numero"), String)
            End Get
            Set(ByVal value As String)
                Me("CentroSpesa_Numero") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Dipartimento")> _
        Public Property CentroSpesa_Denominazione() As String
            Get
                Return CType(Me("CentroSpesa_Denominazione"), String)
            End Get
            Set(ByVal value As String)
                Me("CentroSpesa_Denominazione") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("No")> _
        Public Property Inventario_Postazione() As String
            Get
                Return CType(Me("Inventario_Postazione"), String)
            End Get
            Set(ByVal value As String)
                Me("Inventario_Postazione") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Si")> _
        Public Property Inventario_Abilita() As String
            Get
                Return CType(Me("Inventario_Abilita"), String)
            End Get
            Set(ByVal value As String)
                Me("Inventario_Abilita") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Conto8.NET.My.MySettings
            Get
                Return Global.Conto8.NET.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
