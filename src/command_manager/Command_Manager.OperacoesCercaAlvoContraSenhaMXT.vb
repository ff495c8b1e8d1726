' Forwards commands for tracking equipment, each identified by idEquipamento and authorized by
' Usuario and Senha, to a remote SOAP service, and returns each reply as a String. Each operation
' has a blocking function that passes its arguments to Invoke and casts the first result. Most
' operations also have a pair of Async subs and a private completion handler. The Async path
' stores a callback delegate in a per-operation field once, passes it to InvokeAsync together with
' the caller's userState, and the handler turns the framework's InvokeCompletedEventArgs into a
' typed Completed event. The operation name string given to Invoke or InvokeAsync selects the
' proxy method whose SOAP attribute and parameter list drive serialization, so a name and its
' argument array must always match that method.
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
        
        '''<remarks/>
        Public Overloads Sub AtivaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal arrIndiceCercaRota() As String, ByVal arridCerca() As String, ByVal userState As Object)
            ' The completion delegate is created on the first async call and kept in this field
            ' for the life of the proxy instance, so later calls reuse it instead of allocating a
            ' new one. Without the assignment, InvokeAsync would receive Nothing as its callback
            ' and no Completed event would ever be raised.
            If (Me.AtivaCercaRotaVeiculoOperationCompleted Is Nothing) Then
                Me.AtivaCercaRotaVeiculoOperationCompleted = AddressOf Me.OnAtivaCercaRotaVeiculoOperationCompleted
            End If
            ' Arguments are positional: the Object array must list the six values in the same
            ' order as the parameters of the method registered under this name, since the
            ' framework reads that method's metadata to build the request. The two String arrays
            ' are serialized as sequences inside the wrapped request element. userState is not
            ' sent; it comes back unchanged in the event args so a caller can match a completion
            ' to its call.
            Me.InvokeAsync("AtivaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, arrIndiceCercaRota, arridCerca}, Me.AtivaCercaRotaVeiculoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the framework when the async request finishes, through the AsyncOperation it
        ''' captures in InvokeAsync, so in a UI application it normally runs on the
        ''' SynchronizationContext that was current when the call started. arg carries the result
        ''' array, any exception, the cancellation flag and the original userState.
        ''' </summary>
        Private Sub OnAtivaCercaRotaVeiculoOperationCompleted(ByVal arg As Object)
            ' AtivaCercaRotaVeiculoCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the AtivaCercaRotaVeiculoCompleted event. Checking it first skips
            ' building the typed args when nothing is subscribed, so in that case the reply and
            ' any error are silently dropped.
            If (Not (Me.AtivaCercaRotaVeiculoCompletedEvent) Is Nothing) Then
                ' A direct cast is enough because this handler is only wired to InvokeAsync, which
                ' always passes InvokeCompletedEventArgs; any other object would raise
                ' InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array goes to the typed args rather than results(0), so the
                ' args class decides how to read the return value. Subscribers should look at
                ' Error and Cancelled before reading it, because a failed call may carry no
                ' result.
                RaiseEvent AtivaCercaRotaVeiculoCompleted(Me, New AtivaCercaRotaVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/DesativaCercaRotaVeiculo", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DesativaCercaRotaVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Invoke blocks the calling thread until the reply arrives. It serializes the four
            ' values as child elements of a wrapper named after the operation and returns an array
            ' whose element 0 is the return value. A SOAP fault or a transport failure is thrown
            ' as an exception here, so no String comes back in those cases.
            Dim results() As Object = Me.Invoke("DesativaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' The reply is returned as received, without parsing. If the response holds no return
            ' element, results(0) is Nothing and so is the returned String, so callers should not
            ' assume a non-null value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub DesativaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            ' Convenience overload that passes Nothing as userState. Completions of calls made
            ' this way all report UserState = Nothing, so use the five-argument form when several
            ' calls may be outstanding and must be told apart.
            Me.DesativaCercaRotaVeiculoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub DesativaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' Same lazy setup as the other operations: the field is filled on the first call and
            ' reused afterwards, tying this operation's completions to
            ' OnDesativaCercaRotaVeiculoOperationCompleted only.
            If (Me.DesativaCercaRotaVeiculoOperationCompleted Is Nothing) Then
                Me.DesativaCercaRotaVeiculoOperationCompleted = AddressOf Me.OnDesativaCercaRotaVeiculoOperationCompleted
            End If
            ' The array mirrors the blocking function exactly, with Usuario, Senha, idEquipamento
            ' and then idPrioridade, so both paths send identical requests. Adding a parameter
            ' means changing the attributed function and both arrays together.
            Me.InvokeAsync("DesativaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.DesativaCercaRotaVeiculoOperationCompleted, userState)
        End Sub
        
        Private Sub OnDesativaCercaRotaVeiculoOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply is discarded, and so is any exception carried in arg.
            If (Not (Me.DesativaCercaRotaVeiculoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args receive the same four pieces as the other handlers. For a
                ' call started through the four-argument overload, UserState here is Nothing.
                RaiseEvent DesativaCercaRotaVeiculoCompleted(Me, New DesativaCercaRotaVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/LimpaCercaAlvoVeiculo", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LimpaCercaAlvoVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Same four values as DesativaCercaRotaVeiculo; only the operation name differs. That
            ' name picks the attributed method, and with it the SOAP action header and the remote
            ' operation, so a typo here sends the request to the wrong operation or fails at
            ' runtime.
            Dim results() As Object = Me.Invoke("LimpaCercaAlvoVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub LimpaCercaAlvoVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            ' Delegates to the five-argument overload, passing Nothing as userState.
            Me.LimpaCercaAlvoVeiculoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub LimpaCercaAlvoVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.LimpaCercaAlvoVeiculoOperationCompleted Is Nothing) Then
                Me.LimpaCercaAlvoVeiculoOperationCompleted = AddressOf Me.OnLimpaCercaAlvoVeiculoOperationCompleted
            End If
            ' Uses the same callback field that the check just above filled, so this operation's
            ' completions always land in OnLimpaCercaAlvoVeiculoOperationCompleted.
            Me.InvokeAsync("LimpaCercaAlvoVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.LimpaCercaAlvoVeiculoOperationCompleted, userState)
        End Sub
        
        Private Sub OnLimpaCercaAlvoVeiculoOperationCompleted(ByVal arg As Object)
            If (Not (Me.LimpaCercaAlvoVeiculoCompletedEvent) Is Nothing) Then
                ' The cast and the event raise follow the same pattern as the other handlers; only
                ' the event and its args type change per operation.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LimpaCercaAlvoVeiculoCompleted(Me, New LimpaCercaAlvoVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaCercaAlvoVeiculo_New", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaCercaAlvoVeiculo_New(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String, ByVal blnCriaBanco As Boolean, ByVal idIndicePonto As Integer, ByVal idIndiceBancoEntrada As Integer, ByVal idIndiceBancoSaida As Integer) As String
            ' Nine arguments in the service's order: four strings, the idCercaAlvo array, one
            ' Boolean and three Integers. Value types are boxed into the Object array and written
            ' in XML Schema form, so blnCriaBanco = True is sent as true and idIndicePonto = 5 as
            ' the text 5. Because the array is untyped, the compiler cannot catch a swapped or
            ' missing argument; a mismatch only appears when the request is serialized.
            Dim results() As Object = Me.Invoke("EnviaCercaAlvoVeiculo_New", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo, blnCriaBanco, idIndicePonto, idIndiceBancoEntrada, idIndiceBancoSaida})
            ' The return value is the same kind of String as for the five-argument
            ' EnviaCercaAlvoVeiculo. Which form applies is settled by the operation name, not by
            ' this cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub EnviaCercaAlvoVeiculo_NewAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String, ByVal blnCriaBanco As Boolean, ByVal idIndicePonto As Integer, ByVal idIndiceBancoEntrada As Integer, ByVal idIndiceBancoSaida As Integer)
            ' Forwards all nine values unchanged, adding Nothing as userState.
            Me.EnviaCercaAlvoVeiculo_NewAsync(Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo, blnCriaBanco, idIndicePonto, idIndiceBancoEntrada, idIndiceBancoSaida, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub EnviaCercaAlvoVeiculo_NewAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String, ByVal blnCriaBanco As Boolean, ByVal idIndicePonto As Integer, ByVal idIndiceBancoEntrada As Integer, ByVal idIndiceBancoSaida As Integer, ByVal userState As Object)
            If (Me.EnviaCercaAlvoVeiculo_NewOperationCompleted Is Nothing) Then
                Me.EnviaCercaAlvoVeiculo_NewOperationCompleted = AddressOf Me.OnEnviaCercaAlvoVeiculo_NewOperationCompleted
            End If
            ' Keep these nine positions identical to the function above. For example, swapping
            ' idIndiceBancoEntrada and idIndiceBancoSaida still compiles and serializes, since
            ' both are Integers, but silently exchanges the two values on the service side.
            Me.InvokeAsync("EnviaCercaAlvoVeiculo_New", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo, blnCriaBanco, idIndicePonto, idIndiceBancoEntrada, idIndiceBancoSaida}, Me.EnviaCercaAlvoVeiculo_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnviaCercaAlvoVeiculo_NewOperationCompleted(ByVal arg As Object)
            ' Tests the hidden delegate field behind the EnviaCercaAlvoVeiculo_NewCompleted event;
            ' without a subscriber the reply is dropped.
            If (Not (Me.EnviaCercaAlvoVeiculo_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaCercaAlvoVeiculo_NewCompleted(Me, New EnviaCercaAlvoVeiculo_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/EnviaCercaAlvoVeiculo", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaCercaAlvoVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String) As String
            ' Sends only the four strings and the id array, without the Boolean or index values of
            ' EnviaCercaAlvoVeiculo_New. Both functions pass idCercaAlvo as a String array in
            ' fifth position.
            Dim results() As Object = Me.Invoke("EnviaCercaAlvoVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub EnviaCercaAlvoVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String)
            ' The four-string-plus-array form forwards to the overload below with a Nothing
            ' userState.
            Me.EnviaCercaAlvoVeiculoAsync(Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub EnviaCercaAlvoVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaAlvo() As String, ByVal userState As Object)
            If (Me.EnviaCercaAlvoVeiculoOperationCompleted Is Nothing) Then
                Me.EnviaCercaAlvoVeiculoOperationCompleted = AddressOf Me.OnEnviaCercaAlvoVeiculoOperationCompleted
            End If
            ' The five values must stay in the same order as the blocking call, with the
            ' idCercaAlvo array last before userState.
            Me.InvokeAsync("EnviaCercaAlvoVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaAlvo}, Me.EnviaCercaAlvoVeiculoOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnviaCercaAlvoVeiculoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaCercaAlvoVeiculoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args are built from the framework's results; the id array sent in the
                ' request is not part of them.
                RaiseEvent EnviaCercaAlvoVeiculoCompleted(Me, New EnviaCercaAlvoVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/GeraContraSenha", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeraContraSenha(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Password As String, ByVal Key As String, ByVal idPrioridade As String) As String
            ' Six strings, with idPrioridade last. In every other operation here that has it,
            ' idPrioridade comes right after idEquipamento, so copying an argument array from
            ' another operation would shift Password and Key out of place.
            Dim results() As Object = Me.Invoke("GeraContraSenha", New Object() {Usuario, Senha, idEquipamento, Password, Key, idPrioridade})
            ' The proxy returns the service's String unchanged and does not check its content or
            ' format.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub GeraContraSenhaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Password As String, ByVal Key As String, ByVal idPrioridade As String)
            ' Passes Nothing as userState after the six strings, keeping idPrioridade in last
            ' position.
            Me.GeraContraSenhaAsync(Usuario, Senha, idEquipamento, Password, Key, idPrioridade, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GeraContraSenhaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Password As String, ByVal Key As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.GeraContraSenhaOperationCompleted Is Nothing) Then
                Me.GeraContraSenhaOperationCompleted = AddressOf Me.OnGeraContraSenhaOperationCompleted
            End If
            ' Same six-value order as the blocking function; if this array and the attributed
            ' method's parameter list ever drift apart, the values are serialized into the wrong
            ' elements.
            Me.InvokeAsync("GeraContraSenha", New Object() {Usuario, Senha, idEquipamento, Password, Key, idPrioridade}, Me.GeraContraSenhaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGeraContraSenhaOperationCompleted(ByVal arg As Object)
            ' Only raised when a handler is attached to GeraContraSenhaCompleted; otherwise the
            ' generated value is never read.
            If (Not (Me.GeraContraSenhaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GeraContraSenhaCompleted(Me, New GeraContraSenhaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/DesligaMXT", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DesligaMXT(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer) As String
            ' Valor is an Integer sent as decimal text; this proxy forwards it unchanged, with no
            ' range check, so for example 0 or a negative number reaches the service as written.
            Dim results() As Object = Me.Invoke("DesligaMXT", New Object() {Usuario, Senha, idEquipamento, Valor})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub DesligaMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer)
            ' Delegates with a Nothing userState; Valor passes through unchanged.
            Me.DesligaMXTAsync(Usuario, Senha, idEquipamento, Valor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub DesligaMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer, ByVal userState As Object)
            If (Me.DesligaMXTOperationCompleted Is Nothing) Then
                Me.DesligaMXTOperationCompleted = AddressOf Me.OnDesligaMXTOperationCompleted
            End If
            ' Mixed array of three Strings and one boxed Integer, in the same order as DesligaMXT
            ' above.
            Me.InvokeAsync("DesligaMXT", New Object() {Usuario, Senha, idEquipamento, Valor}, Me.DesligaMXTOperationCompleted, userState)
        End Sub
        
        Private Sub OnDesligaMXTOperationCompleted(ByVal arg As Object)
            If (Not (Me.DesligaMXTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DesligaMXTCompleted(Me, New DesligaMXTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/LigaDesligaLEDMXT", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LigaDesligaLEDMXT(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnLiga As Boolean) As String
            ' blnLiga is serialized as true or false; no other value can reach the service through
            ' this parameter.
            Dim results() As Object = Me.Invoke("LigaDesligaLEDMXT", New Object() {Usuario, Senha, idEquipamento, blnLiga})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub LigaDesligaLEDMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnLiga As Boolean)
            ' Forwards blnLiga with a Nothing userState.
            Me.LigaDesligaLEDMXTAsync(Usuario, Senha, idEquipamento, blnLiga, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub LigaDesligaLEDMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnLiga As Boolean, ByVal userState As Object)
            If (Me.LigaDesligaLEDMXTOperationCompleted Is Nothing) Then
                Me.LigaDesligaLEDMXTOperationCompleted = AddressOf Me.OnLigaDesligaLEDMXTOperationCompleted
            End If
            ' The Boolean goes in fourth position, matching the parameter list of the blocking
            ' function.
            Me.InvokeAsync("LigaDesligaLEDMXT", New Object() {Usuario, Senha, idEquipamento, blnLiga}, Me.LigaDesligaLEDMXTOperationCompleted, userState)
        End Sub
        
        Private Sub OnLigaDesligaLEDMXTOperationCompleted(ByVal arg As Object)
            ' Skips raising LigaDesligaLEDMXTCompleted when it has no subscribers.
            If (Not (Me.LigaDesligaLEDMXTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LigaDesligaLEDMXTCompleted(Me, New LigaDesligaLEDMXTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/AlteraIntervaloPosicao", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlteraIntervaloPosicao(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer) As String
            ' TipoIntervalo and Valor are forwarded as given. For example, the call ("u", "s",
            ' "10", "X", 60) sends X and 60 as the fourth and fifth elements. Any checking of
            ' which interval types are accepted is left to the service.
            Dim results() As Object = Me.Invoke("AlteraIntervaloPosicao", New Object() {Usuario, Senha, idEquipamento, TipoIntervalo, Valor})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub AlteraIntervaloPosicaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer)
            ' Nothing becomes the userState for this overload.
            Me.AlteraIntervaloPosicaoAsync(Usuario, Senha, idEquipamento, TipoIntervalo, Valor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub AlteraIntervaloPosicaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer, ByVal userState As Object)
            If (Me.AlteraIntervaloPosicaoOperationCompleted Is Nothing) Then
                Me.AlteraIntervaloPosicaoOperationCompleted = AddressOf Me.OnAlteraIntervaloPosicaoOperationCompleted
            End If
            ' Argument order matches AlteraIntervaloPosicao; the same signature is shared by
            ' AlteraIntervaloConsideraMovimento_Parado, so only the name string distinguishes
            ' their requests.
            Me.InvokeAsync("AlteraIntervaloPosicao", New Object() {Usuario, Senha, idEquipamento, TipoIntervalo, Valor}, Me.AlteraIntervaloPosicaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlteraIntervaloPosicaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlteraIntervaloPosicaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlteraIntervaloPosicaoCompleted(Me, New AlteraIntervaloPosicaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/AlteraIntervaloDeteccaoSensorMovimento", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlteraIntervaloDeteccaoSensorMovimento(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer) As String
            ' Same shape as DesligaMXT, with three strings and an Integer, but a different
            ' operation name; keep each name paired with its own attributed function.
            Dim results() As Object = Me.Invoke("AlteraIntervaloDeteccaoSensorMovimento", New Object() {Usuario, Senha, idEquipamento, Valor})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub AlteraIntervaloDeteccaoSensorMovimentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer)
            ' Passes a Nothing userState along with the four values.
            Me.AlteraIntervaloDeteccaoSensorMovimentoAsync(Usuario, Senha, idEquipamento, Valor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub AlteraIntervaloDeteccaoSensorMovimentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Valor As Integer, ByVal userState As Object)
            If (Me.AlteraIntervaloDeteccaoSensorMovimentoOperationCompleted Is Nothing) Then
                Me.AlteraIntervaloDeteccaoSensorMovimentoOperationCompleted = AddressOf Me.OnAlteraIntervaloDeteccaoSensorMovimentoOperationCompleted
            End If
            ' Uses this operation's own callback field, so its completions never reach another
            ' operation's handler even though the argument shapes match.
            Me.InvokeAsync("AlteraIntervaloDeteccaoSensorMovimento", New Object() {Usuario, Senha, idEquipamento, Valor}, Me.AlteraIntervaloDeteccaoSensorMovimentoOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlteraIntervaloDeteccaoSensorMovimentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlteraIntervaloDeteccaoSensorMovimentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlteraIntervaloDeteccaoSensorMovimentoCompleted(Me, New AlteraIntervaloDeteccaoSensorMovimentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/ResetMXT", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetMXT(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' The smallest request here: only the credentials and idEquipamento, with no priority
            ' or value. The returned String is the whole reply.
            Dim results() As Object = Me.Invoke("ResetMXT", New Object() {Usuario, Senha, idEquipamento})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub ResetMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            ' With a Nothing userState, a caller cannot tell two concurrent reset completions
            ' apart by UserState.
            Me.ResetMXTAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub ResetMXTAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.ResetMXTOperationCompleted Is Nothing) Then
                Me.ResetMXTOperationCompleted = AddressOf Me.OnResetMXTOperationCompleted
            End If
            ' Three-element array; the order must stay Usuario, Senha, idEquipamento.
            Me.InvokeAsync("ResetMXT", New Object() {Usuario, Senha, idEquipamento}, Me.ResetMXTOperationCompleted, userState)
        End Sub
        
        Private Sub OnResetMXTOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResetMXTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured context with the results, the error state and the
                ' userState of the call.
                RaiseEvent ResetMXTCompleted(Me, New ResetMXTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/AlteraIntervaloConsideraMovimento_Parado", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlteraIntervaloConsideraMovimento_Parado(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer) As String
            ' Identical signature to AlteraIntervaloPosicao. Because the Object array is untyped,
            ' exchanging the two method names would compile and run but trigger the other remote
            ' operation.
            Dim results() As Object = Me.Invoke("AlteraIntervaloConsideraMovimento_Parado", New Object() {Usuario, Senha, idEquipamento, TipoIntervalo, Valor})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub AlteraIntervaloConsideraMovimento_ParadoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer)
            ' Forwards the five values with a Nothing userState.
            Me.AlteraIntervaloConsideraMovimento_ParadoAsync(Usuario, Senha, idEquipamento, TipoIntervalo, Valor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub AlteraIntervaloConsideraMovimento_ParadoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal TipoIntervalo As String, ByVal Valor As Integer, ByVal userState As Object)
            If (Me.AlteraIntervaloConsideraMovimento_ParadoOperationCompleted Is Nothing) Then
                Me.AlteraIntervaloConsideraMovimento_ParadoOperationCompleted = AddressOf Me.OnAlteraIntervaloConsideraMovimento_ParadoOperationCompleted
            End If
            ' The TipoIntervalo string and the Valor integer stay in fourth and fifth place, as in
            ' the blocking call.
            Me.InvokeAsync("AlteraIntervaloConsideraMovimento_Parado", New Object() {Usuario, Senha, idEquipamento, TipoIntervalo, Valor}, Me.AlteraIntervaloConsideraMovimento_ParadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlteraIntervaloConsideraMovimento_ParadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlteraIntervaloConsideraMovimento_ParadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlteraIntervaloConsideraMovimento_ParadoCompleted(Me, New AlteraIntervaloConsideraMovimento_ParadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/DesativaPanicoMaxtrack", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DesativaPanicoMaxtrack(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' Takes only the three common arguments and returns the service's String unchanged.
            Dim results() As Object = Me.Invoke("DesativaPanicoMaxtrack", New Object() {Usuario, Senha, idEquipamento})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Sub DesativaPanicoMaxtrackAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            ' Delegates with a Nothing userState.
            Me.DesativaPanicoMaxtrackAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub DesativaPanicoMaxtrackAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.DesativaPanicoMaxtrackOperationCompleted Is Nothing) Then
                Me.DesativaPanicoMaxtrackOperationCompleted = AddressOf Me.OnDesativaPanicoMaxtrackOperationCompleted
            End If
            ' Sends the same three-element array as the blocking form.
            Me.InvokeAsync("DesativaPanicoMaxtrack", New Object() {Usuario, Senha, idEquipamento}, Me.DesativaPanicoMaxtrackOperationCompleted, userState)
        End Sub
        
        Private Sub OnDesativaPanicoMaxtrackOperationCompleted(ByVal arg As Object)
            If (Not (Me.DesativaPanicoMaxtrackCompletedEvent) Is Nothing) Then
                ' The cast succeeds because InvokeAsync always hands this handler
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DesativaPanicoMaxtrackCompleted(Me, New DesativaPanicoMaxtrackCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/svc/AlteraParametrosOperacionaisGR", RequestNamespace:="https://commands.example/svc", ResponseNamespace:="https://commands.example/svc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlteraParametrosOperacionaisGR(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Four strings in the common order, with idPrioridade after idEquipamento. The call
            ' blocks until the reply arrives, and faults arrive as exceptions.
            Dim results() As Object = Me.Invoke("AlteraParametrosOperacionaisGR", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' Returns Nothing when the reply carries no return element; otherwise it returns the
            ' service's String unchanged.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
