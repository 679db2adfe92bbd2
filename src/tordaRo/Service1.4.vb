' Forwards calls from program code to a remote SOAP web service and turns the replies back into
' typed objects. Each remote operation has a blocking function that passes its operation name and
' a positional argument array to the base class's Invoke, then casts element 0 of the reply. Each
' also has a pair of Async overloads that start the same call through InvokeAsync. On the first
' async call they store a completion delegate in a per-operation field; when the request ends, the
' matching On…OperationCompleted method wraps the outcome in event arguments and raises that
' operation's Completed event. The name strings, argument order and parameter names must all match
' the service contract.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion handler for the ListadoFacturas operation. The base class calls it once the
        ''' asynchronous request ends, whether it succeeded, failed with a fault or was cancelled.
        ''' Every other On…OperationCompleted handler in this class has this same shape.
        ''' </summary>
        Private Sub OnListadoFacturasOperationCompleted(ByVal arg As Object)
            ' ListadoFacturasCompletedEvent is the delegate VB generates behind the
            ' ListadoFacturasCompleted event. With no subscriber it is Nothing, so no event
            ' arguments are built and the outcome, including any error, is dropped.
            If (Not (Me.ListadoFacturasCompletedEvent) Is Nothing) Then
                ' The base class hands its callback an InvokeCompletedEventArgs boxed as Object,
                ' so the cast recovers the result array, error, cancel flag and the caller's
                ' userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are passed on unchanged. A failure or cancellation reaches
                ' subscribers through Error or Cancelled; nothing is thrown on this path.
                RaiseEvent ListadoFacturasCompleted(Me, New ListadoFacturasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no arguments that returns an array of clsObtenPelnoRix. The attribute
        ''' selects document/literal with a wrapped body, so the request is one element named after
        ''' the operation, here with no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenPelnoRix", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenPelnoRix() As clsObtenPelnoRix()
            ' New Object(-1) {} has upper bound -1 and so length 0, which means no parameter
            ' elements are sent. Invoke blocks the calling thread until the reply arrives and
            ' throws if the transport fails or the service answers with a SOAP fault.
            Dim results() As Object = Me.Invoke("ObtenPelnoRix", New Object(-1) {})
            ' Invoke returns one slot for the return value plus one per ByRef parameter. This
            ' method has none, so only slot 0 exists, and it holds the deserialized array.
            Return CType(results(0),clsObtenPelnoRix())
        End Function
        
        ''' <summary>
        ''' Starts the call with userState Nothing, so the Completed handler receives Nothing as
        ''' UserState and cannot tell this call apart from others by its state.
        ''' </summary>
        Public Overloads Sub ObtenPelnoRixAsync()
            Me.ObtenPelnoRixAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same operation without blocking. The result arrives only through
        ''' ObtenPelnoRixCompleted, so a handler must be attached before the call for the reply to
        ''' be seen.
        ''' </summary>
        Public Overloads Sub ObtenPelnoRixAsync(ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused by
            ' every later one, so each client object keeps a single delegate per operation.
            If (Me.ObtenPelnoRixOperationCompleted Is Nothing) Then
                Me.ObtenPelnoRixOperationCompleted = AddressOf Me.OnObtenPelnoRixOperationCompleted
            End If
            ' Uses the same operation name and empty argument array as the blocking version.
            ' userState comes back unchanged in the completion arguments, and the base class also
            ' uses it to identify the pending call, for example in CancelAsync.
            Me.InvokeAsync("ObtenPelnoRix", New Object(-1) {}, Me.ObtenPelnoRixOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the end of an ObtenPelnoRix call to subscribers. With no handler attached, an
        ''' error from the service goes unobserved.
        ''' </summary>
        Private Sub OnObtenPelnoRixOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenPelnoRixCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenPelnoRixCompleted(Me, New ObtenPelnoRixCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one record by the integer key Clave and returns a single clsBuscaDatosCliente,
        ''' not an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BuscaDatosCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BuscaDatosCliente(ByVal Clave As Integer) As clsBuscaDatosCliente
            ' The argument array maps by position onto the operation's parameters. Because the
            ' body is wrapped, each value is written as an element named after its parameter, so
            ' renaming Clave changes the XML the service receives.
            Dim results() As Object = Me.Invoke("BuscaDatosCliente", New Object() {Clave})
            Return CType(results(0),clsBuscaDatosCliente)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub BuscaDatosClienteAsync(ByVal Clave As Integer)
            Me.BuscaDatosClienteAsync(Clave, Nothing)
        End Sub
        
        ''' <summary>
        ''' Clave is boxed into the argument array. For example, Clave = 42 travels as a child
        ''' element with text 42 inside the BuscaDatosCliente wrapper element.
        ''' </summary>
        Public Overloads Sub BuscaDatosClienteAsync(ByVal Clave As Integer, ByVal userState As Object)
            If (Me.BuscaDatosClienteOperationCompleted Is Nothing) Then
                Me.BuscaDatosClienteOperationCompleted = AddressOf Me.OnBuscaDatosClienteOperationCompleted
            End If
            ' The operation name string must equal the method name carrying the SoapDocumentMethod
            ' attribute above. The base class finds the call's metadata through that string, not
            ' through the calling method.
            Me.InvokeAsync("BuscaDatosCliente", New Object() {Clave}, Me.BuscaDatosClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds BuscaDatosClienteCompletedEventArgs from the base-class outcome and raises the
        ''' event only when a handler is attached.
        ''' </summary>
        Private Sub OnBuscaDatosClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.BuscaDatosClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BuscaDatosClienteCompleted(Me, New BuscaDatosClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the string strUsuario and returns one clsObtenLetraUsuario. The call blocks until
        ''' the reply arrives or an exception is thrown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenLetraUsuario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenLetraUsuario(ByVal strUsuario As String) As clsObtenLetraUsuario
            ' As in the other single-argument calls, the one-element array fills the operation's
            ' only parameter.
            Dim results() As Object = Me.Invoke("ObtenLetraUsuario", New Object() {strUsuario})
            Return CType(results(0),clsObtenLetraUsuario)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState; the handler sees Nothing as UserState.
        ''' </summary>
        Public Overloads Sub ObtenLetraUsuarioAsync(ByVal strUsuario As String)
            Me.ObtenLetraUsuarioAsync(strUsuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled once and then shared by every later ObtenLetraUsuario call
        ''' on this client. Concurrent calls are told apart only by the userState each one passes.
        ''' </summary>
        Public Overloads Sub ObtenLetraUsuarioAsync(ByVal strUsuario As String, ByVal userState As Object)
            If (Me.ObtenLetraUsuarioOperationCompleted Is Nothing) Then
                Me.ObtenLetraUsuarioOperationCompleted = AddressOf Me.OnObtenLetraUsuarioOperationCompleted
            End If
            Me.InvokeAsync("ObtenLetraUsuario", New Object() {strUsuario}, Me.ObtenLetraUsuarioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtenLetraUsuarioCompleted carrying the result, error, cancel flag and userState;
        ''' with no handler attached, nothing happens.
        ''' </summary>
        Private Sub OnObtenLetraUsuarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenLetraUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenLetraUsuarioCompleted(Me, New ObtenLetraUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole clsDatosCliente object and returns a clsResultado. The XML serializer
        ''' writes the object's public fields and read/write properties as child elements, so their
        ''' names are part of what the service reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente(ByVal DatosCliente As clsDatosCliente) As clsResultado
            ' Serialization happens inside Invoke before it returns, so the request reflects
            ' DatosCliente exactly as it is at this moment.
            Dim results() As Object = Me.Invoke("Cliente", New Object() {DatosCliente})
            Return CType(results(0),clsResultado)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub ClienteAsync(ByVal DatosCliente As clsDatosCliente)
            Me.ClienteAsync(DatosCliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached on first use, as in every other Async overload here.
        ''' </summary>
        Public Overloads Sub ClienteAsync(ByVal DatosCliente As clsDatosCliente, ByVal userState As Object)
            If (Me.ClienteOperationCompleted Is Nothing) Then
                Me.ClienteOperationCompleted = AddressOf Me.OnClienteOperationCompleted
            End If
            ' The request body can be written after this method returns, so changing DatosCliente
            ' before ClienteCompleted fires can change what is sent.
            Me.InvokeAsync("Cliente", New Object() {DatosCliente}, Me.ClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ClienteCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClienteCompleted(Me, New ClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a clsDatosAnexo object and returns the same clsResultado type as Cliente and
        ''' Apoderado, so the three replies share one shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Anexo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Anexo(ByVal DatosAnexo As clsDatosAnexo) As clsResultado
            ' A single object argument becomes the one child of the Anexo wrapper element, named
            ' after the parameter DatosAnexo.
            Dim results() As Object = Me.Invoke("Anexo", New Object() {DatosAnexo})
            Return CType(results(0),clsResultado)
        End Function
        
        Public Overloads Sub AnexoAsync(ByVal DatosAnexo As clsDatosAnexo)
            Me.AnexoAsync(DatosAnexo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same object is passed by reference into the argument array and read when the request
        ''' is built, so it should stay unchanged until AnexoCompleted fires.
        ''' </summary>
        Public Overloads Sub AnexoAsync(ByVal DatosAnexo As clsDatosAnexo, ByVal userState As Object)
            If (Me.AnexoOperationCompleted Is Nothing) Then
                Me.AnexoOperationCompleted = AddressOf Me.OnAnexoOperationCompleted
            End If
            Me.InvokeAsync("Anexo", New Object() {DatosAnexo}, Me.AnexoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the outcome of an Anexo call; the error or cancellation is carried in the event
        ''' arguments, not thrown.
        ''' </summary>
        Private Sub OnAnexoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnexoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AnexoCompleted(Me, New AnexoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a clsDatosApoderado object and returns a clsResultado. The call blocks until a
        ''' reply arrives or Invoke throws.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Apoderado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Apoderado(ByVal DatosApoderado As clsDatosApoderado) As clsResultado
            ' The element is named after DatosApoderado, so that parameter name must match what
            ' the service expects.
            Dim results() As Object = Me.Invoke("Apoderado", New Object() {DatosApoderado})
            Return CType(results(0),clsResultado)
        End Function
        
        Public Overloads Sub ApoderadoAsync(ByVal DatosApoderado As clsDatosApoderado)
            Me.ApoderadoAsync(DatosApoderado, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created lazily and then reused for all later Apoderado calls.
        ''' </summary>
        Public Overloads Sub ApoderadoAsync(ByVal DatosApoderado As clsDatosApoderado, ByVal userState As Object)
            If (Me.ApoderadoOperationCompleted Is Nothing) Then
                Me.ApoderadoOperationCompleted = AddressOf Me.OnApoderadoOperationCompleted
            End If
            Me.InvokeAsync("Apoderado", New Object() {DatosApoderado}, Me.ApoderadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnApoderadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ApoderadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ApoderadoCompleted(Me, New ApoderadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the integer Clave and the string RFC. Invoke maps arguments by position, so the
        ''' array must list Clave first and RFC second. For example, {7, "X"} sends Clave=7 and
        ''' RFC="X", while swapped slots would not match the declared parameter types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorraCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorraCliente(ByVal Clave As Integer, ByVal RFC As String) As clsResultado
            Dim results() As Object = Me.Invoke("BorraCliente", New Object() {Clave, RFC})
            Return CType(results(0),clsResultado)
        End Function
        
        Public Overloads Sub BorraClienteAsync(ByVal Clave As Integer, ByVal RFC As String)
            Me.BorraClienteAsync(Clave, RFC, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two arguments in the same order as the blocking call, plus the userState returned
        ''' in BorraClienteCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub BorraClienteAsync(ByVal Clave As Integer, ByVal RFC As String, ByVal userState As Object)
            If (Me.BorraClienteOperationCompleted Is Nothing) Then
                Me.BorraClienteOperationCompleted = AddressOf Me.OnBorraClienteOperationCompleted
            End If
            Me.InvokeAsync("BorraCliente", New Object() {Clave, RFC}, Me.BorraClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises BorraClienteCompleted only if someone subscribed.
        ''' </summary>
        Private Sub OnBorraClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorraClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorraClienteCompleted(Me, New BorraClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the string Usuario and then the integer Empresa, in that order, and returns one
        ''' clsDatosUsuario.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaDatosUsuario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaDatosUsuario(ByVal Usuario As String, ByVal Empresa As Integer) As clsDatosUsuario
            Dim results() As Object = Me.Invoke("ConsultaDatosUsuario", New Object() {Usuario, Empresa})
            Return CType(results(0),clsDatosUsuario)
        End Function
        
        Public Overloads Sub ConsultaDatosUsuarioAsync(ByVal Usuario As String, ByVal Empresa As Integer)
            Me.ConsultaDatosUsuarioAsync(Usuario, Empresa, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaDatosUsuarioAsync(ByVal Usuario As String, ByVal Empresa As Integer, ByVal userState As Object)
            If (Me.ConsultaDatosUsuarioOperationCompleted Is Nothing) Then
                Me.ConsultaDatosUsuarioOperationCompleted = AddressOf Me.OnConsultaDatosUsuarioOperationCompleted
            End If
            ' The argument order here must match the blocking version and the parameter list,
            ' since both are resolved by position.
            Me.InvokeAsync("ConsultaDatosUsuario", New Object() {Usuario, Empresa}, Me.ConsultaDatosUsuarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaDatosUsuarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaDatosUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaDatosUsuarioCompleted(Me, New ConsultaDatosUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by Clave and returns clsResultadoBusqueda, the same type ConsultaClienteRFC
        ''' returns, so both lookups give results of one shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaCliente(ByVal Clave As Integer) As clsResultadoBusqueda
            ' The single integer fills the ConsultaCliente operation's only parameter.
            Dim results() As Object = Me.Invoke("ConsultaCliente", New Object() {Clave})
            Return CType(results(0),clsResultadoBusqueda)
        End Function
        
        Public Overloads Sub ConsultaClienteAsync(ByVal Clave As Integer)
            Me.ConsultaClienteAsync(Clave, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaClienteAsync(ByVal Clave As Integer, ByVal userState As Object)
            If (Me.ConsultaClienteOperationCompleted Is Nothing) Then
                Me.ConsultaClienteOperationCompleted = AddressOf Me.OnConsultaClienteOperationCompleted
            End If
            Me.InvokeAsync("ConsultaCliente", New Object() {Clave}, Me.ConsultaClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaClienteCompleted(Me, New ConsultaClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Does the same kind of lookup keyed by the string RFC instead of the integer Clave.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaClienteRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaClienteRFC(ByVal RFC As String) As clsResultadoBusqueda
            ' Only the operation name and the argument differ from ConsultaCliente; the reply is
            ' cast to the same type.
            Dim results() As Object = Me.Invoke("ConsultaClienteRFC", New Object() {RFC})
            Return CType(results(0),clsResultadoBusqueda)
        End Function
        
        Public Overloads Sub ConsultaClienteRFCAsync(ByVal RFC As String)
            Me.ConsultaClienteRFCAsync(RFC, Nothing)
        End Sub
        
        ''' <summary>
        ''' Cached delegate plus the RFC argument; the outcome arrives through
        ''' ConsultaClienteRFCCompleted.
        ''' </summary>
        Public Overloads Sub ConsultaClienteRFCAsync(ByVal RFC As String, ByVal userState As Object)
            If (Me.ConsultaClienteRFCOperationCompleted Is Nothing) Then
                Me.ConsultaClienteRFCOperationCompleted = AddressOf Me.OnConsultaClienteRFCOperationCompleted
            End If
            Me.InvokeAsync("ConsultaClienteRFC", New Object() {RFC}, Me.ConsultaClienteRFCOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaClienteRFCOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaClienteRFCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaClienteRFCCompleted(Me, New ConsultaClienteRFCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the search text Busqueda together with a Tipo_Busqueda selector and returns an
        ''' array of clsRegistroConsulta.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultasClientes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultasClientes(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta()
            ' The array lists Busqueda then TipoBusqueda, matching the parameter order. The reply
            ' array may be Nothing, so callers should check it before reading Length.
            Dim results() As Object = Me.Invoke("ConsultasClientes", New Object() {Busqueda, TipoBusqueda})
            Return CType(results(0),clsRegistroConsulta())
        End Function
        
        Public Overloads Sub ConsultasClientesAsync(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda)
            Me.ConsultasClientesAsync(Busqueda, TipoBusqueda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same search without blocking; the records arrive in
        ''' ConsultasClientesCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub ConsultasClientesAsync(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda, ByVal userState As Object)
            If (Me.ConsultasClientesOperationCompleted Is Nothing) Then
                Me.ConsultasClientesOperationCompleted = AddressOf Me.OnConsultasClientesOperationCompleted
            End If
            Me.InvokeAsync("ConsultasClientes", New Object() {Busqueda, TipoBusqueda}, Me.ConsultasClientesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultasClientesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultasClientesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultasClientesCompleted(Me, New ConsultasClientesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same signature and result type as ConsultasClientes; only the operation name
        ''' differs. The string passed to Invoke therefore decides which remote operation runs, and
        ''' an edit that left "ConsultasClientes" here would call the other one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultasEmpresas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultasEmpresas(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda) As clsRegistroConsulta()
            Dim results() As Object = Me.Invoke("ConsultasEmpresas", New Object() {Busqueda, TipoBusqueda})
            ' The reply slot 0 is cast to clsRegistroConsulta(), exactly as in ConsultasClientes.
            Return CType(results(0),clsRegistroConsulta())
        End Function
        
        Public Overloads Sub ConsultasEmpresasAsync(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda)
            Me.ConsultasEmpresasAsync(Busqueda, TipoBusqueda, Nothing)
        End Sub
        
        Public Overloads Sub ConsultasEmpresasAsync(ByVal Busqueda As String, ByVal TipoBusqueda As Tipo_Busqueda, ByVal userState As Object)
            If (Me.ConsultasEmpresasOperationCompleted Is Nothing) Then
                Me.ConsultasEmpresasOperationCompleted = AddressOf Me.OnConsultasEmpresasOperationCompleted
            End If
            ' The operation name must match the one used in the blocking version, for the same
            ' reason.
            Me.InvokeAsync("ConsultasEmpresas", New Object() {Busqueda, TipoBusqueda}, Me.ConsultasEmpresasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultasEmpresasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultasEmpresasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultasEmpresasCompleted(Me, New ConsultasEmpresasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends intPeriodo, strPoliza and intEstacion and returns an array of clsPolizaPrevia.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PolizaPrevia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PolizaPrevia(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal intEstacion As Integer) As clsPolizaPrevia()
            ' The three values go in declared order, integer, string, integer. Swapping the two
            ' integers would still serialize but would send each value under the other's name.
            Dim results() As Object = Me.Invoke("PolizaPrevia", New Object() {intPeriodo, strPoliza, intEstacion})
            Return CType(results(0),clsPolizaPrevia())
        End Function
        
        Public Overloads Sub PolizaPreviaAsync(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal intEstacion As Integer)
            Me.PolizaPreviaAsync(intPeriodo, strPoliza, intEstacion, Nothing)
        End Sub
        
        Public Overloads Sub PolizaPreviaAsync(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal intEstacion As Integer, ByVal userState As Object)
            If (Me.PolizaPreviaOperationCompleted Is Nothing) Then
                Me.PolizaPreviaOperationCompleted = AddressOf Me.OnPolizaPreviaOperationCompleted
            End If
            ' The async version repeats the same three-element array in the same order.
            Me.InvokeAsync("PolizaPrevia", New Object() {intPeriodo, strPoliza, intEstacion}, Me.PolizaPreviaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPolizaPreviaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PolizaPreviaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PolizaPreviaCompleted(Me, New PolizaPreviaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends intTipo, the Date datFecha and LetraFolio and returns an array of clsPoliza. The
        ''' Date is written as an XML date-time, so its time of day is sent along with the date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Poliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Poliza(ByVal intTipo As Integer, ByVal datFecha As Date, ByVal LetraFolio As String) As clsPoliza()
            ' The argument array keeps the parameter order intTipo, datFecha, LetraFolio.
            Dim results() As Object = Me.Invoke("Poliza", New Object() {intTipo, datFecha, LetraFolio})
            Return CType(results(0),clsPoliza())
        End Function
        
        Public Overloads Sub PolizaAsync(ByVal intTipo As Integer, ByVal datFecha As Date, ByVal LetraFolio As String)
            Me.PolizaAsync(intTipo, datFecha, LetraFolio, Nothing)
        End Sub
        
        Public Overloads Sub PolizaAsync(ByVal intTipo As Integer, ByVal datFecha As Date, ByVal LetraFolio As String, ByVal userState As Object)
            If (Me.PolizaOperationCompleted Is Nothing) Then
                Me.PolizaOperationCompleted = AddressOf Me.OnPolizaOperationCompleted
            End If
            ' Same array as the blocking call. The Date is boxed here and serialized when the
            ' request is built.
            Me.InvokeAsync("Poliza", New Object() {intTipo, datFecha, LetraFolio}, Me.PolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPolizaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PolizaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PolizaCompleted(Me, New PolizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call returning an array of clsObtenTiposCuenta. Like ObtenPelnoRix, it
        ''' sends a wrapper element with no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenTiposCuenta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenTiposCuenta() As clsObtenTiposCuenta()
            ' No parameters, sent as an empty array as in ObtenPelnoRix. A missing reply element
            ' gives Nothing, not an empty array.
            Dim results() As Object = Me.Invoke("ObtenTiposCuenta", New Object(-1) {})
            Return CType(results(0),clsObtenTiposCuenta())
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub ObtenTiposCuentaAsync()
            Me.ObtenTiposCuentaAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on first use, then starts the call without blocking.
        ''' </summary>
        Public Overloads Sub ObtenTiposCuentaAsync(ByVal userState As Object)
            If (Me.ObtenTiposCuentaOperationCompleted Is Nothing) Then
                Me.ObtenTiposCuentaOperationCompleted = AddressOf Me.OnObtenTiposCuentaOperationCompleted
            End If
            ' Uses the same zero-length argument array as the blocking call.
            Me.InvokeAsync("ObtenTiposCuenta", New Object(-1) {}, Me.ObtenTiposCuentaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtenTiposCuentaCompleted when a handler is attached; otherwise the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnObtenTiposCuentaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenTiposCuentaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenTiposCuentaCompleted(Me, New ObtenTiposCuentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
