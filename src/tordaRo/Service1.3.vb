' Wraps a remote SOAP service, on top of SoapHttpClientProtocol, so that each operation can be
' called either blocking or through events. A blocking method puts its arguments into an object
' array in parameter order, calls Invoke with its own method name, and casts element 0 of the
' returned array to its return type. Each pair of async overloads ends in the overload that takes
' userState. That overload creates a completion delegate the first time it is needed and passes it
' to InvokeAsync. When the call ends, the matching private On...OperationCompleted method wraps
' the framework's InvokeCompletedEventArgs in operation-specific event args and raises that
' operation's Completed event, but only when a handler is attached.
Option Strict On
Option Explicit On


Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for ObtenFolio calls. InvokeAsync runs it once for each finished
        ''' call, and arg carries the results, error, cancelled flag and user state of that call.
        ''' </summary>
        Private Sub OnObtenFolioOperationCompleted(ByVal arg As Object)
            ' ObtenFolioCompletedEvent is the backing field VB creates for the ObtenFolioCompleted
            ' event. Testing it first means no event-args object is built when nobody listens, and
            ' the call's outcome, including any error, is then dropped without notice.
            If (Not (Me.ObtenFolioCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object, and
                ' Option Strict requires this explicit CType to read its members.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on without being unpacked, so reading the typed value is left
                ' to ObtenFolioCompletedEventArgs. Error, Cancelled and UserState are passed
                ' through so that handlers can see failures and tell concurrent calls apart.
                RaiseEvent ObtenFolioCompleted(Me, New ObtenFolioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaFactura(ByVal Cliente As Integer, ByVal LetraFolio As String) As clsUltimaFactura
            ' Blocks until the reply arrives. The string must equal this method's own name,
            ' because Invoke finds the method by that name to read its SOAP attribute and
            ' parameter list. Arguments go in declared order, so ConsultaFactura(7, "B") sends {7,
            ' "B"}. SOAP faults and transport failures reach the caller as exceptions thrown from
            ' this line.
            Dim results() As Object = Me.Invoke("ConsultaFactura", New Object() {Cliente, LetraFolio})
            ' Element 0 holds the operation's return value. CType here is a reference cast, so a
            ' Nothing element comes back as Nothing and an element of another type throws
            ' InvalidCastException.
            Return CType(results(0),clsUltimaFactura)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultaFacturaAsync(ByVal Cliente As Integer, ByVal LetraFolio As String)
            ' Forwards with a Nothing userState. Calls started this way carry no state of their
            ' own, so the completion handler cannot tell them apart by state, and CancelAsync
            ' cannot single them out.
            Me.ConsultaFacturaAsync(Cliente, LetraFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultaFacturaAsync(ByVal Cliente As Integer, ByVal LetraFolio As String, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in a field for every later
            ' call. Each path assigns the same method, so two first calls racing here can only
            ' store equal delegates.
            If (Me.ConsultaFacturaOperationCompleted Is Nothing) Then
                Me.ConsultaFacturaOperationCompleted = AddressOf Me.OnConsultaFacturaOperationCompleted
            End If
            ' Returns at once without waiting for the reply. The outcome comes back through
            ' OnConsultaFacturaOperationCompleted, and an error is reported in the event args
            ' instead of being thrown here. userState travels with the call and comes back
            ' unchanged to the handler.
            Me.InvokeAsync("ConsultaFactura", New Object() {Cliente, LetraFolio}, Me.ConsultaFacturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion data for ConsultaFactura into
        ''' ConsultaFacturaCompletedEventArgs, whose typed result is meant to be the
        ''' clsUltimaFactura returned by the blocking form.
        ''' </summary>
        Private Sub OnConsultaFacturaOperationCompleted(ByVal arg As Object)
            ' Without a ConsultaFacturaCompleted handler, the result and any error of the finished
            ' call are discarded.
            If (Not (Me.ConsultaFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The argument order (results, error, cancelled, state) must match the
                ' ConsultaFacturaCompletedEventArgs constructor.
                RaiseEvent ConsultaFacturaCompleted(Me, New ConsultaFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenTiposPago", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenTiposPago() As clsTiposPago()
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 gives 0 elements,
            ' which matches an operation with no parameters.
            Dim results() As Object = Me.Invoke("ObtenTiposPago", New Object(-1) {})
            ' The reply is an array of clsTiposPago. CType of a Nothing element yields Nothing, so
            ' callers should handle Nothing as well as a zero-length array.
            Return CType(results(0),clsTiposPago())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenTiposPagoAsync()
            ' Parameterless convenience form that starts the call with a Nothing userState.
            Me.ObtenTiposPagoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenTiposPagoAsync(ByVal userState As Object)
            ' The delegate is created only once and then reused by later ObtenTiposPago calls.
            If (Me.ObtenTiposPagoOperationCompleted Is Nothing) Then
                Me.ObtenTiposPagoOperationCompleted = AddressOf Me.OnObtenTiposPagoOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking form, then returns immediately.
            Me.InvokeAsync("ObtenTiposPago", New Object(-1) {}, Me.ObtenTiposPagoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an ObtenTiposPago call finishes, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnObtenTiposPagoOperationCompleted(ByVal arg As Object)
            ' The event-args object is built only when at least one handler is subscribed.
            If (Not (Me.ObtenTiposPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed over unopened, so a failed call does not throw here. Any
                ' exception appears only in the event args.
                RaiseEvent ObtenTiposPagoCompleted(Me, New ObtenTiposPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenBancos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenBancos() As clsObtenBancos()
            ' Takes no arguments, so an empty array is sent, just as for ObtenTiposPago.
            Dim results() As Object = Me.Invoke("ObtenBancos", New Object(-1) {})
            ' Result is an array of clsObtenBancos, and it may be Nothing when the reply carries
            ' no element.
            Return CType(results(0),clsObtenBancos())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenBancosAsync()
            ' Starts the call with a Nothing userState.
            Me.ObtenBancosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenBancosAsync(ByVal userState As Object)
            ' Lazily creates the shared completion delegate for ObtenBancos.
            If (Me.ObtenBancosOperationCompleted Is Nothing) Then
                Me.ObtenBancosOperationCompleted = AddressOf Me.OnObtenBancosOperationCompleted
            End If
            ' Queues the request and returns. OnObtenBancosOperationCompleted receives the
            ' outcome.
            Me.InvokeAsync("ObtenBancos", New Object(-1) {}, Me.ObtenBancosOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenBancosOperationCompleted(ByVal arg As Object)
            ' With no ObtenBancosCompleted subscriber, the finished call is ignored.
            If (Not (Me.ObtenBancosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in ObtenBancosCompletedEventArgs for subscribers.
                RaiseEvent ObtenBancosCompleted(Me, New ObtenBancosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenFactura(ByVal LetraFolio As String, ByVal Factura As Integer) As clsObtenFactura
            ' Argument order differs from ConsultaFactura: here the string comes first and the
            ' integer second, so ObtenFactura("B", 120) sends {"B", 120}. Because the array is
            ' typed Object, swapping the two would still compile and only fail at run time.
            Dim results() As Object = Me.Invoke("ObtenFactura", New Object() {LetraFolio, Factura})
            ' Reference cast of the single result, so a Nothing reply gives Nothing.
            Return CType(results(0),clsObtenFactura)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenFacturaAsync(ByVal LetraFolio As String, ByVal Factura As Integer)
            ' Forwards both values unchanged, with a Nothing userState.
            Me.ObtenFacturaAsync(LetraFolio, Factura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenFacturaAsync(ByVal LetraFolio As String, ByVal Factura As Integer, ByVal userState As Object)
            ' Created once and then kept for every later ObtenFactura call.
            If (Me.ObtenFacturaOperationCompleted Is Nothing) Then
                Me.ObtenFacturaOperationCompleted = AddressOf Me.OnObtenFacturaOperationCompleted
            End If
            ' The array order must match the blocking form, which is the declared parameter order.
            Me.InvokeAsync("ObtenFactura", New Object() {LetraFolio, Factura}, Me.ObtenFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenFacturaOperationCompleted(ByVal arg As Object)
            ' The guard skips building event args when no handler listens.
            If (Not (Me.ObtenFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers results, error, cancellation and state to ObtenFacturaCompleted
                ' handlers.
                RaiseEvent ObtenFacturaCompleted(Me, New ObtenFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenSaldoCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenSaldoCliente(ByVal ClaveCliente As Integer) As clsObtenSaldoCliente
            ' The single integer argument is boxed into a one-element array, so
            ' ObtenSaldoCliente(42) sends {42}.
            Dim results() As Object = Me.Invoke("ObtenSaldoCliente", New Object() {ClaveCliente})
            ' Casts the reply to clsObtenSaldoCliente, which may be Nothing.
            Return CType(results(0),clsObtenSaldoCliente)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenSaldoClienteAsync(ByVal ClaveCliente As Integer)
            ' Convenience form with no userState.
            Me.ObtenSaldoClienteAsync(ClaveCliente, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenSaldoClienteAsync(ByVal ClaveCliente As Integer, ByVal userState As Object)
            ' Lazily creates the ObtenSaldoCliente completion delegate.
            If (Me.ObtenSaldoClienteOperationCompleted Is Nothing) Then
                Me.ObtenSaldoClienteOperationCompleted = AddressOf Me.OnObtenSaldoClienteOperationCompleted
            End If
            ' Returns immediately, and any failure arrives later in the event args.
            Me.InvokeAsync("ObtenSaldoCliente", New Object() {ClaveCliente}, Me.ObtenSaldoClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenSaldoClienteOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when no ObtenSaldoClienteCompleted handler is attached.
            If (Not (Me.ObtenSaldoClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results on to ObtenSaldoClienteCompletedEventArgs for typed
                ' access.
                RaiseEvent ObtenSaldoClienteCompleted(Me, New ObtenSaldoClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GuardarEvento", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GuardarEvento(ByVal Empresa As Integer, ByVal Estacion As Integer, ByVal Usuario As String, ByVal Accion As String, ByVal Maquina As String)
            ' The operation has no return value, so the array returned by Invoke is ignored. This
            ' method signals failure only by throwing. Five arguments are sent in declared order:
            ' two integers, then three strings.
            Me.Invoke("GuardarEvento", New Object() {Empresa, Estacion, Usuario, Accion, Maquina})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GuardarEventoAsync(ByVal Empresa As Integer, ByVal Estacion As Integer, ByVal Usuario As String, ByVal Accion As String, ByVal Maquina As String)
            ' Forwards all five values with a Nothing userState.
            Me.GuardarEventoAsync(Empresa, Estacion, Usuario, Accion, Maquina, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GuardarEventoAsync(ByVal Empresa As Integer, ByVal Estacion As Integer, ByVal Usuario As String, ByVal Accion As String, ByVal Maquina As String, ByVal userState As Object)
            ' Created once, the GuardarEvento callback is reused by every later call.
            If (Me.GuardarEventoOperationCompleted Is Nothing) Then
                Me.GuardarEventoOperationCompleted = AddressOf Me.OnGuardarEventoOperationCompleted
            End If
            ' The five-element array must keep the same order as the blocking form.
            Me.InvokeAsync("GuardarEvento", New Object() {Empresa, Estacion, Usuario, Accion, Maquina}, Me.GuardarEventoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the value-less GuardarEvento operation.
        ''' </summary>
        Private Sub OnGuardarEventoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardarEventoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No return value exists, so the plain AsyncCompletedEventArgs is used and Results
                ' is not passed. Handlers see only Error, Cancelled and UserState.
                RaiseEvent GuardarEventoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerarFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerarFactura(ByVal Datos As clsGenerarFactura) As Integer
            ' Datos is sent as the single element of the argument array and serialized as one
            ' whole object.
            Dim results() As Object = Me.Invoke("GenerarFactura", New Object() {Datos})
            ' For a value type, CType converts the boxed element. Under VB conversion rules a
            ' Nothing element becomes 0 instead of throwing, so a reply of 0 and an empty result
            ' look the same here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GenerarFacturaAsync(ByVal Datos As clsGenerarFactura)
            ' Forwards Datos with a Nothing userState.
            Me.GenerarFacturaAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GenerarFacturaAsync(ByVal Datos As clsGenerarFactura, ByVal userState As Object)
            ' Lazily creates the GenerarFactura completion delegate.
            If (Me.GenerarFacturaOperationCompleted Is Nothing) Then
                Me.GenerarFacturaOperationCompleted = AddressOf Me.OnGenerarFacturaOperationCompleted
            End If
            ' Queues the request and returns. The integer result reaches handlers through
            ' GenerarFacturaCompletedEventArgs.
            Me.InvokeAsync("GenerarFactura", New Object() {Datos}, Me.GenerarFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGenerarFacturaOperationCompleted(ByVal arg As Object)
            ' No args object is built when nobody handles GenerarFacturaCompleted.
            If (Not (Me.GenerarFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerarFacturaCompleted(Me, New GenerarFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BuscaCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BuscaCliente(ByVal NombreCliente As String) As clsBuscaCliente()
            ' A single string argument is sent, so BuscaCliente("x") sends {"x"}.
            Dim results() As Object = Me.Invoke("BuscaCliente", New Object() {NombreCliente})
            ' Returns an array of clsBuscaCliente, or Nothing when element 0 is Nothing.
            Return CType(results(0),clsBuscaCliente())
        End Function
        
        '''<remarks/>
        Public Overloads Sub BuscaClienteAsync(ByVal NombreCliente As String)
            ' Starts the search without a userState.
            Me.BuscaClienteAsync(NombreCliente, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BuscaClienteAsync(ByVal NombreCliente As String, ByVal userState As Object)
            ' Lazily creates the BuscaCliente completion delegate.
            If (Me.BuscaClienteOperationCompleted Is Nothing) Then
                Me.BuscaClienteOperationCompleted = AddressOf Me.OnBuscaClienteOperationCompleted
            End If
            ' Returns immediately, and matches come back via BuscaClienteCompleted.
            Me.InvokeAsync("BuscaCliente", New Object() {NombreCliente}, Me.BuscaClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnBuscaClienteOperationCompleted(ByVal arg As Object)
            ' Results are discarded when no handler is attached.
            If (Not (Me.BuscaClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BuscaClienteCompleted(Me, New BuscaClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenIVA", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenIVA() As Decimal
            ' Parameterless, so a zero-length array is sent.
            Dim results() As Object = Me.Invoke("ObtenIVA", New Object(-1) {})
            ' Converted to Decimal, so a Nothing element becomes 0 instead of throwing, the same
            ' way GenerarFactura returns 0.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenIVAAsync()
            ' Convenience form with a Nothing userState.
            Me.ObtenIVAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenIVAAsync(ByVal userState As Object)
            ' Lazily creates the ObtenIVA completion delegate.
            If (Me.ObtenIVAOperationCompleted Is Nothing) Then
                Me.ObtenIVAOperationCompleted = AddressOf Me.OnObtenIVAOperationCompleted
            End If
            ' Queues the request and returns. The Decimal result arrives through
            ' ObtenIVACompletedEventArgs.
            Me.InvokeAsync("ObtenIVA", New Object(-1) {}, Me.ObtenIVAOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenIVAOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenIVACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome on to ObtenIVACompleted subscribers.
                RaiseEvent ObtenIVACompleted(Me, New ObtenIVACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BuscarDatosFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BuscarDatosFactura(ByVal intEmpresa As Integer, ByVal strLetraFolio As String, ByVal dblFactura As Double) As clsBuscarDatosFactura()
            ' dblFactura is a Double here, while ObtenFactura takes an Integer Factura. The value
            ' stays boxed as Double, so 120 goes out as a Double argument. Three arguments are
            ' sent in declared order.
            Dim results() As Object = Me.Invoke("BuscarDatosFactura", New Object() {intEmpresa, strLetraFolio, dblFactura})
            ' Casts to an array of clsBuscarDatosFactura, which may be Nothing.
            Return CType(results(0),clsBuscarDatosFactura())
        End Function
        
        '''<remarks/>
        Public Overloads Sub BuscarDatosFacturaAsync(ByVal intEmpresa As Integer, ByVal strLetraFolio As String, ByVal dblFactura As Double)
            ' Forwards all three values with a Nothing userState.
            Me.BuscarDatosFacturaAsync(intEmpresa, strLetraFolio, dblFactura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BuscarDatosFacturaAsync(ByVal intEmpresa As Integer, ByVal strLetraFolio As String, ByVal dblFactura As Double, ByVal userState As Object)
            ' Lazily creates the BuscarDatosFactura completion delegate.
            If (Me.BuscarDatosFacturaOperationCompleted Is Nothing) Then
                Me.BuscarDatosFacturaOperationCompleted = AddressOf Me.OnBuscarDatosFacturaOperationCompleted
            End If
            ' The array order must match the blocking form: integer, string, double.
            Me.InvokeAsync("BuscarDatosFactura", New Object() {intEmpresa, strLetraFolio, dblFactura}, Me.BuscarDatosFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnBuscarDatosFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.BuscarDatosFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome for BuscarDatosFacturaCompleted handlers.
                RaiseEvent BuscarDatosFacturaCompleted(Me, New BuscarDatosFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ValidaReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaReferencia(ByVal intCliente As Integer, ByVal Referencia As String) As Integer
            ' Sends the client integer and the reference string, in that order.
            Dim results() As Object = Me.Invoke("ValidaReferencia", New Object() {intCliente, Referencia})
            ' Converted to Integer, so a Nothing element yields 0, the same way GenerarFactura
            ' does.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidaReferenciaAsync(ByVal intCliente As Integer, ByVal Referencia As String)
            ' Convenience form without userState.
            Me.ValidaReferenciaAsync(intCliente, Referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidaReferenciaAsync(ByVal intCliente As Integer, ByVal Referencia As String, ByVal userState As Object)
            ' Lazily creates the ValidaReferencia completion delegate.
            If (Me.ValidaReferenciaOperationCompleted Is Nothing) Then
                Me.ValidaReferenciaOperationCompleted = AddressOf Me.OnValidaReferenciaOperationCompleted
            End If
            ' Returns at once, and the integer outcome is delivered through
            ' ValidaReferenciaCompleted.
            Me.InvokeAsync("ValidaReferencia", New Object() {intCliente, Referencia}, Me.ValidaReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidaReferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidaReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler exists, as checked just above.
                RaiseEvent ValidaReferenciaCompleted(Me, New ValidaReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenEstaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenEstaciones(ByVal LetraFolio As String, ByVal bitLetra As Boolean) As clsObtenEstaciones()
            ' The Boolean is boxed together with the string, so ObtenEstaciones("B", True) sends
            ' {"B", True}.
            Dim results() As Object = Me.Invoke("ObtenEstaciones", New Object() {LetraFolio, bitLetra})
            ' Casts to an array of clsObtenEstaciones, which may be Nothing.
            Return CType(results(0),clsObtenEstaciones())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenEstacionesAsync(ByVal LetraFolio As String, ByVal bitLetra As Boolean)
            ' Forwards both values with a Nothing userState.
            Me.ObtenEstacionesAsync(LetraFolio, bitLetra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenEstacionesAsync(ByVal LetraFolio As String, ByVal bitLetra As Boolean, ByVal userState As Object)
            ' Lazily creates the ObtenEstaciones completion delegate.
            If (Me.ObtenEstacionesOperationCompleted Is Nothing) Then
                Me.ObtenEstacionesOperationCompleted = AddressOf Me.OnObtenEstacionesOperationCompleted
            End If
            ' Queues the request and returns.
            Me.InvokeAsync("ObtenEstaciones", New Object() {LetraFolio, bitLetra}, Me.ObtenEstacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenEstacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenEstacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the outcome to ObtenEstacionesCompleted subscribers.
                RaiseEvent ObtenEstacionesCompleted(Me, New ObtenEstacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenZonas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenZonas(ByVal LetraFolio As String, ByVal bitLetra As Boolean) As clsObtenZonas()
            ' Same argument shape as ObtenEstaciones, a string then a Boolean, but sent to the
            ' ObtenZonas operation.
            Dim results() As Object = Me.Invoke("ObtenZonas", New Object() {LetraFolio, bitLetra})
            ' Casts to an array of clsObtenZonas, which may be Nothing.
            Return CType(results(0),clsObtenZonas())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenZonasAsync(ByVal LetraFolio As String, ByVal bitLetra As Boolean)
            ' Forwards with a Nothing userState.
            Me.ObtenZonasAsync(LetraFolio, bitLetra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenZonasAsync(ByVal LetraFolio As String, ByVal bitLetra As Boolean, ByVal userState As Object)
            ' Lazily creates the ObtenZonas completion delegate.
            If (Me.ObtenZonasOperationCompleted Is Nothing) Then
                Me.ObtenZonasOperationCompleted = AddressOf Me.OnObtenZonasOperationCompleted
            End If
            ' Returns immediately, and results come back through ObtenZonasCompleted.
            Me.InvokeAsync("ObtenZonas", New Object() {LetraFolio, bitLetra}, Me.ObtenZonasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenZonasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenZonasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in ObtenZonasCompletedEventArgs.
                RaiseEvent ObtenZonasCompleted(Me, New ObtenZonasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListadoFacturasReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoFacturasReferencia(ByVal Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia()
            ' Datos is sent as one serialized input object in a one-element array.
            Dim results() As Object = Me.Invoke("ListadoFacturasReferencia", New Object() {Datos})
            ' Casts to an array of clsListadoFacturasReferencia, which may be Nothing.
            Return CType(results(0),clsListadoFacturasReferencia())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasReferenciaAsync(ByVal Datos As clsListadoFacturasReferenciaEntrada)
            ' Forwards Datos with a Nothing userState.
            Me.ListadoFacturasReferenciaAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasReferenciaAsync(ByVal Datos As clsListadoFacturasReferenciaEntrada, ByVal userState As Object)
            ' Lazily creates the ListadoFacturasReferencia completion delegate.
            If (Me.ListadoFacturasReferenciaOperationCompleted Is Nothing) Then
                Me.ListadoFacturasReferenciaOperationCompleted = AddressOf Me.OnListadoFacturasReferenciaOperationCompleted
            End If
            ' Queues the request and returns immediately.
            Me.InvokeAsync("ListadoFacturasReferencia", New Object() {Datos}, Me.ListadoFacturasReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnListadoFacturasReferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListadoFacturasReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the outcome to ListadoFacturasReferenciaCompleted handlers.
                RaiseEvent ListadoFacturasReferenciaCompleted(Me, New ListadoFacturasReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListadoFacturas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoFacturas(ByVal Datos As clsListadoFacturasReferenciaEntrada) As clsListadoFacturasReferencia()
            ' Uses the same input and result types as ListadoFacturasReferencia, but reaches a
            ' different remote operation. Only the name string and this method's SOAP attribute
            ' select which one.
            Dim results() As Object = Me.Invoke("ListadoFacturas", New Object() {Datos})
            ' The reply is cast to the same array type that ListadoFacturasReferencia returns.
            Return CType(results(0),clsListadoFacturasReferencia())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasAsync(ByVal Datos As clsListadoFacturasReferenciaEntrada)
            ' Forwards Datos with a Nothing userState.
            Me.ListadoFacturasAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasAsync(ByVal Datos As clsListadoFacturasReferenciaEntrada, ByVal userState As Object)
            ' The delegate is created on first use and then reused, pointing at
            ' OnListadoFacturasOperationCompleted.
            If (Me.ListadoFacturasOperationCompleted Is Nothing) Then
                Me.ListadoFacturasOperationCompleted = AddressOf Me.OnListadoFacturasOperationCompleted
            End If
            ' Returns at once. The outcome is reported through the delegate stored above, not
            ' thrown here.
            Me.InvokeAsync("ListadoFacturas", New Object() {Datos}, Me.ListadoFacturasOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
