Namespace Constant
Public NotInheritable Class OpenKbn
    Inherits ConstantItem


    ''' <summary>
    ''' Right and Top share code 1, and Left and Bottom share code 2. So GetItem(1) returns Right,
    ''' Top.Equals(Right) is True, and reading code 1 gives Right's name.
    ''' </summary>
    Public Shared ReadOnly Items As New ConstantItemCollection(Of OpenKbn)


    ''' <summary>
    ''' 右開き
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Right As New OpenKbn(1, "右開き")
    ''' <summary>
    ''' 左開き
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Left As New OpenKbn(2, "左開き")


    ''' <summary>
    ''' 上開き
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Top As New OpenKbn(1, "上開き")
    ''' <summary>
    ''' 下開き
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Bottom As New OpenKbn(2, "下開き")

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
