' Client-side SOAP proxy: Service1 turns calls on its methods into SOAP requests through the
' SoapHttpClientProtocol base class, and the other classes are the XML-serialized records sent to
' and returned from the service. Operations come in two forms. The blocking form calls Invoke with
' the operation name and an argument array, then casts the first result. The asynchronous pair has
' an overload without userState that forwards Nothing, and a full overload that calls InvokeAsync
' with a callback delegate cached in a field for that operation. When a call completes, that
' callback converts the base class's InvokeCompletedEventArgs into the operation's own event
' arguments and raises the matching Completed event, but only when the event has subscribers. The
' record classes hold nothing but private fields behind public read/write properties, which the
' XML serializer uses to map elements.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState. The call then carries no token that CancelAsync or a
        ''' Completed subscriber could use to tell it apart from other pending calls.
        ''' </summary>
        Public Overloads Sub ObtieneTiposPagosAsync()
            Me.ObtieneTiposPagosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once. The outcome arrives later only through the
        ''' ObtieneTiposPagosCompleted event, never as a return value.
        ''' </summary>
        Public Overloads Sub ObtieneTiposPagosAsync(ByVal userState As Object)
            ' The callback delegate is created on first use and then reused. Repeated calls share
            ' one delegate instead of allocating a new one each time.
            If (Me.ObtieneTiposPagosOperationCompleted Is Nothing) Then
                Me.ObtieneTiposPagosOperationCompleted = AddressOf Me.OnObtieneTiposPagosOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array (upper bound -1), which matches an
            ' operation with no parameters. The name string must match a proxy method that carries
            ' SoapDocumentMethodAttribute, because the base class finds the SOAP metadata by that
            ' name.
            Me.InvokeAsync("ObtieneTiposPagos", New Object(-1) {}, Me.ObtieneTiposPagosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the request finishes. The base class posts it through the
        ''' AsyncOperation it created in InvokeAsync, so in a UI application it runs on the thread
        ''' that started the call.
        ''' </summary>
        Private Sub OnObtieneTiposPagosOperationCompleted(ByVal arg As Object)
            ' Reads the implicit backing delegate of the event. With no subscribers it is Nothing,
            ' and the outcome, including any error, is dropped without notice.
            If (Not (Me.ObtieneTiposPagosCompletedEvent) Is Nothing) Then
                ' The cast relies on arg being the InvokeCompletedEventArgs that InvokeAsync
                ' supplies. Any other object would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same object array the blocking form would index. Error carries a
                ' fault or transport failure, which is delivered here instead of being thrown.
                RaiseEvent ObtieneTiposPagosCompleted(Me, New ObtieneTiposPagosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Together the SOAP action, the request and response namespaces, literal use and wrapped
        ''' style fix the wire format. The body is one element named after the operation, with one
        ''' child element per argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneExtensionesLayout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneExtensionesLayout() As PELRERA_ExtensionesLayout()
            ' Invoke blocks until the response arrives and throws on a SOAP fault or a transport
            ' failure. Index 0 of results holds the return value, and any out parameters would
            ' follow it.
            Dim results() As Object = Me.Invoke("ObtieneExtensionesLayout", New Object(-1) {})
            ' If the response omits the result element, the deserialized value is Nothing, so
            ' callers should check before iterating.
            Return CType(results(0),PELRERA_ExtensionesLayout())
        End Function
        
        Public Overloads Sub ObtieneExtensionesLayoutAsync()
            Me.ObtieneExtensionesLayoutAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Has its own callback field and handler, separate from the other operations. A completion
        ''' therefore raises only ObtieneExtensionesLayoutCompleted.
        ''' </summary>
        Public Overloads Sub ObtieneExtensionesLayoutAsync(ByVal userState As Object)
            If (Me.ObtieneExtensionesLayoutOperationCompleted Is Nothing) Then
                Me.ObtieneExtensionesLayoutOperationCompleted = AddressOf Me.OnObtieneExtensionesLayoutOperationCompleted
            End If
            ' No arguments are sent, so the zero-length array is passed just as for
            ' ObtieneTiposPagos.
            Me.InvokeAsync("ObtieneExtensionesLayout", New Object(-1) {}, Me.ObtieneExtensionesLayoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneExtensionesLayoutOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the result of this call is discarded.
            If (Not (Me.ObtieneExtensionesLayoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneExtensionesLayoutCompleted(Me, New ObtieneExtensionesLayoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string and the method name passed to Invoke both use ExtractorPELRERA. Keep
        ''' them in step when renaming.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExtractorPELRERA", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExtractorPELRERA(ByVal ExtractorParam As PELRERA_ExtractorParam) As PELRERA_Extractor()
            ' The argument is wrapped in a one-element array. With wrapped style, the serializer
            ' writes it as a child element named after the parameter, ExtractorParam, so that name
            ' is part of the wire contract.
            Dim results() As Object = Me.Invoke("ExtractorPELRERA", New Object() {ExtractorParam})
            ' Each element of the returned array is one PELRERA_Extractor record.
            Return CType(results(0),PELRERA_Extractor())
        End Function
        
        Public Overloads Sub ExtractorPELRERAAsync(ByVal ExtractorParam As PELRERA_ExtractorParam)
            Me.ExtractorPELRERAAsync(ExtractorParam, Nothing)
        End Sub
        
        ''' <summary>
        ''' Holds the ExtractorParam reference and passes it unchanged to InvokeAsync, together with
        ''' the caller's userState.
        ''' </summary>
        Public Overloads Sub ExtractorPELRERAAsync(ByVal ExtractorParam As PELRERA_ExtractorParam, ByVal userState As Object)
            If (Me.ExtractorPELRERAOperationCompleted Is Nothing) Then
                Me.ExtractorPELRERAOperationCompleted = AddressOf Me.OnExtractorPELRERAOperationCompleted
            End If
            Me.InvokeAsync("ExtractorPELRERA", New Object() {ExtractorParam}, Me.ExtractorPELRERAOperationCompleted, userState)
        End Sub
        
        Private Sub OnExtractorPELRERAOperationCompleted(ByVal arg As Object)
            ' The result array reaches subscribers only through
            ' ExtractorPELRERACompletedEventArgs.
            If (Not (Me.ExtractorPELRERACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ExtractorPELRERACompleted(Me, New ExtractorPELRERACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The brackets around extension only escape the identifier. The parameter is still named
        ''' extension, and so is the element written to the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GeneraLayoutTXT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeneraLayoutTXT(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String) As PELRERA_LayoutResult()
            ' Argument order must follow the parameter list, because values are paired with
            ' parameters by position. For example, LetraFolio "A", intFactura 15, SP "x" and
            ' extension "y" become {"A", 15, "x", "y"}.
            Dim results() As Object = Me.Invoke("GeneraLayoutTXT", New Object() {LetraFolio, intFactura, SP, [extension]})
            ' Each PELRERA_LayoutResult in the array holds a single row string.
            Return CType(results(0),PELRERA_LayoutResult())
        End Function
        
        Public Overloads Sub GeneraLayoutTXTAsync(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String)
            ' Forwards all four arguments unchanged and adds Nothing as userState.
            Me.GeneraLayoutTXTAsync(LetraFolio, intFactura, SP, [extension], Nothing)
        End Sub
        
        Public Overloads Sub GeneraLayoutTXTAsync(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String, ByVal userState As Object)
            If (Me.GeneraLayoutTXTOperationCompleted Is Nothing) Then
                Me.GeneraLayoutTXTOperationCompleted = AddressOf Me.OnGeneraLayoutTXTOperationCompleted
            End If
            ' Sends the same four-element array as the blocking GeneraLayoutTXT, in the same
            ' order.
            Me.InvokeAsync("GeneraLayoutTXT", New Object() {LetraFolio, intFactura, SP, [extension]}, Me.GeneraLayoutTXTOperationCompleted, userState)
        End Sub
        
        Private Sub OnGeneraLayoutTXTOperationCompleted(ByVal arg As Object)
            If (Not (Me.GeneraLayoutTXTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GeneraLayoutTXTCompleted(Me, New GeneraLayoutTXTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and wire layout as GeneraLayoutTXT. Only the declared return type
        ''' differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GeneraLayoutXLSX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeneraLayoutXLSX(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String) As Object
            ' The argument array has the same shape and order as in GeneraLayoutTXT.
            Dim results() As Object = Me.Invoke("GeneraLayoutXLSX", New Object() {LetraFolio, intFactura, SP, [extension]})
            ' The return type is Object, so results(0) is passed back without a cast. Callers must
            ' test its runtime type before use, because Option Strict Off lets late-bound member
            ' access compile without any check.
            Return results(0)
        End Function
        
        Public Overloads Sub GeneraLayoutXLSXAsync(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String)
            Me.GeneraLayoutXLSXAsync(LetraFolio, intFactura, SP, [extension], Nothing)
        End Sub
        
        Public Overloads Sub GeneraLayoutXLSXAsync(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal SP As String, ByVal [extension] As String, ByVal userState As Object)
            ' Has a separate callback field from GeneraLayoutTXT, so the two layout requests can
            ' be pending at once and each raises its own event.
            If (Me.GeneraLayoutXLSXOperationCompleted Is Nothing) Then
                Me.GeneraLayoutXLSXOperationCompleted = AddressOf Me.OnGeneraLayoutXLSXOperationCompleted
            End If
            Me.InvokeAsync("GeneraLayoutXLSX", New Object() {LetraFolio, intFactura, SP, [extension]}, Me.GeneraLayoutXLSXOperationCompleted, userState)
        End Sub
        
        Private Sub OnGeneraLayoutXLSXOperationCompleted(ByVal arg As Object)
            ' GeneraLayoutXLSXCompleted is raised only if it has a handler; otherwise the Object
            ' result is lost.
            If (Not (Me.GeneraLayoutXLSXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GeneraLayoutXLSXCompleted(Me, New GeneraLayoutXLSXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single argument is a PELRERA_FacturasRealizadasParam whose properties become child
        ''' elements of the Param element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FacturasRealizadas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FacturasRealizadas(ByVal Param As PELRERA_FacturasRealizadasParam) As PELRERA_FacturasRealizadas()
            ' All filter values travel inside the one Param object. Any field the caller did not
            ' set is sent with its type's default value.
            Dim results() As Object = Me.Invoke("FacturasRealizadas", New Object() {Param})
            ' Each element of the returned array is one PELRERA_FacturasRealizadas record.
            Return CType(results(0),PELRERA_FacturasRealizadas())
        End Function
        
        Public Overloads Sub FacturasRealizadasAsync(ByVal Param As PELRERA_FacturasRealizadasParam)
            Me.FacturasRealizadasAsync(Param, Nothing)
        End Sub
        
        Public Overloads Sub FacturasRealizadasAsync(ByVal Param As PELRERA_FacturasRealizadasParam, ByVal userState As Object)
            ' Reuses the FacturasRealizadas callback field once it has been created.
            If (Me.FacturasRealizadasOperationCompleted Is Nothing) Then
                Me.FacturasRealizadasOperationCompleted = AddressOf Me.OnFacturasRealizadasOperationCompleted
            End If
            Me.InvokeAsync("FacturasRealizadas", New Object() {Param}, Me.FacturasRealizadasOperationCompleted, userState)
        End Sub
        
        Private Sub OnFacturasRealizadasOperationCompleted(ByVal arg As Object)
            If (Not (Me.FacturasRealizadasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FacturasRealizadasCompleted(Me, New FacturasRealizadasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EstatusFacturas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusFacturas() As PELRERA_EstatusFacturas()
            ' Takes no arguments, like ObtieneTiposPagos and ObtieneExtensionesLayout.
            Dim results() As Object = Me.Invoke("EstatusFacturas", New Object(-1) {})
            ' Returns the list of PELRERA_EstatusFacturas records, each pairing a numeric code
            ' with its text.
            Return CType(results(0),PELRERA_EstatusFacturas())
        End Function
        
        Public Overloads Sub EstatusFacturasAsync()
            Me.EstatusFacturasAsync(Nothing)
        End Sub
        
        Public Overloads Sub EstatusFacturasAsync(ByVal userState As Object)
            ' Has its own callback field, so EstatusFacturasCompleted stays separate from the
            ' other events.
            If (Me.EstatusFacturasOperationCompleted Is Nothing) Then
                Me.EstatusFacturasOperationCompleted = AddressOf Me.OnEstatusFacturasOperationCompleted
            End If
            Me.InvokeAsync("EstatusFacturas", New Object(-1) {}, Me.EstatusFacturasOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstatusFacturasOperationCompleted(ByVal arg As Object)
            If (Not (Me.EstatusFacturasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstatusFacturasCompleted(Me, New EstatusFacturasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with no return value. The attribute still supplies the SOAP
        ''' action and namespaces used for the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelarFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelarFactura(ByVal LetraFolio As String, ByVal intFactura As Integer)
            ' The array Invoke returns is ignored because there is no result. A fault still
            ' surfaces as an exception thrown from Invoke.
            Me.Invoke("CancelarFactura", New Object() {LetraFolio, intFactura})
        End Sub
        
        Public Overloads Sub CancelarFacturaAsync(ByVal LetraFolio As String, ByVal intFactura As Integer)
            Me.CancelarFacturaAsync(LetraFolio, intFactura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same two-element array as the blocking CancelarFactura. Completion is reported
        ''' through CancelarFacturaCompleted.
        ''' </summary>
        Public Overloads Sub CancelarFacturaAsync(ByVal LetraFolio As String, ByVal intFactura As Integer, ByVal userState As Object)
            If (Me.CancelarFacturaOperationCompleted Is Nothing) Then
                Me.CancelarFacturaOperationCompleted = AddressOf Me.OnCancelarFacturaOperationCompleted
            End If
            Me.InvokeAsync("CancelarFactura", New Object() {LetraFolio, intFactura}, Me.CancelarFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelarFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs because there is no result to carry.
                ' Subscribers must still read Error and Cancelled, since that is the only place a
                ' failure shows up.
                RaiseEvent CancelarFacturaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is protected. Shadowing it with a public method that just forwards
        ''' lets callers cancel a pending call by the userState they passed to one of the Async
        ''' methods.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at localhost on a non-privileged port. For example, a URL
        ''' to localhost on port 8080 gives True (8080 &gt;= 1024, host matches). The same host with
        ''' no port gives False, because http defaults to port 80. A LOCALHOST host on port 443 also
        ''' gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty are rejected before New Uri. Those inputs would otherwise
            ' throw instead of returning False.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed URL, so only an
            ' absolute URL gets past this line.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Accounting line record with nine fields. Like every record class below, it is serializable
    ''' and its XML type sits in the service namespace. DebuggerStepThrough keeps the debugger from
    ''' stepping into the trivial accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class clsPartidaPoliza
        
        ''' <summary>
        ''' Holds the date as a string, so the serializer does no date parsing and keeps whatever
        ''' text arrives verbatim.
        ''' </summary>
        Private strFechaField As String
        
        Private intPartidaField As Integer
        
        Private strCuentaField As String
        
        Private strDescripcionField As String
        
        Private strReferenciaField As String
        
        ''' <summary>
        ''' Declared Decimal despite the prefix, so amounts keep exact decimal digits with no
        ''' floating-point rounding.
        ''' </summary>
        Private dblDebeField As Decimal
        
        ''' <summary>
        ''' Decimal like dblDebe. Nothing in this class relates the two amounts or checks that only
        ''' one of them is set.
        ''' </summary>
        Private dblHaberField As Decimal
        
        Private strLetraFolioField As String
        
        ''' <summary>
        ''' An integer code whose meaning is not defined in this class.
        ''' </summary>
        Private intTipoCuentaField As Integer
        
        Public Property strFecha() As String
            Get
                Return Me.strFechaField
            End Get
            Set
                Me.strFechaField = value
            End Set
        End Property
        
        Public Property intPartida() As Integer
            Get
                Return Me.intPartidaField
            End Get
            Set
                Me.intPartidaField = value
            End Set
        End Property
        
        Public Property strCuenta() As String
            Get
                Return Me.strCuentaField
            End Get
            Set
                Me.strCuentaField = value
            End Set
        End Property
        
        Public Property strDescripcion() As String
            Get
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
        
        Public Property strReferencia() As String
            Get
                Return Me.strReferenciaField
            End Get
            Set
                Me.strReferenciaField = value
            End Set
        End Property
        
        Public Property dblDebe() As Decimal
            Get
                Return Me.dblDebeField
            End Get
            Set
                Me.dblDebeField = value
            End Set
        End Property
        
        Public Property dblHaber() As Decimal
            Get
                Return Me.dblHaberField
            End Get
            Set
                Me.dblHaberField = value
            End Set
        End Property
        
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        Public Property intTipoCuenta() As Integer
            Get
                Return Me.intTipoCuentaField
            End Get
            Set
                Me.intTipoCuentaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returned as an array by EstatusFacturas. It pairs a numeric status code with its
    ''' description.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_EstatusFacturas
        
        Private intEstatusField As Integer
        
        Private strDescripcionField As String
        
        Public Property intEstatus() As Integer
            Get
                Return Me.intEstatusField
            End Get
            Set
                Me.intEstatusField = value
            End Set
        End Property
        
        Public Property strDescripcion() As String
            Get
                Return Me.strDescripcionField
            End Get
            Set
                Me.strDescripcionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of the result returned by FacturasRealizadas. Its amounts, date and status are
    ''' copied from the response as-is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_FacturasRealizadas
        
        ''' <summary>
        ''' Integer customer key, with the readable name carried separately in NomCliente.
        ''' </summary>
        Private clienteField As Integer
        
        Private nomClienteField As String
        
        Private serieField As String
        
        Private folioField As Integer
        
        ''' <summary>
        ''' Subtotal, IVA and Total are stored independently. Nothing here checks that Total equals
        ''' Subtotal plus IVA.
        ''' </summary>
        Private subtotalField As Decimal
        
        Private iVAField As Decimal
        
        Private totalField As Decimal
        
        ''' <summary>
        ''' A Date here, whereas clsPartidaPoliza keeps its date as text. The serializer must parse
        ''' this value, and a malformed value makes deserialization of the response fail.
        ''' </summary>
        Private fechaField As Date
        
        ''' <summary>
        ''' Estatus arrives as text, unlike the integer intEstatus used by
        ''' PELRERA_FacturasRealizadasParam and PELRERA_EstatusFacturas.
        ''' </summary>
        Private estatusField As String
        
        Public Property Cliente() As Integer
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property NomCliente() As String
            Get
                Return Me.nomClienteField
            End Get
            Set
                Me.nomClienteField = value
            End Set
        End Property
        
        Public Property Serie() As String
            Get
                Return Me.serieField
            End Get
            Set
                Me.serieField = value
            End Set
        End Property
        
        Public Property Folio() As Integer
            Get
                Return Me.folioField
            End Get
            Set
                Me.folioField = value
            End Set
        End Property
        
        Public Property Subtotal() As Decimal
            Get
                Return Me.subtotalField
            End Get
            Set
                Me.subtotalField = value
            End Set
        End Property
        
        Public Property IVA() As Decimal
            Get
                Return Me.iVAField
            End Get
            Set
                Me.iVAField = value
            End Set
        End Property
        
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Estatus() As String
            Get
                Return Me.estatusField
            End Get
            Set
                Me.estatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filter object sent to FacturasRealizadas. Every field is a value type except LetraFolio, so
    ''' an unset field still goes out with a default value rather than being left out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_FacturasRealizadasParam
        
        Private letraFolioField As String
        
        ''' <summary>
        ''' intNoFacturaIni and intNoFacturaFin mark the two ends of a number range. Nothing here
        ''' enforces Ini &lt;= Fin, and an unset field sends 0.
        ''' </summary>
        Private intNoFacturaIniField As Integer
        
        Private intNoFacturaFinField As Integer
        
        Private intClienteField As Integer
        
        Private intGrupoFactField As Integer
        
        ''' <summary>
        ''' An unset FechIni or FechFin is sent as the minimum Date value rather than omitted, so
        ''' the caller should set both whenever the range matters.
        ''' </summary>
        Private fechIniField As Date
        
        Private fechFinField As Date
        
        ''' <summary>
        ''' An unset flag is sent as False.
        ''' </summary>
        Private bitEmitidaField As Boolean
        
        ''' <summary>
        ''' Matches the intEstatus codes returned by EstatusFacturas. An unset value sends 0.
        ''' </summary>
        Private intEstatusField As Integer
        
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property
        
        Public Property intNoFacturaIni() As Integer
            Get
                Return Me.intNoFacturaIniField
            End Get
            Set
                Me.intNoFacturaIniField = value
            End Set
        End Property
        
        Public Property intNoFacturaFin() As Integer
            Get
                Return Me.intNoFacturaFinField
            End Get
            Set
                Me.intNoFacturaFinField = value
            End Set
        End Property
        
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        Public Property intGrupoFact() As Integer
            Get
                Return Me.intGrupoFactField
            End Get
            Set
                Me.intGrupoFactField = value
            End Set
        End Property
        
        Public Property FechIni() As Date
            Get
                Return Me.fechIniField
            End Get
            Set
                Me.fechIniField = value
            End Set
        End Property
        
        Public Property FechFin() As Date
            Get
                Return Me.fechFinField
            End Get
            Set
                Me.fechFinField = value
            End Set
        End Property
        
        Public Property bitEmitida() As Boolean
            Get
                Return Me.bitEmitidaField
            End Get
            Set
                Me.bitEmitidaField = value
            End Set
        End Property
        
        Public Property intEstatus() As Integer
            Get
                Return Me.intEstatusField
            End Get
            Set
                Me.intEstatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single-field record returned as an array by GeneraLayoutTXT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_LayoutResult
        
        ''' <summary>
        ''' The serializer fills this from the row element, and leaves it Nothing if that element is
        ''' missing.
        ''' </summary>
        Private rowField As String
        
        Public Property row() As String
            Get
                Return Me.rowField
            End Get
            Set
                Me.rowField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record returned as an array by ExtractorPELRERA. It holds a letter and number pair together
    ''' with strRFCEmpresa.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_Extractor
        
        Private strLetraFolioField As String
        
        ''' <summary>
        ''' Integer number that pairs with strLetraFolio, mirroring the LetraFolio and intFactura
        ''' arguments of the layout and cancel operations.
        ''' </summary>
        Private intNoFacturaField As Integer
        
        Private strRFCEmpresaField As String
        
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        Public Property intNoFactura() As Integer
            Get
                Return Me.intNoFacturaField
            End Get
            Set
                Me.intNoFacturaField = value
            End Set
        End Property
        
        Public Property strRFCEmpresa() As String
            Get
                Return Me.strRFCEmpresaField
            End Get
            Set
                Me.strRFCEmpresaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filter object sent to ExtractorPELRERA. It has the same number-range, customer, group and
    ''' date fields as PELRERA_FacturasRealizadasParam, but no bitEmitida or intEstatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_ExtractorParam
        
        Private letraFolioField As String
        
        ''' <summary>
        ''' The range ends behave as in PELRERA_FacturasRealizadasParam. No order is enforced, and
        ''' an unset end sends 0.
        ''' </summary>
        Private intNoFacturaIniField As Integer
        
        Private intNoFacturaFinField As Integer
        
        Private intGrupoFactField As Integer
        
        Private intClienteField As Integer
        
        ''' <summary>
        ''' Like the other Date fields, an unset value is sent as the minimum Date value.
        ''' </summary>
        Private fechIniField As Date
        
        Private fechFinField As Date
        
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property
        
        Public Property intNoFacturaIni() As Integer
            Get
                Return Me.intNoFacturaIniField
            End Get
            Set
                Me.intNoFacturaIniField = value
            End Set
        End Property
        
        Public Property intNoFacturaFin() As Integer
            Get
                Return Me.intNoFacturaFinField
            End Get
            Set
                Me.intNoFacturaFinField = value
            End Set
        End Property
        
        Public Property intGrupoFact() As Integer
            Get
                Return Me.intGrupoFactField
            End Get
            Set
                Me.intGrupoFactField = value
            End Set
        End Property
        
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        Public Property FechIni() As Date
            Get
                Return Me.fechIniField
            End Get
            Set
                Me.fechIniField = value
            End Set
        End Property
        
        Public Property FechFin() As Date
            Get
                Return Me.fechFinField
            End Get
            Set
                Me.fechFinField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returned as an array by ObtieneExtensionesLayout. It pairs an integer ID with a description.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_ExtensionesLayout
        
        ''' <summary>
        ''' Serialized under the property name ID_Extension. The lower-case field name never appears
        ''' in the XML.
        ''' </summary>
        Private iD_ExtensionField As Integer
        
        Private descripcionField As String
        
        Public Property ID_Extension() As Integer
            Get
                Return Me.iD_ExtensionField
            End Get
            Set
                Me.iD_ExtensionField = value
            End Set
        End Property
        
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record pairing an integer payment-type code with a name. It follows the same property and
    ''' backing-field layout as the other records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_ObtieneTiposPagos
        
        Private intTipoPagoField As Integer
        
        Private strNombreField As String
        
        Public Property intTipoPago() As Integer
            Get
                Return Me.intTipoPagoField
            End Get
            Set
                Me.intTipoPagoField = value
            End Set
        End Property
        
        Public Property strNombre() As String
            Get
                Return Me.strNombreField
            End Get
            Set
                Me.strNombreField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record holding a number, a letter, an integer layout ID and a Date. An unset Date is
    ''' serialized as the minimum value, like the other Date fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_InsertEnviosLayout
        
        Private intFolioField As Integer
        
        Private strLetraFolioField As String
        
        Private intLayoutIDField As Integer
        
        Private dtFechaInsertField As Date
        
        Public Property intFolio() As Integer
            Get
                Return Me.intFolioField
            End Get
            Set
                Me.intFolioField = value
            End Set
        End Property
        
        Public Property strLetraFolio() As String
            Get
                Return Me.strLetraFolioField
            End Get
            Set
                Me.strLetraFolioField = value
            End Set
        End Property
        
        Public Property intLayoutID() As Integer
            Get
                Return Me.intLayoutIDField
            End Get
            Set
                Me.intLayoutIDField = value
            End Set
        End Property
        
        Public Property dtFechaInsert() As Date
            Get
                Return Me.dtFechaInsertField
            End Get
            Set
                Me.dtFechaInsertField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single-string record. Like PELRERA_LayoutResult, it wraps one value so it can travel as an
    ''' array of elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PELRERA_ObtieneCorreos
        
        Private correoField As String
        
        Public Property Correo() As String
            Get
                Return Me.correoField
            End Get
            Set
                Me.correoField = value
            End Set
        End Property
    End Class
    
End Namespace
