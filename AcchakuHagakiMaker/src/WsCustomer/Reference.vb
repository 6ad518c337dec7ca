' A SOAP client for a customer service with three operations: look up a customer by an email and a
' password, look up a customer by an integer id, and DecrimentPrnSuu, which sends an id and an
' integer count. All three return a CustomerInfo, a class with six properties that the XML
' serializer fills from the response. Each operation has a blocking form that calls Invoke and
' asynchronous overloads that route completion through a callback created on first use, which then
' raises a typed Completed event. The constructor takes the endpoint from settings. The shadowed
' Url and UseDefaultCredentials properties share a flag that decides whether automatically enabled
' default credentials are dropped when the endpoint leaves localhost.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsCustomer

    ''' <summary>
    ''' The binding name and namespace must match the service description for the SOAP requests to
    ''' be accepted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CustomerSoap", [Namespace]:="http://service.sample-vendor.example")>  _
    Public Class Customer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The three callback fields are each set on the first asynchronous call to their operation
        ''' and then reused for the life of the proxy.
        ''' </summary>
        Private GetCustomerByUserIdOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCustomerByCustomerIdOperationCompleted As System.Threading.SendOrPostCallback

        Private DecrimentPrnSuuOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials are on because the constructor found a localhost
        ''' endpoint on port 1024 or higher. Any assignment through UseDefaultCredentials makes it
        ''' True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter, which checks the current base URL before
            ' replacing it.
            Me.Url = My.MySettings.Default.HansokuDmMaker_WsCustomer_Customer
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the property marks the flag explicit, so the next line has to follow it
                ' to restore False. Otherwise a later move to a remote URL would keep default
                ' credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is True, so changing Url never touches
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows applies only when the member is reached through a Customer reference. Access
        ''' through the base type skips the check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the current URL is localhost:5000, the flag is False, and the new value
                ' is a remote host, so default credentials are cleared. If the new value is also a
                ' localhost port of 1024 or higher, nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to the base property directly so the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Each assignment marks the choice as explicit, even one that sets the same value again.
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

        Public Event GetCustomerByUserIdCompleted As GetCustomerByUserIdCompletedEventHandler

        Public Event GetCustomerByCustomerIdCompleted As GetCustomerByCustomerIdCompletedEventHandler

        Public Event DecrimentPrnSuuCompleted As DecrimentPrnSuuCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/GetCustomerByUserId", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerByUserId(ByVal sEmail As String, ByVal sPswd As String) As CustomerInfo
            ' The email and password are sent as the two child elements of the request, in this
            ' order. The call blocks until the response arrives, and a SOAP fault is thrown as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("GetCustomerByUserId", New Object() {sEmail, sPswd})
            ' The response element is deserialized into CustomerInfo before this cast. The cast
            ' itself converts nothing.
            Return CType(results(0),CustomerInfo)
        End Function

        Public Overloads Sub GetCustomerByUserIdAsync(ByVal sEmail As String, ByVal sPswd As String)
            Me.GetCustomerByUserIdAsync(sEmail, sPswd, Nothing)
        End Sub

        Public Overloads Sub GetCustomerByUserIdAsync(ByVal sEmail As String, ByVal sPswd As String, ByVal userState As Object)
            ' The delegate is created lazily and only once per proxy instance.
            If (Me.GetCustomerByUserIdOperationCompleted Is Nothing) Then
                Me.GetCustomerByUserIdOperationCompleted = AddressOf Me.OnGetCustomerByUserIdOperationCompleted
            End If
            ' The userState object comes back in the event args and identifies this call to
            ' CancelAsync.
            Me.InvokeAsync("GetCustomerByUserId", New Object() {sEmail, sPswd}, Me.GetCustomerByUserIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetCustomerByUserIdOperationCompleted(ByVal arg As Object)
            ' With no handler attached, both the result and any error of the call are dropped.
            If (Not (Me.GetCustomerByUserIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed through unread. Failures surface only when a handler reads
                ' Result.
                RaiseEvent GetCustomerByUserIdCompleted(Me, New GetCustomerByUserIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/GetCustomerByCustomerId", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerByCustomerId(ByVal iCustomerId As Integer) As CustomerInfo
            ' The integer id is boxed into a one-element parameter array matching the service
            ' operation.
            Dim results() As Object = Me.Invoke("GetCustomerByCustomerId", New Object() {iCustomerId})
            Return CType(results(0),CustomerInfo)
        End Function

        Public Overloads Sub GetCustomerByCustomerIdAsync(ByVal iCustomerId As Integer)
            Me.GetCustomerByCustomerIdAsync(iCustomerId, Nothing)
        End Sub

        Public Overloads Sub GetCustomerByCustomerIdAsync(ByVal iCustomerId As Integer, ByVal userState As Object)
            If (Me.GetCustomerByCustomerIdOperationCompleted Is Nothing) Then
                Me.GetCustomerByCustomerIdOperationCompleted = AddressOf Me.OnGetCustomerByCustomerIdOperationCompleted
            End If
            Me.InvokeAsync("GetCustomerByCustomerId", New Object() {iCustomerId}, Me.GetCustomerByCustomerIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetCustomerByCustomerIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerByCustomerIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCustomerByCustomerIdCompleted(Me, New GetCustomerByCustomerIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.sample-vendor.example/DecrimentPrnSuu", RequestNamespace:="http://service.sample-vendor.example", ResponseNamespace:="http://service.sample-vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DecrimentPrnSuu(ByVal iCustomerId As Integer, ByVal iPrnSuu As Integer) As CustomerInfo
            ' Both integers go into the request in this order: id first, then the count. Swapping
            ' them would send the values under the wrong elements.
            Dim results() As Object = Me.Invoke("DecrimentPrnSuu", New Object() {iCustomerId, iPrnSuu})
            Return CType(results(0),CustomerInfo)
        End Function

        Public Overloads Sub DecrimentPrnSuuAsync(ByVal iCustomerId As Integer, ByVal iPrnSuu As Integer)
            Me.DecrimentPrnSuuAsync(iCustomerId, iPrnSuu, Nothing)
        End Sub

        Public Overloads Sub DecrimentPrnSuuAsync(ByVal iCustomerId As Integer, ByVal iPrnSuu As Integer, ByVal userState As Object)
            If (Me.DecrimentPrnSuuOperationCompleted Is Nothing) Then
                Me.DecrimentPrnSuuOperationCompleted = AddressOf Me.OnDecrimentPrnSuuOperationCompleted
            End If
            ' The asynchronous form sends the same two parameters in the same order as the
            ' blocking form above.
            Me.InvokeAsync("DecrimentPrnSuu", New Object() {iCustomerId, iPrnSuu}, Me.DecrimentPrnSuuOperationCompleted, userState)
        End Sub

        Private Sub OnDecrimentPrnSuuOperationCompleted(ByVal arg As Object)
            If (Not (Me.DecrimentPrnSuuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DecrimentPrnSuuCompleted(Me, New DecrimentPrnSuuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A cancelled call still raises its Completed event, with Cancelled set to True, and
        ''' reading Result then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address throws UriFormatException. That exception reaches
            ' callers of the constructor and of the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' The XML serializer matches response elements in this namespace to the public properties by
    ''' name. A property whose element is missing keeps its default value.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.sample-vendor.example"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082")>  _
    Public Class CustomerInfo

        ''' <summary>
        ''' Each backing field holds a value copied in from the response. The class has no
        ''' validation or derived state.
        ''' </summary>
        Private customerIdField As Integer

        Private csRankKbnField As Integer

        ''' <summary>
        ''' If the response has no element for this date, the field keeps its default Date value,
        ''' which is January 1 of year 1.
        ''' </summary>
        Private csRankKigenDateField As Date

        Private kokokuNotDispFlgField As Boolean

        Private messageFlgField As Boolean

        ''' <summary>
        ''' An Integer that is simply copied in from the response. Nothing in this class limits its
        ''' range.
        ''' </summary>
        Private canPrnSuuField As Integer

        Public Property CustomerId() As Integer
            Get
                Return Me.customerIdField
            End Get
            Set
                Me.customerIdField = value
            End Set
        End Property

        Public Property CsRankKbn() As Integer
            Get
                Return Me.csRankKbnField
            End Get
            Set
                Me.csRankKbnField = value
            End Set
        End Property

        Public Property CsRankKigenDate() As Date
            Get
                Return Me.csRankKigenDateField
            End Get
            Set
                Me.csRankKigenDateField = value
            End Set
        End Property

        Public Property KokokuNotDispFlg() As Boolean
            Get
                Return Me.kokokuNotDispFlgField
            End Get
            Set
                Me.kokokuNotDispFlgField = value
            End Set
        End Property

        Public Property MessageFlg() As Boolean
            Get
                Return Me.messageFlgField
            End Get
            Set
                Me.messageFlgField = value
            End Set
        End Property

        Public Property CanPrnSuu() As Integer
            Get
                Return Me.canPrnSuuField
            End Get
            Set
                Me.canPrnSuuField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps the raw results array from one asynchronous customer lookup together with its error,
    ''' cancel flag and userState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerByUserIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As CustomerInfo
            Get
                ' Throws TargetInvocationException wrapping the call's error, or
                ' InvalidOperationException after cancellation, so results(0) is read only on
                ' success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CustomerInfo)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerByCustomerIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As CustomerInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' The same guard applies here: the first result slot is cast to CustomerInfo only
                ' after a successful call.
                Return CType(Me.results(0),CustomerInfo)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DecrimentPrnSuuCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As CustomerInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' This Result also returns a CustomerInfo, following the same rule as the two
                ' lookup operations.
                Return CType(Me.results(0),CustomerInfo)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handlers get the proxy as sender and must read e.Result to see the customer or the failure
    ''' of the call.
    ''' </summary>
    Public Delegate Sub GetCustomerByUserIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerByUserIdCompletedEventArgs)

    Public Delegate Sub GetCustomerByCustomerIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerByCustomerIdCompletedEventArgs)

    Public Delegate Sub DecrimentPrnSuuCompletedEventHandler(ByVal sender As Object, ByVal e As DecrimentPrnSuuCompletedEventArgs)

End Namespace
