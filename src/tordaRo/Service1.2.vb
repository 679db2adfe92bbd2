' A SOAP client proxy for a remote web service, with one group of members per operation. Each
' synchronous method passes the operation name and an array of its arguments to the base class's
' Invoke and casts the first result. Each asynchronous overload lazily creates a callback delegate
' kept in a field, then calls InvokeAsync. When the call finishes, the base class runs that
' callback, which wraps the outcome in event arguments and raises the matching completed event
' only if a handler is attached. The events declared at the top of the class follow the same
' pattern for further operations.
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
        Public Event ModificarLayoutCompleted As ModificarLayoutCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneLayoutsCompleted As ObtieneLayoutsCompletedEventHandler
        
        '''<remarks/>
        Public Event AgregarRelLayoutCompleted As AgregarRelLayoutCompletedEventHandler
        
        '''<remarks/>
        Public Event DesasiganrRelLayoutCompleted As DesasiganrRelLayoutCompletedEventHandler
        
        '''<remarks/>
        Public Event VerificaClienteLayoutsCompleted As VerificaClienteLayoutsCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneRelLayoutsCompleted As ObtieneRelLayoutsCompletedEventHandler
        
        '''<remarks/>
        Public Event BusquedaGpoMayorCompleted As BusquedaGpoMayorCompletedEventHandler
        
        '''<remarks/>
        Public Event BusquedaGpoFactCompleted As BusquedaGpoFactCompletedEventHandler
        
        '''<remarks/>
        Public Event BusquedaClientesCompleted As BusquedaClientesCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneGrupoMayorCompleted As ObtieneGrupoMayorCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneGrupoFactCompleted As ObtieneGrupoFactCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneClienteCompleted As ObtieneClienteCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneTransaccionesCompleted As ObtieneTransaccionesCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneFolioCompleted As ObtieneFolioCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneFolioBCompleted As ObtieneFolioBCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaFolioCompleted As ActualizaFolioCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaFolioBCompleted As ActualizaFolioBCompletedEventHandler
        
        '''<remarks/>
        Public Event VerificaCtaMaestraCompleted As VerificaCtaMaestraCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertaCtaMaestraCompleted As InsertaCtaMaestraCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertaFacDetCompleted As InsertaFacDetCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertaFacEncCompleted As InsertaFacEncCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtienDatosEmisorCompleted As ObtienDatosEmisorCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneTotalLetraCompleted As ObtieneTotalLetraCompletedEventHandler
        
        '''<remarks/>
        Public Event FacturaImpPELRERACompleted As FacturaImpPELRERACompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneCorreosPELRERACompleted As ObtieneCorreosPELRERACompletedEventHandler
        
        '''<remarks/>
        Public Event InsertEnvioLayoutCompleted As InsertEnvioLayoutCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneCtaMaestraCompleted As ObtieneCtaMaestraCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneTiposPagosCompleted As ObtieneTiposPagosCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtieneExtensionesLayoutCompleted As ObtieneExtensionesLayoutCompletedEventHandler
        
        '''<remarks/>
        Public Event ExtractorPELRERACompleted As ExtractorPELRERACompletedEventHandler
        
        '''<remarks/>
        Public Event GeneraLayoutTXTCompleted As GeneraLayoutTXTCompletedEventHandler
        
        '''<remarks/>
        Public Event GeneraLayoutXLSXCompleted As GeneraLayoutXLSXCompletedEventHandler
        
        '''<remarks/>
        Public Event FacturasRealizadasCompleted As FacturasRealizadasCompletedEventHandler
        
        '''<remarks/>
        Public Event EstatusFacturasCompleted As EstatusFacturasCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelarFacturaCompleted As CancelarFacturaCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneRFC(ByVal Nombre As String, ByVal APaterno As String, ByVal AMaterno As String, ByVal FechaNac As Date) As String
            ' The name passed to Invoke must match the operation named in the SOAP attribute
            ' above. The four arguments are serialized in the order of the method's parameters.
            Dim results() As Object = Me.Invoke("ObtieneRFC", New Object() {Nombre, APaterno, AMaterno, FechaNac})
            ' Invoke returns the response's return value and any out values, with the return value
            ' at index 0. Under Option Strict Off, a null result casts to Nothing here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtieneRFCAsync(ByVal Nombre As String, ByVal APaterno As String, ByVal AMaterno As String, ByVal FechaNac As Date)
            ' Passing Nothing as userState means this call cannot be told apart from other pending
            ' ObtieneRFC calls when the completed event fires.
            Me.ObtieneRFCAsync(Nombre, APaterno, AMaterno, FechaNac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtieneRFCAsync(ByVal Nombre As String, ByVal APaterno As String, ByVal AMaterno As String, ByVal FechaNac As Date, ByVal userState As Object)
            ' The delegate is created once, on the first asynchronous call, and is reused on every
            ' later call. A repeated call therefore does not allocate a new callback.
            If (Me.ObtieneRFCOperationCompleted Is Nothing) Then
                Me.ObtieneRFCOperationCompleted = AddressOf Me.OnObtieneRFCOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later runs the callback in the
            ' synchronization context that started the call, which for UI code is the UI thread.
            Me.InvokeAsync("ObtieneRFC", New Object() {Nombre, APaterno, AMaterno, FechaNac}, Me.ObtieneRFCOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneRFCOperationCompleted(ByVal arg As Object)
            ' The condition tests the hidden backing field of the ObtieneRFCCompleted event, which
            ' VB names with an Event suffix. The field is Nothing when no handler is attached, so
            ' nothing is raised and the result is dropped.
            If (Not (Me.ObtieneRFCCompletedEvent) Is Nothing) Then
                ' The base class always hands this callback an InvokeCompletedEventArgs, so the
                ' cast from Object holds. The arguments carry the results, any exception, the
                ' cancel flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the raw results array, so the handler can read
                ' the return value from them. Callers must check Error and Cancelled before they
                ' read the result.
                RaiseEvent ObtieneRFCCompleted(Me, New ObtieneRFCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaPartidaPoliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertaPartidaPoliza(ByVal PartidaPoliza As clsPartidaPoliza)
            ' The operation has no return value, so the array from Invoke is discarded. Server
            ' faults still surface as exceptions from Invoke.
            Me.Invoke("InsertaPartidaPoliza", New Object() {PartidaPoliza})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaPartidaPolizaAsync(ByVal PartidaPoliza As clsPartidaPoliza)
            ' This overload forwards to the one below with a Nothing userState.
            Me.InsertaPartidaPolizaAsync(PartidaPoliza, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaPartidaPolizaAsync(ByVal PartidaPoliza As clsPartidaPoliza, ByVal userState As Object)
            ' The delegate is created lazily, as in the ObtieneRFC overload, and is kept for later
            ' calls.
            If (Me.InsertaPartidaPolizaOperationCompleted Is Nothing) Then
                Me.InsertaPartidaPolizaOperationCompleted = AddressOf Me.OnInsertaPartidaPolizaOperationCompleted
            End If
            ' The single PartidaPoliza object goes in a one-element array, and the serializer
            ' writes it as the wrapped request body.
            Me.InvokeAsync("InsertaPartidaPoliza", New Object() {PartidaPoliza}, Me.InsertaPartidaPolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaPartidaPolizaOperationCompleted(ByVal arg As Object)
            ' No event is raised unless at least one handler is subscribed.
            If (Not (Me.InsertaPartidaPolizaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A plain AsyncCompletedEventArgs is used because there is no result to pass on.
                ' Handlers get only the error, the cancel flag and the userState.
                RaiseEvent InsertaPartidaPolizaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelecionaPartidasPoliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelecionaPartidasPoliza(ByVal Fecha As String, ByVal LetraFolio As String) As clsPartidaPoliza()
            ' Fecha is sent as a string, not a Date, so its format is whatever text the caller
            ' supplies.
            Dim results() As Object = Me.Invoke("SelecionaPartidasPoliza", New Object() {Fecha, LetraFolio})
            ' The result is cast to an array of clsPartidaPoliza. If the service returns no array,
            ' the cast yields Nothing, so callers should test for that before they loop.
            Return CType(results(0),clsPartidaPoliza())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SelecionaPartidasPolizaAsync(ByVal Fecha As String, ByVal LetraFolio As String)
            ' This overload forwards with a Nothing userState.
            Me.SelecionaPartidasPolizaAsync(Fecha, LetraFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SelecionaPartidasPolizaAsync(ByVal Fecha As String, ByVal LetraFolio As String, ByVal userState As Object)
            ' The callback field is set up once and reused, so the check costs nothing after the
            ' first call.
            If (Me.SelecionaPartidasPolizaOperationCompleted Is Nothing) Then
                Me.SelecionaPartidasPolizaOperationCompleted = AddressOf Me.OnSelecionaPartidasPolizaOperationCompleted
            End If
            ' The arguments are packed in the same order as in the synchronous
            ' SelecionaPartidasPoliza method.
            Me.InvokeAsync("SelecionaPartidasPoliza", New Object() {Fecha, LetraFolio}, Me.SelecionaPartidasPolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnSelecionaPartidasPolizaOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when the backing field of SelecionaPartidasPolizaCompleted
            ' is empty.
            If (Not (Me.SelecionaPartidasPolizaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is passed unchanged, and the typed arguments expose the
                ' partidas returned by the service.
                RaiseEvent SelecionaPartidasPolizaCompleted(Me, New SelecionaPartidasPolizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EstaActivo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstaActivo() As Boolean
            ' New Object(-1) {} makes an empty array, because an upper bound of -1 gives a length
            ' of 0. The operation therefore takes no parameters.
            Dim results() As Object = Me.Invoke("EstaActivo", New Object(-1) {})
            ' If results(0) were Nothing, converting it to Boolean would give False. An absent
            ' result would thus read as not active.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EstaActivoAsync()
            ' This overload forwards with a Nothing userState.
            Me.EstaActivoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EstaActivoAsync(ByVal userState As Object)
            ' The delegate for EstaActivo is created on first use and stored for later calls.
            If (Me.EstaActivoOperationCompleted Is Nothing) Then
                Me.EstaActivoOperationCompleted = AddressOf Me.OnEstaActivoOperationCompleted
            End If
            ' The same zero-length argument array as in the synchronous call is sent.
            Me.InvokeAsync("EstaActivo", New Object(-1) {}, Me.EstaActivoOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstaActivoOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler is attached to EstaActivoCompleted.
            If (Not (Me.EstaActivoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the raw results, from which the handler reads the
                ' Boolean.
                RaiseEvent EstaActivoCompleted(Me, New EstaActivoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenFolio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenFolio(ByVal Letra As String) As Integer
            ' The letter is sent as the only argument.
            Dim results() As Object = Me.Invoke("ObtenFolio", New Object() {Letra})
            ' The cast to Integer turns a Nothing result into 0. A 0 therefore cannot be told
            ' apart from a missing value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenFolioAsync(ByVal Letra As String)
            ' This overload forwards with a Nothing userState.
            Me.ObtenFolioAsync(Letra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenFolioAsync(ByVal Letra As String, ByVal userState As Object)
            ' The completion delegate is created lazily, on the first asynchronous call, and kept
            ' for reuse.
            If (Me.ObtenFolioOperationCompleted Is Nothing) Then
                Me.ObtenFolioOperationCompleted = AddressOf Me.OnObtenFolioOperationCompleted
            End If
            ' InvokeAsync starts the call and returns immediately. The outcome arrives only
            ' through the delegate stored in ObtenFolioOperationCompleted.
            Me.InvokeAsync("ObtenFolio", New Object() {Letra}, Me.ObtenFolioOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
