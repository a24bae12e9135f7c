Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("server=127.0.0.1;port=3306;user id=specpomosch;password=specpomosch;database=specpomosch;charset=utf8mb4;SslMode=None")>
        Public Property ConStr() As String
            Get
                Return CType(Me("ConStr"), String)
            End Get
            Set
                Me("ConStr") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property SpecRecentFiles() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SpecRecentFiles"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SpecRecentFiles") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property KNSRecentFiles() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("KNSRecentFiles"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("KNSRecentFiles") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property VkNRecentFiles() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("VkNRecentFiles"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("VkNRecentFiles") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Mail_Path() As String
            Get
                Return CType(Me("Mail_Path"), String)
            End Get
            Set
                Me("Mail_Path") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif")>
        Public Property fontName() As String
            Get
                Return CType(Me("fontName"), String)
            End Get
            Set
                Me("fontName") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("8.25")>
        Public Property fontSize() As Decimal
            Get
                Return CType(Me("fontSize"), Decimal)
            End Get
            Set
                Me("fontSize") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>
        Public Property colorFon() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorFon"), Global.System.Drawing.Color)
            End Get
            Set
                Me("colorFon") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("255, 255, 192")>
        Public Property colorStrEdit() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorStrEdit"), Global.System.Drawing.Color)
            End Get
            Set
                Me("colorStrEdit") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public Property colorStrTextEdit() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorStrTextEdit"), Global.System.Drawing.Color)
            End Get
            Set
                Me("colorStrTextEdit") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 192")>
        Public Property colorStrEnd() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorStrEnd"), Global.System.Drawing.Color)
            End Get
            Set
                Me("colorStrEnd") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public Property colorStrTextEnd() As Global.System.Drawing.Color
            Get
                Return CType(Me("colorStrTextEnd"), Global.System.Drawing.Color)
            End Get
            Set
                Me("colorStrTextEnd") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?><ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><string>&lt;AcSmProp propname=""Category"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""Desc"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""IssuePurpose"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmAcDbLayoutReference clsid=""@"" propname=""Layout"" vt=""13""&gt;</string><string>&lt;AcSmProp propname=""AcDbHandle"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""Environ_FileName"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""FileName"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""Name"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""Relative_FileName"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""SpecialFolder_FileName"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""Unc_FileName"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;/AcSmAcDbLayoutReference&gt;</string><string>&lt;AcSmProp propname=""Number"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""RevisionDate"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmProp propname=""RevisionNumber"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string><string>&lt;AcSmSheetViews clsid=""@"" propname=""SheetViews"" vt=""13"" /&gt;</string><string>&lt;AcSmProp propname=""Title"" vt=""8""&gt;@&lt;/AcSmProp&gt;</string></ArrayOfString>")>
        Public Property DST() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DST"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("DST") = Value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property spec_view() As Boolean
            Get
                Return CType(Me("spec_view"), Boolean)
            End Get
            Set
                Me("spec_view") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property spec_format_num() As Decimal
            Get
                Return CType(Me("spec_format_num"), Decimal)
            End Get
            Set
                Me("spec_format_num") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property spec_format_chk() As Boolean
            Get
                Return CType(Me("spec_format_chk"), Boolean)
            End Get
            Set
                Me("spec_format_chk") = Value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
