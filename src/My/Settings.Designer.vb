Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property パススキャン１() As String
            Get
                Return CType(Me("パススキャン１"),String)
            End Get
            Set
                Me("パススキャン１") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property パススキャン２() As String
            Get
                Return CType(Me("パススキャン２"),String)
            End Get
            Set
                Me("パススキャン２") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property パススキャン３() As String
            Get
                Return CType(Me("パススキャン３"),String)
            End Get
            Set
                Me("パススキャン３") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property パス今日のフォルダルート() As String
            Get
                Return CType(Me("パス今日のフォルダルート"),String)
            End Get
            Set
                Me("パス今日のフォルダルート") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property オンオフメモ帳() As Boolean
            Get
                Return CType(Me("オンオフメモ帳"),Boolean)
            End Get
            Set
                Me("オンオフメモ帳") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property オンオフアドレス帳() As Boolean
            Get
                Return CType(Me("オンオフアドレス帳"),Boolean)
            End Get
            Set
                Me("オンオフアドレス帳") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property オンオフタイムリー() As Boolean
            Get
                Return CType(Me("オンオフタイムリー"),Boolean)
            End Get
            Set
                Me("オンオフタイムリー") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property オンオフ最近フォルダ() As Boolean
            Get
                Return CType(Me("オンオフ最近フォルダ"),Boolean)
            End Get
            Set
                Me("オンオフ最近フォルダ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property オンオフサブパネル() As Boolean
            Get
                Return CType(Me("オンオフサブパネル"),Boolean)
            End Get
            Set
                Me("オンオフサブパネル") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800")>  _
        Public Property 前回高() As Integer
            Get
                Return CType(Me("前回高"),Integer)
            End Get
            Set
                Me("前回高") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property 前回幅() As Integer
            Get
                Return CType(Me("前回幅"),Integer)
            End Get
            Set
                Me("前回幅") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 判定ショートカット使う() As Boolean
            Get
                Return CType(Me("判定ショートカット使う"),Boolean)
            End Get
            Set
                Me("判定ショートカット使う") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ホットキー番号() As Integer
            Get
                Return CType(Me("ホットキー番号"),Integer)
            End Get
            Set
                Me("ホットキー番号") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 判定画面クリック最小化() As Boolean
            Get
                Return CType(Me("判定画面クリック最小化"),Boolean)
            End Get
            Set
                Me("判定画面クリック最小化") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 判定自動最小化() As Boolean
            Get
                Return CType(Me("判定自動最小化"),Boolean)
            End Get
            Set
                Me("判定自動最小化") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property オンオフヘルプパネル() As Boolean
            Get
                Return CType(Me("オンオフヘルプパネル"),Boolean)
            End Get
            Set
                Me("オンオフヘルプパネル") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150")>  _
        Public Property 幅文字パネル() As Integer
            Get
                Return CType(Me("幅文字パネル"),Integer)
            End Get
            Set
                Me("幅文字パネル") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150")>  _
        Public Property 前回コピペ幅() As Integer
            Get
                Return CType(Me("前回コピペ幅"),Integer)
            End Get
            Set
                Me("前回コピペ幅") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property 判定デスクリンク作る() As Boolean
            Get
                Return CType(Me("判定デスクリンク作る"),Boolean)
            End Get
            Set
                Me("判定デスクリンク作る") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property 初期画面表示しない() As Boolean
            Get
                Return CType(Me("初期画面表示しない"),Boolean)
            End Get
            Set
                Me("初期画面表示しない") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property パス今日のフォルダルート新() As String
            Get
                Return CType(Me("パス今日のフォルダルート新"),String)
            End Get
            Set
                Me("パス今日のフォルダルート新") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property 起動回数() As Integer
            Get
                Return CType(Me("起動回数"),Integer)
            End Get
            Set
                Me("起動回数") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.8")>  _
        Public Property 下パネル高() As Single
            Get
                Return CType(Me("下パネル高"),Single)
            End Get
            Set
                Me("下パネル高") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property 左パネル幅() As Single
            Get
                Return CType(Me("左パネル幅"),Single)
            End Get
            Set
                Me("左パネル幅") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 下パネル閉じてます() As Boolean
            Get
                Return CType(Me("下パネル閉じてます"),Boolean)
            End Get
            Set
                Me("下パネル閉じてます") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 左パネル閉じてます() As Boolean
            Get
                Return CType(Me("左パネル閉じてます"),Boolean)
            End Get
            Set
                Me("左パネル閉じてます") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("101")>  _
        Public Property 日付文字列番号() As Integer
            Get
                Return CType(Me("日付文字列番号"),Integer)
            End Get
            Set
                Me("日付文字列番号") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property 呼出初期キーオフです() As Boolean
            Get
                Return CType(Me("呼出初期キーオフです"),Boolean)
            End Get
            Set
                Me("呼出初期キーオフです") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 拡張子リスト文字列() As String
            Get
                Return CType(Me("拡張子リスト文字列"),String)
            End Get
            Set
                Me("拡張子リスト文字列") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property 画面スキャンを表示する() As Boolean
            Get
                Return CType(Me("画面スキャンを表示する"),Boolean)
            End Get
            Set
                Me("画面スキャンを表示する") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property 下ヘルプ表示する() As Boolean
            Get
                Return CType(Me("下ヘルプ表示する"),Boolean)
            End Get
            Set
                Me("下ヘルプ表示する") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 共有ファイルパス() As String
            Get
                Return CType(Me("共有ファイルパス"),String)
            End Get
            Set
                Me("共有ファイルパス") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変換前のユーザー名() As String
            Get
                Return CType(Me("変換前のユーザー名"),String)
            End Get
            Set
                Me("変換前のユーザー名") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.RENDAVIA.My.MySettings
            Get
                Return Global.RENDAVIA.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
