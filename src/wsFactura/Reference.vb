Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFactura

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneDatosFacturaImpCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDatosFacturaImpCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub QuitaAnexoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub QuitaApoderadoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub QuitarCodigosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub QuitarPermisoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub QuitarPermisoEstacionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ReenviarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub RegistrarMovimientosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum TipoArchivos

        '''<comentarios/>
        PDF

        '''<comentarios/>
        XML

        '''<comentarios/>
        PDFTicket
    End Enum

End Namespace

Namespace tordaRo

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ActualizaFolioBCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ActualizaFolioCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AgregaGrupoFactCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AgregaGrupoMayorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AgregarLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AgregarRelLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AnadirCtaGpoFactCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AnadirGpoFactGpoMayorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub AnexoCompletedEventHandler(ByVal sender As Object, ByVal e As AnexoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ApoderadoCompletedEventHandler(ByVal sender As Object, ByVal e As ApoderadoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BorraClienteCompletedEventHandler(ByVal sender As Object, ByVal e As BorraClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BorraCorreoCompletedEventHandler(ByVal sender As Object, ByVal e As BorraCorreoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BuscaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As BuscaClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BuscaDatosClienteCompletedEventHandler(ByVal sender As Object, ByVal e As BuscaDatosClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BuscarDatosFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarDatosFacturaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BusquedaClientesCompletedEventHandler(ByVal sender As Object, ByVal e As BusquedaClientesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BusquedaGpoFactCompletedEventHandler(ByVal sender As Object, ByVal e As BusquedaGpoFactCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub BusquedaGpoMayorCompletedEventHandler(ByVal sender As Object, ByVal e As BusquedaGpoMayorCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub CancelaDocumentoRecibosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub CancelaReciboCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub CancelarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultaClienteRFCCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaClienteRFCCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultaDatosUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaDatosUsuarioCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultaFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaFacturaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultaRecibosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaRecibosCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultasClientesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultasClientesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultasEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultasEmpresasCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ConsultasTiposCorreosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultasTiposCorreosCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub CorreoCompletedEventHandler(ByVal sender As Object, ByVal e As CorreoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub DesagruparCtaGpoFactCompletedEventHandler(ByVal sender As Object, ByVal e As DesagruparCtaGpoFactCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub DesagruparGpoFactGpoMayoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub DesasiganrRelLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub EstatusFacturasCompletedEventHandler(ByVal sender As Object, ByVal e As EstatusFacturasCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ExtractorPELRERACompletedEventHandler(ByVal sender As Object, ByVal e As ExtractorPELRERACompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub FacturaImpPELRERACompletedEventHandler(ByVal sender As Object, ByVal e As FacturaImpPELRERACompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub FacturasRealizadasCompletedEventHandler(ByVal sender As Object, ByVal e As FacturasRealizadasCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub GeneraLayoutTXTCompletedEventHandler(ByVal sender As Object, ByVal e As GeneraLayoutTXTCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub GeneraLayoutXLSXCompletedEventHandler(ByVal sender As Object, ByVal e As GeneraLayoutXLSXCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub GenerarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As GenerarFacturaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub GuardarEventoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertEnvioLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertaCtaMaestraCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertaDocumentoRecibosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertaFacDetCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaFacDetCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertaFacEncCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub InsertaPartidaPolizaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ListadoFacturasCompletedEventHandler(ByVal sender As Object, ByVal e As ListadoFacturasCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ListadoFacturasDepositoCompletedEventHandler(ByVal sender As Object, ByVal e As ListadoFacturasDepositoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ListadoFacturasReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ListadoFacturasReferenciaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ListadoFacturasResumidoCompletedEventHandler(ByVal sender As Object, ByVal e As ListadoFacturasResumidoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ModificarGrupoFactCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ModificarGrupoMayorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ModificarLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenBancosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenBancosCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenPelnoRixCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenPelnoRixCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenEstacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenEstacionesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenEstacionesv2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenEstacionesv2CompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenFacturaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenFolioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenFolioCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenIVACompletedEventHandler(ByVal sender As Object, ByVal e As ObtenIVACompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenLetraUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenLetraUsuarioCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenSaldoClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenSaldoClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenTiposCuentaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenTiposCuentaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenTiposPagoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenTiposPagoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenTiposPolizaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenTiposPolizaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtenZonasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenZonasCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtienDatosEmisorCompletedEventHandler(ByVal sender As Object, ByVal e As ObtienDatosEmisorCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneClaveDocumentoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneClaveDocumentoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneConfiguracionCorreoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneConfiguracionCorreoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneCorreosAlertaSaldoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneCorreosAlertaSaldoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneCorreosPELRERACompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneCorreosPELRERACompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneCtaMaestraCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneCtaMaestraCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneExtensionesLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneExtensionesLayoutCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneFolioBCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFolioBCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneFolioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFolioCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneGrupoFactCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneGrupoFactCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneGrupoMayorCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneGrupoMayorCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneGruposFactCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneGruposFactCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneGruposMayoresCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneGruposMayoresCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneLayoutsCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneRFCCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneRFCCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneRelCtasGposCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneRelCtasGposCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneRelGposFactGposMayoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneRelGposFactGposMayoCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneRelLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneRelLayoutsCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneTiposPagosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneTiposPagosCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneTotalLetraCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneTotalLetraCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ObtieneTransaccionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneTransaccionesCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub PolizaCompletedEventHandler(ByVal sender As Object, ByVal e As PolizaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub PolizaPreviaCompletedEventHandler(ByVal sender As Object, ByVal e As PolizaPreviaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub PolizasDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub PolizasEncCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ReportePolizaCompletedEventHandler(ByVal sender As Object, ByVal e As ReportePolizaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub SelecionaPartidasPolizaCompletedEventHandler(ByVal sender As Object, ByVal e As SelecionaPartidasPolizaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Tipo_Busqueda

        '''<remarks/>
        Clave

        '''<remarks/>
        RFC

        '''<remarks/>
        Nombre
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ValidaReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaReferenciaCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub VerificaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaClienteCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub VerificaClienteLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaClienteLayoutsCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub VerificaCtaMaestraCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaCtaMaestraCompletedEventArgs)

End Namespace
