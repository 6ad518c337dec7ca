' Shared text encodings; Def points to the Shift_JIS instance, so using Def means Shift_JIS.
Namespace Constant
Public Class Enc
    Public Shared ReadOnly ShiftJis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_Jis")
    Public Shared ReadOnly utf8 As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
    Public Shared ReadOnly Def As System.Text.Encoding = ShiftJis
End Class
End Namespace
