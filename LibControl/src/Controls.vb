''' <summary>
''' The project's own Windows Forms controls. The forms use them as their base classes; the input
''' controls can move the focus on Enter, and the text box limits its input by Shift_JIS bytes.
''' </summary>
Public Class CsForm
    Inherits Form
End Class

Public Class CsButton
    Inherits Button

    ''' <summary>
    ''' Mono draws no text in a button whose text area is lower than one line (a 20 px button with
    ''' bold 9 pt text); there the text area takes in the one pixel that the padding leaves.
    ''' </summary>
    Public Sub New()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Padding = New Padding(-1)
    End Sub
End Class

Public Class CsLabel
    Inherits Label
End Class

Public Class CsLinkLabel
    Inherits LinkLabel
End Class

Friend Module EnterKey
    ''' <summary>Moves the focus to the next control when Enter is pressed and the control asks for it.</summary>
    Friend Function ToNextControl(ByVal ctl As Control, ByVal isEnterToNextControl As Boolean, ByVal keyData As Keys) As Boolean
        If Not isEnterToNextControl OrElse keyData <> Keys.Enter Then Return False
        Dim container As Control = If(CType(ctl.FindForm(), Control), ctl.Parent)
        Return container IsNot Nothing AndAlso container.SelectNextControl(ctl, True, True, True, True)
    End Function
End Module

Public Class CsTextBox
    Inherits TextBox

    Public Property IsEnterToNextControl As Boolean

    ''' <summary>The most Shift_JIS bytes the text may hold; 0 sets no limit.</summary>
    Public Property MaxByteLength As Integer

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Return ToNextControl(Me, IsEnterToNextControl, keyData) OrElse MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        ' A typed character that would pass the limit is refused.
        If MaxByteLength > 0 AndAlso Not Char.IsControl(e.KeyChar) Then
            Dim rest As String = Text.Remove(SelectionStart, SelectionLength)
            If LibCommon.Tool.Character.GetBytes(rest & e.KeyChar) > MaxByteLength Then e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' Pasted or converted text is cut to the limit.
        If MaxByteLength > 0 AndAlso LibCommon.Tool.Character.GetBytes(Text) > MaxByteLength Then
            Dim cut As String = Text
            Do While LibCommon.Tool.Character.GetBytes(cut) > MaxByteLength
                cut = cut.Substring(0, cut.Length - 1)
            Loop
            Text = cut
            SelectionStart = cut.Length
            Return
        End If
        MyBase.OnTextChanged(e)
    End Sub
End Class

Public Class CsComboBox
    Inherits ComboBox

    Public Property IsEnterToNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Return ToNextControl(Me, IsEnterToNextControl, keyData) OrElse MyBase.ProcessDialogKey(keyData)
    End Function
End Class

Public Class CsRadioButton
    Inherits RadioButton

    Public Property IsEnterToNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Return ToNextControl(Me, IsEnterToNextControl, keyData) OrElse MyBase.ProcessDialogKey(keyData)
    End Function
End Class

Public Class CsCheckBox
    Inherits CheckBox

    Public Property IsEnterToNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Return ToNextControl(Me, IsEnterToNextControl, keyData) OrElse MyBase.ProcessDialogKey(keyData)
    End Function
End Class

Public Class CsNumericUpDown
    Inherits NumericUpDown

    Public Property IsEnterToNextControl As Boolean

    ''' <summary>Mono shows no text in a right-aligned up-down box, so there the text stays left.</summary>
    Public Shadows Property TextAlign As HorizontalAlignment
        Get
            Return MyBase.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            MyBase.TextAlign = If(Type.GetType("Mono.Runtime") Is Nothing, value, HorizontalAlignment.Left)
        End Set
    End Property

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Return ToNextControl(Me, IsEnterToNextControl, keyData) OrElse MyBase.ProcessDialogKey(keyData)
    End Function
End Class
