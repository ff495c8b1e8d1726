' Client proxy for a SOAP command service. Each remote operation has a blocking function that
' sends its arguments through SoapHttpClientProtocol.Invoke and returns the single string in the
' response. Each also has a pair of Async overloads that send the same argument array through
' InvokeAsync. Asynchronous results come back through a private On...OperationCompleted callback,
' which repacks the framework's InvokeCompletedEventArgs into an operation-specific argument type
' and raises the matching Completed event. Each operation's callback delegate is created on first
' asynchronous use and reused afterwards, and three operations sharing the method name
' EnviaComando are told apart only by their message and element names.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI, wrapped parameter style and literal use fix the envelope: the request is
        ''' one element named after the operation in the commands namespace, with one child per
        ''' parameter carrying the parameter's name. For example, ListaPrioridade("u", "p") sends a
        ''' ListaPrioridade element containing Usuario with text u and Senha with text p.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/ListaPrioridade", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaPrioridade(ByVal Usuario As String, ByVal Senha As String) As String
            ' Invoke serializes the array by position against this method's parameter list, so the
            ' values must stay in declared order; it blocks until the response arrives and throws
            ' a SoapException when the service answers with a fault.
            Dim results() As Object = Me.Invoke("ListaPrioridade", New Object() {Usuario, Senha})
            ' With a wrapped response and no out parameters, the result array holds a single item,
            ' the response's result element; CType yields Nothing when that element was absent.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes no user state, so completions of concurrent calls started through this overload
        ''' cannot be told apart by their UserState.
        ''' </summary>
        Public Overloads Sub ListaPrioridadeAsync(ByVal Usuario As String, ByVal Senha As String)
            Me.ListaPrioridadeAsync(Usuario, Senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels unchanged into the UserState of the completion arguments and is also
        ''' the token HttpWebClientProtocol.CancelAsync takes to cancel this particular call.
        ''' </summary>
        Public Overloads Sub ListaPrioridadeAsync(ByVal Usuario As String, ByVal Senha As String, ByVal userState As Object)
            ' The delegate is built once and kept in a field, so repeated calls reuse one callback
            ' instead of allocating a new delegate each time.
            If (Me.ListaPrioridadeOperationCompleted Is Nothing) Then
                Me.ListaPrioridadeOperationCompleted = AddressOf Me.OnListaPrioridadeOperationCompleted
            End If
            ' InvokeAsync returns at once; a fault or transport error does not throw here but
            ' reaches the callback through the Error property of the completion arguments.
            Me.InvokeAsync("ListaPrioridade", New Object() {Usuario, Senha}, Me.ListaPrioridadeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked through the AsyncOperation that InvokeAsync created, so it runs on the caller's
        ''' synchronization context where one exists, such as a UI thread.
        ''' </summary>
        Private Sub OnListaPrioridadeOperationCompleted(ByVal arg As Object)
            ' ListaPrioridadeCompletedEvent is the hidden backing field Visual Basic generates for
            ' the ListaPrioridadeCompleted event and is Nothing while no handler is attached;
            ' RaiseEvent would already do nothing then, so the test only avoids building the event
            ' arguments.
            If (Not (Me.ListaPrioridadeCompletedEvent) Is Nothing) Then
                ' InvokeAsync posts an InvokeCompletedEventArgs to this callback, which is what
                ' makes the cast from Object valid.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged, so a handler
                ' sees exactly the failure, cancellation or result the framework reported.
                RaiseEvent ListaPrioridadeCompleted(Me, New ListaPrioridadeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same envelope rules as ListaPrioridade, with idMensagem sent as a third string element
        ''' after the credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/StatusMensagem", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StatusMensagem(ByVal Usuario As String, ByVal Senha As String, ByVal idMensagem As String) As String
            Dim results() As Object = Me.Invoke("StatusMensagem", New Object() {Usuario, Senha, idMensagem})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StatusMensagemAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idMensagem As String)
            Me.StatusMensagemAsync(Usuario, Senha, idMensagem, Nothing)
        End Sub
        
        Public Overloads Sub StatusMensagemAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idMensagem As String, ByVal userState As Object)
            If (Me.StatusMensagemOperationCompleted Is Nothing) Then
                Me.StatusMensagemOperationCompleted = AddressOf Me.OnStatusMensagemOperationCompleted
            End If
            ' Three values in the same order as the synchronous method, since both paths serialize
            ' against the same operation metadata looked up by the name StatusMensagem.
            Me.InvokeAsync("StatusMensagem", New Object() {Usuario, Senha, idMensagem}, Me.StatusMensagemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same dispatch as the ListaPrioridade callback, including the backing-field test before
        ''' building the arguments.
        ''' </summary>
        Private Sub OnStatusMensagemOperationCompleted(ByVal arg As Object)
            If (Not (Me.StatusMensagemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StatusMensagemCompleted(Me, New StatusMensagemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every parameter here is a string, so any numeric identifier or type code must already be
        ''' formatted as text by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/SolicitaParametro", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SolicitaParametro(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Tipo As String, ByVal idPrioridade As String) As String
            ' Five values in order: Usuario, Senha, idEquipamento, Tipo, idPrioridade.
            Dim results() As Object = Me.Invoke("SolicitaParametro", New Object() {Usuario, Senha, idEquipamento, Tipo, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SolicitaParametroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Tipo As String, ByVal idPrioridade As String)
            Me.SolicitaParametroAsync(Usuario, Senha, idEquipamento, Tipo, idPrioridade, Nothing)
        End Sub
        
        Public Overloads Sub SolicitaParametroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Tipo As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.SolicitaParametroOperationCompleted Is Nothing) Then
                Me.SolicitaParametroOperationCompleted = AddressOf Me.OnSolicitaParametroOperationCompleted
            End If
            ' The array must list the same five values in the same order as the synchronous call,
            ' or the fields land under the wrong element names.
            Me.InvokeAsync("SolicitaParametro", New Object() {Usuario, Senha, idEquipamento, Tipo, idPrioridade}, Me.SolicitaParametroOperationCompleted, userState)
        End Sub
        
        Private Sub OnSolicitaParametroOperationCompleted(ByVal arg As Object)
            If (Not (Me.SolicitaParametroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SolicitaParametroCompleted(Me, New SolicitaParametroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First of three EnviaComando overloads; it sets no MessageName, so both its internal
        ''' lookup name and its request element are EnviaComando, and its four integer command
        ''' fields sit between the equipment id and idPrioridade.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/EnviaComando", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaComando(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Reset As Integer, ByVal idPrioridade As String) As String
            ' The integers are boxed into the Object array and written as numeric text; for
            ' example Bloqueio 1 becomes an element Bloqueio with text 1.
            Dim results() As Object = Me.Invoke("EnviaComando", New Object() {Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Reset, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous methods for this overload carry no suffix, while the two other
        ''' EnviaComando overloads use EnviaComando1Async and EnviaComando2Async.
        ''' </summary>
        Public Overloads Sub EnviaComandoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Reset As Integer, ByVal idPrioridade As String)
            Me.EnviaComandoAsync(Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Reset, idPrioridade, Nothing)
        End Sub
        
        Public Overloads Sub EnviaComandoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Reset As Integer, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaComandoOperationCompleted Is Nothing) Then
                Me.EnviaComandoOperationCompleted = AddressOf Me.OnEnviaComandoOperationCompleted
            End If
            Me.InvokeAsync("EnviaComando", New Object() {Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Reset, idPrioridade}, Me.EnviaComandoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised only for the eight-parameter EnviaComando; completions of the other two overloads
        ''' go through their own numbered callbacks and events.
        ''' </summary>
        Private Sub OnEnviaComandoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaComandoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaComandoCompleted(Me, New EnviaComandoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MessageName EnviaComando1 gives this overload a distinct name in the proxy's metadata,
        ''' while RequestElementName and ResponseElementName keep the wire elements
        ''' EnviaComandoQuanta and EnviaComandoQuantaResponse; the attribute on the return type
        ''' names the result element EnviaComandoQuantaResult.
        ''' </summary>
        <System.Web.Services.WebMethodAttribute(MessageName:="EnviaComando1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/EnviaComandoQuanta", RequestElementName:="EnviaComandoQuanta", RequestNamespace:="https://tracking.example/commands", ResponseElementName:="EnviaComandoQuantaResponse", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaComando(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Generic As Integer, ByVal TrailerLck As Integer, ByVal TrailerLck2 As Integer, ByVal TrailerLck3 As Integer, ByVal FifthWheel As Integer, ByVal Reset As Integer, ByVal idPrioridade As String) As <System.Xml.Serialization.XmlElementAttribute("EnviaComandoQuantaResult")> String
            ' Invoke receives the MessageName rather than EnviaComando, because that name selects
            ' this overload's metadata; passing EnviaComando would pick the eight-parameter
            ' overload instead.
            Dim results() As Object = Me.Invoke("EnviaComando1", New Object() {Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Generic, TrailerLck, TrailerLck2, TrailerLck3, FifthWheel, Reset, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Named with the message name, since a second EnviaComandoAsync with a different parameter
        ''' list would blur which wire operation is sent.
        ''' </summary>
        Public Overloads Sub EnviaComando1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Generic As Integer, ByVal TrailerLck As Integer, ByVal TrailerLck2 As Integer, ByVal TrailerLck3 As Integer, ByVal FifthWheel As Integer, ByVal Reset As Integer, ByVal idPrioridade As String)
            Me.EnviaComando1Async(Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Generic, TrailerLck, TrailerLck2, TrailerLck3, FifthWheel, Reset, idPrioridade, Nothing)
        End Sub
        
        Public Overloads Sub EnviaComando1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Bloqueio As Integer, ByVal Seta As Integer, ByVal Sirene As Integer, ByVal Generic As Integer, ByVal TrailerLck As Integer, ByVal TrailerLck2 As Integer, ByVal TrailerLck3 As Integer, ByVal FifthWheel As Integer, ByVal Reset As Integer, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaComando1OperationCompleted Is Nothing) Then
                Me.EnviaComando1OperationCompleted = AddressOf Me.OnEnviaComando1OperationCompleted
            End If
            ' Thirteen values in declared order, from the credentials through Generic, the three
            ' trailer fields and FifthWheel, then Reset and idPrioridade last.
            Me.InvokeAsync("EnviaComando1", New Object() {Usuario, Senha, idEquipamento, Bloqueio, Seta, Sirene, Generic, TrailerLck, TrailerLck2, TrailerLck3, FifthWheel, Reset, idPrioridade}, Me.EnviaComando1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaComando1Completed, which is kept separate from the events of the other two
        ''' EnviaComando overloads even though they share a method name.
        ''' </summary>
        Private Sub OnEnviaComando1OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaComando1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaComando1Completed(Me, New EnviaComando1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Second named overload: MessageName EnviaComando2 maps to the EnviaComandoMaxtrack
        ''' request and response elements, with eight integer outputs and no idPrioridade.
        ''' </summary>
        <System.Web.Services.WebMethodAttribute(MessageName:="EnviaComando2"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/EnviaComandoMaxtrack", RequestElementName:="EnviaComandoMaxtrack", RequestNamespace:="https://tracking.example/commands", ResponseElementName:="EnviaComandoMaxtrackResponse", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaComando(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Saida1 As Integer, ByVal Saida2 As Integer, ByVal Saida3 As Integer, ByVal Saida4 As Integer, ByVal Saida5 As Integer, ByVal Saida6 As Integer, ByVal Saida7 As Integer, ByVal Saida8 As Integer) As <System.Xml.Serialization.XmlElementAttribute("EnviaComandoMaxtrackResult")> String
            ' Eleven values: credentials, equipment id, then Saida1 through Saida8 in numeric
            ' order.
            Dim results() As Object = Me.Invoke("EnviaComando2", New Object() {Usuario, Senha, idEquipamento, Saida1, Saida2, Saida3, Saida4, Saida5, Saida6, Saida7, Saida8})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EnviaComando2Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Saida1 As Integer, ByVal Saida2 As Integer, ByVal Saida3 As Integer, ByVal Saida4 As Integer, ByVal Saida5 As Integer, ByVal Saida6 As Integer, ByVal Saida7 As Integer, ByVal Saida8 As Integer)
            Me.EnviaComando2Async(Usuario, Senha, idEquipamento, Saida1, Saida2, Saida3, Saida4, Saida5, Saida6, Saida7, Saida8, Nothing)
        End Sub
        
        Public Overloads Sub EnviaComando2Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Saida1 As Integer, ByVal Saida2 As Integer, ByVal Saida3 As Integer, ByVal Saida4 As Integer, ByVal Saida5 As Integer, ByVal Saida6 As Integer, ByVal Saida7 As Integer, ByVal Saida8 As Integer, ByVal userState As Object)
            If (Me.EnviaComando2OperationCompleted Is Nothing) Then
                Me.EnviaComando2OperationCompleted = AddressOf Me.OnEnviaComando2OperationCompleted
            End If
            ' Uses the message name EnviaComando2 for the same reason as the synchronous call, so
            ' both paths resolve to the Maxtrack metadata.
            Me.InvokeAsync("EnviaComando2", New Object() {Usuario, Senha, idEquipamento, Saida1, Saida2, Saida3, Saida4, Saida5, Saida6, Saida7, Saida8}, Me.EnviaComando2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Dispatch is identical to the other callbacks, keyed to EnviaComando2CompletedEvent.
        ''' </summary>
        Private Sub OnEnviaComando2OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaComando2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaComando2Completed(Me, New EnviaComando2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ValorHorimetro is an Integer, so the value sent is limited to the Int32 range and any
        ''' fractional reading must be converted by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/EnviaConfiguracaoHorimetroEquipamento", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoHorimetroEquipamento(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer) As String
            ' Four values in order: Usuario, Senha, idEquipamento, ValorHorimetro.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoHorimetroEquipamento", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EnviaConfiguracaoHorimetroEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer)
            Me.EnviaConfiguracaoHorimetroEquipamentoAsync(Usuario, Senha, idEquipamento, ValorHorimetro, Nothing)
        End Sub
        
        Public Overloads Sub EnviaConfiguracaoHorimetroEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoHorimetroEquipamentoOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoHorimetroEquipamentoOperationCompleted = AddressOf Me.OnEnviaConfiguracaoHorimetroEquipamentoOperationCompleted
            End If
            ' The action and element name here are EnviaConfiguracaoHorimetroEquipamento, which is
            ' what separates this call from the Calamp variant with identical parameters.
            Me.InvokeAsync("EnviaConfiguracaoHorimetroEquipamento", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro}, Me.EnviaConfiguracaoHorimetroEquipamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoHorimetroEquipamentoCompleted only when a handler is attached,
        ''' after wrapping the framework arguments.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoHorimetroEquipamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoHorimetroEquipamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoHorimetroEquipamentoCompleted(Me, New EnviaConfiguracaoHorimetroEquipamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four parameters as EnviaConfiguracaoHorimetroEquipamento and differs only
        ''' in its action URI and operation element, so choosing between the two methods chooses the
        ''' remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://tracking.example/commands/EnviaConfiguracaoHorimetroCalamp", RequestNamespace:="https://tracking.example/commands", ResponseNamespace:="https://tracking.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoHorimetroCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer) As String
            ' The name passed to Invoke must match this method's name, since no MessageName is set
            ' and that name is the lookup key.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoHorimetroCalamp", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that also takes a userState, passing Nothing, so these calls
        ''' cannot be distinguished or cancelled individually by state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer)
            Me.EnviaConfiguracaoHorimetroCalampAsync(Usuario, Senha, idEquipamento, ValorHorimetro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Declaring the event makes Visual Basic generate the hidden field
        ''' AlteraIntervaloConsideraMovimento_ParadoCompletedEvent, the kind of field each
        ''' completion callback in this class tests before raising; handlers must match the named
        ''' delegate type.
        ''' </summary>
        Public Event AlteraIntervaloConsideraMovimento_ParadoCompleted As AlteraIntervaloConsideraMovimento_ParadoCompletedEventHandler
        
        ''' <summary>
        ''' Same arrangement for DesativaPanicoMaxtrackCompleted; handlers attached with AddHandler
        ''' are combined into one multicast delegate and run in the order they were added.
        ''' </summary>
        Public Event DesativaPanicoMaxtrackCompleted As DesativaPanicoMaxtrackCompletedEventHandler
        
    End Class
    
End Namespace
