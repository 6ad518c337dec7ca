' Three image scaling modes, coded 1 to 3: scale with a fixed aspect ratio, scale to fit the
' frame, or no scaling. Each constant adds itself to Items, which GetItems hands to ReadXml for
' lookup by code.
Namespace Constant
Public NotInheritable Class ImageZoomType
    Inherits ConstantItem

    Public Shared ReadOnly Items As New ConstantItemCollection(Of ImageZoomType)

    Public Shared ReadOnly Kotei As New ImageZoomType(1, "拡大・縮小あり(縦横比固定)")
    Public Shared ReadOnly Waku As New ImageZoomType(2, "拡大・縮小あり(枠に合わせる)")
    Public Shared ReadOnly None As New ImageZoomType(3, "拡大・縮小なし")

    'コンストラクタ
    Private Sub New(ByVal cd As Integer, ByVal name As String)
        MyBase.New(cd, name)
        Items.Add(Me)
    End Sub

    'for XmlSerializer
    Private Sub New()
    End Sub

    Protected Overrides Function GetItems() As System.Collections.IList
        Return Items
    End Function


End Class
End Namespace
