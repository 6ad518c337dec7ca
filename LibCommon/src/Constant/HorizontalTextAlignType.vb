' Three horizontal text alignment constants (left, center and right), coded 1 to 3. Each
' constructor call adds its instance to the shared Items list, so Items holds them in declaration
' order. GetItems returns Items, which ReadXml searches by code.
Namespace Constant
Public NotInheritable Class HorizontalTextAlignType

    Inherits ConstantItem

    'コンボボックス用定数一覧
    Public Shared ReadOnly Items As New ConstantItemCollection(Of HorizontalTextAlignType)

    ''' <summary>
    ''' 左寄せ
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Left As New HorizontalTextAlignType(1, "左寄せ")

    ''' <summary>
    ''' 中央寄せ
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Center As New HorizontalTextAlignType(2, "中央寄せ")

    ''' <summary>
    ''' 右寄せ
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Right As New HorizontalTextAlignType(3, "右寄せ")


    Private Sub New(ByVal cd As Integer, ByVal name As String)
        MyBase.New(cd, name)
        ' Only this constructor adds to Items; an instance made by the parameterless constructor
        ' is never added.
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
