Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFactura
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsFacturaSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class wsFactura
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Base constructor setup runs first, then the endpoint address is read from the
            ' application settings, so the service location can change through configuration; a
            ' caller may still set Url afterwards to point one instance elsewhere.
            Me.Url = My.MySettings.Default.LorsaNix_wsFactura_wsFactura
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerCatalogo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCatalogo(ByVal catalogo As Catalogos) As CatalogoGenerico()
            ' Invoke sends the named SOAP operation with the argument array and returns the
            ' reply's output values as an object array; the enum is written by member name, for
            ' example Catalogos.Giros travels as the text Giros, so member names must match the
            ' service's.
            Dim results() As Object = Me.Invoke("ObtenerCatalogo", New Object() {catalogo})
            ' Element 0 is the operation's return value; a reply without it gives Nothing here,
            ' and a value of another type makes CType throw InvalidCastException.
            Return CType(results(0),CatalogoGenerico())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AgregarEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AgregarEnvio(ByVal LetraFolio As String, ByVal NoFactura As Integer, ByVal Correo As String, ByVal RFCEmpresa As String)
            ' No result is read, but a SOAP fault from the service still comes back as an
            ' exception thrown by Invoke, so callers learn of a failed send.
            Me.Invoke("AgregarEnvio", New Object() {LetraFolio, NoFactura, Correo, RFCEmpresa})
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerArchivoZIP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerArchivoZIP(ByVal Claves() As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The whole key array goes as one parameter; the reply arrives as base64 text, which
            ' the serializer turns into bytes because of the base64Binary data type on the return
            ' value.
            Dim results() As Object = Me.Invoke("ObtenerArchivoZIP", New Object() {Claves})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneDatosFacturaImp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneDatosFacturaImp(ByVal Factura As Integer, ByVal LetraFolio As String, ByVal RFCEmpresa As String) As FacturaIMPECN()
            ' The values in the array must follow the method's own parameter order, Factura,
            ' LetraFolio, RFCEmpresa, because Invoke pairs them with the parameters by position.
            Dim results() As Object = Me.Invoke("ObtieneDatosFacturaImp", New Object() {Factura, LetraFolio, RFCEmpresa})
            Return CType(results(0),FacturaIMPECN())
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Catalogos
        
        '''<remarks/>
        Identificaciones
        
        '''<remarks/>
        Actividades
        
        '''<remarks/>
        Giros
        
        '''<remarks/>
        Paises
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CatalogoGenerico
        
        ''' <summary>
        ''' Backing field for Clave; XmlSerializer fills it through the public property, so that
        ''' property must stay public with both Get and Set.
        ''' </summary>
        Private claveField As String
        
        ''' <summary>
        ''' Backing field for Valor, filled the same way as Clave; it stays Nothing when the reply
        ''' omits the element.
        ''' </summary>
        Private valorField As String
        
        '''<remarks/>
        Public Property Clave() As String
            Get
                Return Me.claveField
            End Get
            Set
                Me.claveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Valor() As String
            Get
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtieneDatosFacturaImpCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw output values of the finished call; only element 0, the return value, is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds it, handing over the reply values, any
        ''' error and the cancel flag together.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FacturaIMPECN()
            Get
                ' Throws when the call failed, wrapping the error in a TargetInvocationException,
                ' or when it was cancelled, with InvalidOperationException, so Result never hands
                ' back data from a call that did not complete.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FacturaIMPECN())
            End Get
        End Property
    End Class
End Namespace
