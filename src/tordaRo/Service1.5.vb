' Client proxy for a SOAP web service whose operations all live in the tempuri.org namespace and
' use the document/literal, wrapped style. Each remote operation has a blocking method, which
' sends the call through the inherited Invoke and casts the first element of the returned array,
' and two async overloads that start the same call through InvokeAsync. The shorter async overload
' only forwards to the longer one with a Nothing user state. The longer one lazily stores one
' callback delegate per operation in a field and reuses it on later calls, and the completion
' handlers here cast the library's completion args and re-raise them as a typed event. Handlers
' for operations that return nothing raise plain AsyncCompletedEventArgs, while the others pass
' the raw Results array to a typed args class.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenTiposPoliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenTiposPoliza() As clsObtenTiposPoliza()
            ' New Object(-1) {} has upper bound -1, so it holds 0 elements and the request wrapper
            ' goes out with no child elements. Invoke finds the SOAP metadata by the string name,
            ' so the string must match this method's name, and a SOAP fault or transport failure
            ' is thrown here rather than returned.
            Dim results() As Object = Me.Invoke("ObtenTiposPoliza", New Object(-1) {})
            ' The deserialized return value sits in results(0). CType of a Nothing element yields
            ' Nothing, so callers must check for it before indexing the array.
            Return CType(results(0),clsObtenTiposPoliza())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenTiposPolizaAsync()
            ' With Nothing as the user state, the completion event carries no token, so
            ' overlapping calls to this operation cannot be told apart by the subscriber.
            Me.ObtenTiposPolizaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenTiposPolizaAsync(ByVal userState As Object)
            ' The callback delegate is created only on the first async call and then kept in the
            ' field, so every later call reuses the same SendOrPostCallback instead of allocating
            ' one.
            If (Me.ObtenTiposPolizaOperationCompleted Is Nothing) Then
                Me.ObtenTiposPolizaOperationCompleted = AddressOf Me.OnObtenTiposPolizaOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion is posted through the synchronization
            ' context captured at start, so a call made on a UI thread gets its event on that
            ' thread, and errors arrive in the event args instead of being thrown.
            Me.InvokeAsync("ObtenTiposPoliza", New Object(-1) {}, Me.ObtenTiposPolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenTiposPolizaOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent name is the hidden backing delegate of the event. When nobody has
            ' subscribed it is Nothing, the completion is dropped, and no args object is built.
            If (Not (Me.ObtenTiposPolizaCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit SendOrPostCallback. InvokeAsync hands this
                ' callback an InvokeCompletedEventArgs, so the cast holds for calls started above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is forwarded whole, and the typed args class is what turns it into the
                ' clsObtenTiposPoliza array. Error, Cancelled and UserState pass through
                ' unchanged.
                RaiseEvent ObtenTiposPolizaCompleted(Me, New ObtenTiposPolizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PolizasEnc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub PolizasEnc(ByVal Datos As clsPolizasEnc)
            ' The operation returns nothing, so the array Invoke returns is ignored. The
            ' one-element array puts Datos in as the single child of the wrapper element.
            Me.Invoke("PolizasEnc", New Object() {Datos})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PolizasEncAsync(ByVal Datos As clsPolizasEnc)
            ' The two-argument overload does the actual work. This one fixes the user state to
            ' Nothing.
            Me.PolizasEncAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PolizasEncAsync(ByVal Datos As clsPolizasEnc, ByVal userState As Object)
            ' Same lazy setup as the other operations: the field stays Nothing until the first
            ' async PolizasEnc call.
            If (Me.PolizasEncOperationCompleted Is Nothing) Then
                Me.PolizasEncOperationCompleted = AddressOf Me.OnPolizasEncOperationCompleted
            End If
            ' Datos is captured in the argument array now but serialized later, so changing the
            ' object right after this call may race with serialization.
            Me.InvokeAsync("PolizasEnc", New Object() {Datos}, Me.PolizasEncOperationCompleted, userState)
        End Sub
        
        Private Sub OnPolizasEncOperationCompleted(ByVal arg As Object)
            ' Without subscribers the outcome of the call, including any error, is discarded.
            If (Not (Me.PolizasEncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Results go into the args because the operation returns nothing. Subscribers
                ' see only Error, Cancelled and UserState, and a failure shows up only through
                ' Error.
                RaiseEvent PolizasEncCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PolizasDetalle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub PolizasDetalle(ByVal Datos As clsPolizasEnc)
            ' Takes the same clsPolizasEnc type as PolizasEnc, but the SOAP action and operation
            ' name differ, so the server tells the two calls apart only by those names.
            Me.Invoke("PolizasDetalle", New Object() {Datos})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PolizasDetalleAsync(ByVal Datos As clsPolizasEnc)
            ' Forwards with a Nothing user state, so this call cannot be singled out later by that
            ' token.
            Me.PolizasDetalleAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PolizasDetalleAsync(ByVal Datos As clsPolizasEnc, ByVal userState As Object)
            ' The field is set on the first async PolizasDetalle call and reused after that.
            If (Me.PolizasDetalleOperationCompleted Is Nothing) Then
                Me.PolizasDetalleOperationCompleted = AddressOf Me.OnPolizasDetalleOperationCompleted
            End If
            ' The argument is serialized on the background request, not at this line.
            Me.InvokeAsync("PolizasDetalle", New Object() {Datos}, Me.PolizasDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnPolizasDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.PolizasDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like PolizasEnc, completion reports only error, cancellation and user state.
                RaiseEvent PolizasDetalleCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportePoliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportePoliza(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal Estacion As Integer, ByVal NombreEstacion As String) As clsReportePoliza()
            ' Invoke maps array positions onto the declared parameters, so the order here must
            ' match the signature. Swapping intPeriodo and Estacion, both Integer, would still
            ' compile but send each value under the other's element.
            Dim results() As Object = Me.Invoke("ReportePoliza", New Object() {intPeriodo, strPoliza, Estacion, NombreEstacion})
            ' The report arrives as a clsReportePoliza array. An empty result and a Nothing result
            ' are different cases to check.
            Return CType(results(0),clsReportePoliza())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReportePolizaAsync(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal Estacion As Integer, ByVal NombreEstacion As String)
            ' Forwards all four arguments unchanged and adds a Nothing user state.
            Me.ReportePolizaAsync(intPeriodo, strPoliza, Estacion, NombreEstacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReportePolizaAsync(ByVal intPeriodo As Integer, ByVal strPoliza As String, ByVal Estacion As Integer, ByVal NombreEstacion As String, ByVal userState As Object)
            ' The completion delegate is built once and then shared by every later ReportePoliza
            ' async call on this instance.
            If (Me.ReportePolizaOperationCompleted Is Nothing) Then
                Me.ReportePolizaOperationCompleted = AddressOf Me.OnReportePolizaOperationCompleted
            End If
            ' The argument order must match the synchronous call, since both calls resolve the
            ' same operation metadata.
            Me.InvokeAsync("ReportePoliza", New Object() {intPeriodo, strPoliza, Estacion, NombreEstacion}, Me.ReportePolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnReportePolizaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReportePolizaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args class gets the raw Results array. Reading its result when Error
                ' is set is the subscriber's concern.
                RaiseEvent ReportePolizaCompleted(Me, New ReportePolizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneConfiguracionCorreo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneConfiguracionCorreo(ByVal Tipo As Integer) As clsConfigCorreo
            ' Tipo is boxed into the Object array and serialized as one integer element inside the
            ' wrapper.
            Dim results() As Object = Me.Invoke("ObtieneConfiguracionCorreo", New Object() {Tipo})
            ' A single object comes back, not an array, so results(0) is the whole configuration
            ' record.
            Return CType(results(0),clsConfigCorreo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneConfiguracionCorreoAsync(ByVal Tipo As Integer)
            ' The user state is fixed to Nothing. Use the other overload to tag the call.
            Me.ObtieneConfiguracionCorreoAsync(Tipo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneConfiguracionCorreoAsync(ByVal Tipo As Integer, ByVal userState As Object)
            ' The delegate field is filled lazily, as for the other operations.
            If (Me.ObtieneConfiguracionCorreoOperationCompleted Is Nothing) Then
                Me.ObtieneConfiguracionCorreoOperationCompleted = AddressOf Me.OnObtieneConfiguracionCorreoOperationCompleted
            End If
            ' Errors from the remote call surface only in the completion event, never from this
            ' line.
            Me.InvokeAsync("ObtieneConfiguracionCorreo", New Object() {Tipo}, Me.ObtieneConfiguracionCorreoOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneConfiguracionCorreoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneConfiguracionCorreoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results go to the typed args class, which exposes the clsConfigCorreo
                ' value.
                RaiseEvent ObtieneConfiguracionCorreoCompleted(Me, New ObtieneConfiguracionCorreoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneCorreosAlertaSaldo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneCorreosAlertaSaldo(<System.Xml.Serialization.XmlElementAttribute("Cliente")> ByVal Cliente1 As Integer) As String()
            ' The XmlElementAttribute names the wire element Cliente, so the VB parameter Cliente1
            ' can be renamed freely, but changing the attribute text changes the request the
            ' server receives.
            Dim results() As Object = Me.Invoke("ObtieneCorreosAlertaSaldo", New Object() {Cliente1})
            ' The element is cast to String(), so the response is read as a plain array of
            ' strings.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneCorreosAlertaSaldoAsync(ByVal Cliente1 As Integer)
            ' The async overloads carry no XmlElementAttribute, but they still send the element as
            ' Cliente, because InvokeAsync uses the metadata of the synchronous method named in
            ' the string.
            Me.ObtieneCorreosAlertaSaldoAsync(Cliente1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneCorreosAlertaSaldoAsync(ByVal Cliente1 As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use only.
            If (Me.ObtieneCorreosAlertaSaldoOperationCompleted Is Nothing) Then
                Me.ObtieneCorreosAlertaSaldoOperationCompleted = AddressOf Me.OnObtieneCorreosAlertaSaldoOperationCompleted
            End If
            ' The operation name string ties this call to the attributed synchronous method above.
            Me.InvokeAsync("ObtieneCorreosAlertaSaldo", New Object() {Cliente1}, Me.ObtieneCorreosAlertaSaldoOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneCorreosAlertaSaldoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneCorreosAlertaSaldoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string array reaches subscribers through the typed args class built from
                ' Results.
                RaiseEvent ObtieneCorreosAlertaSaldoCompleted(Me, New ObtieneCorreosAlertaSaldoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorraCorreo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorraCorreo(ByVal Id As Integer) As clsResultado
            ' Id is sent as a single integer. A failure of the remote call is thrown here as an
            ' exception.
            Dim results() As Object = Me.Invoke("BorraCorreo", New Object() {Id})
            ' The clsResultado returned carries the server's own outcome, separate from any
            ' transport exception.
            Return CType(results(0),clsResultado)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BorraCorreoAsync(ByVal Id As Integer)
            ' Forwards with no user state.
            Me.BorraCorreoAsync(Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BorraCorreoAsync(ByVal Id As Integer, ByVal userState As Object)
            ' The field keeps the delegate between calls, so it is assigned only while still
            ' Nothing.
            If (Me.BorraCorreoOperationCompleted Is Nothing) Then
                Me.BorraCorreoOperationCompleted = AddressOf Me.OnBorraCorreoOperationCompleted
            End If
            ' Starts the call and returns without waiting for the server.
            Me.InvokeAsync("BorraCorreo", New Object() {Id}, Me.BorraCorreoOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorraCorreoOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorraCorreoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion carries Results for the clsResultado, plus error and cancellation
                ' flags.
                RaiseEvent BorraCorreoCompleted(Me, New BorraCorreoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Correo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Correo(ByVal DatosCorreo As clsDatosCorreo) As clsResultado
            ' The whole clsDatosCorreo object is serialized as one child element of the request
            ' wrapper.
            Dim results() As Object = Me.Invoke("Correo", New Object() {DatosCorreo})
            ' Returns the same clsResultado type as BorraCorreo, read from the first result slot.
            Return CType(results(0),clsResultado)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CorreoAsync(ByVal DatosCorreo As clsDatosCorreo)
            ' Passes Nothing so the event's UserState will be Nothing.
            Me.CorreoAsync(DatosCorreo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CorreoAsync(ByVal DatosCorreo As clsDatosCorreo, ByVal userState As Object)
            ' The callback is set up lazily once per instance.
            If (Me.CorreoOperationCompleted Is Nothing) Then
                Me.CorreoOperationCompleted = AddressOf Me.OnCorreoOperationCompleted
            End If
            ' DatosCorreo is serialized when the request is sent, so it should not be modified
            ' until completion.
            Me.InvokeAsync("Correo", New Object() {DatosCorreo}, Me.CorreoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCorreoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CorreoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for subscribers. Nothing is raised without listeners.
                RaiseEvent CorreoCompleted(Me, New CorreoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultasTiposCorreos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultasTiposCorreos() As clsRegistroConsultaCorreo()
            ' A zero-length argument array, as in ObtenTiposPoliza, since the operation takes no
            ' parameters.
            Dim results() As Object = Me.Invoke("ConsultasTiposCorreos", New Object(-1) {})
            ' The result is cast to a clsRegistroConsultaCorreo array.
            Return CType(results(0),clsRegistroConsultaCorreo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultasTiposCorreosAsync()
            ' Forwards to the overload that takes a user state.
            Me.ConsultasTiposCorreosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultasTiposCorreosAsync(ByVal userState As Object)
            ' Reuses the stored delegate after the first call.
            If (Me.ConsultasTiposCorreosOperationCompleted Is Nothing) Then
                Me.ConsultasTiposCorreosOperationCompleted = AddressOf Me.OnConsultasTiposCorreosOperationCompleted
            End If
            ' Sends an empty argument array, matching the parameterless synchronous call.
            Me.InvokeAsync("ConsultasTiposCorreos", New Object(-1) {}, Me.ConsultasTiposCorreosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultasTiposCorreosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultasTiposCorreosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the Results array for later extraction.
                RaiseEvent ConsultasTiposCorreosCompleted(Me, New ConsultasTiposCorreosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenEstacionesv2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenEstacionesv2(ByVal LetraFolio As String, ByVal bitLetra As Boolean, ByVal intZona As Integer) As clsObtenEstaciones()
            ' Three values are sent in signature order. bitLetra is serialized by XmlSerializer as
            ' the text true or false.
            Dim results() As Object = Me.Invoke("ObtenEstacionesv2", New Object() {LetraFolio, bitLetra, intZona})
            ' Results are cast to a clsObtenEstaciones array.
            Return CType(results(0),clsObtenEstaciones())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenEstacionesv2Async(ByVal LetraFolio As String, ByVal bitLetra As Boolean, ByVal intZona As Integer)
            ' Keeps all three arguments and adds a Nothing user state.
            Me.ObtenEstacionesv2Async(LetraFolio, bitLetra, intZona, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenEstacionesv2Async(ByVal LetraFolio As String, ByVal bitLetra As Boolean, ByVal intZona As Integer, ByVal userState As Object)
            ' The completion delegate is created only when the field is still Nothing.
            If (Me.ObtenEstacionesv2OperationCompleted Is Nothing) Then
                Me.ObtenEstacionesv2OperationCompleted = AddressOf Me.OnObtenEstacionesv2OperationCompleted
            End If
            ' The argument array must list LetraFolio, bitLetra and intZona in the same order as
            ' the synchronous call.
            Me.InvokeAsync("ObtenEstacionesv2", New Object() {LetraFolio, bitLetra, intZona}, Me.ObtenEstacionesv2OperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenEstacionesv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenEstacionesv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the station array through the typed args class.
                RaiseEvent ObtenEstacionesv2Completed(Me, New ObtenEstacionesv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListadoFacturasResumido", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoFacturasResumido(ByVal Datos As clsListadoFacturasResumido) As clsListadoFacturasResumido()
            ' The request and the result rows share the clsListadoFacturasResumido type: one
            ' object goes out, and an array of the same type comes back.
            Dim results() As Object = Me.Invoke("ListadoFacturasResumido", New Object() {Datos})
            ' The cast must be to the array type, since the response is a list.
            Return CType(results(0),clsListadoFacturasResumido())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasResumidoAsync(ByVal Datos As clsListadoFacturasResumido)
            ' Forwards with Nothing so the completion carries no state.
            Me.ListadoFacturasResumidoAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasResumidoAsync(ByVal Datos As clsListadoFacturasResumido, ByVal userState As Object)
            ' Lazy creation of the shared callback for this operation.
            If (Me.ListadoFacturasResumidoOperationCompleted Is Nothing) Then
                Me.ListadoFacturasResumidoOperationCompleted = AddressOf Me.OnListadoFacturasResumidoOperationCompleted
            End If
            ' Datos goes into a one-element argument array, as in the synchronous call.
            Me.InvokeAsync("ListadoFacturasResumido", New Object() {Datos}, Me.ListadoFacturasResumidoOperationCompleted, userState)
        End Sub
        
        Private Sub OnListadoFacturasResumidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListadoFacturasResumidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results are wrapped for the typed event.
                RaiseEvent ListadoFacturasResumidoCompleted(Me, New ListadoFacturasResumidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListadoFacturasDeposito", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoFacturasDeposito(ByVal Datos As clsListadoFacturasDeposito) As clsListadoFacturasDeposito()
            ' As with the summarized listing, the filter object and the returned rows share one
            ' type.
            Dim results() As Object = Me.Invoke("ListadoFacturasDeposito", New Object() {Datos})
            ' The result array is of the same class that was sent.
            Return CType(results(0),clsListadoFacturasDeposito())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasDepositoAsync(ByVal Datos As clsListadoFacturasDeposito)
            ' Adds a Nothing user state and delegates.
            Me.ListadoFacturasDepositoAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListadoFacturasDepositoAsync(ByVal Datos As clsListadoFacturasDeposito, ByVal userState As Object)
            ' The delegate is assigned once and reused.
            If (Me.ListadoFacturasDepositoOperationCompleted Is Nothing) Then
                Me.ListadoFacturasDepositoOperationCompleted = AddressOf Me.OnListadoFacturasDepositoOperationCompleted
            End If
            ' Returns immediately, and the response is handled by the stored callback.
            Me.InvokeAsync("ListadoFacturasDeposito", New Object() {Datos}, Me.ListadoFacturasDepositoOperationCompleted, userState)
        End Sub
        
        Private Sub OnListadoFacturasDepositoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListadoFacturasDepositoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args from Results, Error, Cancelled and UserState.
                RaiseEvent ListadoFacturasDepositoCompleted(Me, New ListadoFacturasDepositoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConsultaRecibos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaRecibos(ByVal strLetraFolio As String, ByVal intFactura As Integer) As clsConsultaRecibo()
            ' The folio letter and invoice number are sent in this order, matching the signature.
            Dim results() As Object = Me.Invoke("ConsultaRecibos", New Object() {strLetraFolio, intFactura})
            ' The receipts come back as a clsConsultaRecibo array.
            Return CType(results(0),clsConsultaRecibo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultaRecibosAsync(ByVal strLetraFolio As String, ByVal intFactura As Integer)
            ' Forwards both values with a Nothing user state.
            Me.ConsultaRecibosAsync(strLetraFolio, intFactura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultaRecibosAsync(ByVal strLetraFolio As String, ByVal intFactura As Integer, ByVal userState As Object)
            ' The field is filled on the first async call only.
            If (Me.ConsultaRecibosOperationCompleted Is Nothing) Then
                Me.ConsultaRecibosOperationCompleted = AddressOf Me.OnConsultaRecibosOperationCompleted
            End If
            ' The argument order must match ConsultaRecibos above.
            Me.InvokeAsync("ConsultaRecibos", New Object() {strLetraFolio, intFactura}, Me.ConsultaRecibosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaRecibosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaRecibosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The receipt results reach subscribers through the typed args.
                RaiseEvent ConsultaRecibosCompleted(Me, New ConsultaRecibosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaDocumentoRecibos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertaDocumentoRecibos(ByVal strClave As String, ByVal strLetraFolio As String, ByVal intFolio As Integer)
            ' Nothing is returned, so only an exception from Invoke signals that the insert
            ' failed.
            Me.Invoke("InsertaDocumentoRecibos", New Object() {strClave, strLetraFolio, intFolio})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaDocumentoRecibosAsync(ByVal strClave As String, ByVal strLetraFolio As String, ByVal intFolio As Integer)
            ' Delegates with no user state.
            Me.InsertaDocumentoRecibosAsync(strClave, strLetraFolio, intFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaDocumentoRecibosAsync(ByVal strClave As String, ByVal strLetraFolio As String, ByVal intFolio As Integer, ByVal userState As Object)
            ' The completion delegate is created lazily, as elsewhere.
            If (Me.InsertaDocumentoRecibosOperationCompleted Is Nothing) Then
                Me.InsertaDocumentoRecibosOperationCompleted = AddressOf Me.OnInsertaDocumentoRecibosOperationCompleted
            End If
            ' Three arguments are sent in signature order, and a failure appears only in the
            ' completion event.
            Me.InvokeAsync("InsertaDocumentoRecibos", New Object() {strClave, strLetraFolio, intFolio}, Me.InsertaDocumentoRecibosOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaDocumentoRecibosOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaDocumentoRecibosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs, because the operation has no result to pass on.
                RaiseEvent InsertaDocumentoRecibosCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelaDocumentoRecibos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelaDocumentoRecibos(ByVal strClave As String, ByVal strLetraFolio As String)
            ' The two strings are sent in order, and the operation's empty reply is discarded.
            Me.Invoke("CancelaDocumentoRecibos", New Object() {strClave, strLetraFolio})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelaDocumentoRecibosAsync(ByVal strClave As String, ByVal strLetraFolio As String)
            ' Forwards with a Nothing user state.
            Me.CancelaDocumentoRecibosAsync(strClave, strLetraFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelaDocumentoRecibosAsync(ByVal strClave As String, ByVal strLetraFolio As String, ByVal userState As Object)
            ' The field is set on the first async cancel call and reused after that.
            If (Me.CancelaDocumentoRecibosOperationCompleted Is Nothing) Then
                Me.CancelaDocumentoRecibosOperationCompleted = AddressOf Me.OnCancelaDocumentoRecibosOperationCompleted
            End If
            ' Starts the cancel request on the shared callback and returns without waiting.
            Me.InvokeAsync("CancelaDocumentoRecibos", New Object() {strClave, strLetraFolio}, Me.CancelaDocumentoRecibosOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
