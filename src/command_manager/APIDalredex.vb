' Carries the outcome of asynchronous web-service operations back to subscribers. Each
' CompletedEventArgs class pairs a raw reply array with the error, cancellation flag and caller
' token that AsyncCompletedEventArgs holds. The delegates give the handler signatures through
' which such objects arrive as e. Every constructor is Friend, so only code inside the assembly
' can build these objects. Every Result property first has the base class throw when the call
' failed or was cancelled, and only then reads element 0 of the reply array and converts it to
' String. Handlers should therefore check Error and Cancelled, or catch the exception, before
' reading Result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Namespace command_manager
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaFormulariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply values handed in by the constructor. Result reads only element 0, so any further
    ''' elements are kept but never exposed by this class.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Arguments arrive in the order reply array, failure, cancellation flag, caller token. The
    ''' last three go to the base class and only the array stays here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Runs before the array is touched, so a failed or cancelled call surfaces as an
            ' exception instead of an indexing error on a reply array that may be Nothing. A set
            ' Error becomes a TargetInvocationException wrapping it, and Cancelled becomes an
            ' InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Worked case: a reply array {"42"} with no error and cancelled False gives Result
            ' "42". The same array with an exception set never reaches this line.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaFormularios1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the same array reference the caller passed, not a copy, so if that array is changed
    ''' later, Result reflects the new element 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' In Visual Basic the base constructor call must be the first statement. It stores Error,
        ' Cancelled and UserState, which RaiseExceptionIfNecessary later consults.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing is cached: each read of Result repeats the failure check and the conversion,
            ' so on a failed call it throws again on every read.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaFormularios2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend scope limits construction to this assembly, so outside code can read instances but
    ''' cannot create them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Cancellation is checked only after the error. A call that both failed and was
            ' cancelled raises the TargetInvocationException, not the InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' An empty reply array makes index 0 out of range and raises IndexOutOfRangeException
            ' here, since nothing checks its length.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaDadosFormulariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' userState is whatever object the caller attached when starting the call. It lets one handler
    ''' tell apart several outstanding requests of the same operation.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to String uses the Visual Basic runtime conversion, so an element
            ' that is Nothing yields Nothing rather than an exception. Handlers must allow for a
            ' Nothing result.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaDadosFormularios1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Assigned once in the constructor and never replaced, so the reply seen by Result is fixed at
    ''' construction apart from changes made to the array itself.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Example: built with some exception ex and results Nothing, reading Result throws
            ' TargetInvocationException whose InnerException is ex. Without this call the next
            ' line would fail with NullReferenceException instead.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LimpaCercaRotaVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The failure and the reply are passed together. A caller may supply a non-empty reply array
    ''' alongside an exception, but Result still refuses to return it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Handlers that prefer not to catch can test e.Error IsNot Nothing and e.Cancelled
            ' first. When both are clear, this call returns without effect.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaCercaRotaVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Received by EnviaCercaRotaVeiculoCompletedEventHandler subscribers as e. The array is typed
    ''' Object, and the String type is imposed only when Result converts element 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results {"ok", 5} yields "ok", and the second element is ignored by this
            ' property.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AtivaCercaRotaVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Instances reach AtivaCercaRotaVeiculoCompletedEventHandler as its e parameter, so a handler
    ''' reads the reply held in this array via Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Storing exception and cancelled in the base class makes them readable as e.Error and
        ' e.Cancelled without touching Result.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results {Nothing} with no error returns Nothing. Results {"ok"} with
            ' cancelled True never gets here, because the check above throws
            ' InvalidOperationException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DesativaCercaRotaVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Read by DesativaCercaRotaVeiculoCompletedEventHandler subscribers only through Result, since
    ''' the field is private and has no other reader in this class.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' This throws from a property getter, so a debugger watch or data binding that
            ' evaluates Result can trigger the exception as soon as Error or Cancelled is set.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LimpaCercaAlvoVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Parameter names mirror the base class members: exception becomes Error, cancelled becomes
    ''' Cancelled and userState becomes UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A boxed number in element 0 is turned into its text by the runtime conversion, while
            ' an object with no String conversion raises InvalidCastException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaCercaAlvoVeiculo_NewCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Paired with EnviaCercaAlvoVeiculo_NewCompletedEventHandler. It is a separate type from the
    ''' args for EnviaCercaAlvoVeiculo, so a handler for one cannot receive the other.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Returning element 0 as String is the whole contract of this class. Any structure
            ' inside that string is left for the handler to interpret.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaCercaAlvoVeiculoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Delivered to EnviaCercaAlvoVeiculoCompletedEventHandler subscribers. Its layout matches the
    ''' _New variant, and only element 0 of this array is ever read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Worked trace: with exception Nothing, cancelled False and results {"done"}, the
            ' check returns, CType yields "done", and the handler sees that string.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GeraContraSenhaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Nothing validates the reply array here. A Nothing or empty array is accepted and only causes
    ''' an exception when Result is read on a successful call.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The converted value is passed straight to the caller with no trimming or further
            ' checks.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DesligaMXTCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' DesligaMXTCompletedEventHandler receives this type as e, and the reply it carries sits here
    ''' until Result is read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A cancelled call throws InvalidOperationException here even if a reply array was
            ' supplied, so a cancellation or a failure always hides the reply.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LigaDesligaLEDMXTCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The four values are captured once and no member changes them afterwards, so the object
    ''' describes one finished call.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is read-only with no setter, so a handler cannot replace the reply and can
            ' only read element 0 as text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AlteraIntervaloPosicaoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Paired with AlteraIntervaloPosicaoCompletedEventHandler, which declares e with this exact
    ''' type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' On a normal completion this call does nothing, so reading Result then costs little
            ' more than indexing the array.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AlteraIntervaloDeteccaoSensorMovimentoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' AlteraIntervaloDeteccaoSensorMovimentoCompletedEventHandler receives this type, and the
    ''' handler's e.Result comes from element 0 here.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results {"1"} yields "1" as text, not a number, so callers parse it
            ' themselves if they need a numeric value.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ResetMXTCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Cancelled and exception are independent inputs. The base class stores both as given, and the
    ''' getter below gives precedence to the exception.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Index 0 is the only position read, so a reply array whose first slot was left unset
            ' shows up as Nothing here.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AlteraIntervaloConsideraMovimento_ParadoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Subscribers of AlteraIntervaloConsideraMovimento_ParadoCompletedEventHandler read this array
    ''' only through Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' After a failure, e.Error gives the original exception directly, while Result throws
            ' that same exception wrapped in TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DesativaPanicoMaxtrackCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' DesativaPanicoMaxtrackCompletedEventHandler subscribers get this type as e, with the reply
    ''' array held here.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A handler that catches here should unwrap InnerException to see the call's own
            ' error, because the thrown exception is only the wrapper.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AlteraParametrosOperacionaisGRCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Paired with AlteraParametrosOperacionaisGRCompletedEventHandler. The array reference here is
    ''' the only reply data the object keeps.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' With no error and no cancellation, the outcome depends only on element 0: Nothing
            ' gives Nothing, and a string gives that string.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaConfiguracaoTemperaturaCalampCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Like its siblings it takes no operation-specific arguments, so the operation is told apart
    ''' only by which class is constructed.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' The exception is raised inside the getter, so an error surfaces at the point where
            ' Result is read, not when the object is created.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EnviaEquipamentoPULSCalampCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' A normal completion passes exception as Nothing and cancelled as False. That combination is
    ''' the only one in which Result returns a value.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Result is typed String, so callers get text even when the element was a boxed
            ' primitive, via the runtime conversion.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SolicitaVersaoArquivoCercaCalampCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' A results array of Nothing is tolerated here until a successful call reads Result, which
    ''' then throws NullReferenceException.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' When cancelled is True this raises InvalidOperationException, so a handler should
            ' test e.Cancelled first if it treats cancellation as a normal outcome.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RetornaIPExternoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The token passed as userState comes back unchanged as UserState, letting a handler match
    ''' this completion to the request that started it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Worked case: with results {"text"} and an exception set, the line above throws, so
            ' "text" is stored but never returned.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ValidaLoginSWDalredexCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Kept private, so element 0 can only be read through the failure check in Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' The getter throws on failure rather than returning Nothing, so a Nothing result can
            ' only come from a call that completed without error or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Element 0 is converted each time Result is read, so callers that need the text more
            ' than once can keep it in a local.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
