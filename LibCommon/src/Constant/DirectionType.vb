' Defines the four fixed postcard orientation constants, coded 1 to 4. Each call to the coded
' constructor adds the new instance to the shared Items list, and ReadXml searches that list
' through GetItems.
Namespace Constant
Public NotInheritable Class DirectionType

    Inherits ConstantItem

    'コンボボックス用定数一覧
    Public Shared ReadOnly Items As New ConstantItemCollection(Of DirectionType)

    Public Shared ReadOnly AcchakuTate As New DirectionType(1, "圧着ハガキ 縦")
    Public Shared ReadOnly AcchakuYoko As New DirectionType(2, "圧着ハガキ 横")
    Public Shared ReadOnly TsujoTate As New DirectionType(3, "通常ハガキ 縦")
    Public Shared ReadOnly TsujoYoko As New DirectionType(4, "通常ハガキ 横")

    Private Sub New(ByVal cd As Integer, ByVal name As String)
        MyBase.New(cd, name)
        ' Items is declared above the instances, so shared initializers have already created it
        ' when each instance adds itself.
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
