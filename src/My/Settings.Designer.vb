Option Strict On
Option Explicit On


Namespace My
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object()

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Shared Sub AutoSaveSettings(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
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

    <Global.System.Configuration.DefaultSettingValueAttribute("0, 0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property Pos() As Global.System.Drawing.Point
        Get
            Dim obj As Object = Me("Pos")
            If (obj Is Nothing) Then
                Return CType(Global.System.Drawing.Point.Empty,Global.System.Drawing.Point)
            Else
                Return CType(obj,Global.System.Drawing.Point)
            End If
        End Get
        Set
            Me("Pos") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("1"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property f4op() As Single
        Get
            Return CType(Me("f4op"),Single)
        End Get
        Set
            Me("f4op") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("2.87"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property ruler() As Single
        Get
            Return CType(Me("ruler"),Single)
        End Get
        Set
            Me("ruler") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property c1() As String
        Get
            Return CType(Me("c1"),String)
        End Get
        Set
            Me("c1") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property c2() As String
        Get
            Return CType(Me("c2"),String)
        End Get
        Set
            Me("c2") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property c3() As String
        Get
            Return CType(Me("c3"),String)
        End Get
        Set
            Me("c3") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property c4() As String
        Get
            Return CType(Me("c4"),String)
        End Get
        Set
            Me("c4") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property c5() As String
        Get
            Return CType(Me("c5"),String)
        End Get
        Set
            Me("c5") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute(""),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property SSPath() As String
        Get
            Return CType(Me("SSPath"),String)
        End Get
        Set
            Me("SSPath") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("25"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property Power() As String
        Get
            Return CType(Me("Power"),String)
        End Get
        Set
            Me("Power") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustX1() As Integer
        Get
            Return CType(Me("AdjustX1"),Integer)
        End Get
        Set
            Me("AdjustX1") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustY1() As Integer
        Get
            Return CType(Me("AdjustY1"),Integer)
        End Get
        Set
            Me("AdjustY1") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustX2() As Integer
        Get
            Return CType(Me("AdjustX2"),Integer)
        End Get
        Set
            Me("AdjustX2") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustY2() As Integer
        Get
            Return CType(Me("AdjustY2"),Integer)
        End Get
        Set
            Me("AdjustY2") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustX4() As Integer
        Get
            Return CType(Me("AdjustX4"),Integer)
        End Get
        Set
            Me("AdjustX4") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property AdjustY4() As Integer
        Get
            Return CType(Me("AdjustY4"),Integer)
        End Get
        Set
            Me("AdjustY4") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("7"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property Spin() As String
        Get
            Return CType(Me("Spin"),String)
        End Get
        Set
            Me("Spin") = value
        End Set
    End Property

    <Global.System.Configuration.DefaultSettingValueAttribute("True"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property ScanQ() As String
        Get
            Return CType(Me("ScanQ"),String)
        End Get
        Set
            Me("ScanQ") = value
        End Set
    End Property
End Class

<Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module MySettingsProperty

    Friend ReadOnly Property Settings() As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property
End Module
End Namespace
