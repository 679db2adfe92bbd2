' Exposes a set of SOAP operations as typed methods on a SoapHttpClientProtocol subclass, so
' callers work with integers, strings and generated record arrays instead of XML. An operation
' appears in up to three forms. A blocking method passes its arguments to Invoke and casts element
' 0 of the reply. An Async pair has a short overload that forwards Nothing as userState. A private
' handler runs when the call completes. The Async form lazily stores a callback delegate in a
' per-operation field and hands it to InvokeAsync, and that handler later turns the framework's
' InvokeCompletedEventArgs into a per-operation Completed event. Operations without a return value
' raise plain AsyncCompletedEventArgs, while the others pass the Results array to a typed
' event-args class.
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
        Public Overloads Sub ObtieneRelGposFactGposMayoAsync(ByVal ID_GrupoMayor As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and then kept in this
            ' field, so later calls on the same proxy reuse it instead of allocating a new one.
            If (Me.ObtieneRelGposFactGposMayoOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the Completed event is raised
                ' by the proxy that started the call.
                Me.ObtieneRelGposFactGposMayoOperationCompleted = AddressOf Me.OnObtieneRelGposFactGposMayoOperationCompleted
            End If
            ' InvokeAsync finds the SOAP metadata by the method name string, so the string must
            ' equal a method name on this class. The argument array is positional and is written
            ' in the order the operation's parameters are declared. userState reaches the
            ' completion handler unchanged and is also the token CancelAsync takes to cancel this
            ' particular call.
            Me.InvokeAsync("ObtieneRelGposFactGposMayo", New Object() {ID_GrupoMayor}, Me.ObtieneRelGposFactGposMayoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per InvokeAsync call, whether that call succeeded, faulted or was cancelled.
        ''' The framework posts it through the synchronization context captured when the call
        ''' started, so in a Windows Forms caller the event is raised on the UI thread.
        ''' </summary>
        Private Sub OnObtieneRelGposFactGposMayoOperationCompleted(ByVal arg As Object)
            ' ObtieneRelGposFactGposMayoCompletedEvent is the hidden delegate field Visual Basic
            ' generates for the ObtieneRelGposFactGposMayoCompleted event. Nothing means no
            ' handler is attached, and the check skips building event args nobody would receive.
            If (Not (Me.ObtieneRelGposFactGposMayoCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object, so
                ' this cast matches what the call above produces.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they arrived, and the
                ' handler does no error checking itself. When the call failed, Error is set, and
                ' subscribers should inspect it before using the result.
                RaiseEvent ObtieneRelGposFactGposMayoCompleted(Me, New ObtieneRelGposFactGposMayoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerificaGrupoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaGrupoFact(ByVal ID_GrupoFact As PELRERA_VerifcaGrupoFact) As PELRERA_VerifcaGrupoFact()
            ' Invoke blocks the calling thread until the response arrives or the Timeout elapses.
            ' It writes the whole PELRERA_VerifcaGrupoFact object as the ID_GrupoFact element
            ' inside the wrapped VerificaGrupoFact request. A SOAP fault comes back as a thrown
            ' SoapException instead of a result.
            Dim results() As Object = Me.Invoke("VerificaGrupoFact", New Object() {ID_GrupoFact})
            ' With the wrapped style the return value is the single entry of results. A Nothing
            ' entry passes through CType as Nothing, so callers should test the returned array
            ' before indexing it.
            Return CType(results(0),PELRERA_VerifcaGrupoFact())
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaGrupoFactAsync(ByVal ID_GrupoFact As PELRERA_VerifcaGrupoFact)
            ' With Nothing as userState, the caller cannot single this call out for CancelAsync or
            ' tell it apart from other pending VerificaGrupoFact calls inside the Completed
            ' handler.
            Me.VerificaGrupoFactAsync(ID_GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaGrupoFactAsync(ByVal ID_GrupoFact As PELRERA_VerifcaGrupoFact, ByVal userState As Object)
            ' Same lazy setup as the other Async methods, keyed on this operation's own delegate
            ' field.
            If (Me.VerificaGrupoFactOperationCompleted Is Nothing) Then
                Me.VerificaGrupoFactOperationCompleted = AddressOf Me.OnVerificaGrupoFactOperationCompleted
            End If
            ' The request carries one element, ID_GrupoFact, built from the object. The reply is
            ' not returned here but delivered to OnVerificaGrupoFactOperationCompleted.
            Me.InvokeAsync("VerificaGrupoFact", New Object() {ID_GrupoFact}, Me.VerificaGrupoFactOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaGrupoFactOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the call finishes, the reply is dropped at this
            ' point. VerificaGrupoFactCompleted must therefore be subscribed by the time the call
            ' completes, not merely at some later point.
            If (Not (Me.VerificaGrupoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' VerificaGrupoFactCompletedEventArgs receives the raw Results array. Its single
                ' entry is the PELRERA_VerifcaGrupoFact array that the blocking VerificaGrupoFact
                ' would have returned.
                RaiseEvent VerificaGrupoFactCompleted(Me, New VerificaGrupoFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AgregarLayouts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AgregarLayouts(ByVal Layout As PELRERA_ObtieneLayouts)
            ' Invoke's result array is discarded because the operation returns nothing, so an
            ' exception such as SoapException or WebException is the only failure signal.
            Me.Invoke("AgregarLayouts", New Object() {Layout})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregarLayoutsAsync(ByVal Layout As PELRERA_ObtieneLayouts)
            ' Forwards to the two-argument overload with no userState.
            Me.AgregarLayoutsAsync(Layout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregarLayoutsAsync(ByVal Layout As PELRERA_ObtieneLayouts, ByVal userState As Object)
            If (Me.AgregarLayoutsOperationCompleted Is Nothing) Then
                Me.AgregarLayoutsOperationCompleted = AddressOf Me.OnAgregarLayoutsOperationCompleted
            End If
            ' The Layout object becomes the single Layout element of the AgregarLayouts request.
            Me.InvokeAsync("AgregarLayouts", New Object() {Layout}, Me.AgregarLayoutsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAgregarLayoutsOperationCompleted(ByVal arg As Object)
            ' Attach AgregarLayoutsCompleted before the call completes, or the outcome is silently
            ' lost.
            If (Not (Me.AgregarLayoutsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Because AgregarLayouts returns nothing, plain AsyncCompletedEventArgs is used
                ' and invokeArgs.Results is ignored. Handlers learn only the error, the
                ' cancellation flag and the userState.
                RaiseEvent AgregarLayoutsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ModificarLayout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ModificarLayout(ByVal Layout As PELRERA_ObtieneLayouts)
            ' Sends the same PELRERA_ObtieneLayouts shape as AgregarLayouts. Only the operation
            ' name string and the SOAPAction in the attribute differ, so both must stay paired
            ' with this method.
            Me.Invoke("ModificarLayout", New Object() {Layout})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarLayoutAsync(ByVal Layout As PELRERA_ObtieneLayouts)
            ' Forwards to the two-argument overload with Nothing as userState.
            Me.ModificarLayoutAsync(Layout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificarLayoutAsync(ByVal Layout As PELRERA_ObtieneLayouts, ByVal userState As Object)
            ' The delegate field belongs to this operation alone, so it does not interfere with
            ' pending calls of other operations.
            If (Me.ModificarLayoutOperationCompleted Is Nothing) Then
                Me.ModificarLayoutOperationCompleted = AddressOf Me.OnModificarLayoutOperationCompleted
            End If
            ' One Layout element is sent, the same way as in the blocking ModificarLayout.
            Me.InvokeAsync("ModificarLayout", New Object() {Layout}, Me.ModificarLayoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificarLayoutOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers to ModificarLayoutCompleted before building args.
            If (Not (Me.ModificarLayoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result exists for this operation, so only Error, Cancelled and UserState are
                ' forwarded.
                RaiseEvent ModificarLayoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneLayouts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneLayouts(<System.Xml.Serialization.XmlElementAttribute("Cliente")> ByVal Cliente1 As Integer) As PELRERA_ObtieneLayouts()
            ' The parameter is named Cliente1 in Visual Basic, but the XmlElementAttribute sets
            ' the element name written to the request. Renaming Cliente1 therefore leaves the
            ' message unchanged, while editing the attribute changes it.
            Dim results() As Object = Me.Invoke("ObtieneLayouts", New Object() {Cliente1})
            ' The cast expects an array of PELRERA_ObtieneLayouts, the same record type that
            ' AgregarLayouts and ModificarLayout send.
            Return CType(results(0),PELRERA_ObtieneLayouts())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneLayoutsAsync(ByVal Cliente1 As Integer)
            ' Cliente1 is an Integer here, so the Cliente element holds a plain number.
            Me.ObtieneLayoutsAsync(Cliente1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneLayoutsAsync(ByVal Cliente1 As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use only.
            If (Me.ObtieneLayoutsOperationCompleted Is Nothing) Then
                Me.ObtieneLayoutsOperationCompleted = AddressOf Me.OnObtieneLayoutsOperationCompleted
            End If
            ' The positional array has one entry, which the attribute on the blocking method maps
            ' to the Cliente element.
            Me.InvokeAsync("ObtieneLayouts", New Object() {Cliente1}, Me.ObtieneLayoutsOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneLayoutsOperationCompleted(ByVal arg As Object)
            ' No subscribers means the returned layouts are discarded.
            If (Not (Me.ObtieneLayoutsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ObtieneLayoutsCompletedEventArgs wraps Results, whose first entry is the layouts
                ' array.
                RaiseEvent ObtieneLayoutsCompleted(Me, New ObtieneLayoutsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AgregarRelLayout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AgregarRelLayout(ByVal ID_Layout As Integer, ByVal ID_Cuenta As Integer)
            ' Two arguments are sent, and their order in the array must follow the declared
            ' parameter order. Swapping ID_Layout and ID_Cuenta in the array would send each value
            ' under the other element name.
            Me.Invoke("AgregarRelLayout", New Object() {ID_Layout, ID_Cuenta})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregarRelLayoutAsync(ByVal ID_Layout As Integer, ByVal ID_Cuenta As Integer)
            ' The three-argument overload does the work, and this one supplies Nothing for
            ' userState.
            Me.AgregarRelLayoutAsync(ID_Layout, ID_Cuenta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregarRelLayoutAsync(ByVal ID_Layout As Integer, ByVal ID_Cuenta As Integer, ByVal userState As Object)
            ' Lazy creation of the delegate, as in the other Async methods.
            If (Me.AgregarRelLayoutOperationCompleted Is Nothing) Then
                Me.AgregarRelLayoutOperationCompleted = AddressOf Me.OnAgregarRelLayoutOperationCompleted
            End If
            ' Uses the same two-element argument array as the blocking call, in the same order.
            Me.InvokeAsync("AgregarRelLayout", New Object() {ID_Layout, ID_Cuenta}, Me.AgregarRelLayoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnAgregarRelLayoutOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completion of AgregarRelLayout goes unnoticed.
            If (Not (Me.AgregarRelLayoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No return value exists, so AsyncCompletedEventArgs carries only the outcome.
                RaiseEvent AgregarRelLayoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DesasiganrRelLayout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DesasiganrRelLayout(ByVal ID_RelLayoutCta As Integer)
            ' The string passed to Invoke must equal this method's name for the metadata lookup.
            ' Renaming the method without changing the string breaks the call.
            Me.Invoke("DesasiganrRelLayout", New Object() {ID_RelLayoutCta})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DesasiganrRelLayoutAsync(ByVal ID_RelLayoutCta As Integer)
            ' Forwards with Nothing as userState.
            Me.DesasiganrRelLayoutAsync(ID_RelLayoutCta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DesasiganrRelLayoutAsync(ByVal ID_RelLayoutCta As Integer, ByVal userState As Object)
            ' The delegate is created once and reused for later DesasiganrRelLayout calls.
            If (Me.DesasiganrRelLayoutOperationCompleted Is Nothing) Then
                Me.DesasiganrRelLayoutOperationCompleted = AddressOf Me.OnDesasiganrRelLayoutOperationCompleted
            End If
            ' A single integer element, ID_RelLayoutCta, makes up the request body.
            Me.InvokeAsync("DesasiganrRelLayout", New Object() {ID_RelLayoutCta}, Me.DesasiganrRelLayoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnDesasiganrRelLayoutOperationCompleted(ByVal arg As Object)
            ' The completion is reported only if DesasiganrRelLayoutCompleted has a handler.
            If (Not (Me.DesasiganrRelLayoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the error, the cancellation flag and the userState are reported.
                RaiseEvent DesasiganrRelLayoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerificaClienteLayouts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaClienteLayouts(<System.Xml.Serialization.XmlElementAttribute("Cliente")> ByVal Cliente1 As PELRERA_VerificaCtaUGLayout) As PELRERA_VerificaCtaUGLayout()
            ' The Cliente element name comes from the attribute here as well. The whole
            ' PELRERA_VerificaCtaUGLayout object is serialized as that one element.
            Dim results() As Object = Me.Invoke("VerificaClienteLayouts", New Object() {Cliente1})
            ' The reply is an array of the same type that was sent, so one record sent can come
            ' back as several records or as none.
            Return CType(results(0),PELRERA_VerificaCtaUGLayout())
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaClienteLayoutsAsync(ByVal Cliente1 As PELRERA_VerificaCtaUGLayout)
            ' Forwards to the overload taking userState, passing Nothing.
            Me.VerificaClienteLayoutsAsync(Cliente1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaClienteLayoutsAsync(ByVal Cliente1 As PELRERA_VerificaCtaUGLayout, ByVal userState As Object)
            ' Builds the completion delegate lazily, as the other Async methods do.
            If (Me.VerificaClienteLayoutsOperationCompleted Is Nothing) Then
                Me.VerificaClienteLayoutsOperationCompleted = AddressOf Me.OnVerificaClienteLayoutsOperationCompleted
            End If
            ' Cliente1 goes into the positional array unchanged. The element name is taken from
            ' the attribute on the blocking method, not from this parameter.
            Me.InvokeAsync("VerificaClienteLayouts", New Object() {Cliente1}, Me.VerificaClienteLayoutsOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaClienteLayoutsOperationCompleted(ByVal arg As Object)
            ' Skips work if no one listens to VerificaClienteLayoutsCompleted.
            If (Not (Me.VerificaClienteLayoutsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed over unchanged, and its first entry is the
                ' PELRERA_VerificaCtaUGLayout array.
                RaiseEvent VerificaClienteLayoutsCompleted(Me, New VerificaClienteLayoutsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneRelLayouts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneRelLayouts(ByVal ID_Layout As Integer) As PELRERA_ObtieneRelLayouts()
            ' Element 0 holds the PELRERA_ObtieneRelLayouts array, and the cast fails if the reply has
            ' another shape.
            Dim results() As Object = Me.Invoke("ObtieneRelLayouts", New Object() {ID_Layout})
            Return CType(results(0),PELRERA_ObtieneRelLayouts())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneRelLayoutsAsync(ByVal ID_Layout As Integer)
            ' Forwards with Nothing as userState.
            Me.ObtieneRelLayoutsAsync(ID_Layout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneRelLayoutsAsync(ByVal ID_Layout As Integer, ByVal userState As Object)
            ' First-use creation of the ObtieneRelLayouts callback delegate.
            If (Me.ObtieneRelLayoutsOperationCompleted Is Nothing) Then
                Me.ObtieneRelLayoutsOperationCompleted = AddressOf Me.OnObtieneRelLayoutsOperationCompleted
            End If
            ' ID_Layout is sent as the request's single integer element.
            Me.InvokeAsync("ObtieneRelLayouts", New Object() {ID_Layout}, Me.ObtieneRelLayoutsOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneRelLayoutsOperationCompleted(ByVal arg As Object)
            ' The fetched relations are dropped if no handler is attached.
            If (Not (Me.ObtieneRelLayoutsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ObtieneRelLayoutsCompletedEventArgs gets the Results array, whose first entry is
                ' the relations array.
                RaiseEvent ObtieneRelLayoutsCompleted(Me, New ObtieneRelLayoutsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BusquedaGpoMayor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BusquedaGpoMayor(ByVal Nombre As String) As PELRERA_BusquedaGpoMayor()
            ' Nombre is sent as the only argument, and the reply is cast to
            ' PELRERA_BusquedaGpoMayor().
            Dim results() As Object = Me.Invoke("BusquedaGpoMayor", New Object() {Nombre})
            Return CType(results(0),PELRERA_BusquedaGpoMayor())
        End Function
        
        '''<remarks/>
        Public Overloads Sub BusquedaGpoMayorAsync(ByVal Nombre As String)
            ' Forwards with Nothing as userState.
            Me.BusquedaGpoMayorAsync(Nombre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BusquedaGpoMayorAsync(ByVal Nombre As String, ByVal userState As Object)
            ' Creates the delegate once per proxy.
            If (Me.BusquedaGpoMayorOperationCompleted Is Nothing) Then
                Me.BusquedaGpoMayorOperationCompleted = AddressOf Me.OnBusquedaGpoMayorOperationCompleted
            End If
            ' The Nombre string is the only argument, as in the blocking BusquedaGpoMayor.
            Me.InvokeAsync("BusquedaGpoMayor", New Object() {Nombre}, Me.BusquedaGpoMayorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBusquedaGpoMayorOperationCompleted(ByVal arg As Object)
            ' No subscriber means the search results are discarded.
            If (Not (Me.BusquedaGpoMayorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' BusquedaGpoMayorCompletedEventArgs wraps Results, whose first entry is the
                ' PELRERA_BusquedaGpoMayor array.
                RaiseEvent BusquedaGpoMayorCompleted(Me, New BusquedaGpoMayorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BusquedaGpoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BusquedaGpoFact(ByVal Nombre As String) As PELRERA_BusquedaGpoFact()
            ' Uses the same single-string request shape as BusquedaGpoMayor, but calls a separate
            ' operation and expects PELRERA_BusquedaGpoFact records in reply.
            Dim results() As Object = Me.Invoke("BusquedaGpoFact", New Object() {Nombre})
            ' A Nothing reply stays Nothing after the cast.
            Return CType(results(0),PELRERA_BusquedaGpoFact())
        End Function
        
        '''<remarks/>
        Public Overloads Sub BusquedaGpoFactAsync(ByVal Nombre As String)
            ' Forwards with Nothing as userState.
            Me.BusquedaGpoFactAsync(Nombre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BusquedaGpoFactAsync(ByVal Nombre As String, ByVal userState As Object)
            If (Me.BusquedaGpoFactOperationCompleted Is Nothing) Then
                Me.BusquedaGpoFactOperationCompleted = AddressOf Me.OnBusquedaGpoFactOperationCompleted
            End If
            ' Nombre is sent alone, under the BusquedaGpoFact operation.
            Me.InvokeAsync("BusquedaGpoFact", New Object() {Nombre}, Me.BusquedaGpoFactOperationCompleted, userState)
        End Sub
        
        Private Sub OnBusquedaGpoFactOperationCompleted(ByVal arg As Object)
            ' The results are reported only when BusquedaGpoFactCompleted has a handler.
            If (Not (Me.BusquedaGpoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args take Results, whose first entry is the PELRERA_BusquedaGpoFact
                ' array.
                RaiseEvent BusquedaGpoFactCompleted(Me, New BusquedaGpoFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BusquedaClientes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BusquedaClientes(ByVal Nombre As String) As PELRERA_BusquedaClientes()
            ' Another name search, with Nombre as the only element. This one calls
            ' BusquedaClientes and blocks until the reply or the Timeout.
            Dim results() As Object = Me.Invoke("BusquedaClientes", New Object() {Nombre})
            ' The first entry of results is expected to be a PELRERA_BusquedaClientes array, and
            ' any other type makes CType throw.
            Return CType(results(0),PELRERA_BusquedaClientes())
        End Function
        
        '''<remarks/>
        Public Overloads Sub BusquedaClientesAsync(ByVal Nombre As String)
            ' Forwards with Nothing as userState.
            Me.BusquedaClientesAsync(Nombre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BusquedaClientesAsync(ByVal Nombre As String, ByVal userState As Object)
            If (Me.BusquedaClientesOperationCompleted Is Nothing) Then
                Me.BusquedaClientesOperationCompleted = AddressOf Me.OnBusquedaClientesOperationCompleted
            End If
            ' Sends the same one-string request as the blocking BusquedaClientes.
            Me.InvokeAsync("BusquedaClientes", New Object() {Nombre}, Me.BusquedaClientesOperationCompleted, userState)
        End Sub
        
        Private Sub OnBusquedaClientesOperationCompleted(ByVal arg As Object)
            ' Without a handler the client search result is lost.
            If (Not (Me.BusquedaClientesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' BusquedaClientesCompletedEventArgs receives Results unchanged.
                RaiseEvent BusquedaClientesCompleted(Me, New BusquedaClientesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneGrupoMayor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneGrupoMayor(ByVal ID_GpoMayor As Object) As PELRERA_GruposMayores()
            ' ID_GpoMayor is typed Object, so the runtime type of the value decides the xsi:type
            ' written into the request. The value must be a type the XML serializer can write,
            ' such as an Integer, or the call fails while serializing.
            Dim results() As Object = Me.Invoke("ObtieneGrupoMayor", New Object() {ID_GpoMayor})
            ' The reply is cast to PELRERA_GruposMayores(), a type whose name differs from the
            ' operation name.
            Return CType(results(0),PELRERA_GruposMayores())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneGrupoMayorAsync(ByVal ID_GpoMayor As Object)
            ' Any value compiles here because the parameter is Object, so an unsuitable value is
            ' only detected when the request is written.
            Me.ObtieneGrupoMayorAsync(ID_GpoMayor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneGrupoMayorAsync(ByVal ID_GpoMayor As Object, ByVal userState As Object)
            If (Me.ObtieneGrupoMayorOperationCompleted Is Nothing) Then
                Me.ObtieneGrupoMayorOperationCompleted = AddressOf Me.OnObtieneGrupoMayorOperationCompleted
            End If
            ' The Object argument is passed through unchanged, and its type is resolved when
            ' InvokeAsync serializes the request.
            Me.InvokeAsync("ObtieneGrupoMayor", New Object() {ID_GpoMayor}, Me.ObtieneGrupoMayorOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneGrupoMayorOperationCompleted(ByVal arg As Object)
            ' Reports the completion only if ObtieneGrupoMayorCompleted has a handler.
            If (Not (Me.ObtieneGrupoMayorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes to ObtieneGrupoMayorCompletedEventArgs, and its first entry is the
                ' PELRERA_GruposMayores array.
                RaiseEvent ObtieneGrupoMayorCompleted(Me, New ObtieneGrupoMayorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneGrupoFact", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneGrupoFact(ByVal ID_GrupoFact As Integer) As PELRERA_GruposFact()
            ' ID_GrupoFact is sent as an Integer element, and the reply is cast to
            ' PELRERA_GruposFact().
            Dim results() As Object = Me.Invoke("ObtieneGrupoFact", New Object() {ID_GrupoFact})
            Return CType(results(0),PELRERA_GruposFact())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneGrupoFactAsync(ByVal ID_GrupoFact As Integer)
            ' Forwards with Nothing as userState.
            Me.ObtieneGrupoFactAsync(ID_GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneGrupoFactAsync(ByVal ID_GrupoFact As Integer, ByVal userState As Object)
            If (Me.ObtieneGrupoFactOperationCompleted Is Nothing) Then
                Me.ObtieneGrupoFactOperationCompleted = AddressOf Me.OnObtieneGrupoFactOperationCompleted
            End If
            ' A single Integer, ID_GrupoFact, is sent under ObtieneGrupoFact.
            Me.InvokeAsync("ObtieneGrupoFact", New Object() {ID_GrupoFact}, Me.ObtieneGrupoFactOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneGrupoFactOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the fetched group is discarded.
            If (Not (Me.ObtieneGrupoFactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ObtieneGrupoFactCompletedEventArgs receives Results, whose first entry is the
                ' PELRERA_GruposFact array.
                RaiseEvent ObtieneGrupoFactCompleted(Me, New ObtieneGrupoFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneCliente(ByVal clave As Integer) As PELRERA_ObtieneCliente()
            ' clave is the single positional argument, and element 0 of the reply holds the
            ' PELRERA_ObtieneCliente array.
            Dim results() As Object = Me.Invoke("ObtieneCliente", New Object() {clave})
            Return CType(results(0),PELRERA_ObtieneCliente())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneClienteAsync(ByVal clave As Integer)
            ' Forwards with Nothing as userState.
            Me.ObtieneClienteAsync(clave, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneClienteAsync(ByVal clave As Integer, ByVal userState As Object)
            ' The delegate is created lazily on the first ObtieneClienteAsync call.
            If (Me.ObtieneClienteOperationCompleted Is Nothing) Then
                Me.ObtieneClienteOperationCompleted = AddressOf Me.OnObtieneClienteOperationCompleted
            End If
            ' clave is sent as the only integer element, as in the blocking ObtieneCliente.
            Me.InvokeAsync("ObtieneCliente", New Object() {clave}, Me.ObtieneClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneClienteOperationCompleted(ByVal arg As Object)
            ' Reports the completion only if ObtieneClienteCompleted has a handler.
            If (Not (Me.ObtieneClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes to ObtieneClienteCompletedEventArgs, and its first entry is the
                ' PELRERA_ObtieneCliente array.
                RaiseEvent ObtieneClienteCompleted(Me, New ObtieneClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
