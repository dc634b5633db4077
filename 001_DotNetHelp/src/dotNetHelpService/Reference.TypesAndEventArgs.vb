' Declares the SOAP data types exchanged with a web service and the event-argument classes that
' report the outcome of its asynchronous calls. Result carries a message and a status code.
' AuthorizateResult extends Result with a user Guid, and the XmlInclude on Result lets the
' XmlSerializer read or write that derived type wherever a Result is declared. Ticket pairs a user
' name with a Guid. Each completed-event-args class holds the object array from a finished call
' plus any error, cancellation flag and caller state, and its Result property checks for error or
' cancellation before casting element zero to that operation's return type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace dotNetHelpService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AuthorizateResult)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telvovan.example/")>  _
    Public Class Result
        
        ''' <summary>
        ''' Backing field for message. The XmlSerializer leaves it Nothing when the reply has no
        ''' message element, so callers should allow for a missing message.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' Enum backing field, so it starts at zero. Zero is OK, the first member of status. A
        ''' reply that omits the status element therefore reads back as OK, not as a failure.
        ''' </summary>
        Private statusField As status
        
        '''<remarks/>
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As status
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telvovan.example/")>  _
    Public Class AuthorizateResult
        Inherits Result
        
        ''' <summary>
        ''' Adds the user identifier to the inherited message and status, so one authorization reply
        ''' carries both the outcome and the Guid.
        ''' </summary>
        Private userGuidField As System.Guid
        
        '''<remarks/>
        Public Property userGuid() As System.Guid
            Get
                Return Me.userGuidField
            End Get
            Set
                Me.userGuidField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telvovan.example/")>  _
    Public Class Ticket
        
        ''' <summary>
        ''' Element names come from the property names, and XML matching is case-sensitive, so
        ''' renaming userName or changing its case would stop it binding to the service's element.
        ''' </summary>
        Private userNameField As String
        
        ''' <summary>
        ''' Spelled userGUID here but userGuid on AuthorizateResult. Each spelling must match its
        ''' own element name, so the two cannot be unified by renaming.
        ''' </summary>
        Private userGUIDField As System.Guid
        
        '''<remarks/>
        Public Property userName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userGUID() As System.Guid
            Get
                Return Me.userGUIDField
            End Get
            Set
                Me.userGUIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telvovan.example/")>  _
    Public Enum status
        
        '''<remarks/>
        OK
        
        '''<remarks/>
        serverDenided
        
        '''<remarks/>
        wrongNameOrPassword
        
        '''<remarks/>
        requaredFieldEmpty
        
        '''<remarks/>
        userIsAvialable
        
        '''<remarks/>
        authorizationRequaried
        
        '''<remarks/>
        documentUpdateException
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub AuthorizateCompletedEventHandler(ByVal sender As Object, ByVal e As AuthorizateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthorizateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot zero holds the operation's return value. Result is the only member that reads this
        ''' array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly. The base class stores the
        ''' exception, the cancellation flag and the caller's state, and the array is kept as passed
        ''' in.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuthorizateResult
            Get
                ' If Error is set, RaiseExceptionIfNecessary throws a TargetInvocationException
                ' that wraps it. If the call was cancelled, it throws an
                ' InvalidOperationException. Reading Result after a failed call therefore throws
                ' instead of returning stale or empty data.
                Me.RaiseExceptionIfNecessary
                ' A direct cast of element zero. If the element is a different type, this throws
                ' an InvalidCastException. If the element is Nothing, it returns Nothing.
                Return CType(Me.results(0),AuthorizateResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub RegUserCompletedEventHandler(ByVal sender As Object, ByVal e As RegUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as the other args classes. Exception, cancellation and state go to the
        ''' base class, and the raw results array is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AuthorizateResult
            Get
                ' The error check must come before the cast. Without it, a failed call with an
                ' empty or absent results array would raise an indexing error that hides the real
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Registration reports back with the same AuthorizateResult shape as
                ' authorization, so a caller can read status, message and userGuid the same way
                ' for both.
                Return CType(Me.results(0),AuthorizateResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckAccessCompletedEventHandler(ByVal sender As Object, ByVal e As CheckAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array that CheckAccess produced for this call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored error, or signals cancellation, before any access to the
                ' array.
                Me.RaiseExceptionIfNecessary
                ' The return value is treated as text. If element zero is Nothing, the property
                ' returns Nothing rather than an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ChangePWDCompletedEventHandler(ByVal sender As Object, ByVal e As ChangePWDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ChangePWDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results array for the Boolean outcome of ChangePWD.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guards the cast below against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean turns a Nothing element into False. A missing value
                ' and an explicit False therefore look the same to the caller.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GetUpdatesTableCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdatesTableCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdatesTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results array so Result can return the updates table as a string.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Surfaces any transport or service error stored in the base class before the
                ' value is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the raw string as it arrived. This property does no parsing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub EditItemCompletedEventHandler(ByVal sender As Object, ByVal e As EditItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results array for EditItem, whose reply is the base Result type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Result
            Get
                ' Checks for error or cancellation first, as every Result property here does.
                Me.RaiseExceptionIfNecessary
                ' Declared as Result, so a caller gets only message and status. Because of the
                ' XmlInclude, an AuthorizateResult in the reply would still come back as that
                ' subtype.
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SendErrorCompletedEventHandler(ByVal sender As Object, ByVal e As SendErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendErrorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array holding the Boolean reply from SendError.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for a failed or cancelled call before indexing the array.
                Me.RaiseExceptionIfNecessary
                ' As with the other Boolean results, a Nothing element converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub RemPWDCompletedEventHandler(ByVal sender As Object, ByVal e As RemPWDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemPWDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array holding the Boolean reply from RemPWD.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result from a handler without first checking Error or Cancelled throws
                ' here if the call failed.
                Me.RaiseExceptionIfNecessary
                ' Element zero converts to Boolean. Nothing becomes False, and a non-Boolean value
                ' that cannot convert throws.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
