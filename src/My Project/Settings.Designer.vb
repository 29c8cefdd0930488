Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sinetUser() As Global.System.String
            Get
                Return CType(Me("sinetUser"), Global.System.String)
            End Get
            Set(ByVal value As Global.System.String)
                Me("sinetUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sinetPass() As Global.System.String
            Get
                Return CType(Me("sinetPass"), Global.System.String)
            End Get
            Set(ByVal value As Global.System.String)
                Me("sinetPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("us")> _
        Public Property sinetCountry() As Global.System.String
            Get
                Return CType(Me("sinetCountry"), Global.System.String)
            End Get
            Set(ByVal value As Global.System.String)
                Me("sinetCountry") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property sinetGuest() As Global.System.Boolean
            Get
                Return CType(Me("sinetGuest"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetGuest") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sinetSortByName() As Global.System.Boolean
            Get
                Return CType(Me("sinetSortByName"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetSortByName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("75")> _
        Public Property sinetVolumeLevel() As Global.System.Int32
            Get
                Return CType(Me("sinetVolumeLevel"), Global.System.Int32)
            End Get
            Set(ByVal value As Global.System.Int32)
                Me("sinetVolumeLevel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property sinetIconPlayerButtons() As Global.System.Boolean
            Get
                Return CType(Me("sinetIconPlayerButtons"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetIconPlayerButtons") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("FixedSingle")> _
        Public Property sinetWinBorder() As Global.System.Windows.Forms.FormBorderStyle
            Get
                Return CType(Me("sinetWinBorder"), Global.System.Windows.Forms.FormBorderStyle)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.FormBorderStyle)
                Me("sinetWinBorder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sinetShowStationInfo() As Global.System.Boolean
            Get
                Return CType(Me("sinetShowStationInfo"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetShowStationInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sinetShowSongName() As Global.System.Boolean
            Get
                Return CType(Me("sinetShowSongName"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetShowSongName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sinetMoreInfo() As Global.System.Boolean
            Get
                Return CType(Me("sinetMoreInfo"), Global.System.Boolean)
            End Get
            Set(ByVal value As Global.System.Boolean)
                Me("sinetMoreInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Control")> _
        Public Property ButtonBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ButtonBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ButtonBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ControlText")> _
        Public Property ButtonForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ButtonForeColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ButtonForeColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ControlText")> _
        Public Property MainForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("MainForeColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("MainForeColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Control")> _
        Public Property FormBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("FormBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FormBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("RoyalBlue")> _
        Public Property MainSongInfoColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("MainSongInfoColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("MainSongInfoColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sinetPresets() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("sinetPresets"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("sinetPresets") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sinetSirens() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("sinetSirens"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("sinetSirens") = value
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
        Friend ReadOnly Property Settings() As Global.SiNet.My.MySettings
            Get
                Return Global.SiNet.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
