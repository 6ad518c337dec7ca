' Holds the button background images for three states (active, not selected and disabled), each
' loaded once into a shared field.
Imports System.Drawing

Namespace LocalConstant
    Public NotInheritable Class Button
        '通常時
        Public Shared ActiveBackGroundImage As Image = My.Resources.btn_orange
        '非選択時
        Public Shared NotActiveBackGroundImage As Image = My.Resources.btn_blue
        '使用不可
        Public Shared DisableBackGroundImage As Image = My.Resources.btn_white
    End Class
End Namespace
