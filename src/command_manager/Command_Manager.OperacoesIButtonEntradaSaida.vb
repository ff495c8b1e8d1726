' Exposes operations of a remote SOAP command service as client proxy methods on the base
' SoapHttpClientProtocol. An operation appears as a blocking function that returns the server's
' string reply, a pair of async overloads built on InvokeAsync, and a private callback that turns
' the framework's completion data into a typed Completed event. Caller strings are packed into an
' Object array in declared order and serialized as a wrapped literal document. Per-operation
' callback fields are created lazily and then reused, and a Completed handler must be attached
' before an async call starts or its outcome is dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so a Completed handler sees UserState as Nothing and
        ''' cannot tell concurrent calls of this operation apart by it.
        ''' </summary>
        Public Overloads Sub ConfiguraTelemetriaMxtAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaTelemetria As String, ByVal OdometroPulso As String, ByVal RPMPulso As String)
            Me.ConfiguraTelemetriaMxtAsync(Usuario, Senha, idEquipamento, AtivaTelemetria, OdometroPulso, RPMPulso, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking. userState goes to InvokeAsync and comes back
        ''' unchanged as UserState in the Completed event args, so a caller can match each result to
        ''' the request that produced it.
        ''' </summary>
        Public Overloads Sub ConfiguraTelemetriaMxtAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaTelemetria As String, ByVal OdometroPulso As String, ByVal RPMPulso As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance and cached in this field. Repeated
            ' calls reuse it, even with different userState values.
            If (Me.ConfiguraTelemetriaMxtOperationCompleted Is Nothing) Then
                Me.ConfiguraTelemetriaMxtOperationCompleted = AddressOf Me.OnConfiguraTelemetriaMxtOperationCompleted
            End If
            ' The six strings must stay in the remote operation's parameter order, because Wrapped
            ' style maps array positions onto child elements of the request wrapper. Swapping
            ' OdometroPulso and RPMPulso here would silently send each value under the other's
            ' name.
            Me.InvokeAsync("ConfiguraTelemetriaMxt", New Object() {Usuario, Senha, idEquipamento, AtivaTelemetria, OdometroPulso, RPMPulso}, Me.ConfiguraTelemetriaMxtOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. It is posted through the AsyncOperation captured when
        ''' the call started, so in a UI application it runs on the synchronization context of the
        ''' thread that began the call.
        ''' </summary>
        Private Sub OnConfiguraTelemetriaMxtOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-generated backing field of the Completed event. With no
            ' subscriber, the reply and any error are discarded and nothing is raised.
            If (Not (Me.ConfiguraTelemetriaMxtCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback its
                ' InvokeCompletedEventArgs. Results is the deserialized reply array.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event. The exception travels in
                ' Error instead of being thrown on this thread.
                RaiseEvent ConfiguraTelemetriaMxtCompleted(Me, New ConfiguraTelemetriaMxtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI, namespaces, Literal use and Wrapped style decide the envelope the base
        ''' class writes. They have to agree with the service contract, or the request will not
        ''' match what the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoIButton", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoIButton(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Blocks the calling thread until the reply arrives. A SOAP fault surfaces as a
            ' SoapException and a transport failure as a WebException, so nothing is returned on
            ' failure. The name string must equal this method's name, because the base class finds
            ' the SOAP metadata by it.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoIButton", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' The reply carries one return value, so results(0) holds it. For example, a response
            ' with a single string element gives a one-item array, and that string is returned. If
            ' the value is Nothing, CType yields Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the userState overload with Nothing as the state. Suitable only when no caller
        ''' needs to distinguish simultaneous calls of this operation.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIButtonAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoIButtonAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends four text values: Usuario, Senha, idEquipamento and idPrioridade. Nothing here
        ''' checks their content, so whatever string is given reaches the server as is.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIButtonAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' Lazy initialisation means the first async call of this operation creates the
            ' delegate, and later calls share it.
            If (Me.EnviaConfiguracaoIButtonOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoIButtonOperationCompleted = AddressOf Me.OnEnviaConfiguracaoIButtonOperationCompleted
            End If
            ' Returns at once. The reply arrives later through the completion callback and the
            ' Completed event, never as a return value of this Sub.
            Me.InvokeAsync("EnviaConfiguracaoIButton", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoIButtonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the same Results array as the blocking call, so a subscriber reads the reply
        ''' string from the typed args instead of from results(0).
        ''' </summary>
        Private Sub OnEnviaConfiguracaoIButtonOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoIButtonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoIButtonCompleted(Me, New EnviaConfiguracaoIButtonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same document-literal wrapped binding as the other operations. The request
        ''' wrapper element name defaults to this method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoIButtonSuntech", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoIButtonSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaIbutton As String, ByVal idPrioridade As String) As String
            ' Five values are sent, with ListaIbutton between idEquipamento and idPrioridade to
            ' match the parameter order. The whole list is one string, so its internal format is
            ' left to the caller and the server, and the XML serializer only escapes special
            ' characters.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoIButtonSuntech", New Object() {Usuario, Senha, idEquipamento, ListaIbutton, idPrioridade})
            ' Returns the single reply value. The cast fails with an InvalidCastException only if
            ' the deserialized first result is not a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState and passes the list string through untouched.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIButtonSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaIbutton As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoIButtonSuntechAsync(Usuario, Senha, idEquipamento, ListaIbutton, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the five-argument request. The delegate cached for this operation is separate
        ''' from the one cached for the four-argument variant above, so each raises only its own
        ''' event.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIButtonSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaIbutton As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoIButtonSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoIButtonSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoIButtonSuntechOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoIButtonSuntech", New Object() {Usuario, Senha, idEquipamento, ListaIbutton, idPrioridade}, Me.EnviaConfiguracaoIButtonSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises only this operation's Completed event, so handlers attached to other operations'
        ''' events never see this reply.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoIButtonSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoIButtonSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoIButtonSuntechCompleted(Me, New EnviaConfiguracaoIButtonSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no list, only credentials, device id and priority, and sends the clearing request
        ''' for the list that the operation above sets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/LimpaConfiguracaoIButtonSuntech", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LimpaConfiguracaoIButtonSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Four-element request. Because Wrapped style names elements after parameters,
            ' renaming a parameter of this method changes the XML the server receives.
            Dim results() As Object = Me.Invoke("LimpaConfiguracaoIButtonSuntech", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' Returns the server's reply string from the first and only result slot.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LimpaConfiguracaoIButtonSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.LimpaConfiguracaoIButtonSuntechAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form goes through a separately cached completion delegate, so its result never
        ''' reaches handlers of the set operation.
        ''' </summary>
        Public Overloads Sub LimpaConfiguracaoIButtonSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.LimpaConfiguracaoIButtonSuntechOperationCompleted Is Nothing) Then
                Me.LimpaConfiguracaoIButtonSuntechOperationCompleted = AddressOf Me.OnLimpaConfiguracaoIButtonSuntechOperationCompleted
            End If
            ' Same argument order as the blocking call.
            Me.InvokeAsync("LimpaConfiguracaoIButtonSuntech", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.LimpaConfiguracaoIButtonSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips all work when no handler is attached, including reading any Error from the
        ''' completed call.
        ''' </summary>
        Private Sub OnLimpaConfiguracaoIButtonSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.LimpaConfiguracaoIButtonSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LimpaConfiguracaoIButtonSuntechCompleted(Me, New LimpaConfiguracaoIButtonSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Card list operation with the same five-argument shape as the list operation above:
        ''' credentials, device id, one list string and priority.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoCartaoTecladoSINNAIRFID", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoCartaoTecladoSINNAIRFID(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaCartao As String, ByVal idPrioridade As String) As String
            ' ListaCartao is sent as a single text element, so the number of cards in it does not
            ' change the request shape.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoCartaoTecladoSINNAIRFID", New Object() {Usuario, Senha, idEquipamento, ListaCartao, idPrioridade})
            ' Reply is taken from results(0) like every other blocking call in this class.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoCartaoTecladoSINNAIRFIDAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaCartao As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoCartaoTecladoSINNAIRFIDAsync(Usuario, Senha, idEquipamento, ListaCartao, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate cached in this field is used only for this card list operation.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoCartaoTecladoSINNAIRFIDAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ListaCartao As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted = AddressOf Me.OnEnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted
            End If
            ' Five-element array in the same order as the blocking call.
            Me.InvokeAsync("EnviaConfiguracaoCartaoTecladoSINNAIRFID", New Object() {Usuario, Senha, idEquipamento, ListaCartao, idPrioridade}, Me.EnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies Results, Error, Cancelled and UserState into the typed args for subscribers.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompleted(Me, New EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Clearing counterpart of the card list operation, taking only four values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/LimpaConfiguracaoCartaoTecladoSINNAIRFID", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LimpaConfiguracaoCartaoTecladoSINNAIRFID(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' No list is sent, so the server receives only credentials, device id and priority.
            Dim results() As Object = Me.Invoke("LimpaConfiguracaoCartaoTecladoSINNAIRFID", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LimpaConfiguracaoCartaoTecladoSINNAIRFIDAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.LimpaConfiguracaoCartaoTecladoSINNAIRFIDAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy check below runs on every call but assigns only once per proxy instance.
        ''' </summary>
        Public Overloads Sub LimpaConfiguracaoCartaoTecladoSINNAIRFIDAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.LimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted Is Nothing) Then
                Me.LimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted = AddressOf Me.OnLimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted
            End If
            ' Returns immediately, and the outcome is delivered through the clear operation's own
            ' Completed event.
            Me.InvokeAsync("LimpaConfiguracaoCartaoTecladoSINNAIRFID", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.LimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a subscriber, an error from this call goes unnoticed.
        ''' </summary>
        Private Sub OnLimpaConfiguracaoCartaoTecladoSINNAIRFIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompleted(Me, New LimpaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a free-form command string to the device. The proxy does not frame or check
        ''' Comando, and the XML serializer only escapes special characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaComandoRS232Suntech", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaComandoRS232Suntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Comando As String, ByVal idPrioridade As String) As String
            ' Comando takes the fourth position and idPrioridade the fifth. Reordering them would
            ' deliver the priority as the command text.
            Dim results() As Object = Me.Invoke("EnviaComandoRS232Suntech", New Object() {Usuario, Senha, idEquipamento, Comando, idPrioridade})
            ' Returns the server's textual reply, not any output from the device itself.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaComandoRS232SuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Comando As String, ByVal idPrioridade As String)
            Me.EnviaComandoRS232SuntechAsync(Usuario, Senha, idEquipamento, Comando, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the cached delegate once the first async command has set it.
        ''' </summary>
        Public Overloads Sub EnviaComandoRS232SuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Comando As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaComandoRS232SuntechOperationCompleted Is Nothing) Then
                Me.EnviaComandoRS232SuntechOperationCompleted = AddressOf Me.OnEnviaComandoRS232SuntechOperationCompleted
            End If
            ' The request shape is identical to the blocking call, so a server-side change of
            ' parameters affects both forms alike.
            Me.InvokeAsync("EnviaComandoRS232Suntech", New Object() {Usuario, Senha, idEquipamento, Comando, idPrioridade}, Me.EnviaComandoRS232SuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A cancelled call still raises the event, with Cancelled set to True.
        ''' </summary>
        Private Sub OnEnviaComandoRS232SuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaComandoRS232SuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaComandoRS232SuntechCompleted(Me, New EnviaComandoRS232SuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four-argument operation with the same binding as its neighbours.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoMovimentacaoIndevida", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoMovimentacaoIndevida(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Only credentials, device id and priority are sent, so any settings applied come from
            ' the server side, not from this call.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoMovimentacaoIndevida", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' Single reply string taken from results(0).
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EnviaConfiguracaoMovimentacaoIndevidaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoMovimentacaoIndevidaAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back untouched in the Completed args.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoMovimentacaoIndevidaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoMovimentacaoIndevidaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoMovimentacaoIndevidaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoMovimentacaoIndevidaOperationCompleted
            End If
            ' Same four-value order as the blocking call above.
            Me.InvokeAsync("EnviaConfiguracaoMovimentacaoIndevida", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoMovimentacaoIndevidaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises this operation's event only when at least one handler is attached.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoMovimentacaoIndevidaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoMovimentacaoIndevidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoMovimentacaoIndevidaCompleted(Me, New EnviaConfiguracaoMovimentacaoIndevidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-argument, wrapped literal shape as the operation above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoWakeUp", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoWakeUp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' A fault from the server is thrown here as a SoapException, not returned as text.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoWakeUp", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoWakeUpAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoWakeUpAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' First async call creates the cached completion delegate, and later calls reuse it.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoWakeUpAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoWakeUpOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoWakeUpOperationCompleted = AddressOf Me.OnEnviaConfiguracaoWakeUpOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoWakeUp", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoWakeUpOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when the async call began.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoWakeUpOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoWakeUpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoWakeUpCompleted(Me, New EnviaConfiguracaoWakeUpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests a position for the device identified by idEquipamento.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/SolicitaPosicao", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SolicitaPosicao(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Same four-element request shape as the other four-argument operations. For instance,
            ' Usuario "u", Senha "s", idEquipamento "10" and idPrioridade "1" become four child
            ' elements in that order.
            Dim results() As Object = Me.Invoke("SolicitaPosicao", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' The reply string is returned as the server sent it, and any position data inside it
            ' is left to the caller to parse.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SolicitaPosicaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.SolicitaPosicaoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' A caller polling several devices can pass each idEquipamento as userState to tell the
        ''' completions apart.
        ''' </summary>
        Public Overloads Sub SolicitaPosicaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.SolicitaPosicaoOperationCompleted Is Nothing) Then
                Me.SolicitaPosicaoOperationCompleted = AddressOf Me.OnSolicitaPosicaoOperationCompleted
            End If
            Me.InvokeAsync("SolicitaPosicao", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.SolicitaPosicaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies UserState through so the caller's key reaches the handler unchanged.
        ''' </summary>
        Private Sub OnSolicitaPosicaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SolicitaPosicaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SolicitaPosicaoCompleted(Me, New SolicitaPosicaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four-argument operation, and its reply is handled the same way as the others.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/RestauraConfiguracao", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RestauraConfiguracao(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' The blocking form waits for the server's acknowledgement string and gives no
            ' separate success flag.
            Dim results() As Object = Me.Invoke("RestauraConfiguracao", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RestauraConfiguracaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.RestauraConfiguracaoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached delegate keeps this operation's completions apart from all others.
        ''' </summary>
        Public Overloads Sub RestauraConfiguracaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.RestauraConfiguracaoOperationCompleted Is Nothing) Then
                Me.RestauraConfiguracaoOperationCompleted = AddressOf Me.OnRestauraConfiguracaoOperationCompleted
            End If
            Me.InvokeAsync("RestauraConfiguracao", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.RestauraConfiguracaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises nothing when no handler is attached.
        ''' </summary>
        Private Sub OnRestauraConfiguracaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RestauraConfiguracaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RestauraConfiguracaoCompleted(Me, New RestauraConfiguracaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the four-value request for this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoEntrada", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoEntrada(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Array order is Usuario, Senha, idEquipamento, idPrioridade, matching the parameters.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoEntrada", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoEntradaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoEntradaAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy check assigns the delegate once per proxy instance.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoEntradaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoEntradaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoEntradaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoEntradaOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoEntrada", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoEntradaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Subscribers must check Error before reading the reply from the typed args.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoEntradaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoEntradaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoEntradaCompleted(Me, New EnviaConfiguracaoEntradaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-argument shape as the operation above, with its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaConfiguracaoSaida", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoSaida(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Blocks until the reply or an exception.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoSaida", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoSaidaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoSaidaAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking and hands back userState in the completion.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoSaidaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' Delegate creation is deferred to the first async call.
            If (Me.EnviaConfiguracaoSaidaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoSaidaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoSaidaOperationCompleted
            End If
            ' The outcome is delivered later through this operation's completion delegate.
            Me.InvokeAsync("EnviaConfiguracaoSaida", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoSaidaOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
