Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneTransacciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneTransacciones(ByVal TransacParam As PELRERA_Sel_TransaccXFactParam) As PELRERA_Sel_TransaccXFact()
            ' Invoke finds this method's SOAP metadata by the name string and serializes the array
            ' items as child elements of the wrapped request, in parameter order. It posts the
            ' request and blocks until the reply arrives. A SOAP fault surfaces as a thrown
            ' SoapException, not as a returned value. The string must match the method name, so
            ' renaming one without the other breaks the call at run time.
            Dim results() As Object = Me.Invoke("ObtieneTransacciones", New Object() {TransacParam})
            ' Element 0 of the reply array holds the deserialized return value. The cast throws
            ' InvalidCastException if that object is of another type, and a Nothing value passes
            ' through unchanged.
            Return CType(results(0),PELRERA_Sel_TransaccXFact())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneTransaccionesAsync(ByVal TransacParam As PELRERA_Sel_TransaccXFactParam)
            ' With a Nothing userState the caller gets no token to tell this call apart in the
            ' Completed event or to pass to CancelAsync.
            Me.ObtieneTransaccionesAsync(TransacParam, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneTransaccionesAsync(ByVal TransacParam As PELRERA_Sel_TransaccXFactParam, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept in the field for the
            ' life of this client instance.
            If (Me.ObtieneTransaccionesOperationCompleted Is Nothing) Then
                ' Because the same delegate is reused, every pending ObtieneTransacciones call
                ' completes through one handler; only userState distinguishes them.
                Me.ObtieneTransaccionesOperationCompleted = AddressOf Me.OnObtieneTransaccionesOperationCompleted
            End If
            ' InvokeAsync returns at once. The result, a fault or a network error arrives later
            ' through the delegate instead of being thrown here.
            Me.InvokeAsync("ObtieneTransacciones", New Object() {TransacParam}, Me.ObtieneTransaccionesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs once the exchange ends, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnObtieneTransaccionesOperationCompleted(ByVal arg As Object)
            ' ObtieneTransaccionesCompletedEvent is the backing field Visual Basic creates for the
            ' event, and it is Nothing while no handler is attached. In that case the reply and
            ' any error are discarded without notice.
            If (Not (Me.ObtieneTransaccionesCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for callbacks coming from InvokeAsync, which always passes
                ' this type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into typed args, so
                ' subscribers do not have to unpack the raw Object array themselves.
                RaiseEvent ObtieneTransaccionesCompleted(Me, New ObtieneTransaccionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFolio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneFolio() As Object
            ' New Object(-1) {} is an empty array (upper bound -1, zero elements), matching an
            ' operation that takes no parameters.
            Dim results() As Object = Me.Invoke("ObtieneFolio", New Object(-1) {})
            ' The declared return type is Object, so this cast converts nothing. Callers get
            ' whatever type the serializer produced and must test or convert it themselves.
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneFolioAsync()
            ' Delegates to the overload below with no userState.
            Me.ObtieneFolioAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneFolioAsync(ByVal userState As Object)
            ' The completion delegate is created once per client and then reused, following the
            ' same pattern as the other operations.
            If (Me.ObtieneFolioOperationCompleted Is Nothing) Then
                Me.ObtieneFolioOperationCompleted = AddressOf Me.OnObtieneFolioOperationCompleted
            End If
            ' An empty argument array is sent here too, as in the synchronous ObtieneFolio.
            Me.InvokeAsync("ObtieneFolio", New Object(-1) {}, Me.ObtieneFolioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an ObtieneFolio exchange finishes and passes its outcome to subscribers.
        ''' </summary>
        Private Sub OnObtieneFolioOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the returned value and any error are lost.
            If (Not (Me.ObtieneFolioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the raw Results array, so the reply's element 0 reaches
                ' subscribers as Object, as in the synchronous call.
                RaiseEvent ObtieneFolioCompleted(Me, New ObtieneFolioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFolioB", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneFolioB() As Object
            ' This sends the same empty request shape as ObtieneFolio. Only the name string and
            ' the SOAP action in the attribute decide which server operation runs.
            Dim results() As Object = Me.Invoke("ObtieneFolioB", New Object(-1) {})
            ' The result is passed on as Object without conversion.
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneFolioBAsync()
            ' Forwards with a Nothing userState.
            Me.ObtieneFolioBAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneFolioBAsync(ByVal userState As Object)
            ' The ObtieneFolioB delegate is created lazily and shared by all its pending calls.
            If (Me.ObtieneFolioBOperationCompleted Is Nothing) Then
                Me.ObtieneFolioBOperationCompleted = AddressOf Me.OnObtieneFolioBOperationCompleted
            End If
            ' The outcome arrives later at OnObtieneFolioBOperationCompleted instead of being
            ' thrown here.
            Me.InvokeAsync("ObtieneFolioB", New Object(-1) {}, Me.ObtieneFolioBOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFolioBOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.ObtieneFolioBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFolioBCompleted(Me, New ObtieneFolioBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaFolio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ActualizaFolio(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String)
            ' The operation declares no return value, so the array Invoke returns is ignored. The
            ' call still blocks until the server answers and throws if the reply is a fault.
            Me.Invoke("ActualizaFolio", New Object() {FolioActual, Usuario, Host})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaFolioAsync(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String)
            ' Forwards with a Nothing userState.
            Me.ActualizaFolioAsync(FolioActual, Usuario, Host, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaFolioAsync(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String, ByVal userState As Object)
            ' The delegate is created on first use and then reused by later ActualizaFolio calls.
            If (Me.ActualizaFolioOperationCompleted Is Nothing) Then
                Me.ActualizaFolioOperationCompleted = AddressOf Me.OnActualizaFolioOperationCompleted
            End If
            ' The values go in the order FolioActual, Usuario, Host, matching the synchronous
            ' method's parameter list, which the serializer follows.
            Me.InvokeAsync("ActualizaFolio", New Object() {FolioActual, Usuario, Host}, Me.ActualizaFolioOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaFolioOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed asynchronous update is never reported.
            If (Not (Me.ActualizaFolioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A plain AsyncCompletedEventArgs is used because the operation returns nothing;
                ' only the error, the cancellation flag and userState reach subscribers.
                RaiseEvent ActualizaFolioCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaFolioB", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ActualizaFolioB(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String)
            ' This takes the same three arguments as ActualizaFolio and differs from it only in
            ' the operation name and SOAP action.
            Me.Invoke("ActualizaFolioB", New Object() {FolioActual, Usuario, Host})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaFolioBAsync(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String)
            ' Forwards with a Nothing userState.
            Me.ActualizaFolioBAsync(FolioActual, Usuario, Host, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaFolioBAsync(ByVal FolioActual As Long, ByVal Usuario As String, ByVal Host As String, ByVal userState As Object)
            ' The delegate is created lazily and shared by all pending ActualizaFolioB calls.
            If (Me.ActualizaFolioBOperationCompleted Is Nothing) Then
                Me.ActualizaFolioBOperationCompleted = AddressOf Me.OnActualizaFolioBOperationCompleted
            End If
            ' The argument order must stay FolioActual, Usuario, Host.
            Me.InvokeAsync("ActualizaFolioB", New Object() {FolioActual, Usuario, Host}, Me.ActualizaFolioBOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaFolioBOperationCompleted(ByVal arg As Object)
            ' Failures are only visible to attached handlers.
            If (Not (Me.ActualizaFolioBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Results are copied, since the operation has no return value.
                RaiseEvent ActualizaFolioBCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerificaCtaMaestra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaCtaMaestra(ByVal CtaMaestra As Integer, ByVal GpoFact As Integer) As Object
            ' CtaMaestra is sent first and GpoFact second, both as Integer. InsertaCtaMaestra
            ' takes them in the opposite order and types CtaMaestra as Long.
            Dim results() As Object = Me.Invoke("VerificaCtaMaestra", New Object() {CtaMaestra, GpoFact})
            ' The result reaches the caller as Object, uncast.
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaCtaMaestraAsync(ByVal CtaMaestra As Integer, ByVal GpoFact As Integer)
            ' Forwards with a Nothing userState.
            Me.VerificaCtaMaestraAsync(CtaMaestra, GpoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaCtaMaestraAsync(ByVal CtaMaestra As Integer, ByVal GpoFact As Integer, ByVal userState As Object)
            ' The delegate is created once per client for VerificaCtaMaestra.
            If (Me.VerificaCtaMaestraOperationCompleted Is Nothing) Then
                Me.VerificaCtaMaestraOperationCompleted = AddressOf Me.OnVerificaCtaMaestraOperationCompleted
            End If
            ' The argument order CtaMaestra, GpoFact must match the synchronous method.
            Me.InvokeAsync("VerificaCtaMaestra", New Object() {CtaMaestra, GpoFact}, Me.VerificaCtaMaestraOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaCtaMaestraOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the verification result is discarded.
            If (Not (Me.VerificaCtaMaestraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args expose the Results array, whose element 0 is the Object the server
                ' returned.
                RaiseEvent VerificaCtaMaestraCompleted(Me, New VerificaCtaMaestraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaCtaMaestra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertaCtaMaestra(ByVal GpoFact As Integer, ByVal CtaMaestra As Long)
            ' GpoFact (Integer) comes first and CtaMaestra (Long) second. Because Integer widens
            ' to Long, swapping the two arguments at a call site still compiles and sends each
            ' value in the other element.
            Me.Invoke("InsertaCtaMaestra", New Object() {GpoFact, CtaMaestra})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaCtaMaestraAsync(ByVal GpoFact As Integer, ByVal CtaMaestra As Long)
            ' Forwards with a Nothing userState.
            Me.InsertaCtaMaestraAsync(GpoFact, CtaMaestra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaCtaMaestraAsync(ByVal GpoFact As Integer, ByVal CtaMaestra As Long, ByVal userState As Object)
            ' The delegate is created lazily and reused for InsertaCtaMaestra.
            If (Me.InsertaCtaMaestraOperationCompleted Is Nothing) Then
                Me.InsertaCtaMaestraOperationCompleted = AddressOf Me.OnInsertaCtaMaestraOperationCompleted
            End If
            ' The order GpoFact, CtaMaestra is kept, the reverse of VerificaCtaMaestra.
            Me.InvokeAsync("InsertaCtaMaestra", New Object() {GpoFact, CtaMaestra}, Me.InsertaCtaMaestraOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCtaMaestraOperationCompleted(ByVal arg As Object)
            ' A failed insert goes unreported when nothing is subscribed.
            If (Not (Me.InsertaCtaMaestraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the error, the cancellation flag and userState are passed on, since the
                ' operation returns nothing.
                RaiseEvent InsertaCtaMaestraCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaFacDet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaFacDet(ByVal Detalle() As PELRERA_FacturaDet) As Object
            ' Detalle is wrapped in a new one-element array so that Invoke sees a single
            ' parameter. Passing the PELRERA_FacturaDet array directly would be taken, through
            ' array covariance, as the parameter list itself, and each detail would be sent as a
            ' separate argument.
            Dim results() As Object = Me.Invoke("InsertaFacDet", New Object() {Detalle})
            ' The reply element is passed on as Object without conversion.
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertaFacDetAsync(ByVal Detalle() As PELRERA_FacturaDet)
            ' Forwards with a Nothing userState; the array itself is still the single argument.
            Me.InsertaFacDetAsync(Detalle, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaFacDetAsync(ByVal Detalle() As PELRERA_FacturaDet, ByVal userState As Object)
            ' The delegate is created on first use and reused for every InsertaFacDet call.
            If (Me.InsertaFacDetOperationCompleted Is Nothing) Then
                Me.InsertaFacDetOperationCompleted = AddressOf Me.OnInsertaFacDetOperationCompleted
            End If
            ' Detalle needs the same one-element wrapping here as in the synchronous call.
            Me.InvokeAsync("InsertaFacDet", New Object() {Detalle}, Me.InsertaFacDetOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaFacDetOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber, so the insert result and any error are lost.
            If (Not (Me.InsertaFacDetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the returned Object through the typed args built from Results.
                RaiseEvent InsertaFacDetCompleted(Me, New InsertaFacDetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaFacEnc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertaFacEnc(ByVal DatosFacEnc As PELRERA_FacturaEnc)
            ' The whole PELRERA_FacturaEnc object is serialized as a single parameter element, and
            ' the reply is ignored.
            Me.Invoke("InsertaFacEnc", New Object() {DatosFacEnc})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaFacEncAsync(ByVal DatosFacEnc As PELRERA_FacturaEnc)
            ' Forwards with a Nothing userState.
            Me.InsertaFacEncAsync(DatosFacEnc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaFacEncAsync(ByVal DatosFacEnc As PELRERA_FacturaEnc, ByVal userState As Object)
            ' The delegate is created once and shared by pending InsertaFacEnc calls.
            If (Me.InsertaFacEncOperationCompleted Is Nothing) Then
                Me.InsertaFacEncOperationCompleted = AddressOf Me.OnInsertaFacEncOperationCompleted
            End If
            ' The outcome arrives at OnInsertaFacEncOperationCompleted.
            Me.InvokeAsync("InsertaFacEnc", New Object() {DatosFacEnc}, Me.InsertaFacEncOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaFacEncOperationCompleted(ByVal arg As Object)
            ' Failures reach only attached handlers.
            If (Not (Me.InsertaFacEncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Results are copied, since the operation has no return value.
                RaiseEvent InsertaFacEncCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtienDatosEmisor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtienDatosEmisor() As PELRERA_ObtieneDatosEmisor()
            ' ObtienDatosEmisor is spelled the same way in the method name, this string and the
            ' SOAP action. Any rename must keep all three in step.
            Dim results() As Object = Me.Invoke("ObtienDatosEmisor", New Object(-1) {})
            ' The reply is cast to an array of PELRERA_ObtieneDatosEmisor; a Nothing reply passes
            ' through as Nothing.
            Return CType(results(0),PELRERA_ObtieneDatosEmisor())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtienDatosEmisorAsync()
            ' Forwards with a Nothing userState.
            Me.ObtienDatosEmisorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtienDatosEmisorAsync(ByVal userState As Object)
            ' The delegate is created lazily per client.
            If (Me.ObtienDatosEmisorOperationCompleted Is Nothing) Then
                Me.ObtienDatosEmisorOperationCompleted = AddressOf Me.OnObtienDatosEmisorOperationCompleted
            End If
            ' No parameters are sent, as in the synchronous call.
            Me.InvokeAsync("ObtienDatosEmisor", New Object(-1) {}, Me.ObtienDatosEmisorOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtienDatosEmisorOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned issuer data is discarded.
            If (Not (Me.ObtienDatosEmisorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the reply array through typed args built from Results.
                RaiseEvent ObtienDatosEmisorCompleted(Me, New ObtienDatosEmisorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneTotalLetra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneTotalLetra(ByVal Total As Decimal) As Object
            ' The Decimal is serialized as an XML decimal, so its digits reach the server without
            ' passing through a floating-point type.
            Dim results() As Object = Me.Invoke("ObtieneTotalLetra", New Object() {Total})
            ' The reply is passed on as Object.
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneTotalLetraAsync(ByVal Total As Decimal)
            ' Forwards with a Nothing userState.
            Me.ObtieneTotalLetraAsync(Total, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneTotalLetraAsync(ByVal Total As Decimal, ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.ObtieneTotalLetraOperationCompleted Is Nothing) Then
                Me.ObtieneTotalLetraOperationCompleted = AddressOf Me.OnObtieneTotalLetraOperationCompleted
            End If
            ' The same single Decimal argument is sent as in the synchronous call.
            Me.InvokeAsync("ObtieneTotalLetra", New Object() {Total}, Me.ObtieneTotalLetraOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneTotalLetraOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result is dropped.
            If (Not (Me.ObtieneTotalLetraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the raw Results array for subscribers.
                RaiseEvent ObtieneTotalLetraCompleted(Me, New ObtieneTotalLetraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FacturaImpPELRERA", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FacturaImpPELRERA(ByVal Factura As Integer, ByVal Folio As String, ByVal RFCEmpresa As String) As PELRERA_FacturaImp()
            ' Factura is sent as an Integer and Folio and RFCEmpresa as strings, in that order. A
            ' Nothing string is sent or omitted according to XmlSerializer's rules.
            Dim results() As Object = Me.Invoke("FacturaImpPELRERA", New Object() {Factura, Folio, RFCEmpresa})
            ' The reply is cast to an array of PELRERA_FacturaImp.
            Return CType(results(0),PELRERA_FacturaImp())
        End Function
        
        '''<remarks/>
        Public Overloads Sub FacturaImpPELRERAAsync(ByVal Factura As Integer, ByVal Folio As String, ByVal RFCEmpresa As String)
            ' Forwards with a Nothing userState.
            Me.FacturaImpPELRERAAsync(Factura, Folio, RFCEmpresa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FacturaImpPELRERAAsync(ByVal Factura As Integer, ByVal Folio As String, ByVal RFCEmpresa As String, ByVal userState As Object)
            ' The FacturaImpPELRERA delegate is created lazily.
            If (Me.FacturaImpPELRERAOperationCompleted Is Nothing) Then
                Me.FacturaImpPELRERAOperationCompleted = AddressOf Me.OnFacturaImpPELRERAOperationCompleted
            End If
            ' The order Factura, Folio, RFCEmpresa must match the synchronous method.
            Me.InvokeAsync("FacturaImpPELRERA", New Object() {Factura, Folio, RFCEmpresa}, Me.FacturaImpPELRERAOperationCompleted, userState)
        End Sub
        
        Private Sub OnFacturaImpPELRERAOperationCompleted(ByVal arg As Object)
            ' The returned array is lost when nothing is subscribed.
            If (Not (Me.FacturaImpPELRERACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the array through typed args.
                RaiseEvent FacturaImpPELRERACompleted(Me, New FacturaImpPELRERACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneCorreosPELRERA", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneCorreosPELRERA(<System.Xml.Serialization.XmlElementAttribute("Cliente")> ByVal Cliente1 As Integer) As PELRERA_ObtieneCorreos()
            ' Cliente1 is written under the element name Cliente, set by XmlElementAttribute, so
            ' the name of the .NET parameter does not affect the message.
            Dim results() As Object = Me.Invoke("ObtieneCorreosPELRERA", New Object() {Cliente1})
            ' The reply is cast to an array of PELRERA_ObtieneCorreos.
            Return CType(results(0),PELRERA_ObtieneCorreos())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneCorreosPELRERAAsync(ByVal Cliente1 As Integer)
            ' The Async overloads carry no XmlElementAttribute, but the message is built from the
            ' synchronous method's metadata, so the element is still named Cliente.
            Me.ObtieneCorreosPELRERAAsync(Cliente1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneCorreosPELRERAAsync(ByVal Cliente1 As Integer, ByVal userState As Object)
            ' The delegate is created once per client.
            If (Me.ObtieneCorreosPELRERAOperationCompleted Is Nothing) Then
                Me.ObtieneCorreosPELRERAOperationCompleted = AddressOf Me.OnObtieneCorreosPELRERAOperationCompleted
            End If
            ' The single Integer goes out exactly as in the synchronous call.
            Me.InvokeAsync("ObtieneCorreosPELRERA", New Object() {Cliente1}, Me.ObtieneCorreosPELRERAOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneCorreosPELRERAOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is discarded.
            If (Not (Me.ObtieneCorreosPELRERACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array reaches subscribers through typed args.
                RaiseEvent ObtieneCorreosPELRERACompleted(Me, New ObtieneCorreosPELRERACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertEnvioLayout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertEnvioLayout(ByVal DatosLayout As PELRERA_InsertEnviosLayout)
            ' The PELRERA_InsertEnviosLayout object is sent as a single element, and the call
            ' blocks until the server acknowledges or faults.
            Me.Invoke("InsertEnvioLayout", New Object() {DatosLayout})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertEnvioLayoutAsync(ByVal DatosLayout As PELRERA_InsertEnviosLayout)
            ' Forwards with a Nothing userState.
            Me.InsertEnvioLayoutAsync(DatosLayout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertEnvioLayoutAsync(ByVal DatosLayout As PELRERA_InsertEnviosLayout, ByVal userState As Object)
            ' The delegate is created lazily and shared by all calls.
            If (Me.InsertEnvioLayoutOperationCompleted Is Nothing) Then
                Me.InsertEnvioLayoutOperationCompleted = AddressOf Me.OnInsertEnvioLayoutOperationCompleted
            End If
            ' The outcome arrives later at OnInsertEnvioLayoutOperationCompleted.
            Me.InvokeAsync("InsertEnvioLayout", New Object() {DatosLayout}, Me.InsertEnvioLayoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertEnvioLayoutOperationCompleted(ByVal arg As Object)
            ' An unobserved failure goes unreported.
            If (Not (Me.InsertEnvioLayoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the completion status is passed on, since the operation returns nothing.
                RaiseEvent InsertEnvioLayoutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneCtaMaestra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneCtaMaestra(ByVal GrupoFact As Integer) As Integer
            ' GrupoFact is sent as the operation's only argument.
            Dim results() As Object = Me.Invoke("ObtieneCtaMaestra", New Object() {GrupoFact})
            ' CType to Integer turns a Nothing reply into 0, which cannot be told apart from a
            ' real 0 returned by the server.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneCtaMaestraAsync(ByVal GrupoFact As Integer)
            ' Forwards with a Nothing userState.
            Me.ObtieneCtaMaestraAsync(GrupoFact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneCtaMaestraAsync(ByVal GrupoFact As Integer, ByVal userState As Object)
            ' The delegate is created once per client.
            If (Me.ObtieneCtaMaestraOperationCompleted Is Nothing) Then
                Me.ObtieneCtaMaestraOperationCompleted = AddressOf Me.OnObtieneCtaMaestraOperationCompleted
            End If
            ' A single GrupoFact argument is sent.
            Me.InvokeAsync("ObtieneCtaMaestra", New Object() {GrupoFact}, Me.ObtieneCtaMaestraOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneCtaMaestraOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the value is dropped.
            If (Not (Me.ObtieneCtaMaestraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry Results, where element 0 holds the account number the server
                ' returned.
                RaiseEvent ObtieneCtaMaestraCompleted(Me, New ObtieneCtaMaestraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneTiposPagos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneTiposPagos() As PELRERA_ObtieneTiposPagos()
            ' This sends an empty request and waits synchronously for the reply.
            Dim results() As Object = Me.Invoke("ObtieneTiposPagos", New Object(-1) {})
            ' The reply is cast to an array of PELRERA_ObtieneTiposPagos; a Nothing reply passes
            ' through unchanged.
            Return CType(results(0),PELRERA_ObtieneTiposPagos())
        End Function
        
    End Class
    
End Namespace
