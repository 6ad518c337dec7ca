' Three mail classes, coded 0 to 2: ordinary mail and two advertising mail speeds. Each
' constructor adds its instance to the shared Items list that GetItems returns for XML lookup.
Namespace Constant
Public NotInheritable Class PostType

    Inherits ConstantItem

    Public Shared ReadOnly Items As New ConstantItemCollection(Of PostType)


    ''' <summary>
    ''' 通常
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Tujo As New PostType(0, "通常郵便")

    ''' <summary>
    ''' 広告３日
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Kokoku3 As New PostType(1, "広告郵便３日程度")

    ''' <summary>
    ''' 広告７日
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Kokoku7 As New PostType(2, "広告郵便７日程度")


    'コンストラクタ
    Private Sub New(ByVal cd As Integer, ByVal name As String)

        MyBase.New(cd, name)
        ' Items ends up in declaration order: Tujo, Kokoku3, Kokoku7. Tujo's code 0 is also the Cd
        ' of an instance made by the parameterless constructor before ReadXml sets it.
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
