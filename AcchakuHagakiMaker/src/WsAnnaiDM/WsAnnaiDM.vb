' Client proxy for a SOAP web service with two parameterless operations, GetAnnai returning a
' string and GetAnnaiLink returning a string array, each callable synchronously or asynchronously.
' The asynchronous forms go through InvokeAsync with a callback created once per operation, and
' that callback raises the matching Completed event with an event-args object whose Result
' rethrows any error. The endpoint comes from the application's settings, and the Url and
' UseDefaultCredentials wrappers keep default credentials on only for a localhost endpoint unless
' the caller set them explicitly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace WsAnnaiDM

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="AnnaiDMSoap", [Namespace]:="http://service.dm-annai.example")> _
    Public Class AnnaiDM
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first async call and reused, so repeated calls share one callback.
        ''' </summary>
        Private GetAnnaiOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAnnaiLinkOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once credentials were chosen explicitly or the endpoint is not local; while it is
        ''' False, moving Url off localhost turns default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' A local endpoint with port 1024 or higher turns on default credentials without
            ' marking them as explicitly set.
            Me.Url = Global.AcchakuHagakiMaker.My.MySettings.Default.HansokuDmMaker_WsAnnaiDM_AnnaiDM
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' Only the automatic setting is undone: going from localhost:8080 to a remote host
                ' clears default credentials, but not if a caller had set UseDefaultCredentials
                ' itself.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment, even False, marks the choice as explicit, so later Url
                ' changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        '''<remarks/>
        Public Event GetAnnaiCompleted As GetAnnaiCompletedEventHandler

        '''<remarks/>
        Public Event GetAnnaiLinkCompleted As GetAnnaiLinkCompletedEventHandler

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.dm-annai.example/GetAnnai", RequestNamespace:="http://service.dm-annai.example", ResponseNamespace:="http://service.dm-annai.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAnnai() As String
            ' The operation takes no arguments, so an empty object array is passed, and the first
            ' returned value is the string result.
            Dim results() As Object = Me.Invoke("GetAnnai", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub GetAnnaiAsync()
            Me.GetAnnaiAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetAnnaiAsync(ByVal userState As Object)
            If (Me.GetAnnaiOperationCompleted Is Nothing) Then
                Me.GetAnnaiOperationCompleted = AddressOf Me.OnGetAnnaiOperationCompleted
            End If
            ' userState is handed back in the completion event and is also the key CancelAsync
            ' uses to cancel this call.
            Me.InvokeAsync("GetAnnai", New Object(-1) {}, Me.GetAnnaiOperationCompleted, userState)
        End Sub

        Private Sub OnGetAnnaiOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed; otherwise the result is
            ' dropped.
            If (Not (Me.GetAnnaiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAnnaiCompleted(Me, New GetAnnaiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.dm-annai.example/GetAnnaiLink", RequestNamespace:="http://service.dm-annai.example", ResponseNamespace:="http://service.dm-annai.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAnnaiLink() As String()
            Dim results() As Object = Me.Invoke("GetAnnaiLink", New Object(-1) {})
            ' Same pattern as GetAnnai, except that the first result is cast to a string array.
            Return CType(results(0), String())
        End Function

        '''<remarks/>
        Public Overloads Sub GetAnnaiLinkAsync()
            Me.GetAnnaiLinkAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetAnnaiLinkAsync(ByVal userState As Object)
            If (Me.GetAnnaiLinkOperationCompleted Is Nothing) Then
                Me.GetAnnaiLinkOperationCompleted = AddressOf Me.OnGetAnnaiLinkOperationCompleted
            End If
            Me.InvokeAsync("GetAnnaiLink", New Object(-1) {}, Me.GetAnnaiLinkOperationCompleted, userState)
        End Sub

        Private Sub OnGetAnnaiLinkOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAnnaiLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAnnaiLinkCompleted(Me, New GetAnnaiLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty URLs count as non-local, and any other text is parsed as an absolute
            ' URI, so a relative or malformed value throws UriFormatException.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetAnnaiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so handlers should check Error and
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetAnnaiLinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary()
                ' Same check as above before returning the string array.
                Return CType(Me.results(0), String())
            End Get
        End Property
    End Class

    Public Delegate Sub GetAnnaiCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnnaiCompletedEventArgs)

    Public Delegate Sub GetAnnaiLinkCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnnaiLinkCompletedEventArgs)

End Namespace
