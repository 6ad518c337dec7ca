' A SOAP client for a web service with four operations, each keyed by an integer index or taking
' no argument: read an index, check whether an index exists, fetch a string for an index, and
' fetch a byte array for an index. Each operation has a blocking form that calls Invoke and two
' asynchronous overloads that call InvokeAsync with a callback created on first use. The callback
' wraps the base InvokeCompletedEventArgs in a typed event-args class and raises the matching
' Completed event. The constructor reads the endpoint from application settings. The shadowed Url
' and UseDefaultCredentials properties share one flag, so that default credentials switched on
' automatically for a localhost endpoint are switched off again when the URL moves to another
' host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsCommercial

    ''' <summary>
    ''' The binding name and namespace given here must match the service description, or the SOAP
    ''' messages will not line up with what the server expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CommercialSoap", [Namespace]:="http://service.sample-vendor.example")>  _
    Public Class Commercial
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each callback field starts as Nothing and is filled in by the first asynchronous call to
        ''' its operation; later calls reuse the same delegate.
        ''' </summary>
        Private GetCommercialIndexOperationCompleted As System.Threading.SendOrPostCallback

        Private IsExistsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetUrlOperationCompleted As System.Threading.SendOrPostCallback

        Private GetImageOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This flag is False only after the constructor has turned on default credentials for a
        ''' localhost endpoint. Any assignment through the UseDefaultCredentials property sets it to
        ''' True, which makes the Url setter leave credentials alone from then on.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter below, not straight to the base
            ' property.
            Me.Url = My.MySettings.Default.HansokuDmMaker_WsCommercial_Commercial
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The property setter marks the flag True, so the next line must run after it to
                ' reset the flag to False; reversing the two lines would lose the automatic state.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base property only for references typed as Commercial. Setting Url
        ''' through a SoapHttpClientProtocol reference skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. Moving from localhost:8080 to a remote host on
                ' port 80 clears default credentials. Moving from localhost:8080 to localhost:9000
                ' keeps them. An explicit earlier assignment keeps whatever the caller chose.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to MyBase directly so that the flag is not marked explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Every assignment counts as explicit, even one that sets the value it already has.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event GetCommercialIndexCompleted As GetCommercialIndexCompletedEventHandler

        Public Event IsExistsCompleted As IsExistsCompletedEventHandler

        Public Event GetUrlCompleted As GetUrlCompletedEventHandler

        Public Event GetImageCompleted As GetImageCompletedEventHandler

        ''' <summary>
        ''' Literal, wrapped style: the request body is an element named after the operation in the
        ''' service namespace, with one child element per parameter. The response wraps the return
        ''' value the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/GetCommercialIndex", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCommercialIndex() As Integer
            ' The call blocks until the response arrives. The empty array means no parameters are
            ' sent. A SOAP fault from the server is thrown as a SoapException rather than
            ' returned.
            Dim results() As Object = Me.Invoke("GetCommercialIndex", New Object(-1) {})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub GetCommercialIndexAsync()
            Me.GetCommercialIndexAsync(Nothing)
        End Sub

        Public Overloads Sub GetCommercialIndexAsync(ByVal userState As Object)
            ' The delegate is created once per proxy instance, the first time this operation is
            ' called asynchronously.
            If (Me.GetCommercialIndexOperationCompleted Is Nothing) Then
                Me.GetCommercialIndexOperationCompleted = AddressOf Me.OnGetCommercialIndexOperationCompleted
            End If
            ' The userState object is handed back unchanged in the event args and is the key that
            ' CancelAsync uses to find this call.
            Me.InvokeAsync("GetCommercialIndex", New Object(-1) {}, Me.GetCommercialIndexOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This runs when the call ends, whether it succeeds, fails or is cancelled. Under the
        ''' event-based async pattern it is posted to the synchronization context that was current
        ''' when the call started, such as a UI thread.
        ''' </summary>
        Private Sub OnGetCommercialIndexOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome is dropped, and that includes any error.
            If (Not (Me.GetCommercialIndexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is passed through unread. Errors and cancellation surface
                ' only when a handler reads Result.
                RaiseEvent GetCommercialIndexCompleted(Me, New GetCommercialIndexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/IsExists", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsExists(ByVal idx As Integer) As Boolean
            ' The index is boxed into a one-element parameter array. Its position must match the
            ' parameter order of the service operation.
            Dim results() As Object = Me.Invoke("IsExists", New Object() {idx})
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub IsExistsAsync(ByVal idx As Integer)
            Me.IsExistsAsync(idx, Nothing)
        End Sub

        Public Overloads Sub IsExistsAsync(ByVal idx As Integer, ByVal userState As Object)
            If (Me.IsExistsOperationCompleted Is Nothing) Then
                Me.IsExistsOperationCompleted = AddressOf Me.OnIsExistsOperationCompleted
            End If
            Me.InvokeAsync("IsExists", New Object() {idx}, Me.IsExistsOperationCompleted, userState)
        End Sub

        Private Sub OnIsExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsExistsCompleted(Me, New IsExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/GetUrl", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUrl(ByVal idx As Integer) As String
            ' The first result slot is cast to String. A string missing from the response arrives
            ' as Nothing.
            Dim results() As Object = Me.Invoke("GetUrl", New Object() {idx})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetUrlAsync(ByVal idx As Integer)
            Me.GetUrlAsync(idx, Nothing)
        End Sub

        Public Overloads Sub GetUrlAsync(ByVal idx As Integer, ByVal userState As Object)
            If (Me.GetUrlOperationCompleted Is Nothing) Then
                Me.GetUrlOperationCompleted = AddressOf Me.OnGetUrlOperationCompleted
            End If
            Me.InvokeAsync("GetUrl", New Object() {idx}, Me.GetUrlOperationCompleted, userState)
        End Sub

        Private Sub OnGetUrlOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUrlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUrlCompleted(Me, New GetUrlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/GetImage", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImage(ByVal idx As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetImage", New Object() {idx})
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetImageAsync(ByVal idx As Integer)
            Me.GetImageAsync(idx, Nothing)
        End Sub

        Public Overloads Sub GetImageAsync(ByVal idx As Integer, ByVal userState As Object)
            If (Me.GetImageOperationCompleted Is Nothing) Then
                Me.GetImageOperationCompleted = AddressOf Me.OnGetImageOperationCompleted
            End If
            ' The bytes arrive only through GetImageCompletedEventArgs.Result. Reading Result
            ' throws instead if the call failed or was cancelled.
            Me.InvokeAsync("GetImage", New Object() {idx}, Me.GetImageOperationCompleted, userState)
        End Sub

        Private Sub OnGetImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetImageCompleted(Me, New GetImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancelling a pending call still raises its Completed event, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here, so the constructor
            ' and the Url setter would throw as well.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Holds the raw results array from one asynchronous call and exposes its first slot with its
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCommercialIndexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                ' Throws TargetInvocationException wrapping the call's error, or
                ' InvalidOperationException if the call was cancelled. Because of this, results(0)
                ' is read only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUrlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handlers receive the proxy as sender. Reading e.Result inside a handler rethrows any failure
    ''' of the call.
    ''' </summary>
    Public Delegate Sub GetCommercialIndexCompletedEventHandler(ByVal sender As Object, ByVal e As GetCommercialIndexCompletedEventArgs)

    Public Delegate Sub IsExistsCompletedEventHandler(ByVal sender As Object, ByVal e As IsExistsCompletedEventArgs)

    Public Delegate Sub GetUrlCompletedEventHandler(ByVal sender As Object, ByVal e As GetUrlCompletedEventArgs)

    Public Delegate Sub GetImageCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageCompletedEventArgs)

End Namespace
