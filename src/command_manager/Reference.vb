' Wraps a SOAP web service for client code: each operation is called either with a blocking Invoke
' that returns element 0 of the response as a String, or with InvokeAsync that reports later
' through a Completed event. The async path goes from the overload without state, to the overload
' taking userState, to a SendOrPostCallback field created once per instance, then to InvokeAsync,
' the private On…OperationCompleted handler and finally RaiseEvent with typed event args. The
' operation name string passed to Invoke or InvokeAsync is how SoapHttpClientProtocol finds the
' method of this class whose SoapDocumentMethodAttribute supplies the SOAP action and namespaces,
' so it must match a method name exactly. The EventArgs classes at the end keep the raw results
' array and expose Result, which first throws if the call failed or was cancelled.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion delegate per async operation, created on the first async call and
        ''' reused afterwards; Nothing only means that operation has not been started asynchronously
        ''' on this instance yet.
        ''' </summary>
        Private AlteraParametrosOperacionaisGROperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaConfiguracaoTemperaturaCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviaEquipamentoPULSCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SolicitaVersaoArquivoCercaCalampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetornaIPExternoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like the fields above, this one is written only by its own Async overload and read only
        ''' by InvokeAsync.
        ''' </summary>
        Private ValidaLoginSWDalredexOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised once per InvokeAsync, whether the call succeeded, failed or was cancelled;
        ''' handlers learn which from the event args, not from a return value.
        ''' </summary>
        Public Event AlteraParametrosOperacionaisGRCompleted As AlteraParametrosOperacionaisGRCompletedEventHandler
        
        ''' <summary>
        ''' Passes Nothing as userState, so completions from overlapping calls of this operation
        ''' carry nothing to tell them apart, and CancelAsync cannot single one out.
        ''' </summary>
        Public Overloads Sub AlteraParametrosOperacionaisGRAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.AlteraParametrosOperacionaisGRAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        Public Overloads Sub AlteraParametrosOperacionaisGRAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' The lazy check is unlocked; two threads racing here would each assign a delegate to
            ' the same handler, so the callback that runs is the same either way.
            If (Me.AlteraParametrosOperacionaisGROperationCompleted Is Nothing) Then
                Me.AlteraParametrosOperacionaisGROperationCompleted = AddressOf Me.OnAlteraParametrosOperacionaisGROperationCompleted
            End If
            ' Arguments go into the Object array in the order of the service's parameters;
            ' InvokeAsync returns at once and later calls the cached delegate with an
            ' InvokeCompletedEventArgs.
            Me.InvokeAsync("AlteraParametrosOperacionaisGR", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.AlteraParametrosOperacionaisGROperationCompleted, userState)
        End Sub
        
        Private Sub OnAlteraParametrosOperacionaisGROperationCompleted(ByVal arg As Object)
            ' VB exposes the hidden delegate of an event as its name plus "Event"; when no handler
            ' is attached, the completion is dropped and nothing is built or raised.
            If (Not (Me.AlteraParametrosOperacionaisGRCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so the handler
                ' sees the same failure and the same state object the caller supplied.
                RaiseEvent AlteraParametrosOperacionaisGRCompleted(Me, New AlteraParametrosOperacionaisGRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped parameter style puts the arguments inside one element named after the operation
        ''' in the given namespace; literal use serializes them as plain XML without SOAP encoding
        ''' types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://services.tracking.example/ws/EnviaConfiguracaoTemperaturaCalamp", RequestNamespace:="https://services.tracking.example/ws", ResponseNamespace:="https://services.tracking.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTemperaturaCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal IndiceSensor As Integer, ByVal LimiteMinimo As Integer, ByVal LimiteMaximo As Integer) As String
            ' Invoke blocks until the response arrives; a SOAP fault surfaces as SoapException and
            ' a transport failure as WebException, so no partial result is ever returned. The
            ' three Integer arguments travel as XML integers in the order shown.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTemperaturaCalamp", New Object() {Usuario, Senha, idEquipamento, IndiceSensor, LimiteMinimo, LimiteMaximo})
            ' Element 0 of the results is the operation's return value; a response with no value
            ' gives Nothing here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Raised from OnEnviaConfiguracaoTemperaturaCalampOperationCompleted after the
        ''' asynchronous form of the call above finishes.
        ''' </summary>
        Public Event EnviaConfiguracaoTemperaturaCalampCompleted As EnviaConfiguracaoTemperaturaCalampCompletedEventHandler
        
        ''' <summary>
        ''' Same six arguments as the blocking form, with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTemperaturaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal IndiceSensor As Integer, ByVal LimiteMinimo As Integer, ByVal LimiteMaximo As Integer)
            Me.EnviaConfiguracaoTemperaturaCalampAsync(Usuario, Senha, idEquipamento, IndiceSensor, LimiteMinimo, LimiteMaximo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the blocking form this returns nothing; the String result is read later from the
        ''' Completed event args.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTemperaturaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal IndiceSensor As Integer, ByVal LimiteMinimo As Integer, ByVal LimiteMaximo As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoTemperaturaCalampOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTemperaturaCalampOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTemperaturaCalampOperationCompleted
            End If
            ' Integer arguments are boxed into the Object array; their position must match the
            ' parameter order of EnviaConfiguracaoTemperaturaCalamp for serialization to pair them
            ' correctly.
            Me.InvokeAsync("EnviaConfiguracaoTemperaturaCalamp", New Object() {Usuario, Senha, idEquipamento, IndiceSensor, LimiteMinimo, LimiteMaximo}, Me.EnviaConfiguracaoTemperaturaCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context current when the
        ''' call started, so in a UI application the Completed handlers run on the thread that
        ''' started the call.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTemperaturaCalampOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoTemperaturaCalampCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Building the typed args only when a handler exists avoids work for
                ' fire-and-forget calls.
                RaiseEvent EnviaConfiguracaoTemperaturaCalampCompleted(Me, New EnviaConfiguracaoTemperaturaCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding rules as the attribute above, with this operation's own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://services.tracking.example/ws/EnviaEquipamentoPULSCalamp", RequestNamespace:="https://services.tracking.example/ws", ResponseNamespace:="https://services.tracking.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaEquipamentoPULSCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' Three string arguments, credentials first, in the same order as the method's
            ' parameters.
            Dim results() As Object = Me.Invoke("EnviaEquipamentoPULSCalamp", New Object() {Usuario, Senha, idEquipamento})
            ' A non-String value would be turned into text by VB's conversion from Object, so an
            ' Integer 5 would come back as "5".
            Return CType(results(0),String)
        End Function
        
        Public Event EnviaEquipamentoPULSCalampCompleted As EnviaEquipamentoPULSCalampCompletedEventHandler
        
        ''' <summary>
        ''' Overload without state; it forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaEquipamentoPULSCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            Me.EnviaEquipamentoPULSCalampAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is filled on first use, so the first async call of this operation
        ''' also creates the delegate.
        ''' </summary>
        Public Overloads Sub EnviaEquipamentoPULSCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.EnviaEquipamentoPULSCalampOperationCompleted Is Nothing) Then
                Me.EnviaEquipamentoPULSCalampOperationCompleted = AddressOf Me.OnEnviaEquipamentoPULSCalampOperationCompleted
            End If
            ' Returns before the server answers; any error is reported only through the Completed
            ' event.
            Me.InvokeAsync("EnviaEquipamentoPULSCalamp", New Object() {Usuario, Senha, idEquipamento}, Me.EnviaEquipamentoPULSCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished call of EnviaEquipamentoPULSCalampAsync.
        ''' </summary>
        Private Sub OnEnviaEquipamentoPULSCalampOperationCompleted(ByVal arg As Object)
            ' Checking the backing field avoids raising into an empty invocation list.
            If (Not (Me.EnviaEquipamentoPULSCalampCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaEquipamentoPULSCalampCompleted(Me, New EnviaEquipamentoPULSCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binds SolicitaVersaoArquivoCercaCalamp to its SOAP action within the same request and
        ''' response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://services.tracking.example/ws/SolicitaVersaoArquivoCercaCalamp", RequestNamespace:="https://services.tracking.example/ws", ResponseNamespace:="https://services.tracking.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SolicitaVersaoArquivoCercaCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' Blocks the calling thread for the whole round trip, so calling it from a UI thread
            ' freezes that thread until the server replies or the request times out.
            Dim results() As Object = Me.Invoke("SolicitaVersaoArquivoCercaCalamp", New Object() {Usuario, Senha, idEquipamento})
            ' The reply is returned as received; the client gives no meaning to its content.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Completion counterpart of the blocking SolicitaVersaoArquivoCercaCalamp.
        ''' </summary>
        Public Event SolicitaVersaoArquivoCercaCalampCompleted As SolicitaVersaoArquivoCercaCalampCompletedEventHandler
        
        ''' <summary>
        ''' Without userState, overlapping calls of this operation can only be told apart by the
        ''' order their completions arrive in.
        ''' </summary>
        Public Overloads Sub SolicitaVersaoArquivoCercaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            Me.SolicitaVersaoArquivoCercaCalampAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here comes back unchanged as UserState on the completion event args.
        ''' </summary>
        Public Overloads Sub SolicitaVersaoArquivoCercaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.SolicitaVersaoArquivoCercaCalampOperationCompleted Is Nothing) Then
                Me.SolicitaVersaoArquivoCercaCalampOperationCompleted = AddressOf Me.OnSolicitaVersaoArquivoCercaCalampOperationCompleted
            End If
            ' The operation name string must stay equal to the method name above, or the client
            ' cannot find the SOAP metadata for the call.
            Me.InvokeAsync("SolicitaVersaoArquivoCercaCalamp", New Object() {Usuario, Senha, idEquipamento}, Me.SolicitaVersaoArquivoCercaCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs produced when this call ends.
        ''' </summary>
        Private Sub OnSolicitaVersaoArquivoCercaCalampOperationCompleted(ByVal arg As Object)
            If (Not (Me.SolicitaVersaoArquivoCercaCalampCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets this client as sender, so one handler can serve several client
                ' instances.
                RaiseEvent SolicitaVersaoArquivoCercaCalampCompleted(Me, New SolicitaVersaoArquivoCercaCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes no parameters, so the wrapped request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://services.tracking.example/ws/RetornaIPExterno", RequestNamespace:="https://services.tracking.example/ws", ResponseNamespace:="https://services.tracking.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaIPExterno() As String
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 means no elements,
            ' matching an operation that takes no arguments.
            Dim results() As Object = Me.Invoke("RetornaIPExterno", New Object(-1) {})
            ' Only the first element is read, as with the other operations.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Raised when RetornaIPExternoAsync completes.
        ''' </summary>
        Public Event RetornaIPExternoCompleted As RetornaIPExternoCompletedEventHandler
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub RetornaIPExternoAsync()
            Me.RetornaIPExternoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The only argument is the caller's state object; nothing is sent to the service beyond
        ''' the empty request.
        ''' </summary>
        Public Overloads Sub RetornaIPExternoAsync(ByVal userState As Object)
            If (Me.RetornaIPExternoOperationCompleted Is Nothing) Then
                Me.RetornaIPExternoOperationCompleted = AddressOf Me.OnRetornaIPExternoOperationCompleted
            End If
            ' Sends the same empty parameter array as the blocking form.
            Me.InvokeAsync("RetornaIPExterno", New Object(-1) {}, Me.RetornaIPExternoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion path as the other operations; only the event and args type differ.
        ''' </summary>
        Private Sub OnRetornaIPExternoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetornaIPExternoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetornaIPExternoCompleted(Me, New RetornaIPExternoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binds ValidaLoginSWDalredex to its SOAP action; its parameter names become the child
        ''' element names of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://services.tracking.example/ws/ValidaLoginSWDalredex", RequestNamespace:="https://services.tracking.example/ws", ResponseNamespace:="https://services.tracking.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaLoginSWDalredex(ByVal strUsuario As String, ByVal strSenha As String) As String
            ' The two strings are sent as received; the caller is responsible for their content.
            Dim results() As Object = Me.Invoke("ValidaLoginSWDalredex", New Object() {strUsuario, strSenha})
            ' The reply string is handed back as is; no interpretation of it happens in this
            ' class.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Raised when ValidaLoginSWDalredexAsync completes.
        ''' </summary>
        Public Event ValidaLoginSWDalredexCompleted As ValidaLoginSWDalredexCompletedEventHandler
        
        ''' <summary>
        ''' Forwards the two credentials with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ValidaLoginSWDalredexAsync(ByVal strUsuario As String, ByVal strSenha As String)
            Me.ValidaLoginSWDalredexAsync(strUsuario, strSenha, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is handed back unchanged on the completion event and is the key
        ''' CancelAsync matches on.
        ''' </summary>
        Public Overloads Sub ValidaLoginSWDalredexAsync(ByVal strUsuario As String, ByVal strSenha As String, ByVal userState As Object)
            If (Me.ValidaLoginSWDalredexOperationCompleted Is Nothing) Then
                Me.ValidaLoginSWDalredexOperationCompleted = AddressOf Me.OnValidaLoginSWDalredexOperationCompleted
            End If
            ' Two arguments in the same order as the blocking form.
            Me.InvokeAsync("ValidaLoginSWDalredex", New Object() {strUsuario, strSenha}, Me.ValidaLoginSWDalredexOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion into the typed ValidaLoginSWDalredexCompleted event.
        ''' </summary>
        Private Sub OnValidaLoginSWDalredexOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidaLoginSWDalredexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidaLoginSWDalredexCompleted(Me, New ValidaLoginSWDalredexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base member by name and forwards to it; the base cancels the pending
        ''' call started with this same userState, whose completion then arrives with Cancelled
        ''' True, so reading Result on those args throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost in any letter case and
        ''' whose port is 1024 or above; anything else gives False, except text the Uri constructor
        ''' rejects.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or String.Empty returns False before parsing; Is compares references here,
            ' not string contents.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for relative or malformed text, so
            ' such input raises instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListaPrioridadeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the SOAP call; only element 0 is ever read, through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly; the four arguments line up with the parts
        ''' of an InvokeCompletedEventArgs, in the order the On…OperationCompleted handlers pass
        ''' them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any read: InvalidOperationException when Cancelled is True, or
                ' TargetInvocationException wrapping Error when the call failed, so a handler
                ' should test Error and Cancelled first or catch.
                Me.RaiseExceptionIfNecessary
                ' If the service returned no value, element 0 is Nothing and so is Result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class StatusMensagemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the array reference is stored; VB array assignment copies no elements, so later
        ''' changes to that array show through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps Error, Cancelled and UserState; this class adds only the
            ' results.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The check reruns on every access, since Result is not cached.
                Me.RaiseExceptionIfNecessary
                ' An empty results array would raise IndexOutOfRangeException here, and a Nothing
                ' array NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SolicitaParametroCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other completion args: the array as received, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The getter has no side effects beyond the possible exception, so reading it twice gives
        ''' the same value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The check comes before the index access, so a failed call reports its own error
                ' rather than an error from reading the array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaComandoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds whatever array the creator passed; nothing here checks its length.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored after the base constructor runs, so the base state is set before the results
            ' field.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call throws here even if a results array was also supplied.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaComando1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of one call; the Error and Cancelled state that guards them lives in the base
        ''' class.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' With Error set and Cancelled False, the thrown TargetInvocationException carries
                ' Error as its InnerException.
                Me.RaiseExceptionIfNecessary
                ' Conversion from Object uses VB rules, so a numeric element 12 would be returned
                ' as "12".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaComando2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Kept as Object() so the typed Result property decides how element 0 is converted.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' UserState stays readable even when this throws, because only Result is guarded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoHorimetroEquipamentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Private, so Result is the only way out for the data.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A handler that ignores Error will see the call's failure first when it reads
                ' Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoHorimetroCalampCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is taken as given; Nothing is accepted and only fails once Result is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation takes precedence: with Cancelled True the exception is
                ' InvalidOperationException even if Error is also set.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoHorimetroSuntechCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same field shape as every completion args class in this namespace.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read below; without it a failed call could return Nothing and look
                ' like a successful empty reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoHorimetroMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 of this array is the only value exposed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Each read of Result repeats this check before touching the array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoOdometroEquipamentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response values of the call, untouched until Result is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The exception surfaces in the handler that reads Result, not on the thread that
                ' started the call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoOdometroCalampCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stored exactly as handed in by the constructor's caller.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Guard first, so a cancelled call never exposes a stale or partial value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoOdometroSuntechCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Completion data for one call, kept until the args object is released.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Error and Cancelled are fixed at construction, so the outcome of this check
                ' never changes for a given instance.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoSuntechCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One array per completed call; Result reads its first element.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Failure is raised here on the reader's thread rather than at completion time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RetornaIdEquipamentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results held for the lifetime of this args object.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Readers that first test Error and Cancelled on the args can read Result without
                ' a try block.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoOdometroMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage rule: the reference is kept, the contents are not copied.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the other Result getters, run before the index read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AtivaOdometroRPMPulsoMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's results; only the first element matters here.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The guard turns a failed or cancelled call into an exception instead of a
                ' returned value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoOdometroPulsoMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Kept as received from the InvokeCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Checked on every read of Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AtivaCalculoOdometroIgnOffMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results stored for the Result getter.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for an errored or cancelled call before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AtivaIgnicaoVirtualMXT140CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array holds the call's return value at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The same Cancelled-then-Error check as the other getters.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EnviaConfiguracaoImobilizadorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the call, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs first, so reading Result after a failed call always throws rather
                ' than returning a value.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted by VB's Object-to-String rules; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
