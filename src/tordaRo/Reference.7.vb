' Carries the outcome of each finished asynchronous operation to its completion handler. Every
' class here derives from AsyncCompletedEventArgs, keeps the raw Object array of returned values,
' and hands the exception, the cancellation flag and the caller's state to the base class. Code in
' the same assembly builds one instance per finished call through the Friend constructor. The
' handler then reads Result, which first calls RaiseExceptionIfNecessary and only then converts
' element 0 of the stored array to that operation's return type. Handlers should therefore test
' Error and Cancelled, or be ready to catch, before reading Result; no instance shares state with
' another.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class BuscarDatosFacturaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the caller's array itself, not a copy. Only element 0 is ever read, so any further
        ''' elements are carried but ignored, and nothing here checks the array's length or
        ''' contents.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. No validation runs
        ''' here, so a Nothing or empty results array is accepted and fails only later, when Result
        ''' is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores these three values behind its Error, Cancelled and UserState
            ' properties, which RaiseExceptionIfNecessary consults before any result is handed
            ' out.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the same array instance on every read, so a handler that changes its elements
        ''' changes what every later reader of this event argument sees.
        ''' </summary>
        Public ReadOnly Property Result() As clsBuscarDatosFactura()
            Get
                ' When Error is set, this throws TargetInvocationException with Error as the inner
                ' exception; otherwise, when Cancelled is True, it throws
                ' InvalidOperationException. Error takes precedence when both are set.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 comes back as Nothing; an object that is not a
                ' clsBuscarDatosFactura array makes the cast throw InvalidCastException.
                Return CType(Me.results(0),clsBuscarDatosFactura())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ValidaReferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as every other constructor here, so the caller decides everything: results
        ''' first, then the exception, the cancelled flag and the opaque state object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the reference-typed results, this one yields a value type, so a caller never gets
        ''' Nothing back from it.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer follows Visual Basic conversion rules rather than a
                ' bare unbox: a boxed 3 gives 3, and Nothing in slot 0 gives 0. An absent value
                ' and a real zero therefore look the same to the caller.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenEstacionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Example: results = {stations, extra} with exception Nothing and cancelled False yields
        ''' Result = stations; extra is dropped silently.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsObtenEstaciones()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array covariance lets an array whose element type derives from
                ' clsObtenEstaciones pass this cast; storing a plain clsObtenEstaciones into such
                ' a returned array would then raise ArrayTypeMismatchException.
                Return CType(Me.results(0),clsObtenEstaciones())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenZonasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' If results is Nothing, construction still succeeds. The first read of Result, once the
        ''' error and cancellation checks pass, ends in NullReferenceException at the index into the
        ''' array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsObtenZonas()
            Get
                ' Reading Result on a cancelled call throws even when a results array was
                ' supplied, because this check runs before the array is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenZonas())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListadoFacturasReferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' An empty results array is accepted here too. Reading Result then throws
        ''' IndexOutOfRangeException at index 0 rather than returning an empty list.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsListadoFacturasReferencia()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array as stored. A zero-length array in slot 0 comes back
                ' zero-length, distinct from Nothing, so callers may need to test for both.
                Return CType(Me.results(0),clsListadoFacturasReferencia())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListadoFacturasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Exposes the same element type as ListadoFacturasReferenciaCompletedEventArgs, so
        ''' handlers for either completion can share code that processes
        ''' clsListadoFacturasReferencia arrays.
        ''' </summary>
        Public ReadOnly Property Result() As clsListadoFacturasReferencia()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsListadoFacturasReferencia())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenPelnoRixCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState travels unchanged to UserState, letting a handler that started several calls
        ''' tell which request this completion belongs to.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsObtenPelnoRix()
            Get
                ' Each read repeats this check. Error and Cancelled are fixed at construction, so
                ' a read that throws once throws on every later read as well.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenPelnoRix())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class BuscaDatosClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' No defensive copy is taken, so later writes to the caller's array are visible through
        ''' Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields one clsBuscaDatosCliente object rather than an array, so an empty answer shows up
        ''' as Nothing instead of a zero-length array.
        ''' </summary>
        Public ReadOnly Property Result() As clsBuscaDatosCliente
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast performs no conversion for reference types: the stored object itself is
                ' returned, or InvalidCastException is raised if slot 0 holds a different type.
                Return CType(Me.results(0),clsBuscaDatosCliente)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenLetraUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' exception and cancelled are independent: a non-Nothing exception with cancelled False
        ''' still makes every Result read throw TargetInvocationException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsObtenLetraUsuario
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 holding Nothing yields Nothing here, so callers must check for Nothing
                ' before using members of the returned object.
                Return CType(Me.results(0),clsObtenLetraUsuario)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Six classes in this file return clsResultado (this one, Anexo, Apoderado, BorraCliente,
        ''' BorraCorreo and Correo), so one handler routine can process all of their outcomes.
        ''' </summary>
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AnexoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Example: exception Nothing, cancelled False and results {r} make Result return r.
        ''' Passing cancelled True with the same array makes Result throw InvalidOperationException
        ''' instead.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ApoderadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The assignment keeps a reference, so whoever built the array can still replace slot
            ' 0 afterwards and change what Result returns.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class BorraClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A failed call surfaces here only as an exception from reading this property. A
        ''' clsResultado is delivered only when Error is Nothing and Cancelled is False.
        ''' </summary>
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaDatosUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base constructor only records its three arguments, so building these arguments
        ''' cannot throw because of what results contains.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A single clsDatosUsuario with no array wrapper, so the caller receives at most one
        ''' record per completion.
        ''' </summary>
        Public ReadOnly Property Result() As clsDatosUsuario
            Get
                ' Handlers that want to avoid exceptions check e.Error and e.Cancelled first. A
                ' read made only after both checks pass never reaches a throw here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsDatosUsuario)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares clsResultadoBusqueda with ConsultaClienteRFCCompletedEventArgs, so both
        ''' completions hand back the same shape of search outcome.
        ''' </summary>
        Public ReadOnly Property Result() As clsResultadoBusqueda
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultadoBusqueda)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaClienteRFCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The exception is kept by the base class as Error and is wrapped, not rethrown directly,
        ''' when Result is read. The original exception is found in InnerException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsResultadoBusqueda
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the single object in slot 0 unchanged, or Nothing when slot 0 is empty.
                Return CType(Me.results(0),clsResultadoBusqueda)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultasClientesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares clsRegistroConsulta() with ConsultasEmpresasCompletedEventArgs; both hand back
        ''' the array found in slot 0 without copying it.
        ''' </summary>
        Public ReadOnly Property Result() As clsRegistroConsulta()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsRegistroConsulta())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultasEmpresasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Example: results = {Nothing} with no error gives Result = Nothing, not an empty array.
        ''' Callers iterating the result should guard against that.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsRegistroConsulta()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsRegistroConsulta())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class PolizaPreviaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns clsPolizaPrevia(), a different element type from PolizaCompletedEventArgs, so
        ''' the two completions cannot share a typed handler.
        ''' </summary>
        Public ReadOnly Property Result() As clsPolizaPrevia()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsPolizaPrevia())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class PolizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' No overload exists, so code building these arguments must pass a results value even for
        ''' a failed or cancelled call. Nothing works there, because Result throws before indexing
        ''' in those cases.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsPoliza()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsPoliza())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenTiposCuentaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only with no setter, so what it returns is fixed by the array given to the
        ''' constructor and by any later writes into that same array.
        ''' </summary>
        Public ReadOnly Property Result() As clsObtenTiposCuenta()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenTiposCuenta())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenTiposPolizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Argument order matters: swapping exception and userState compiles, since both are
        ''' reference types, but would misreport the outcome to every reader.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsObtenTiposPoliza()
            Get
                Me.RaiseExceptionIfNecessary
                ' A successful read returns the stored array even if it holds Nothing elements;
                ' entries are not filtered.
                Return CType(Me.results(0),clsObtenTiposPoliza())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportePolizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsReportePoliza()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array of length n in slot 0 comes back with the same n elements in the same
                ' order, since nothing here copies or sorts it.
                Return CType(Me.results(0),clsReportePoliza())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneConfiguracionCorreoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A single clsConfigCorreo object per completion, or Nothing when slot 0 is empty.
        ''' </summary>
        Public ReadOnly Property Result() As clsConfigCorreo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsConfigCorreo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneCorreosAlertaSaldoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the element array itself, so entries may be Nothing and are neither trimmed nor
        ''' checked here.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the Integer and String results, an array cast applies no value
                ' conversion: a lone String in slot 0 fails with InvalidCastException rather than
                ' becoming a one-element array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class BorraCorreoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same result type as the other clsResultado completions, so the caller cannot tell from
        ''' Result's type which operation produced it; the event it arrives on does that.
        ''' </summary>
        Public ReadOnly Property Result() As clsResultado
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CorreoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsResultado
            Get
                ' Runs before the cast, so on an errored or cancelled call slot 0 is never
                ' examined and may hold anything.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsResultado)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultasTiposCorreosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns clsRegistroConsultaCorreo(), an element type separate from the
        ''' clsRegistroConsulta() used by the ConsultasClientes and ConsultasEmpresas completions.
        ''' </summary>
        Public ReadOnly Property Result() As clsRegistroConsultaCorreo()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsRegistroConsultaCorreo())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenEstacionesv2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same element type as ObtenEstacionesCompletedEventArgs, so a handler written for
        ''' clsObtenEstaciones arrays serves either completion.
        ''' </summary>
        Public ReadOnly Property Result() As clsObtenEstaciones()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsObtenEstaciones())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListadoFacturasResumidoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Example: results = {a} where a holds two clsListadoFacturasResumido items, with no
        ''' error, gives a Result of length 2; with cancelled True the read throws instead.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsListadoFacturasResumido()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned reference is shared with the stored array, so reassigning elements
                ' through Result alters what later reads see.
                Return CType(Me.results(0),clsListadoFacturasResumido())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListadoFacturasDepositoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed as a clsListadoFacturasDeposito array; a Nothing in slot 0 passes the cast and
        ''' reaches the caller as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As clsListadoFacturasDeposito()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsListadoFacturasDeposito())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ConsultaRecibosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction stores without inspecting, so a mismatched slot 0 type is only detected
        ''' when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsConsultaRecibo()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds only if slot 0 holds a clsConsultaRecibo array, an array of a
                ' type derived from it, or Nothing.
                Return CType(Me.results(0),clsConsultaRecibo())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneClaveDocumentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' One String per completion, passed through as stored.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String follows Visual Basic conversion: a stored String
                ' returns unchanged and Nothing stays Nothing, while another convertible value,
                ' such as a boxed 42, would come back as the text "42".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneGruposMayoresCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PELRERA_GruposMayores array found in slot 0; the cast does not copy it.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_GruposMayores()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_GruposMayores())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneGruposFactCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the other array results, Nothing and a zero-length array are distinct outcomes a
        ''' handler must treat separately.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_GruposFact()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_GruposFact())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerificaClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Element type PELRERA_VerificaCtaUG is distinct from the PELRERA_VerificaCtaUGLayout used
        ''' by VerificaClienteLayoutsCompletedEventArgs, so the two completions are not
        ''' interchangeable.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_VerificaCtaUG()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_VerificaCtaUG())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneRelCtasGposCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns slot 0 as a PELRERA_ObtieneRelCtasGpos array after the error and cancellation
        ''' checks pass.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_ObtieneRelCtasGpos()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_ObtieneRelCtasGpos())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DesagruparCtaGpoFactCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed As Object, so this is the only class here whose Result performs no cast and can
        ''' never throw InvalidCastException; the caller must test and convert the value itself.
        ''' </summary>
        Public ReadOnly Property Result() As Object
            Get
                Me.RaiseExceptionIfNecessary
                ' Whatever slot 0 holds, including Nothing, is returned as is once the error and
                ' cancellation checks pass.
                Return Me.results(0)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneRelGposFactGposMayoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A successful read with results {x} returns x unchanged; an empty results array throws
        ''' IndexOutOfRangeException here instead.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_ObtieneRelGposFactGposMay()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_ObtieneRelGposFactGposMay())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerificaGrupoFactCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the PELRERA_VerifcaGrupoFact array in slot 0, with the type name used exactly as
        ''' declared.
        ''' </summary>
        Public ReadOnly Property Result() As PELRERA_VerifcaGrupoFact()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PELRERA_VerifcaGrupoFact())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneLayoutsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors: results is stored without checks, and failure
        ''' state comes only from exception and cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PELRERA_ObtieneLayouts()
            Get
                Me.RaiseExceptionIfNecessary
                ' Zero, one or many PELRERA_ObtieneLayouts elements may come back; the count is
                ' whatever the stored array holds.
                Return CType(Me.results(0),PELRERA_ObtieneLayouts())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerificaClienteLayoutsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState is not inspected here; it is returned later through UserState for the handler
        ''' to match this completion to its request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PELRERA_VerificaCtaUGLayout()
            Get
                Me.RaiseExceptionIfNecessary
                ' Like every typed Result in this file, this read throws first on error or
                ' cancellation and only then casts slot 0.
                Return CType(Me.results(0),PELRERA_VerificaCtaUGLayout())
            End Get
        End Property
    End Class
    
End Namespace
