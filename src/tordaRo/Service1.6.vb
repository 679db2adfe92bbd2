' Exposes a SOAP web service as a client proxy. Each remote operation has three entry points. A
' blocking method calls the base protocol's Invoke and returns the first element of the results
' array. Two asynchronous overloads call InvokeAsync and report back through a completion event.
' The async path always runs in the same order: the short overload forwards Nothing as userState,
' the full overload creates its completion delegate once and caches it in a per-operation field,
' and a private handler turns the protocol's InvokeCompletedEventArgs into the arguments that
' subscribers receive. Operations that return data raise typed event arguments built from the
' Results array, while operations with no return value raise plain AsyncCompletedEventArgs.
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
        
        ''' <summary>
        ''' Completion handler for CancelaDocumentoRecibos. That operation returns nothing, so only
        ''' the error, the cancelled flag and the caller's state reach subscribers.
        ''' </summary>
        Private Sub OnCancelaDocumentoRecibosOperationCompleted(ByVal arg As Object)
            ' CancelaDocumentoRecibosCompletedEvent is the hidden backing delegate that VB
            ' declares for the event. With no subscriber it is Nothing, and the outcome of the
            ' call, including any error, is dropped without notice.
            If (Not (Me.CancelaDocumentoRecibosCompletedEvent) Is Nothing) Then
                ' The base protocol hands the callback its InvokeCompletedEventArgs typed as
                ' Object. The cast recovers Error, Cancelled and UserState from it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is Nothing on success. A SOAP fault or transport failure from the async
                ' call surfaces here as Error rather than as a thrown exception, so subscribers
                ' must check it.
                RaiseEvent CancelaDocumentoRecibosCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneClaveDocumento", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneClaveDocumento(ByVal strLetraFolio As String, ByVal intFolio As Integer) As String
            ' Invoke finds the method by this string to read the SoapDocumentMethod settings
            ' above, so the string must equal the method's own name. Array positions map to
            ' parameters in order: ("A", 15) is sent as strLetraFolio "A" and intFolio 15. A
            ' server fault is thrown as SoapException.
            Dim results() As Object = Me.Invoke("ObtieneClaveDocumento", New Object() {strLetraFolio, intFolio})
            ' The wrapped response carries one return value, so it is always at index 0. If the
            ' server sends no value, CType of Nothing to String yields Nothing rather than an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneClaveDocumentoAsync(ByVal strLetraFolio As String, ByVal intFolio As Integer)
            ' Passes Nothing as userState, so a subscriber cannot tell overlapping calls made
            ' through this overload apart by their state.
            Me.ObtieneClaveDocumentoAsync(strLetraFolio, intFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneClaveDocumentoAsync(ByVal strLetraFolio As String, ByVal intFolio As Integer, ByVal userState As Object)
            ' The delegate is created on the first async call and then reused. Every later call of
            ' this operation on the same instance shares one callback.
            If (Me.ObtieneClaveDocumentoOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the completion reaches the
                ' events of the proxy that started the call.
                Me.ObtieneClaveDocumentoOperationCompleted = AddressOf Me.OnObtieneClaveDocumentoOperationCompleted
            End If
            ' Returns at once; the result is reported only through
            ' OnObtieneClaveDocumentoOperationCompleted. The base protocol refuses the same
            ' non-Nothing userState for two calls that are pending at the same time, so give each
            ' overlapping call its own state object.
            Me.InvokeAsync("ObtieneClaveDocumento", New Object() {strLetraFolio, intFolio}, Me.ObtieneClaveDocumentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous ObtieneClaveDocumento request finishes, succeeds, fails or is
        ''' cancelled.
        ''' </summary>
        Private Sub OnObtieneClaveDocumentoOperationCompleted(ByVal arg As Object)
            ' Skips all work, including building event arguments, when nothing is subscribed to
            ' ObtieneClaveDocumentoCompleted.
            If (Not (Me.ObtieneClaveDocumentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the handlers for void operations, this one passes invokeArgs.Results
                ' along so the typed arguments can expose the returned string. Results has no
                ' usable value when Error is set.
                RaiseEvent ObtieneClaveDocumentoCompleted(Me, New ObtieneClaveDocumentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelaRecibo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelaRecibo(ByVal strLetraFolio As String, ByVal intFolio As Integer)
            ' CancelaRecibo has no return value, so the array returned by Invoke is ignored.
            ' Success means only that no exception was thrown.
            Me.Invoke("CancelaRecibo", New Object() {strLetraFolio, intFolio})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelaReciboAsync(ByVal strLetraFolio As String, ByVal intFolio As Integer)
            ' Convenience overload; all real work happens in the three-argument overload.
            Me.CancelaReciboAsync(strLetraFolio, intFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelaReciboAsync(ByVal strLetraFolio As String, ByVal intFolio As Integer, ByVal userState As Object)
            ' Same lazy caching as the other operations, one delegate field per operation, so
            ' operations never share a callback.
            If (Me.CancelaReciboOperationCompleted Is Nothing) Then
                Me.CancelaReciboOperationCompleted = AddressOf Me.OnCancelaReciboOperationCompleted
            End If
            ' Sends the same two arguments, in the same order, as the synchronous CancelaRecibo.
            Me.InvokeAsync("CancelaRecibo", New Object() {strLetraFolio, intFolio}, Me.CancelaReciboOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for CancelaRecibo. Its shape matches the other void-operation handlers.
        ''' </summary>
        Private Sub OnCancelaReciboOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion, including any server error, is discarded.
            If (Not (Me.CancelaReciboCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs is enough here because there is no result to
                ' expose.
                RaiseEvent CancelaReciboCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AgregaGrupoMayor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AgregaGrupoMayor(ByVal GrupoMayor As String)
            ' One-element array for the single string parameter. The wrapped style places it
            ' inside an AgregaGrupoMayor element in the tempuri.org namespace.
            Me.Invoke("AgregaGrupoMayor", New Object() {GrupoMayor})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregaGrupoMayorAsync(ByVal GrupoMayor As String)
            ' Forwards to the overload with userState, supplying Nothing.
            Me.AgregaGrupoMayorAsync(GrupoMayor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregaGrupoMayorAsync(ByVal GrupoMayor As String, ByVal userState As Object)
            ' The field stays set after the first call, so this test only succeeds once per
            ' instance.
            If (Me.AgregaGrupoMayorOperationCompleted Is Nothing) Then
                Me.AgregaGrupoMayorOperationCompleted = AddressOf Me.OnAgregaGrupoMayorOperationCompleted
            End If
            ' The callback passed here is the cached field, not a fresh delegate, so repeated
            ' calls do not allocate new delegates.
            Me.InvokeAsync("AgregaGrupoMayor", New Object() {GrupoMayor}, Me.AgregaGrupoMayorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the protocol's completion data for AgregaGrupoMayor into the public event.
        ''' </summary>
        Private Sub OnAgregaGrupoMayorOperationCompleted(ByVal arg As Object)
            If (Not (Me.AgregaGrupoMayorCompletedEvent) Is Nothing) Then
                ' The cast assumes the base protocol's argument type, the same as every handler in
                ' this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers learn of success only from Error being Nothing; no data comes back.
                RaiseEvent AgregaGrupoMayorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneGruposMayores", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneGruposMayores() As PELRERA_GruposMayores()
            ' New Object(-1) {} has upper bound -1, that is, zero elements, which matches an
            ' operation that takes no parameters.
            Dim results() As Object = Me.Invoke("ObtieneGruposMayores", New Object(-1) {})
            ' The cast expects the serializer to return an array of PELRERA_GruposMayores. Callers
            ' should still allow for an empty array or Nothing before indexing it.
            Return CType(results(0),PELRERA_GruposMayores())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneGruposMayoresAsync()
            ' Starts ObtieneGruposMayores with no caller state attached.
            Me.ObtieneGruposMayoresAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneGruposMayoresAsync(ByVal userState As Object)
            ' First async call of this operation wires the handler; later calls reuse it.
            If (Me.ObtieneGruposMayoresOperationCompleted Is Nothing) Then
                Me.ObtieneGruposMayoresOperationCompleted = AddressOf Me.OnObtieneGruposMayoresOperationCompleted
            End If
            ' The same empty argument array as the blocking version, because the operation takes
            ' no parameters.
            Me.InvokeAsync("ObtieneGruposMayores", New Object(-1) {}, Me.ObtieneGruposMayoresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the array result of ObtieneGruposMayores to subscribers.
        ''' </summary>
        Private Sub OnObtieneGruposMayoresOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the returned array is lost, because this handler has nowhere
            ' else to store it.
            If (Not (Me.ObtieneGruposMayoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the raw Results array. Reading the groups from them
                ' is only meaningful when Error is Nothing and Cancelled is False.
                RaiseEvent ObtieneGruposMayoresCompleted(Me, New ObtieneGruposMayoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ModificarGrupoMayor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ModificarGrupoMayor(ByVal GrupoMayor As PELRERA_GruposMayores)
            ' XmlSerializer writes the PELRERA_GruposMayores object into the request body, so only
            ' its public serializable members reach the server. A Nothing argument is sent as an
            ' empty or missing element.
            Me.Invoke("ModificarGrupoMayor", New Object() {GrupoMayor})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarGrupoMayorAsync(ByVal GrupoMayor As PELRERA_GruposMayores)
            ' Forwards with a Nothing userState.
            Me.ModificarGrupoMayorAsync(GrupoMayor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarGrupoMayorAsync(ByVal GrupoMayor As PELRERA_GruposMayores, ByVal userState As Object)
            ' Lazy one-time creation of the ModificarGrupoMayor callback.
            If (Me.ModificarGrupoMayorOperationCompleted Is Nothing) Then
                Me.ModificarGrupoMayorOperationCompleted = AddressOf Me.OnModificarGrupoMayorOperationCompleted
            End If
            ' The object is serialized when the request is built, so changes to it after this call
            ' returns may or may not be sent.
            Me.InvokeAsync("ModificarGrupoMayor", New Object() {GrupoMayor}, Me.ModificarGrupoMayorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ModificarGrupoMayor, which returns nothing.
        ''' </summary>
        Private Sub OnModificarGrupoMayorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificarGrupoMayorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards only the error, the cancelled flag and the state.
                RaiseEvent ModificarGrupoMayorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneGruposFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneGruposFact() As PELRERA_GruposFact()
            ' Another parameterless operation; the zero-length array means no request parameters.
            Dim results() As Object = Me.Invoke("ObtieneGruposFact", New Object(-1) {})
            ' The response is cast to a PELRERA_GruposFact array. As with ObtieneGruposMayores,
            ' callers should handle Nothing or an empty array.
            Return CType(results(0),PELRERA_GruposFact())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneGruposFactAsync()
            ' Starts ObtieneGruposFact without caller state.
            Me.ObtieneGruposFactAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneGruposFactAsync(ByVal userState As Object)
            ' Cached per instance after the first asynchronous use.
            If (Me.ObtieneGruposFactOperationCompleted Is Nothing) Then
                Me.ObtieneGruposFactOperationCompleted = AddressOf Me.OnObtieneGruposFactOperationCompleted
            End If
            ' Uses the same operation name string as the synchronous method, so both paths read
            ' the same SOAP settings.
            Me.InvokeAsync("ObtieneGruposFact", New Object(-1) {}, Me.ObtieneGruposFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtieneGruposFactCompleted with the array result.
        ''' </summary>
        Private Sub OnObtieneGruposFactOperationCompleted(ByVal arg As Object)
            ' Uses the VB event backing field to avoid raising to nobody.
            If (Not (Me.ObtieneGruposFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes to the typed arguments; Error and Cancelled come from the protocol
                ' unchanged.
                RaiseEvent ObtieneGruposFactCompleted(Me, New ObtieneGruposFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AgregaGrupoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AgregaGrupoFact(ByVal GrupoFact As PELRERA_GruposFact)
            ' Sends one PELRERA_GruposFact object. The server reply carries no value, so nothing
            ' is read back.
            Me.Invoke("AgregaGrupoFact", New Object() {GrupoFact})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregaGrupoFactAsync(ByVal GrupoFact As PELRERA_GruposFact)
            ' Overload without state; it passes Nothing on.
            Me.AgregaGrupoFactAsync(GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregaGrupoFactAsync(ByVal GrupoFact As PELRERA_GruposFact, ByVal userState As Object)
            ' Creates the AgregaGrupoFact callback only once.
            If (Me.AgregaGrupoFactOperationCompleted Is Nothing) Then
                Me.AgregaGrupoFactOperationCompleted = AddressOf Me.OnAgregaGrupoFactOperationCompleted
            End If
            ' Non-blocking; the outcome is reported only by AgregaGrupoFactCompleted.
            Me.InvokeAsync("AgregaGrupoFact", New Object() {GrupoFact}, Me.AgregaGrupoFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the end of an AgregaGrupoFact call.
        ''' </summary>
        Private Sub OnAgregaGrupoFactOperationCompleted(ByVal arg As Object)
            If (Not (Me.AgregaGrupoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no return value, so the generic completed arguments are used.
                RaiseEvent AgregaGrupoFactCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ModificarGrupoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ModificarGrupoFact(ByVal GrupoFact As PELRERA_GruposFact)
            ' Same argument type as AgregaGrupoFact. Only the SOAP action and the operation name
            ' differ, so sending to the wrong one changes which server operation runs.
            Me.Invoke("ModificarGrupoFact", New Object() {GrupoFact})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarGrupoFactAsync(ByVal GrupoFact As PELRERA_GruposFact)
            ' Forwards with Nothing as userState.
            Me.ModificarGrupoFactAsync(GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarGrupoFactAsync(ByVal GrupoFact As PELRERA_GruposFact, ByVal userState As Object)
            ' Shares the lazy-initialization rule with every other operation.
            If (Me.ModificarGrupoFactOperationCompleted Is Nothing) Then
                Me.ModificarGrupoFactOperationCompleted = AddressOf Me.OnModificarGrupoFactOperationCompleted
            End If
            ' Sends the group object under the ModificarGrupoFact operation.
            Me.InvokeAsync("ModificarGrupoFact", New Object() {GrupoFact}, Me.ModificarGrupoFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for ModificarGrupoFact.
        ''' </summary>
        Private Sub OnModificarGrupoFactOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificarGrupoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the status fields are raised; no data accompanies them.
                RaiseEvent ModificarGrupoFactCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerificaCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaCliente(<System.Xml.Serialization.XmlElementAttribute("Cliente")> ByVal Cliente1 As PELRERA_VerificaCtaUG) As PELRERA_VerificaCtaUG()
            ' The XmlElement attribute makes the argument travel as an element named Cliente.
            ' Renaming the VB parameter Cliente1 leaves the message unchanged, but changing the
            ' attribute text does not.
            Dim results() As Object = Me.Invoke("VerificaCliente", New Object() {Cliente1})
            ' The reply is an array of the same type as the argument, so one request can yield any
            ' number of PELRERA_VerificaCtaUG entries, including none.
            Return CType(results(0),PELRERA_VerificaCtaUG())
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaClienteAsync(ByVal Cliente1 As PELRERA_VerificaCtaUG)
            ' Overload without state for VerificaCliente.
            Me.VerificaClienteAsync(Cliente1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaClienteAsync(ByVal Cliente1 As PELRERA_VerificaCtaUG, ByVal userState As Object)
            ' One-time wiring of the VerificaCliente callback.
            If (Me.VerificaClienteOperationCompleted Is Nothing) Then
                Me.VerificaClienteOperationCompleted = AddressOf Me.OnVerificaClienteOperationCompleted
            End If
            ' The async call carries the same single argument. The Cliente element name comes from
            ' the attribute on the synchronous method, which InvokeAsync finds by the operation
            ' name.
            Me.InvokeAsync("VerificaCliente", New Object() {Cliente1}, Me.VerificaClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises VerificaClienteCompleted with the returned array.
        ''' </summary>
        Private Sub OnVerificaClienteOperationCompleted(ByVal arg As Object)
            ' Drops the result when nobody listens.
            If (Not (Me.VerificaClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the array that VerificaClienteCompletedEventArgs exposes.
                RaiseEvent VerificaClienteCompleted(Me, New VerificaClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AnadirCtaGpoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AnadirCtaGpoFact(ByVal ID_GrupoFact As Integer, ByVal ID_CtaUG As Integer)
            ' Position matters: (3, 8) sends ID_GrupoFact 3 and ID_CtaUG 8. Swapping the array
            ' entries would send each value under the other parameter's element.
            Me.Invoke("AnadirCtaGpoFact", New Object() {ID_GrupoFact, ID_CtaUG})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AnadirCtaGpoFactAsync(ByVal ID_GrupoFact As Integer, ByVal ID_CtaUG As Integer)
            ' Forwards both IDs and a Nothing state.
            Me.AnadirCtaGpoFactAsync(ID_GrupoFact, ID_CtaUG, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AnadirCtaGpoFactAsync(ByVal ID_GrupoFact As Integer, ByVal ID_CtaUG As Integer, ByVal userState As Object)
            ' Lazily creates the callback for AnadirCtaGpoFact.
            If (Me.AnadirCtaGpoFactOperationCompleted Is Nothing) Then
                Me.AnadirCtaGpoFactOperationCompleted = AddressOf Me.OnAnadirCtaGpoFactOperationCompleted
            End If
            ' The argument order must match the synchronous version.
            Me.InvokeAsync("AnadirCtaGpoFact", New Object() {ID_GrupoFact, ID_CtaUG}, Me.AnadirCtaGpoFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for AnadirCtaGpoFact.
        ''' </summary>
        Private Sub OnAnadirCtaGpoFactOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnadirCtaGpoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation is void, so only the status is forwarded.
                RaiseEvent AnadirCtaGpoFactCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneRelCtasGpos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneRelCtasGpos(ByVal ID_GrupoFact As Integer) As PELRERA_ObtieneRelCtasGpos()
            ' A single group ID selects which relation rows the server returns.
            Dim results() As Object = Me.Invoke("ObtieneRelCtasGpos", New Object() {ID_GrupoFact})
            ' The cast to a PELRERA_ObtieneRelCtasGpos array works when the serializer
            ' deserialized the response into that type.
            Return CType(results(0),PELRERA_ObtieneRelCtasGpos())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneRelCtasGposAsync(ByVal ID_GrupoFact As Integer)
            ' Starts ObtieneRelCtasGpos with no state.
            Me.ObtieneRelCtasGposAsync(ID_GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneRelCtasGposAsync(ByVal ID_GrupoFact As Integer, ByVal userState As Object)
            ' The delegate is cached after the first call.
            If (Me.ObtieneRelCtasGposOperationCompleted Is Nothing) Then
                Me.ObtieneRelCtasGposOperationCompleted = AddressOf Me.OnObtieneRelCtasGposOperationCompleted
            End If
            ' Sends the group ID asynchronously; the rows arrive in ObtieneRelCtasGposCompleted.
            Me.InvokeAsync("ObtieneRelCtasGpos", New Object() {ID_GrupoFact}, Me.ObtieneRelCtasGposOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds typed completion arguments for ObtieneRelCtasGpos.
        ''' </summary>
        Private Sub OnObtieneRelCtasGposOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneRelCtasGposCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array goes to ObtieneRelCtasGposCompletedEventArgs.
                RaiseEvent ObtieneRelCtasGposCompleted(Me, New ObtieneRelCtasGposCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DesagruparCtaGpoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DesagruparCtaGpoFact(ByVal ID_RelCtasGposFact As Integer) As Object
            ' The result is returned as Object without a cast, so callers must test or convert
            ' whatever the serializer produced.
            Dim results() As Object = Me.Invoke("DesagruparCtaGpoFact", New Object() {ID_RelCtasGposFact})
            ' Index 0 is the single wrapped return value.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DesagruparCtaGpoFactAsync(ByVal ID_RelCtasGposFact As Integer)
            ' Overload without state for DesagruparCtaGpoFact.
            Me.DesagruparCtaGpoFactAsync(ID_RelCtasGposFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DesagruparCtaGpoFactAsync(ByVal ID_RelCtasGposFact As Integer, ByVal userState As Object)
            ' Same once-only delegate setup as the other operations.
            If (Me.DesagruparCtaGpoFactOperationCompleted Is Nothing) Then
                Me.DesagruparCtaGpoFactOperationCompleted = AddressOf Me.OnDesagruparCtaGpoFactOperationCompleted
            End If
            ' Sends one relation ID, matching the synchronous call.
            Me.InvokeAsync("DesagruparCtaGpoFact", New Object() {ID_RelCtasGposFact}, Me.DesagruparCtaGpoFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for DesagruparCtaGpoFact, which returns a value.
        ''' </summary>
        Private Sub OnDesagruparCtaGpoFactOperationCompleted(ByVal arg As Object)
            If (Not (Me.DesagruparCtaGpoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on so the typed arguments can expose the untyped return value.
                RaiseEvent DesagruparCtaGpoFactCompleted(Me, New DesagruparCtaGpoFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AnadirGpoFactGpoMayor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AnadirGpoFactGpoMayor(ByVal ID_GpoMayor As Integer, ByVal ID_GpoFact As Integer)
            ' Order is ID_GpoMayor first, then ID_GpoFact. Reversing the array would swap the
            ' meaning of the two integers on the server.
            Me.Invoke("AnadirGpoFactGpoMayor", New Object() {ID_GpoMayor, ID_GpoFact})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AnadirGpoFactGpoMayorAsync(ByVal ID_GpoMayor As Integer, ByVal ID_GpoFact As Integer)
            ' Forwards both IDs with no state.
            Me.AnadirGpoFactGpoMayorAsync(ID_GpoMayor, ID_GpoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AnadirGpoFactGpoMayorAsync(ByVal ID_GpoMayor As Integer, ByVal ID_GpoFact As Integer, ByVal userState As Object)
            ' Creates the AnadirGpoFactGpoMayor callback on first use.
            If (Me.AnadirGpoFactGpoMayorOperationCompleted Is Nothing) Then
                Me.AnadirGpoFactGpoMayorOperationCompleted = AddressOf Me.OnAnadirGpoFactGpoMayorOperationCompleted
            End If
            ' The argument order matches the synchronous method.
            Me.InvokeAsync("AnadirGpoFactGpoMayor", New Object() {ID_GpoMayor, ID_GpoFact}, Me.AnadirGpoFactGpoMayorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for AnadirGpoFactGpoMayor.
        ''' </summary>
        Private Sub OnAnadirGpoFactGpoMayorOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnadirGpoFactGpoMayorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result is returned, so AsyncCompletedEventArgs is raised.
                RaiseEvent AnadirGpoFactGpoMayorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DesagruparGpoFactGpoMayo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DesagruparGpoFactGpoMayo(ByVal ID_RelGposFactGposMayo As Integer)
            ' The operation name and SOAP action both spell DesagruparGpoFactGpoMayo, and Invoke
            ' needs that exact spelling to find this method.
            Me.Invoke("DesagruparGpoFactGpoMayo", New Object() {ID_RelGposFactGposMayo})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DesagruparGpoFactGpoMayoAsync(ByVal ID_RelGposFactGposMayo As Integer)
            ' Passes Nothing as userState.
            Me.DesagruparGpoFactGpoMayoAsync(ID_RelGposFactGposMayo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DesagruparGpoFactGpoMayoAsync(ByVal ID_RelGposFactGposMayo As Integer, ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.DesagruparGpoFactGpoMayoOperationCompleted Is Nothing) Then
                Me.DesagruparGpoFactGpoMayoOperationCompleted = AddressOf Me.OnDesagruparGpoFactGpoMayoOperationCompleted
            End If
            ' The name string must match the synchronous method's name exactly, or the base
            ' protocol cannot find the method.
            Me.InvokeAsync("DesagruparGpoFactGpoMayo", New Object() {ID_RelGposFactGposMayo}, Me.DesagruparGpoFactGpoMayoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for DesagruparGpoFactGpoMayo.
        ''' </summary>
        Private Sub OnDesagruparGpoFactGpoMayoOperationCompleted(ByVal arg As Object)
            If (Not (Me.DesagruparGpoFactGpoMayoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards only the status; there is no payload.
                RaiseEvent DesagruparGpoFactGpoMayoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneRelGposFactGposMayo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneRelGposFactGposMayo(ByVal ID_GrupoMayor As Integer) As PELRERA_ObtieneRelGposFactGposMay()
            ' The mayor-group ID selects the relation rows. The name string must match this
            ' method.
            Dim results() As Object = Me.Invoke("ObtieneRelGposFactGposMayo", New Object() {ID_GrupoMayor})
            ' Cast to a PELRERA_ObtieneRelGposFactGposMay array. Check for Nothing or an empty
            ' array before indexing.
            Return CType(results(0),PELRERA_ObtieneRelGposFactGposMay())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneRelGposFactGposMayoAsync(ByVal ID_GrupoMayor As Integer)
            ' Delegates to the overload that takes userState, passing Nothing.
            Me.ObtieneRelGposFactGposMayoAsync(ID_GrupoMayor, Nothing)
        End Sub
        
    End Class
    
End Namespace
