Namespace Constant
''' <summary>
''' Both honorifics are "様". Callers pick one by role.
''' </summary>
Public NotInheritable Class Tok

    ''' <summary>
    ''' デフォルト敬正
    ''' </summary>
    ''' <remarks></remarks>
    Public Const DefaultKeisho As String = "様"

    ''' <summary>
    ''' 担当者敬称
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TantoKeisho As String = "様"


End Class
End Namespace