End Namespace

Namespace command_manager
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AjustaOdometroGPSCompletedEventHandler(ByVal sender As Object, ByVal e As AjustaOdometroGPSCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AlteraGrupoFormulariosCompletedEventHandler(ByVal sender As Object, ByVal e As AlteraGrupoFormulariosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AlteraIntervaloConsideraMovimento_ParadoCompletedEventHandler(ByVal sender As Object, ByVal e As AlteraIntervaloConsideraMovimento_ParadoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AlteraIntervaloDeteccaoSensorMovimentoCompletedEventHandler(ByVal sender As Object, ByVal e As AlteraIntervaloDeteccaoSensorMovimentoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AlteraIntervaloPosicaoCompletedEventHandler(ByVal sender As Object, ByVal e As AlteraIntervaloPosicaoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AlteraParametrosOperacionaisGRCompletedEventHandler(ByVal sender As Object, ByVal e As AlteraParametrosOperacionaisGRCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ApagaFormulariosCompletedEventHandler(ByVal sender As Object, ByVal e As ApagaFormulariosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaCalculoOdometroIgnOffMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As AtivaCalculoOdometroIgnOffMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaCercaRotaVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As AtivaCercaRotaVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaDesativaCercaAlvoCalAmpCompletedEventHandler(ByVal sender As Object, ByVal e As AtivaDesativaCercaAlvoCalAmpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaIgnicaoVirtualMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As AtivaIgnicaoVirtualMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaOdometroRPMPulsoMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As AtivaOdometroRPMPulsoMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub AtivaTelemetriaMxtCompletedEventHandler(ByVal sender As Object, ByVal e As AtivaTelemetriaMxtCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub ConfiguraTelemetriaMxtCompletedEventHandler(ByVal sender As Object, ByVal e As ConfiguraTelemetriaMxtCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub DesativaCercaRotaVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As DesativaCercaRotaVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub DesativaPanicoMaxtrackCompletedEventHandler(ByVal sender As Object, ByVal e As DesativaPanicoMaxtrackCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub DesligaMXTCompletedEventHandler(ByVal sender As Object, ByVal e As DesligaMXTCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EmbarcaCercaAlvoGrupoCompletedEventHandler(ByVal sender As Object, ByVal e As EmbarcaCercaAlvoGrupoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EmbarcaCercaAlvoGrupoLoteCompletedEventHandler(ByVal sender As Object, ByVal e As EmbarcaCercaAlvoGrupoLoteCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> Public Delegate Sub EnviaCercaAlvoVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaCercaAlvoVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaCercaAlvoVeiculo_NewCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaCercaAlvoVeiculo_NewCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaCercaRotaVeiculoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaCercaRotaVeiculoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaComando1CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaComando1CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaComando2CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaComando2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaComandoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaComandoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaComandoRS232SuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaComandoRS232SuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoAPNCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoAPNCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoAcelerometroPortatilQuantaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoAcelerometroPortatilQuantaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoCartaoTecladoSINNAIRFIDCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoEntradaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoEntradaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoEntradaLinearCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoEntradaLinearCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoFaixaRPMCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoFaixaRPMCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoHibridoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoHibridoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoHorimetroCalampCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoHorimetroCalampCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoHorimetroEquipamentoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoHorimetroEquipamentoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoHorimetroMXT140CompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoHorimetroMXT140CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoHorimetroSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoHorimetroSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoIButtonCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoIButtonCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoIButtonSuntechCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoIButtonSuntechCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub EnviaConfiguracaoIdentificacaoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviaConfiguracaoIdentificacaoCompletedEventArgs)
End Namespace
