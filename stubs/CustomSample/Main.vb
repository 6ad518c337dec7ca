''' <summary>
''' Example customisation library, standing in for a customer's own one. The settings step's
''' customise button loads CustomSample.dll from beside the exe, creates CustomSample.Main and
''' calls CustomStart.
''' </summary>
Public Class Main

    Public Function CustomStart() As String
        MessageBox.Show("カスタマイズ処理を実行しました。", "CustomSample", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return String.Empty
    End Function

End Class
