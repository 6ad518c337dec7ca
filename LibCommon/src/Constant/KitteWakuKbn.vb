' Four stamp-frame options coded 0 to 3: none, frame only, and two postage-payment markings. Code
' 0 is also the Cd of an instance made by the parameterless constructor, so such an instance
' equals None by code until ReadXml fills it.
Namespace Constant
Public NotInheritable Class KitteWakuKbn
    Inherits ConstantItem

    ''' <summary>
    ''' コンボボックスバインディング用リスト
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Items As New ConstantItemCollection(Of KitteWakuKbn)

    Public Shared ReadOnly None As New KitteWakuKbn(0, "なし")
    Public Shared ReadOnly Waku As New KitteWakuKbn(1, "枠のみ")
    Public Shared ReadOnly Betuno As New KitteWakuKbn(2, "料金別納")
    Public Shared ReadOnly Kouno As New KitteWakuKbn(3, "料金後納")

    ''' <summary>
    '''  コンストラクタ
    ''' </summary>
    ''' <param name="name"></param>
    ''' <remarks></remarks>
    Private Sub New(ByVal cd As Integer, ByVal name As String)
        MyBase.New(cd, name)
        ' Registration follows declaration order, so Items lists None, Waku, Betuno and Kouno in
        ' that sequence.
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
