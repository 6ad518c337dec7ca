' Defines a fixed set of readable file types as shared instances of a ConstantItem subclass. Each
' private constructor adds its new instance to the shared Items collection, and GetItems returns
' that collection.
Imports LibCommon.Constant

Namespace LocalConstant
    Public NotInheritable Class ReadFileType
        Inherits ConstantItem

#Region "定数"

        ''' <summary>
        ''' Must stay above the instance fields, because shared fields initialize in textual order;
        ''' otherwise Items would be Nothing when the constructors call Add.
        ''' </summary>
        Public Shared ReadOnly Items As New ConstantItemCollection(Of ReadFileType)

#Region "コンポーネント"

        ''' <summary>
        ''' The third argument carries the delimiter character for this file type.
        ''' </summary>
        Public Shared ReadOnly CommaText As New ReadFileType(2, "カンマ区切 テキストファイル", ",")
        Public Shared ReadOnly TabText As New ReadFileType(3, "タブ区切 テキストファイル", ControlChars.Tab)

        '以下、必要な場合は定義していく

#End Region

#Region "その他"

        ''' <summary>
        ''' Other has no delimiter, so it uses the two-argument constructor.
        ''' </summary>
        Public Shared ReadOnly Other As New ReadFileType(9, "その他")

#End Region
#End Region

#Region "コンストラクタ"

        '初期化
        Private Sub New(ByVal cd As Integer, ByVal name As String)
            MyBase.New(cd, name)

            ReadFileType.Items.Add(Me)
        End Sub

        '初期化
        Private Sub New(ByVal cd As Integer, ByVal name As String, ByVal aliasname As String)
            MyBase.New(cd, name, aliasname)

            ReadFileType.Items.Add(Me)
        End Sub

        ''' <summary>
        ''' デフォルトコンストラクタの隠蔽
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub New()

        End Sub
#End Region

#Region "メソッド"

        ''' <summary>
        ''' 定数アイテムを返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function GetItems() As IList
            Return ReadFileType.Items
        End Function

#End Region
    End Class
End Namespace
