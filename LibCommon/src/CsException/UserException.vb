' An exception that carries a message, which can optionally be built by inserting one replacement
' string into a format placeholder.
Namespace CsException
Public Class UserException
    Inherits Exception

    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub

    Public Sub New(ByVal msg As String, ByVal replace As String)

        MyBase.New(String.Format(msg, replace))
    End Sub
End Class
End Namespace
