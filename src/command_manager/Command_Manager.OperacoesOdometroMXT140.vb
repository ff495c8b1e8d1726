' Exposes a group of remote SOAP operations on the Command_Manager web-service client, most of
' them in up to four forms: a blocking call, an asynchronous start with and without userState, and
' a private completion callback that turns the framework's result into a typed event. A blocking
' call hands its arguments to Invoke in parameter order and converts the first returned element to
' String. An asynchronous start creates and caches one completion delegate per operation, then
' passes the same argument array plus userState to InvokeAsync. When the request finishes, the
' callback raises the operation's Completed event only if a handler is attached at that moment,
' carrying results, error, cancellation flag and userState, so handlers must be subscribed before
' the call completes.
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
        ''' Starts EnviaConfiguracaoHorimetroCalamp without blocking; the outcome arrives later
        ''' through EnviaConfiguracaoHorimetroCalampCompleted, and userState comes back unchanged in
        ''' that event so a caller running several requests can tell them apart.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call only and kept in the
            ' field, so every later call reuses the same instance instead of allocating a new one.
            If (Me.EnviaConfiguracaoHorimetroCalampOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoHorimetroCalampOperationCompleted = AddressOf Me.OnEnviaConfiguracaoHorimetroCalampOperationCompleted
            End If
            ' The name passed first must match a method of this class, because the framework reads
            ' that method's SOAP attribute and parameter list; the array must follow the parameter
            ' order Usuario, Senha, idEquipamento, ValorHorimetro, or values are written under the
            ' wrong XML elements.
            Me.InvokeAsync("EnviaConfiguracaoHorimetroCalamp", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro}, Me.EnviaConfiguracaoHorimetroCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the request succeeded, failed or was cancelled,
        ''' and adapts the untyped argument into the operation-specific event arguments.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoHorimetroCalampOperationCompleted(ByVal arg As Object)
            ' EnviaConfiguracaoHorimetroCalampCompletedEvent is the hidden delegate field Visual
            ' Basic creates for the event; Nothing means no handler is subscribed, so the result
            ' is dropped without building event arguments.
            If (Not (Me.EnviaConfiguracaoHorimetroCalampCompletedEvent) Is Nothing) Then
                ' The framework hands this callback an InvokeCompletedEventArgs typed as Object;
                ' CType restores the type so Results, Error, Cancelled and UserState can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the response values with the returned string at index 0, while
                ' Error carries any failure instead of it being thrown, so handlers check Error
                ' and Cancelled before reading the result.
                RaiseEvent EnviaConfiguracaoHorimetroCalampCompleted(Me, New EnviaConfiguracaoHorimetroCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction and namespaces, and Wrapped with Literal places each
        ''' parameter as a child element named after that parameter inside one element named after
        ''' the operation, so renaming a parameter changes the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoHorimetroSuntech", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoHorimetroSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer) As String
            ' Invoke blocks the calling thread until the response arrives, and a SOAP fault or
            ' network failure surfaces as an exception here rather than as a return value;
            ' ValorHorimetro travels as an xs:int, so 1500 is sent as the text 1500.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoHorimetroSuntech", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro})
            ' The operation's return value is the first element of results; if that element is
            ' Nothing, the function returns Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so handlers receive a null
        ''' UserState and cannot tell concurrent calls started this way apart.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer)
            Me.EnviaConfiguracaoHorimetroSuntechAsync(Usuario, Senha, idEquipamento, ValorHorimetro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate, then queues the request; the method returns at once and
        ''' the calling thread is not held while the request is in flight.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoHorimetroSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoHorimetroSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoHorimetroSuntechOperationCompleted
            End If
            ' Argument order must match EnviaConfiguracaoHorimetroSuntech exactly, because both
            ' the blocking and the asynchronous path serialize the array against that method's
            ' signature.
            Me.InvokeAsync("EnviaConfiguracaoHorimetroSuntech", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro}, Me.EnviaConfiguracaoHorimetroSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for EnviaConfiguracaoHorimetroSuntechAsync; InvokeAsync posts it
        ''' through the synchronization context captured when the call started, so a caller on a UI
        ''' thread gets the event on that thread.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoHorimetroSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoHorimetroSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoHorimetroSuntechCompleted(Me, New EnviaConfiguracaoHorimetroSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call for EnviaConfiguracaoHorimetroMXT140; its request has the same four
        ''' elements as the Suntech variant and differs only in the SOAPAction and the wrapper
        ''' element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoHorimetroMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoHorimetroMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer) As String
            ' Zero or negative ValorHorimetro values are passed through untouched; no range check
            ' happens on the client before the request is sent.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoHorimetroMXT140", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro})
            ' The returned string is handed back as received; its content is not interpreted here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer)
            Me.EnviaConfiguracaoHorimetroMXT140Async(Usuario, Senha, idEquipamento, ValorHorimetro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Requests in flight at the same time need distinct userState objects, because the
        ''' framework tracks each pending asynchronous call by that object; all of them share the
        ''' single cached completion delegate.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHorimetroMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorHorimetro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoHorimetroMXT140OperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoHorimetroMXT140OperationCompleted = AddressOf Me.OnEnviaConfiguracaoHorimetroMXT140OperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoHorimetroMXT140", New Object() {Usuario, Senha, idEquipamento, ValorHorimetro}, Me.EnviaConfiguracaoHorimetroMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips event construction when nobody listens, otherwise wraps the framework arguments in
        ''' EnviaConfiguracaoHorimetroMXT140CompletedEventArgs.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoHorimetroMXT140OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoHorimetroMXT140CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoHorimetroMXT140Completed(Me, New EnviaConfiguracaoHorimetroMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call for EnviaConfiguracaoOdometroEquipamento; unlike the operations whose
        ''' names carry a suffix, it is tied to no particular suffix yet takes the same Usuario,
        ''' Senha, idEquipamento and ValorOdometro shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoOdometroEquipamento", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometroEquipamento(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer) As String
            ' For example, idEquipamento "123" and ValorOdometro 45000 become the child elements
            ' idEquipamento and ValorOdometro holding 123 and 45000, after the Usuario and Senha
            ' elements inside the request wrapper.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometroEquipamento", New Object() {Usuario, Senha, idEquipamento, ValorOdometro})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so completion handlers see no caller state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer)
            Me.EnviaConfiguracaoOdometroEquipamentoAsync(Usuario, Senha, idEquipamento, ValorOdometro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate once, then queues the request with ValorOdometro in
        ''' fourth position, matching the blocking call.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOdometroEquipamentoOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroEquipamentoOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroEquipamentoOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOdometroEquipamento", New Object() {Usuario, Senha, idEquipamento, ValorOdometro}, Me.EnviaConfiguracaoOdometroEquipamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoOdometroEquipamentoCompleted with the framework's Results array,
        ''' Error, Cancelled flag and the caller's userState.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroEquipamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroEquipamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOdometroEquipamentoCompleted(Me, New EnviaConfiguracaoOdometroEquipamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sets RequestElementName, ResponseElementName and, below, the return
        ''' element to the spelling EnviaConfiguracaoOdometrCalamp, so the XML uses that name even
        ''' though the Visual Basic method is EnviaConfiguracaoOdometroCalamp; the wire names follow
        ''' these strings, not the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoOdometrCalamp", RequestElementName:="EnviaConfiguracaoOdometrCalamp", RequestNamespace:="https://commands.example/api", ResponseElementName:="EnviaConfiguracaoOdometrCalampResponse", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometroCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer) As <System.Xml.Serialization.XmlElementAttribute("EnviaConfiguracaoOdometrCalampResult")> String
            ' Invoke takes the Visual Basic method name, not the wire name, because it finds the
            ' method's metadata by that name; the renamed request element is then applied from the
            ' attribute.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometroCalamp", New Object() {Usuario, Senha, idEquipamento, ValorOdometro})
            ' The value comes from the element EnviaConfiguracaoOdometrCalampResult, named by the
            ' XmlElementAttribute on the return type, and arrives here as results(0).
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing to the overload below.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer)
            Me.EnviaConfiguracaoOdometroCalampAsync(Usuario, Senha, idEquipamento, ValorOdometro, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous path also names EnviaConfiguracaoOdometroCalamp, so it uses the same
        ''' renamed request and response elements as the blocking call.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOdometroCalampOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroCalampOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroCalampOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOdometroCalamp", New Object() {Usuario, Senha, idEquipamento, ValorOdometro}, Me.EnviaConfiguracaoOdometroCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds and raises EnviaConfiguracaoOdometroCalampCompleted only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroCalampOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroCalampCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOdometroCalampCompleted(Me, New EnviaConfiguracaoOdometroCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call for EnviaConfiguracaoOdometroSuntech; ValorOdometro is an Integer, so on
        ''' the client it is limited to -2147483648 through 2147483647.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoOdometroSuntech", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometroSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer) As String
            ' Any exception from Invoke reaches the caller unchanged; nothing here catches or
            ' retries.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometroSuntech", New Object() {Usuario, Senha, idEquipamento, ValorOdometro})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer)
            Me.EnviaConfiguracaoOdometroSuntechAsync(Usuario, Senha, idEquipamento, ValorOdometro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues EnviaConfiguracaoOdometroSuntech after making sure the completion delegate
        ''' exists.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOdometroSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroSuntechOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOdometroSuntech", New Object() {Usuario, Senha, idEquipamento, ValorOdometro}, Me.EnviaConfiguracaoOdometroSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework result into EnviaConfiguracaoOdometroSuntechCompletedEventArgs
        ''' for subscribers.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOdometroSuntechCompleted(Me, New EnviaConfiguracaoOdometroSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the numeric configuration calls, this one sends a free-form strComando string;
        ''' the XML serializer escapes it, so characters such as &lt; or &amp; reach the service as
        ''' text rather than markup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoSuntech", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal strComando As String) As String
            ' The command text is sent as given; no validation or length check happens before the
            ' request.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoSuntech", New Object() {Usuario, Senha, idEquipamento, strComando})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal strComando As String)
            Me.EnviaConfiguracaoSuntechAsync(Usuario, Senha, idEquipamento, strComando, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same strComando is handed to InvokeAsync, so it is escaped exactly as in the
        ''' blocking path.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal strComando As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoSuntechOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoSuntech", New Object() {Usuario, Senha, idEquipamento, strComando}, Me.EnviaConfiguracaoSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoSuntechCompleted when a handler is subscribed.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoSuntechCompleted(Me, New EnviaConfiguracaoSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation in this group with three parameters: it sends NumSerie in place of
        ''' idEquipamento and a value, alongside Usuario and Senha.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/RetornaIdEquipamento", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaIdEquipamento(ByVal Usuario As String, ByVal Senha As String, ByVal NumSerie As String) As String
            ' Three-element array in the order Usuario, Senha, NumSerie, matching the parameter
            ' list.
            Dim results() As Object = Me.Invoke("RetornaIdEquipamento", New Object() {Usuario, Senha, NumSerie})
            ' Returns the first response element converted to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub RetornaIdEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal NumSerie As String)
            Me.RetornaIdEquipamentoAsync(Usuario, Senha, NumSerie, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback once and queues the three-argument request.
        ''' </summary>
        Public Overloads Sub RetornaIdEquipamentoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal NumSerie As String, ByVal userState As Object)
            If (Me.RetornaIdEquipamentoOperationCompleted Is Nothing) Then
                Me.RetornaIdEquipamentoOperationCompleted = AddressOf Me.OnRetornaIdEquipamentoOperationCompleted
            End If
            Me.InvokeAsync("RetornaIdEquipamento", New Object() {Usuario, Senha, NumSerie}, Me.RetornaIdEquipamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises RetornaIdEquipamentoCompleted with results, error, cancellation and userState.
        ''' </summary>
        Private Sub OnRetornaIdEquipamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetornaIdEquipamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetornaIdEquipamentoCompleted(Me, New RetornaIdEquipamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call for EnviaConfiguracaoOdometroMXT140; same four-parameter shape as
        ''' EnviaConfiguracaoOdometroSuntech, differing in SOAPAction and wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoOdometroMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometroMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer) As String
            ' ValorOdometro is serialized as xs:int in the fourth element position after
            ' idEquipamento.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometroMXT140", New Object() {Usuario, Senha, idEquipamento, ValorOdometro})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer)
            Me.EnviaConfiguracaoOdometroMXT140Async(Usuario, Senha, idEquipamento, ValorOdometro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on first use, then queues the request.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOdometroMXT140OperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroMXT140OperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroMXT140OperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOdometroMXT140", New Object() {Usuario, Senha, idEquipamento, ValorOdometro}, Me.EnviaConfiguracaoOdometroMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoOdometroMXT140Completed only when subscribed.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroMXT140OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroMXT140CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOdometroMXT140Completed(Me, New EnviaConfiguracaoOdometroMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two Boolean flags, blnAtivaOdometro and blnAtivaRPM, as separate elements
        ''' serialized as xs:boolean, so the pair (True, False) travels as true and false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/AtivaOdometroRPMPulsoMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaOdometroRPMPulsoMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaOdometro As Boolean, ByVal blnAtivaRPM As Boolean) As String
            ' Five-element array; swapping the two Booleans would still compile but send each flag
            ' under the other's element name.
            Dim results() As Object = Me.Invoke("AtivaOdometroRPMPulsoMXT140", New Object() {Usuario, Senha, idEquipamento, blnAtivaOdometro, blnAtivaRPM})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub AtivaOdometroRPMPulsoMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaOdometro As Boolean, ByVal blnAtivaRPM As Boolean)
            Me.AtivaOdometroRPMPulsoMXT140Async(Usuario, Senha, idEquipamento, blnAtivaOdometro, blnAtivaRPM, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback, then queues all five arguments in the same order as the blocking
        ''' call.
        ''' </summary>
        Public Overloads Sub AtivaOdometroRPMPulsoMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaOdometro As Boolean, ByVal blnAtivaRPM As Boolean, ByVal userState As Object)
            If (Me.AtivaOdometroRPMPulsoMXT140OperationCompleted Is Nothing) Then
                Me.AtivaOdometroRPMPulsoMXT140OperationCompleted = AddressOf Me.OnAtivaOdometroRPMPulsoMXT140OperationCompleted
            End If
            Me.InvokeAsync("AtivaOdometroRPMPulsoMXT140", New Object() {Usuario, Senha, idEquipamento, blnAtivaOdometro, blnAtivaRPM}, Me.AtivaOdometroRPMPulsoMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AtivaOdometroRPMPulsoMXT140Completed when a handler is attached.
        ''' </summary>
        Private Sub OnAtivaOdometroRPMPulsoMXT140OperationCompleted(ByVal arg As Object)
            If (Not (Me.AtivaOdometroRPMPulsoMXT140CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AtivaOdometroRPMPulsoMXT140Completed(Me, New AtivaOdometroRPMPulsoMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' intQuantidadePulsos is serialized as xs:int, so a value such as 8 is sent as the text 8
        ''' inside the element intQuantidadePulsos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/EnviaConfiguracaoOdometroPulsoMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometroPulsoMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal intQuantidadePulsos As Integer) As String
            ' Blocks until the service replies, then returns the first element of the response.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometroPulsoMXT140", New Object() {Usuario, Senha, idEquipamento, intQuantidadePulsos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroPulsoMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal intQuantidadePulsos As Integer)
            Me.EnviaConfiguracaoOdometroPulsoMXT140Async(Usuario, Senha, idEquipamento, intQuantidadePulsos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback once and queues the request.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOdometroPulsoMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal intQuantidadePulsos As Integer, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOdometroPulsoMXT140OperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroPulsoMXT140OperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroPulsoMXT140OperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOdometroPulsoMXT140", New Object() {Usuario, Senha, idEquipamento, intQuantidadePulsos}, Me.EnviaConfiguracaoOdometroPulsoMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoOdometroPulsoMXT140Completed only when subscribed.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroPulsoMXT140OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroPulsoMXT140CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOdometroPulsoMXT140Completed(Me, New EnviaConfiguracaoOdometroPulsoMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AtivaOdometro is an Integer here, not a Boolean as in AtivaOdometroRPMPulsoMXT140, so
        ''' the service receives a number such as 1 or 0 rather than true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/AtivaCalculoOdometroIgnOffMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaCalculoOdometroIgnOffMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaOdometro As Integer) As String
            ' The Integer is passed through without any check that it is 0 or 1.
            Dim results() As Object = Me.Invoke("AtivaCalculoOdometroIgnOffMXT140", New Object() {Usuario, Senha, idEquipamento, AtivaOdometro})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub AtivaCalculoOdometroIgnOffMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaOdometro As Integer)
            Me.AtivaCalculoOdometroIgnOffMXT140Async(Usuario, Senha, idEquipamento, AtivaOdometro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback and queues the four-argument request.
        ''' </summary>
        Public Overloads Sub AtivaCalculoOdometroIgnOffMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaOdometro As Integer, ByVal userState As Object)
            If (Me.AtivaCalculoOdometroIgnOffMXT140OperationCompleted Is Nothing) Then
                Me.AtivaCalculoOdometroIgnOffMXT140OperationCompleted = AddressOf Me.OnAtivaCalculoOdometroIgnOffMXT140OperationCompleted
            End If
            Me.InvokeAsync("AtivaCalculoOdometroIgnOffMXT140", New Object() {Usuario, Senha, idEquipamento, AtivaOdometro}, Me.AtivaCalculoOdometroIgnOffMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AtivaCalculoOdometroIgnOffMXT140Completed when a handler is subscribed.
        ''' </summary>
        Private Sub OnAtivaCalculoOdometroIgnOffMXT140OperationCompleted(ByVal arg As Object)
            If (Not (Me.AtivaCalculoOdometroIgnOffMXT140CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AtivaCalculoOdometroIgnOffMXT140Completed(Me, New AtivaCalculoOdometroIgnOffMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two integers, ValorTensao and FatorDivisor, as separate elements; no division or
        ''' scaling happens on the client, so raw values such as 120 and 10 reach the service
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/api/AtivaIgnicaoVirtualMXT140", RequestNamespace:="https://commands.example/api", ResponseNamespace:="https://commands.example/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaIgnicaoVirtualMXT140(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorTensao As Integer, ByVal FatorDivisor As Integer) As String
            ' Five-element array in the order Usuario, Senha, idEquipamento, ValorTensao,
            ' FatorDivisor.
            Dim results() As Object = Me.Invoke("AtivaIgnicaoVirtualMXT140", New Object() {Usuario, Senha, idEquipamento, ValorTensao, FatorDivisor})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that also takes userState, passing Nothing.
        ''' </summary>
        Public Overloads Sub AtivaIgnicaoVirtualMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorTensao As Integer, ByVal FatorDivisor As Integer)
            Me.AtivaIgnicaoVirtualMXT140Async(Usuario, Senha, idEquipamento, ValorTensao, FatorDivisor, Nothing)
        End Sub
        
    End Class
    
End Namespace
