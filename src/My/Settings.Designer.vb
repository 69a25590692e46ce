Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono writes a setting that still holds its default as an empty value; assigning each
        ' value before the save makes it write the value itself.
        Private Sub MySettings_SettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property defPWLength() As Integer
            Get
                Return CType(Me("defPWLength"), Integer)
            End Get
            Set
                Me("defPWLength") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("!@?_-[]#(){}=§$%&/")>  _
        Public Property defSpecChar() As String
            Get
                Return CType(Me("defSpecChar"), String)
            End Get
            Set
                Me("defSpecChar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property frmAutoHide() As Boolean
            Get
                Return CType(Me("frmAutoHide"), Boolean)
            End Get
            Set
                Me("frmAutoHide") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property frmAutoHideInt() As Integer
            Get
                Return CType(Me("frmAutoHideInt"), Integer)
            End Get
            Set
                Me("frmAutoHideInt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("en-US")>  _
        Public Property appLanguage() As String
            Get
                Return CType(Me("appLanguage"), String)
            End Get
            Set
                Me("appLanguage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property firstStart() As Boolean
            Get
                Return CType(Me("firstStart"), Boolean)
            End Get
            Set
                Me("firstStart") = value
            End Set
        End Property

        ''' <summary>
        ''' MD5StringHash of the master password, set by frmLogin on the first start.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property masterHash() As String
            Get
                Return CType(Me("masterHash"), String)
            End Get
            Set
                Me("masterHash") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.pasGen.My.MySettings
            Get
                Return Global.pasGen.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
