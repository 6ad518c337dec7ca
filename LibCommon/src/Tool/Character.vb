Namespace Tool
    ''' <summary>
    ''' 文字
    ''' </summary>
    Public Class Character

        ''' <summary>Shift_JIS のバイト数（半角 1、全角 2）を返します</summary>
        Public Shared Function GetBytes(ByVal value As String) As Integer
            If value Is Nothing Then Return 0
            Return Constant.Enc.ShiftJis.GetByteCount(value)
        End Function

    End Class
End Namespace
