Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")> _
Friend NotInheritable Class MsgText
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MsgText = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MsgText), MsgText)

    Public Shared ReadOnly Property [Default]() As MsgText
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("通信エラーが発生しました。インターネットの接続状態をご確認後、再度、実行して下さ" & _
        "い。")> _
    Public ReadOnly Property WebAccessErr() As String
        Get
            Return CType(Me("WebAccessErr"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("出力データがありません。")> _
    Public ReadOnly Property NoOutputData() As String
        Get
            Return CType(Me("NoOutputData"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}を入力して下さい。")> _
    Public ReadOnly Property ErrInput() As String
        Get
            Return CType(Me("ErrInput"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}を選択して下さい。")> _
    Public ReadOnly Property ErrSelect() As String
        Get
            Return CType(Me("ErrSelect"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("ログインに失敗しました。メールアドレス、パスワードをご確認下さい。")> _
    Public ReadOnly Property ErrLoginPass() As String
        Get
            Return CType(Me("ErrLoginPass"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("プリントポイントが0ppのため、ログインできません。")> _
    Public ReadOnly Property ErrLoginPoint0() As String
        Get
            Return CType(Me("ErrLoginPoint0"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("有効期限切れのため、ログインできません。")> _
    Public ReadOnly Property ErrLoginDate() As String
        Get
            Return CType(Me("ErrLoginDate"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("プリントポイント(pp)が足りません。 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "弊社オンラインストアより、ppをご購入下さい。")> _
    Public ReadOnly Property ErrPrintPoint0() As String
        Get
            Return CType(Me("ErrPrintPoint0"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("データ読込に失敗しました。")> _
    Public ReadOnly Property ErrReadData() As String
        Get
            Return CType(Me("ErrReadData"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("データ作成に失敗しました。")> _
    Public ReadOnly Property ErrCreateRptData() As String
        Get
            Return CType(Me("ErrCreateRptData"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("宛名面と内容面の用紙方向が異なります。")> _
    Public ReadOnly Property ErrHagakiDirection() As String
        Get
            Return CType(Me("ErrHagakiDirection"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}ファイルが存在しません。")> _
    Public ReadOnly Property ErrExistFile() As String
        Get
            Return CType(Me("ErrExistFile"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}にデータがありません。")> _
    Public ReadOnly Property ErrReadNoData() As String
        Get
            Return CType(Me("ErrReadNoData"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("データの区切文字をご確認ください。")> _
    Public ReadOnly Property ErrReadCepalator() As String
        Get
            Return CType(Me("ErrReadCepalator"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}データの割付が正しくありません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "読込ファイルまたは項目の割付を確認" & _
        "して下さい。")> _
    Public ReadOnly Property ErrCreateRptDataRelation() As String
        Get
            Return CType(Me("ErrCreateRptDataRelation"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が入力されていません。")> _
    Public ReadOnly Property ErrCreateRptDataNotData() As String
        Get
            Return CType(Me("ErrCreateRptDataNotData"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が重複しています。")> _
    Public ReadOnly Property ErrCreateRptDataDuplicate() As String
        Get
            Return CType(Me("ErrCreateRptDataDuplicate"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が桁数オーバーです。全角{1}文字または半角{2}文字までです。")> _
    Public ReadOnly Property ErrCreateRptDataOverLen() As String
        Get
            Return CType(Me("ErrCreateRptDataOverLen"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が日付に変換できません。")> _
    Public ReadOnly Property ErrCreateRptDataNotParseDate() As String
        Get
            Return CType(Me("ErrCreateRptDataNotParseDate"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が数値に変換できません。")> _
    Public ReadOnly Property ErrCreateRptDataNotParseNum() As String
        Get
            Return CType(Me("ErrCreateRptDataNotParseNum"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}に該当する{1}が存在しません。")> _
    Public ReadOnly Property ErrCreateRptDataNotRelation() As String
        Get
            Return CType(Me("ErrCreateRptDataNotRelation"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}が桁数オーバーです。半角{1}文字までです。")> _
    Public ReadOnly Property ErrCreateRptDataOverLenHalf() As String
        Get
            Return CType(Me("ErrCreateRptDataOverLenHalf"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("明細数オーバー")> _
    Public ReadOnly Property ErrCreateRptDataOverRow() As String
        Get
            Return CType(Me("ErrCreateRptDataOverRow"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("印刷に失敗しました。")> _
    Public ReadOnly Property ErrPrint() As String
        Get
            Return CType(Me("ErrPrint"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("設定ファイルを有効にするためにアプリケーションを再起動しますが、よろしいですか？")> _
    Public ReadOnly Property AppReStartForSetting() As String
        Get
            Return CType(Me("AppReStartForSetting"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("以下の条件でご利用の場合、有償ライセンス版をご購入下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・「ハガキ請求書メーカー」で印刷した印" & _
        "刷物を販売される場合。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・他社製品に印刷される場合")> _
    Public ReadOnly Property WarningLicense() As String
        Get
            Return CType(Me("WarningLicense"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("設定情報のエクスポートが正常終了しました。")> _
    Public ReadOnly Property OkExport() As String
        Get
            Return CType(Me("OkExport"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("設定情報のインポートが正常終了しました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "アプリケーションを再起動します。")> _
    Public ReadOnly Property OkImport() As String
        Get
            Return CType(Me("OkImport"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("{0}ファイルパスに不正な文字が含まれています。")> _
    Public ReadOnly Property ErrPathInvalid() As String
        Get
            Return CType(Me("ErrPathInvalid"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("ファイルの種類が異なります。")> _
    Public ReadOnly Property ErrPathExtension() As String
        Get
            Return CType(Me("ErrPathExtension"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("プリンタが用紙サイズをサポートしていません。")> _
    Public ReadOnly Property ErrNotSupportedPaperSize() As String
        Get
            Return CType(Me("ErrNotSupportedPaperSize"), String)
        End Get
    End Property
End Class
