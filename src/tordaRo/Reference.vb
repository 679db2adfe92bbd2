' Calls a SOAP web service over HTTP through the SoapHttpClientProtocol base class, and holds one
' SendOrPostCallback field for each remote operation. The constructor reads the service address
' from application settings and decides whether the current Windows credentials are sent. The
' shadowed Url and UseDefaultCredentials properties keep that decision consistent when the address
' or the credential setting changes later. A private flag, shared by the constructor and both
' properties, records whether the credential choice has been fixed. Completion events follow,
' declared for the first operations in the same order as the callback fields.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field is a SendOrPostCallback, the delegate type that a SynchronizationContext
        ''' invokes when work is posted back to it. Each one is named after a single remote
        ''' operation. The constructor assigns none of them, so they all start as Nothing.
        ''' </summary>
        Private ObtieneRFCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaPartidaPolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SelecionaPartidasPolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstaActivoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenFolioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenTiposPagoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenBancosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenSaldoClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardarEventoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GenerarFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BuscaClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenIVAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BuscarDatosFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenEstacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenZonasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListadoFacturasReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListadoFacturasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenPelnoRixOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BuscaDatosClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenLetraUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnexoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ApoderadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorraClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaDatosUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaClienteRFCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultasClientesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultasEmpresasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PolizaPreviaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenTiposCuentaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenTiposPolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PolizasEncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PolizasDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReportePolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneConfiguracionCorreoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneCorreosAlertaSaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorraCorreoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CorreoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultasTiposCorreosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenEstacionesv2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListadoFacturasResumidoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListadoFacturasDepositoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaRecibosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaDocumentoRecibosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelaDocumentoRecibosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneClaveDocumentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelaReciboOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgregaGrupoMayorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneGruposMayoresOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificarGrupoMayorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneGruposFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgregaGrupoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificarGrupoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificaClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnadirCtaGpoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneRelCtasGposOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesagruparCtaGpoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnadirGpoFactGpoMayorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesagruparGpoFactGpoMayoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneRelGposFactGposMayoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificaGrupoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgregarLayoutsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificarLayoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneLayoutsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AgregarRelLayoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DesasiganrRelLayoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificaClienteLayoutsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneRelLayoutsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BusquedaGpoMayorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BusquedaGpoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BusquedaClientesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneGrupoMayorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneGrupoFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneTransaccionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFolioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFolioBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaFolioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaFolioBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificaCtaMaestraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaCtaMaestraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaFacDetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaFacEncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtienDatosEmisorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneTotalLetraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FacturaImpPELRERAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneCorreosPELRERAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertEnvioLayoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneCtaMaestraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneTiposPagosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneExtensionesLayoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExtractorPELRERAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GeneraLayoutTXTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GeneraLayoutXLSXOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FacturasRealizadasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstatusFacturasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelarFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice is fixed, either by any assignment through the
        ''' UseDefaultCredentials property or by the constructor for a non-local address. While it
        ''' is False, the Url setter may still switch default credentials off when the address moves
        ''' away from the local file system.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The call order matters here: the address is assigned first, then the credential choice
        ''' is made from it, then the flag is set last so it reflects that choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The address comes from the settings entry LorsaNix_tordaRo_Service1. It is assigned
            ' through the shadowed Url property, so the setter's credential check runs with the
            ' flag still at its default of False.
            Me.Url = My.MySettings.Default.LorsaNix_tordaRo_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed property instead of MyBase sets the flag to True as a
                ' side effect. That is why the next line has to put it back.
                Me.UseDefaultCredentials = true
                ' The flag is reset to False so that this automatic choice counts as provisional.
                ' A later move to a non-local address can then turn the credentials back off. If
                ' the reset were dropped, a local client re-pointed at a remote server would keep
                ' sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local address, credentials stay at the base-class default and the
                ' choice is marked as fixed. Later Url changes will therefore never alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only for references typed as Service1. Code holding the
        ''' object as SoapHttpClientProtocol or WebClientProtocol reaches the base Url directly and
        ''' skips the credential adjustment below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Worked case: the client is built with a local address, so the flag is False and
                ' default credentials are on. When Url is then set to a non-local address, all
                ' three tests pass and the credentials are switched off. If a caller had assigned
                ' UseDefaultCredentials beforehand, the flag is True and that setting survives. A
                ' move from non-local to local, or from local to local, changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to MyBase rather than to Me.UseDefaultCredentials. Going through
                    ' Me would set the flag to True and turn this automatic reset into an apparent
                    ' explicit choice, which would block later adjustments.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the check, because the check has to read
                ' the old address from MyBase.Url. Reversing the order would compare the new value
                ' with itself, and the credential reset would never fire.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed for the same reason as Url. Only assignments made through a Service1 reference
        ''' mark the choice as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Both True and False are recorded as the caller's own decision. From then on the
                ' Url setter leaves credentials alone, whatever addresses are assigned afterwards.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The completion events begin here. Each is declared with a handler delegate type named
        ''' after its operation, and they run in the same order as the callback fields above,
        ''' starting from the first one.
        ''' </summary>
        Public Event ObtieneRFCCompleted As ObtieneRFCCompletedEventHandler
        
        Public Event InsertaPartidaPolizaCompleted As InsertaPartidaPolizaCompletedEventHandler
        
        Public Event SelecionaPartidasPolizaCompleted As SelecionaPartidasPolizaCompletedEventHandler
        
        Public Event EstaActivoCompleted As EstaActivoCompletedEventHandler
        
        Public Event ObtenFolioCompleted As ObtenFolioCompletedEventHandler
        
        Public Event ConsultaFacturaCompleted As ConsultaFacturaCompletedEventHandler
        
        Public Event ObtenTiposPagoCompleted As ObtenTiposPagoCompletedEventHandler
        
        Public Event ObtenBancosCompleted As ObtenBancosCompletedEventHandler
        
        Public Event ObtenFacturaCompleted As ObtenFacturaCompletedEventHandler
        
        Public Event ObtenSaldoClienteCompleted As ObtenSaldoClienteCompletedEventHandler
        
        Public Event GuardarEventoCompleted As GuardarEventoCompletedEventHandler
        
        Public Event GenerarFacturaCompleted As GenerarFacturaCompletedEventHandler
        
        Public Event BuscaClienteCompleted As BuscaClienteCompletedEventHandler
        
        Public Event ObtenIVACompleted As ObtenIVACompletedEventHandler
        
        Public Event BuscarDatosFacturaCompleted As BuscarDatosFacturaCompletedEventHandler
        
        Public Event ValidaReferenciaCompleted As ValidaReferenciaCompletedEventHandler
        
        ''' <summary>
        ''' ObtenEstaciones is the last event declared. The callback fields that follow it, from
        ''' ObtenZonas to CancelarFactura, have no matching event declared in this class.
        ''' </summary>
        Public Event ObtenEstacionesCompleted As ObtenEstacionesCompletedEventHandler
        
    End Class
    
End Namespace
