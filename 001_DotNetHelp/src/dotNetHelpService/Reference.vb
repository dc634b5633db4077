' Client proxy for a SOAP web service. Each remote operation is offered in three forms: a blocking
' call through Invoke, a Begin/End pair through BeginInvoke/EndInvoke, and an event-based Async
' method through InvokeAsync that ends by raising a matching Completed event. Every form gets back
' an object array from the base protocol class and casts element 0 to the declared return type.
' The shadowed Url and UseDefaultCredentials properties share the
' useDefaultCredentialsSetExplicitly flag. Through it, default credentials that the constructor
' switched on for a localhost address are switched off again when the proxy is pointed at a
' non-local address, unless the caller set them. DataField is the name/value pair carried in
' EditItem's Fields array.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace dotNetHelpService
    
    ''' <summary>
    ''' WebServiceBinding names the binding and XML namespace used for every SOAP message this proxy
    ''' sends. XmlInclude of the DataField array type lets the XML serializer handle such an array
    ''' when it appears in a slot declared as Object, such as DataField.Value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="dotNetHelpServiceSoap", [Namespace]:="http://telvovan.ru/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DataField()))>  _
    Public Class dotNetHelpService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This and the seven fields below each hold the delegate to the matching
        ''' On...OperationCompleted handler. Each stays Nothing until the first ...Async call of its
        ''' operation, and that delegate is then reused for every later call on the same proxy
        ''' instance.
        ''' </summary>
        Private EditItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdatesTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthorizateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemPWDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangePWDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only in one case: the constructor switched default credentials on by itself
        ''' because the URL is local. Any assignment through the shadowed UseDefaultCredentials
        ''' property, or construction with a non-local URL, makes it True. The Url setter reads it
        ''' to decide whether it may undo the automatic choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url property below, so its credential rule is applied
            ' to this first assignment too.
            Me.Url = My.MySettings.Default.VBHelp_localhost_Pub
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above: the shadowed setter has just set the flag to
                ' True, and resetting it here marks the credentials as automatic so a later Url
                ' change may revert them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url only when the proxy is used through a variable of this
        ''' class's type; a reference typed as the base class reaches the base property and skips
        ''' the credential rule. Example: constructed on localhost:8080 (credentials on, flag
        ''' False), then set to a remote host, the condition holds and credentials go off. A move to
        ''' another localhost port, or any move after the caller set UseDefaultCredentials, leaves
        ''' them as they are.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Tests the current base URL before the assignment at the end of the setter.
                ' Reordering would test the new value twice and the rule would never fire.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, True or False, marks the credential choice as the caller's, so
        ''' later Url changes will not override it.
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
        
        ''' <summary>
        ''' The Completed events are raised only for calls started with the ...Async methods.
        ''' Synchronous calls and Begin/End calls never raise them.
        ''' </summary>
        Public Event EditItemCompleted As EditItemCompletedEventHandler
        
        Public Event GetUpdatesTableCompleted As GetUpdatesTableCompletedEventHandler
        
        Public Event SendErrorCompleted As SendErrorCompletedEventHandler
        
        Public Event RegUserCompleted As RegUserCompletedEventHandler
        
        Public Event AuthorizateCompleted As AuthorizateCompletedEventHandler
        
        Public Event RemPWDCompleted As RemPWDCompletedEventHandler
        
        Public Event ChangePWDCompleted As ChangePWDCompletedEventHandler
        
        Public Event CheckAccessCompleted As CheckAccessCompletedEventHandler
        
        ''' <summary>
        ''' Sends TableName, Fields and userTicket as elements of a wrapped document-literal
        ''' request. XmlArrayItem with IsNullable False means Nothing entries in Fields are not
        ''' written as nil-marked elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/EditItem", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EditItem(ByVal TableName As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal Fields() As DataField, ByVal userTicket As Ticket) As Result
            ' Invoke blocks until the response arrives and maps the object array to this method's
            ' parameters by position, so the array order must match the parameter list. A SOAP
            ' fault from the server surfaces as an exception thrown here.
            Dim results() As Object = Me.Invoke("EditItem", New Object() {TableName, Fields, userTicket})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The returned IAsyncResult must later be passed
        ''' to EndEditItem, and callback and asyncState are handed back through it.
        ''' </summary>
        Public Function BeginEditItem(ByVal TableName As String, ByVal Fields() As DataField, ByVal userTicket As Ticket, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EditItem", New Object() {TableName, Fields, userTicket}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the call has not finished yet and rethrows any error raised during
        ''' the call. The returned array is read the same way as in the synchronous form.
        ''' </summary>
        Public Function EndEditItem(ByVal asyncResult As System.IAsyncResult) As Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the caller cannot tell this
        ''' call apart from others of the same operation in the Completed event.
        ''' </summary>
        Public Overloads Sub EditItemAsync(ByVal TableName As String, ByVal Fields() As DataField, ByVal userTicket As Ticket)
            Me.EditItemAsync(TableName, Fields, userTicket, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync captures the caller's synchronization context and posts the completion
        ''' delegate back to it. On a UI thread, the Completed event is therefore raised on that
        ''' thread. userState travels unchanged into the event args and is the key CancelAsync uses.
        ''' </summary>
        Public Overloads Sub EditItemAsync(ByVal TableName As String, ByVal Fields() As DataField, ByVal userTicket As Ticket, ByVal userState As Object)
            If (Me.EditItemOperationCompleted Is Nothing) Then
                Me.EditItemOperationCompleted = AddressOf Me.OnEditItemOperationCompleted
            End If
            Me.InvokeAsync("EditItem", New Object() {TableName, Fields, userTicket}, Me.EditItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. EditItemCompletedEvent is
        ''' the hidden backing field Visual Basic creates for the event. With no subscribers, the
        ''' result and any error of the call are dropped silently.
        ''' </summary>
        Private Sub OnEditItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.EditItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EditItemCompleted(Me, New EditItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the three integer codes and the ticket in that order and returns the string in
        ''' element 0. A Nothing result stays Nothing after the cast.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/GetUpdatesTable", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdatesTable(ByVal DocumentsUpdCode As Integer, ByVal LangUpdCode As Integer, ByVal KeywordsUpdCode As Integer, ByVal userTicket As Ticket) As String
            Dim results() As Object = Me.Invoke("GetUpdatesTable", New Object() {DocumentsUpdCode, LangUpdCode, KeywordsUpdCode, userTicket})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin/End pair for GetUpdatesTable. The four arguments are boxed into the object array
        ''' in the same order as the synchronous form.
        ''' </summary>
        Public Function BeginGetUpdatesTable(ByVal DocumentsUpdCode As Integer, ByVal LangUpdCode As Integer, ByVal KeywordsUpdCode As Integer, ByVal userTicket As Ticket, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdatesTable", New Object() {DocumentsUpdCode, LangUpdCode, KeywordsUpdCode, userTicket}, callback, asyncState)
        End Function
        
        Public Function EndGetUpdatesTable(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUpdatesTableAsync(ByVal DocumentsUpdCode As Integer, ByVal LangUpdCode As Integer, ByVal KeywordsUpdCode As Integer, ByVal userTicket As Ticket)
            Me.GetUpdatesTableAsync(DocumentsUpdCode, LangUpdCode, KeywordsUpdCode, userTicket, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup and posting as EditItemAsync, with the result later wrapped in
        ''' GetUpdatesTableCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetUpdatesTableAsync(ByVal DocumentsUpdCode As Integer, ByVal LangUpdCode As Integer, ByVal KeywordsUpdCode As Integer, ByVal userTicket As Ticket, ByVal userState As Object)
            If (Me.GetUpdatesTableOperationCompleted Is Nothing) Then
                Me.GetUpdatesTableOperationCompleted = AddressOf Me.OnGetUpdatesTableOperationCompleted
            End If
            Me.InvokeAsync("GetUpdatesTable", New Object() {DocumentsUpdCode, LangUpdCode, KeywordsUpdCode, userTicket}, Me.GetUpdatesTableOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion args into the typed args, but only when
        ''' GetUpdatesTableCompleted has at least one handler.
        ''' </summary>
        Private Sub OnGetUpdatesTableOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdatesTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdatesTableCompleted(Me, New GetUpdatesTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends userName and message and returns the Boolean in element 0. The Visual Basic CType
        ''' conversion turns a Nothing element into False rather than throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/SendError", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendError(ByVal userName As String, ByVal message As String) As Boolean
            Dim results() As Object = Me.Invoke("SendError", New Object() {userName, message})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSendError(ByVal userName As String, ByVal message As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendError", New Object() {userName, message}, callback, asyncState)
        End Function
        
        Public Function EndSendError(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendErrorAsync(ByVal userName As String, ByVal message As String)
            Me.SendErrorAsync(userName, message, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnSendErrorOperationCompleted, then starts the call. Subscribe to
        ''' SendErrorCompleted before calling, or the outcome is discarded.
        ''' </summary>
        Public Overloads Sub SendErrorAsync(ByVal userName As String, ByVal message As String, ByVal userState As Object)
            If (Me.SendErrorOperationCompleted Is Nothing) Then
                Me.SendErrorOperationCompleted = AddressOf Me.OnSendErrorOperationCompleted
            End If
            Me.InvokeAsync("SendError", New Object() {userName, message}, Me.SendErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendErrorCompleted(Me, New SendErrorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eight arguments in fixed order: FIO, EMail, Login, PWD, Save, HowToKnow,
        ''' internetSite, version. Returns the same AuthorizateResult type as Authorizate, so
        ''' callers can handle registration and sign-in results alike.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/RegUser", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegUser(ByVal FIO As String, ByVal EMail As String, ByVal Login As String, ByVal PWD As String, ByVal Save As Boolean, ByVal HowToKnow As String, ByVal internetSite As String, ByVal version As String) As AuthorizateResult
            Dim results() As Object = Me.Invoke("RegUser", New Object() {FIO, EMail, Login, PWD, Save, HowToKnow, internetSite, version})
            Return CType(results(0),AuthorizateResult)
        End Function
        
        ''' <summary>
        ''' The argument array here must keep exactly the order used by RegUser, because the request
        ''' is built from RegUser's parameter metadata by position.
        ''' </summary>
        Public Function BeginRegUser(ByVal FIO As String, ByVal EMail As String, ByVal Login As String, ByVal PWD As String, ByVal Save As Boolean, ByVal HowToKnow As String, ByVal internetSite As String, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegUser", New Object() {FIO, EMail, Login, PWD, Save, HowToKnow, internetSite, version}, callback, asyncState)
        End Function
        
        Public Function EndRegUser(ByVal asyncResult As System.IAsyncResult) As AuthorizateResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AuthorizateResult)
        End Function
        
        Public Overloads Sub RegUserAsync(ByVal FIO As String, ByVal EMail As String, ByVal Login As String, ByVal PWD As String, ByVal Save As Boolean, ByVal HowToKnow As String, ByVal internetSite As String, ByVal version As String)
            Me.RegUserAsync(FIO, EMail, Login, PWD, Save, HowToKnow, internetSite, version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnRegUserOperationCompleted and starts the eight-argument request. The
        ''' outcome arrives through RegUserCompleted.
        ''' </summary>
        Public Overloads Sub RegUserAsync(ByVal FIO As String, ByVal EMail As String, ByVal Login As String, ByVal PWD As String, ByVal Save As Boolean, ByVal HowToKnow As String, ByVal internetSite As String, ByVal version As String, ByVal userState As Object)
            If (Me.RegUserOperationCompleted Is Nothing) Then
                Me.RegUserOperationCompleted = AddressOf Me.OnRegUserOperationCompleted
            End If
            Me.InvokeAsync("RegUser", New Object() {FIO, EMail, Login, PWD, Save, HowToKnow, internetSite, version}, Me.RegUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegUserCompleted(Me, New RegUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends UserName, UserPWD, Save and version and returns the AuthorizateResult in element 0
        ''' of the response array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/Authorizate", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Authorizate(ByVal UserName As String, ByVal UserPWD As String, ByVal Save As Boolean, ByVal version As String) As AuthorizateResult
            Dim results() As Object = Me.Invoke("Authorizate", New Object() {UserName, UserPWD, Save, version})
            Return CType(results(0),AuthorizateResult)
        End Function
        
        Public Function BeginAuthorizate(ByVal UserName As String, ByVal UserPWD As String, ByVal Save As Boolean, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Authorizate", New Object() {UserName, UserPWD, Save, version}, callback, asyncState)
        End Function
        
        Public Function EndAuthorizate(ByVal asyncResult As System.IAsyncResult) As AuthorizateResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AuthorizateResult)
        End Function
        
        Public Overloads Sub AuthorizateAsync(ByVal UserName As String, ByVal UserPWD As String, ByVal Save As Boolean, ByVal version As String)
            Me.AuthorizateAsync(UserName, UserPWD, Save, version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other Async methods. The AuthorizateCompleted event carries the
        ''' result together with any error or cancellation.
        ''' </summary>
        Public Overloads Sub AuthorizateAsync(ByVal UserName As String, ByVal UserPWD As String, ByVal Save As Boolean, ByVal version As String, ByVal userState As Object)
            If (Me.AuthorizateOperationCompleted Is Nothing) Then
                Me.AuthorizateOperationCompleted = AddressOf Me.OnAuthorizateOperationCompleted
            End If
            Me.InvokeAsync("Authorizate", New Object() {UserName, UserPWD, Save, version}, Me.AuthorizateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthorizateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthorizateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthorizateCompleted(Me, New AuthorizateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one string that may be either an e-mail or a login and returns the Boolean in
        ''' element 0. A Nothing element becomes False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/RemPWD", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemPWD(ByVal EMailOrLogin As String) As Boolean
            Dim results() As Object = Me.Invoke("RemPWD", New Object() {EMailOrLogin})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginRemPWD(ByVal EMailOrLogin As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RemPWD", New Object() {EMailOrLogin}, callback, asyncState)
        End Function
        
        Public Function EndRemPWD(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RemPWDAsync(ByVal EMailOrLogin As String)
            Me.RemPWDAsync(EMailOrLogin, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnRemPWDOperationCompleted before starting the call, so repeated calls
        ''' share one delegate.
        ''' </summary>
        Public Overloads Sub RemPWDAsync(ByVal EMailOrLogin As String, ByVal userState As Object)
            If (Me.RemPWDOperationCompleted Is Nothing) Then
                Me.RemPWDOperationCompleted = AddressOf Me.OnRemPWDOperationCompleted
            End If
            Me.InvokeAsync("RemPWD", New Object() {EMailOrLogin}, Me.RemPWDOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemPWDOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemPWDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemPWDCompleted(Me, New RemPWDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Login, PWD and NewPWD in that order and returns the Boolean in element 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/ChangePWD", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangePWD(ByVal Login As String, ByVal PWD As String, ByVal NewPWD As String) As Boolean
            Dim results() As Object = Me.Invoke("ChangePWD", New Object() {Login, PWD, NewPWD})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginChangePWD(ByVal Login As String, ByVal PWD As String, ByVal NewPWD As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ChangePWD", New Object() {Login, PWD, NewPWD}, callback, asyncState)
        End Function
        
        Public Function EndChangePWD(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ChangePWDAsync(ByVal Login As String, ByVal PWD As String, ByVal NewPWD As String)
            Me.ChangePWDAsync(Login, PWD, NewPWD, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts ChangePWD without blocking. The outcome, error or cancellation is reported
        ''' through ChangePWDCompleted.
        ''' </summary>
        Public Overloads Sub ChangePWDAsync(ByVal Login As String, ByVal PWD As String, ByVal NewPWD As String, ByVal userState As Object)
            If (Me.ChangePWDOperationCompleted Is Nothing) Then
                Me.ChangePWDOperationCompleted = AddressOf Me.OnChangePWDOperationCompleted
            End If
            Me.InvokeAsync("ChangePWD", New Object() {Login, PWD, NewPWD}, Me.ChangePWDOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangePWDOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangePWDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChangePWDCompleted(Me, New ChangePWDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the version string and returns the string in element 0, or Nothing if the
        ''' response carries none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telvovan.ru/CheckAccess", RequestNamespace:="http://telvovan.ru/", ResponseNamespace:="http://telvovan.ru/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckAccess(ByVal version As String) As String
            Dim results() As Object = Me.Invoke("CheckAccess", New Object() {version})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCheckAccess(ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckAccess", New Object() {version}, callback, asyncState)
        End Function
        
        Public Function EndCheckAccess(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CheckAccessAsync(ByVal version As String)
            Me.CheckAccessAsync(version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other Async methods, for CheckAccess.
        ''' </summary>
        Public Overloads Sub CheckAccessAsync(ByVal version As String, ByVal userState As Object)
            If (Me.CheckAccessOperationCompleted Is Nothing) Then
                Me.CheckAccessOperationCompleted = AddressOf Me.OnCheckAccessOperationCompleted
            End If
            Me.InvokeAsync("CheckAccess", New Object() {version}, Me.CheckAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckAccessCompleted(Me, New CheckAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels a pending ...Async call started with the same
        ''' userState; the matching Completed event then reports Cancelled. Calls started with Begin
        ''' methods are not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Serializable name/value pair sent in EditItem's Fields array. Because Value is declared as
    ''' Object, the XML serializer writes the runtime type with each value, so only types it already
    ''' knows, such as primitives, strings or the included DataField array, can be carried.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telvovan.ru/")>  _
    Public Class DataField
        
        ''' <summary>
        ''' Backing field for Name. No check is made, so Nothing is accepted.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Backing field for Value. It holds whatever object was assigned, including Nothing.
        ''' </summary>
        Private valueField As Object
        
        ''' <summary>
        ''' Plain get/set over nameField, with no validation or trimming.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain get/set over valueField. Its runtime type decides how the value is written into
        ''' the SOAP message.
        ''' </summary>
        Public Property Value() As Object
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
End Namespace
