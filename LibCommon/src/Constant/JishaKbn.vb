' Two kinds, text and image, coded 1 and 2. Each constructor adds its instance to Items, so
' reading XML can find the item by its code.
Namespace Constant
Public NotInheritable Class JishaKbn
    Inherits ConstantItem

    Public Shared ReadOnly Items As New ConstantItemCollection(Of JishaKbn)

    Public Shared ReadOnly Text As New JishaKbn(1, "テキスト")
    Public Shared ReadOnly Image As New JishaKbn(2, "イメージ")

    ''' <summary>
    '''  コンストラクタ
    ''' </summary>
    ''' <param name="name"></param>
    ''' <remarks></remarks>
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
