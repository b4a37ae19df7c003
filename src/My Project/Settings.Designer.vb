Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SES() As Boolean
            Get
                Return CType(Me("SES"), Boolean)
            End Get
            Set
                Me("SES") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SldClr() As Boolean
            Get
                Return CType(Me("SldClr"), Boolean)
            End Get
            Set
                Me("SldClr") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("White")>
        Public Property Colour() As Global.System.Drawing.Color
            Get
                Return CType(Me("Colour"), Global.System.Drawing.Color)
            End Get
            Set
                Me("Colour") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("about:blank")>
        Public Property Homepage() As String
            Get
                Return CType(Me("Homepage"), String)
            End Get
            Set
                Me("Homepage") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("about:blank")>
        Public Property NewTab() As String
            Get
                Return CType(Me("NewTab"), String)
            End Get
            Set
                Me("NewTab") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("feedback@localhost")>
        Public Property FeedbackEmail() As String
            Get
                Return CType(Me("FeedbackEmail"), String)
            End Get
            Set
                Me("FeedbackEmail") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")>
        Public Property FeedbackServer() As String
            Get
                Return CType(Me("FeedbackServer"), String)
            End Get
            Set
                Me("FeedbackServer") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Webby.My.MySettings
            Get
                Return Global.Webby.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
