'------------------------------------------------------------------------------
' The user settings that PartLocatorMain binds and PartLocatorMain_Load reads, and the database accounts
' that the program connects as (My/Settings.settings).
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My

    <Global.System.Configuration.SettingsProvider(GetType(Global.System.Configuration.LocalFileSettingsProvider))> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono's settings provider writes a value that was never set as empty: each one is set
        ' before saving so that all four are kept.
        Protected Overrides Sub OnSettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs)
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.OnSettingsSaving(sender, e)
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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SQLDBURL() As String
            Get
                Return CType(Me("SQLDBURL"), String)
            End Get
            Set(ByVal value As String)
                Me("SQLDBURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property EmployeeID() As String
            Get
                Return CType(Me("EmployeeID"), String)
            End Get
            Set(ByVal value As String)
                Me("EmployeeID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property StoreNumber() As String
            Get
                Return CType(Me("StoreNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DoLocateImmideatly() As Boolean
            Get
                Return CType(Me("DoLocateImmideatly"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DoLocateImmideatly") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DrasarioProgram")> _
        Public ReadOnly Property DRASARIOUserID() As String
            Get
                Return CType(Me("DRASARIOUserID"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("<password>")> _
        Public ReadOnly Property DRASARIOPassword() As String
            Get
                Return CType(Me("DRASARIOPassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("packet size=4096;user id=SUPPORT_USER;data source=support.partsvendor.example,3341;persist security info=True;initial catalog=SupportCatalog;password=SUPPORT_PASSWORD")> _
        Public ReadOnly Property SupportConnectionString() As String
            Get
                Return CType(Me("SupportConnectionString"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.AlvoRo.My.MySettings
            Get
                Return Global.AlvoRo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
