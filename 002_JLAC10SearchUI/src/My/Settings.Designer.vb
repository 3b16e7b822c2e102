Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' メッセージコードごとの表示文言(ShowMessage と検索結果の件数表示で使用)
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("設定ファイル({0})を読み込めません。")> _
        Public ReadOnly Property UE00001() As String
            Get
                Return CType(Me("UE00001"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("検索キーワードを入力してください。")> _
        Public ReadOnly Property UE10001() As String
            Get
                Return CType(Me("UE10001"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("索引用語が見つかりません。")> _
        Public ReadOnly Property UE10002() As String
            Get
                Return CType(Me("UE10002"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("検索キーワードは{0}個までにしてください。")> _
        Public ReadOnly Property UE10003() As String
            Get
                Return CType(Me("UE10003"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("選択したJLAC10コードの分類詳細が見つかりません。")> _
        Public ReadOnly Property UE10004() As String
            Get
                Return CType(Me("UE10004"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("出力する検索結果がありません。")> _
        Public ReadOnly Property UE10005() As String
            Get
                Return CType(Me("UE10005"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("該当するデータがありません。")> _
        Public ReadOnly Property UM10001() As String
            Get
                Return CType(Me("UM10001"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("{0}件見つかりました。先頭の{1}件を表示しています。")> _
        Public ReadOnly Property UM10002() As String
            Get
                Return CType(Me("UM10002"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("{0}件見つかりました。")> _
        Public ReadOnly Property UM10003() As String
            Get
                Return CType(Me("UM10003"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("JLAC10マスターファイルが見つかりません。")> _
        Public ReadOnly Property LE00001() As String
            Get
                Return CType(Me("LE00001"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("索引用語マスターファイルが見つかりません。")> _
        Public ReadOnly Property LE00002() As String
            Get
                Return CType(Me("LE00002"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("指定したJLAC10コードはマスターにありません。")> _
        Public ReadOnly Property LE10001() As String
            Get
                Return CType(Me("LE10001"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("該当する索引用語がありません。")> _
        Public ReadOnly Property LE10002() As String
            Get
                Return CType(Me("LE10002"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("JLAC10マスターが初期化されていません。")> _
        Public ReadOnly Property LE30001() As String
            Get
                Return CType(Me("LE30001"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.JLAC10SearchUI.My.MySettings
            Get
                Return Global.JLAC10SearchUI.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
