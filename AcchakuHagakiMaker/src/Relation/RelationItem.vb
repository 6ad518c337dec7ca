Namespace Relation
    ''' <summary>
    ''' 取込データ項目の関連付け（ハガキの項目とファイルの列）
    ''' </summary>
    Public Class RelationItem

        ''' <summary>画面に表示する項目名</summary>
        Public Property DispName As String
        ''' <summary>キー項目</summary>
        Public Property IsKey As Boolean
        ''' <summary>必須項目</summary>
        Public Property IsRequire As Boolean
        ''' <summary>割付画面に表示する</summary>
        Public Property Visible As Boolean = True
        ''' <summary>割り付けたファイルの列（0 始まり、未割付は -1）</summary>
        Public Property SelectField As Integer = -1

        ''' <summary>for XmlSerializer</summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Visible keeps its default True and SelectField its default -1, so a new item shows on
        ''' the mapping screen but has no file column yet.
        ''' </summary>
        Public Sub New(ByVal dispName As String, ByVal isKey As Boolean, ByVal isRequire As Boolean)
            ' VB names ignore case, so each parameter hides the property of the same name, and
            ' only the Me. makes these lines write the property.
            Me.DispName = dispName
            Me.IsKey = isKey
            Me.IsRequire = isRequire
        End Sub

    End Class
End Namespace
