Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each Service1 instance keeps its own handler list for these events, so handlers attached
        ''' to one proxy never hear completions of calls made on another instance. Attach the
        ''' handler before starting the matching asynchronous call. In Visual Basic, raising an
        ''' event that has no handlers does nothing, so a completion that arrives with no subscriber
        ''' is silently lost.
        ''' </summary>
        Public Event ObtenZonasCompleted As ObtenZonasCompletedEventHandler
        
        ''' <summary>
        ''' Only code inside Service1 can raise this event. RaiseEvent is not available to derived
        ''' classes or to callers, so a subclass cannot signal this completion itself.
        ''' </summary>
        Public Event ListadoFacturasReferenciaCompleted As ListadoFacturasReferenciaCompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same handler twice makes it run twice each time the event is raised. One
        ''' RemoveHandler call detaches only one of those copies.
        ''' </summary>
        Public Event ListadoFacturasCompleted As ListadoFacturasCompletedEventHandler
        
        ''' <summary>
        ''' Calling RemoveHandler with a handler that was never attached leaves the handler list
        ''' unchanged and throws nothing.
        ''' </summary>
        Public Event ObtenPelnoRixCompleted As ObtenPelnoRixCompletedEventHandler
        
        ''' <summary>
        ''' The handlers run one after another, on the thread that raises the event, in the order
        ''' they were attached. If one handler throws, the handlers after it do not run for that
        ''' raise.
        ''' </summary>
        Public Event BuscaDatosClienteCompleted As BuscaDatosClienteCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic applies relaxed delegate conversion, so a Sub with no parameters can be
        ''' attached here as well as a method that matches ObtenLetraUsuarioCompletedEventHandler
        ''' exactly.
        ''' </summary>
        Public Event ObtenLetraUsuarioCompleted As ObtenLetraUsuarioCompletedEventHandler
        
        ''' <summary>
        ''' A field declared WithEvents As Service1 can bind this event with a Handles clause.
        ''' Assigning a new proxy to that field moves those handlers from the old instance to the
        ''' new one.
        ''' </summary>
        Public Event ClienteCompleted As ClienteCompletedEventHandler
        
        Public Event AnexoCompleted As AnexoCompletedEventHandler
        
        Public Event ApoderadoCompleted As ApoderadoCompletedEventHandler
        
        ''' <summary>
        ''' Handlers must fit the parameters of BorraClienteCompletedEventHandler, so any change to
        ''' that delegate changes the signature every existing handler needs.
        ''' </summary>
        Public Event BorraClienteCompleted As BorraClienteCompletedEventHandler
        
        Public Event ConsultaDatosUsuarioCompleted As ConsultaDatosUsuarioCompletedEventHandler
        
        Public Event ConsultaClienteCompleted As ConsultaClienteCompletedEventHandler
        
        Public Event ConsultaClienteRFCCompleted As ConsultaClienteRFCCompletedEventHandler
        
        Public Event ConsultasClientesCompleted As ConsultasClientesCompletedEventHandler
        
        Public Event ConsultasEmpresasCompleted As ConsultasEmpresasCompletedEventHandler
        
        Public Event PolizaPreviaCompleted As PolizaPreviaCompletedEventHandler
        
        ''' <summary>
        ''' While a handler stays attached, this proxy holds a reference to the handler's target
        ''' object and keeps that object reachable. RemoveHandler releases the reference.
        ''' </summary>
        Public Event PolizaCompleted As PolizaCompletedEventHandler
        
        Public Event ObtenTiposCuentaCompleted As ObtenTiposCuentaCompletedEventHandler
        
        Public Event ObtenTiposPolizaCompleted As ObtenTiposPolizaCompletedEventHandler
        
        Public Event PolizasEncCompleted As PolizasEncCompletedEventHandler
        
        Public Event PolizasDetalleCompleted As PolizasDetalleCompletedEventHandler
        
        Public Event ReportePolizaCompleted As ReportePolizaCompletedEventHandler
        
        Public Event ObtieneConfiguracionCorreoCompleted As ObtieneConfiguracionCorreoCompletedEventHandler
        
        Public Event ObtieneCorreosAlertaSaldoCompleted As ObtieneCorreosAlertaSaldoCompletedEventHandler
        
        Public Event BorraCorreoCompleted As BorraCorreoCompletedEventHandler
        
        Public Event CorreoCompleted As CorreoCompletedEventHandler
        
        Public Event ConsultasTiposCorreosCompleted As ConsultasTiposCorreosCompletedEventHandler
        
        ''' <summary>
        ''' Handlers attach by this exact name, and the v2 suffix is part of it.
        ''' </summary>
        Public Event ObtenEstacionesv2Completed As ObtenEstacionesv2CompletedEventHandler
        
        Public Event ListadoFacturasResumidoCompleted As ListadoFacturasResumidoCompletedEventHandler
        
        Public Event ListadoFacturasDepositoCompleted As ListadoFacturasDepositoCompletedEventHandler
        
        Public Event ConsultaRecibosCompleted As ConsultaRecibosCompletedEventHandler
        
        Public Event InsertaDocumentoRecibosCompleted As InsertaDocumentoRecibosCompletedEventHandler
        
        Public Event CancelaDocumentoRecibosCompleted As CancelaDocumentoRecibosCompletedEventHandler
        
        Public Event ObtieneClaveDocumentoCompleted As ObtieneClaveDocumentoCompletedEventHandler
        
        ''' <summary>
        ''' AddHandler and RemoveHandler on this event are not synchronized by the declaration
        ''' itself beyond the default event accessors that Visual Basic generates.
        ''' </summary>
        Public Event CancelaReciboCompleted As CancelaReciboCompletedEventHandler
        
        ''' <summary>
        ''' The group events below are separate per operation. A handler on
        ''' AgregaGrupoMayorCompleted does not run when ModificarGrupoMayorCompleted is raised, so
        ''' each operation needs its own handler.
        ''' </summary>
        Public Event AgregaGrupoMayorCompleted As AgregaGrupoMayorCompletedEventHandler
        
        Public Event ObtieneGruposMayoresCompleted As ObtieneGruposMayoresCompletedEventHandler
        
        Public Event ModificarGrupoMayorCompleted As ModificarGrupoMayorCompletedEventHandler
        
        Public Event ObtieneGruposFactCompleted As ObtieneGruposFactCompletedEventHandler
        
        Public Event AgregaGrupoFactCompleted As AgregaGrupoFactCompletedEventHandler
        
        Public Event ModificarGrupoFactCompleted As ModificarGrupoFactCompletedEventHandler
        
        ''' <summary>
        ''' This event and the other Verifica event each keep their own handler list, like the
        ''' events above.
        ''' </summary>
        Public Event VerificaClienteCompleted As VerificaClienteCompletedEventHandler
        
        Public Event AnadirCtaGpoFactCompleted As AnadirCtaGpoFactCompletedEventHandler
        
        Public Event ObtieneRelCtasGposCompleted As ObtieneRelCtasGposCompletedEventHandler
        
        Public Event DesagruparCtaGpoFactCompleted As DesagruparCtaGpoFactCompletedEventHandler
        
        Public Event AnadirGpoFactGpoMayorCompleted As AnadirGpoFactGpoMayorCompletedEventHandler
        
        Public Event DesagruparGpoFactGpoMayoCompleted As DesagruparGpoFactGpoMayoCompletedEventHandler
        
        Public Event ObtieneRelGposFactGposMayoCompleted As ObtieneRelGposFactGposMayoCompletedEventHandler
        
        Public Event VerificaGrupoFactCompleted As VerificaGrupoFactCompletedEventHandler
        
        ''' <summary>
        ''' Like every event declared here, this one gives each instance a hidden private delegate
        ''' field, AgregarLayoutsCompletedEvent, which is Nothing until the first handler is added.
        ''' </summary>
        Public Event AgregarLayoutsCompleted As AgregarLayoutsCompletedEventHandler
        
    End Class
    
End Namespace
