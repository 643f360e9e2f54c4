Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The user's settings; My.Application saves them on exit (SaveMySettingsOnExit).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Static addedHandler As Boolean
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The last opened picture; "(none)" while there is none.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("(none)")> _
        Public Property zuletztgeopend() As String
            Get
                Return CType(Me("zuletztgeopend"), String)
            End Get
            Set(ByVal value As String)
                Me("zuletztgeopend") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Foto_Editor.My.MySettings
            Get
                Return Global.Foto_Editor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
