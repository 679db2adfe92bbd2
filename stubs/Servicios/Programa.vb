' Stand-in of the two SOAP servers (the receipts/billing service at /wsPELRERA/Service1.asmx and the
' invoicing service at /FacturacionServices/wsFacturacion.asmx) and of the mail server the program
' sends its e-mail through. Data live in memory, seeded from datos.json; mail is saved as .eml files.
'
' Options: --urls URL (http://127.0.0.1:5080), --smtp-port N (2525), --correos FOLDER (./correos).
Imports System.Buffers
Imports System.IO
Imports System.Net
Imports System.Threading
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Http
Imports Microsoft.Extensions.DependencyInjection
Imports SmtpServer
Imports SmtpServer.Authentication
Imports SmtpServer.Protocol
Imports SmtpServer.Storage
Imports SoapCore

Public Module Programa

    Private ReadOnly Turno As New SemaphoreSlim(1, 1)

    Public Function Main(args As String()) As Integer
        Dim puertoSmtp As Integer = 2525
        Dim carpeta As String = Path.Combine(Directory.GetCurrentDirectory(), "correos")
        Dim resto As New List(Of String)
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i)
                Case "--smtp-port" : i += 1 : puertoSmtp = Integer.Parse(args(i))
                Case "--correos" : i += 1 : carpeta = Path.GetFullPath(args(i))
                Case Else : resto.Add(args(i))
            End Select
            i += 1
        End While
        If Not resto.Contains("--urls") AndAlso Not resto.Any(Function(a) a.StartsWith("--urls=")) Then resto.AddRange({"--urls", "http://127.0.0.1:5080"})

        Almacen.Cargar(Path.Combine(AppContext.BaseDirectory, "datos.json"))
        Directory.CreateDirectory(carpeta)

        Dim builder = WebApplication.CreateBuilder(resto.ToArray())
        builder.Services.AddSoapCore()
        builder.Services.AddSingleton(Of Service1)()
        builder.Services.AddSingleton(Of wsFacturacion)()
        Dim app = builder.Build()
        ' One call at a time: the store is not thread-safe.
        app.Use(Async Function(ctx As HttpContext, siguiente As RequestDelegate) As Task
                    Await Turno.WaitAsync()
                    Try
                        Await siguiente(ctx)
                    Finally
                        Turno.Release()
                    End Try
                End Function)
        Dim ab = CType(app, IApplicationBuilder)
        ab.UseSoapEndpoint(Of Service1)("/wsPELRERA/Service1.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsFacturacion)("/FacturacionServices/wsFacturacion.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)

        Dim opciones = New SmtpServerOptionsBuilder().ServerName("localhost") _
            .Endpoint(Sub(b) b.Endpoint(New IPEndPoint(IPAddress.Loopback, puertoSmtp)).AuthenticationRequired(False).AllowUnsecureAuthentication(True)) _
            .Build()
        Dim proveedor As New SmtpServer.ComponentModel.ServiceProvider()
        proveedor.Add(New BuzonEml(carpeta))
        ' Every user name and password is accepted, so the program's mail login succeeds here
        ' whatever credentials it sends.
        proveedor.Add(New DelegatingUserAuthenticator(Function(usuario As String, clave As String) True))
        Dim smtp As New SmtpServer.SmtpServer(opciones, proveedor)
        Dim fin As New CancellationTokenSource()
        Dim tareaSmtp = smtp.StartAsync(fin.Token)
        Console.WriteLine("SMTP en 127.0.0.1:" & puertoSmtp & ", correos en " & carpeta)

        app.Run()
        fin.Cancel()
        Return 0
    End Function

End Module

''' <summary>Saves each received message as it came, as an .eml file in the given folder.</summary>
Public Class BuzonEml
    Inherits MessageStore

    Private ReadOnly _carpeta As String
    Private _n As Integer

    Public Sub New(carpeta As String)
        _carpeta = carpeta
    End Sub

    Public Overrides Async Function SaveAsync(context As ISessionContext, transaction As IMessageTransaction, buffer As ReadOnlySequence(Of Byte), cancellationToken As CancellationToken) As Task(Of SmtpResponse)
        Dim nombre As String = Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Interlocked.Increment(_n).ToString("0000") & ".eml"
        Using f As New FileStream(Path.Combine(_carpeta, nombre), FileMode.CreateNew)
            For Each parte As ReadOnlyMemory(Of Byte) In buffer
                Await f.WriteAsync(parte, cancellationToken)
            Next
        End Using
        Console.WriteLine("Correo guardado: " & nombre)
        Return SmtpResponse.Ok
    End Function

End Class
