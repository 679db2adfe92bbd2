' Defines the delegate signature for handlers of a completion event, which receive the sender as
' Object and the results as VerificaGrupoFactCompletedEventArgs.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace tordaRo
    
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.0.30319.33440")>
    Public Delegate Sub VerificaGrupoFactCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaGrupoFactCompletedEventArgs)
    
End Namespace
