' Defines a fixed set of source systems as shared instances of a ConstantItem subclass. Each one
' adds itself to Items when it is constructed, and GetItems returns that list.
Imports LibCommon.Constant

Namespace LocalConstant
    Public NotInheritable Class ReadSystemType
        Inherits ConstantItem

#Region "定数"

        ''' <summary>
        ''' Declared before the instances so it already exists when their constructors call Add.
        ''' </summary>
        Public Shared ReadOnly Items As New ConstantItemCollection(Of ReadSystemType)

#Region "コンポーネント"

        Public Shared ReadOnly Yayoi As New ReadSystemType(1, "弥生会計")
        Public Shared ReadOnly Bugyo As New ReadSystemType(2, "勘定奉行")
        Public Shared ReadOnly Pca As New ReadSystemType(3, "PCA 商魂")

        '以下、必要な場合は定義していく

#End Region

#Region "その他"

        ''' <summary>
        ''' Code 9 is kept apart from codes 1 to 3, which leaves room for new systems.
        ''' </summary>
        Public Shared ReadOnly Other As New ReadSystemType(9, "その他")

#End Region
#End Region

#Region "コンストラクタ"

        '初期化
        Private Sub New(ByVal cd As Integer, ByVal name As String)
            MyBase.New(cd, name)

            ReadSystemType.Items.Add(Me)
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
            Return ReadSystemType.Items
        End Function

#End Region
    End Class
End Namespace
