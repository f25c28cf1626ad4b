Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SynergyWebReference
    
    ''' <summary>
    ''' SOAP client for publishing a solution to a partner. Publish blocks until the response
    ''' arrives, while PublishAsync returns at once and reports its result through PublishCompleted.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SynergyServicesHttpBinding", [Namespace]:="http://service.raptor.mustang.galdalor.com")>  _
    Public Class SynergyServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback created on the first asynchronous call and reused for every later one.
        ''' </summary>
        Private PublishOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as chosen. While it is False, the Url
        ''' setter may switch default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = "http://services.example/raptor/RaptorServices"
            ' Default credentials are switched on automatically only for a service on localhost.
            ' The default address is not local, so the Else branch runs and marks the setting as
            ' chosen, which stops the Url setter from ever changing it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials that were switched on automatically for a local service are
                ' switched off when the address moves to a non-local host. If the caller set
                ' UseDefaultCredentials themselves, their choice is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, marks the setting as chosen by the
                ' caller.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event PublishCompleted As PublishCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://service.raptor.mustang.galdalor.com", ResponseNamespace:="http://service.raptor.mustang.galdalor.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Publish(ByVal Solution As String, ByVal PartnerId As String) As <System.Xml.Serialization.XmlElementAttribute("out")> ServiceResponse
            ' Sends the solution and partner id as one wrapped SOAP request. The first element of
            ' the returned array is the deserialized ServiceResponse.
            Dim results() As Object = Me.Invoke("Publish", New Object() {Solution, PartnerId})
            Return CType(results(0),ServiceResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PublishAsync(ByVal Solution As String, ByVal PartnerId As String)
            Me.PublishAsync(Solution, PartnerId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PublishAsync(ByVal Solution As String, ByVal PartnerId As String, ByVal userState As Object)
            If (Me.PublishOperationCompleted Is Nothing) Then
                Me.PublishOperationCompleted = AddressOf Me.OnPublishOperationCompleted
            End If
            ' userState comes back in the completed event's arguments. It is also the key that
            ' CancelAsync uses to cancel this particular call.
            Me.InvokeAsync("Publish", New Object() {Solution, PartnerId}, Me.PublishOperationCompleted, userState)
        End Sub
        
        Private Sub OnPublishOperationCompleted(ByVal arg As Object)
            ' With no handlers attached, the result of the call is dropped, including any error it
            ' carried.
            If (Not (Me.PublishCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PublishCompleted(Me, New PublishCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending asynchronous call that was started with the same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Local means host localhost in any letter case with a port of 1024 or above. Host
        ''' localhost on port 8080 passes, while localhost on the default port 80 does not. An
        ''' address the Uri constructor cannot parse throws a UriFormatException.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal checkUrl As String) As Boolean
            If ((checkUrl Is Nothing)  _
                        OrElse (checkUrl Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(checkUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.raptor.mustang.galdalor.com"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute()>  _
    Public Class ServiceResponse
        
        ''' <summary>
        ''' May be Nothing, because the element is nullable in the response.
        ''' </summary>
        Private failureDetailsField As String
        
        ''' <summary>
        ''' A response without a status element leaves this field at its zero value, which is
        ''' SUCCESS.
        ''' </summary>
        Private statusField As ReturnStatus
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FailureDetails() As String
            Get
                Return Me.failureDetailsField
            End Get
            Set
                Me.failureDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As ReturnStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PublishCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the asynchronous call. When the call succeeded, the first element is the
        ''' ServiceResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ServiceResponse
            Get
                ' Throws when the call failed or was cancelled, so Result only returns after a
                ' successful call. Handlers can check Error or Cancelled first to avoid the
                ' exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ServiceResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub PublishCompletedEventHandler(ByVal sender As Object, ByVal e As PublishCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.raptor.mustang.galdalor.com")>  _
    Public Enum ReturnStatus
        
        '''<remarks/>
        SUCCESS
        
        '''<remarks/>
        FAIL
    End Enum
End Namespace
