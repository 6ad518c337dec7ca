Namespace Tool
    ''' <summary>
    ''' ブラウザ
    ''' </summary>
    Public Class Browser

        ''' <summary>
        ''' Opens url in the default browser. Mono on Linux finds xdg-open for a URL but never runs
        ''' it (Process.Start(url) throws "Cannot find the specified file"), so there xdg-open is
        ''' started by name.
        ''' </summary>
        Public Shared Sub Open(ByVal url As String)
            If Type.GetType("Mono.Runtime") Is Nothing Then
                Process.Start(url)
            Else
                Process.Start("xdg-open", url)
            End If
        End Sub

    End Class
End Namespace
