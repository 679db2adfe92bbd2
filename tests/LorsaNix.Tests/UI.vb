Imports System.Configuration
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program runs them,
''' answers the modal messages they show and records what those messages said.
''' </summary>
Public Module UI
    Private hilo As Thread
    Private ancla As Form
    Private ReadOnly respuestas As New Queue(Of DialogResult)
    ''' <summary>Texts of the modal messages answered, in order.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>Exceptions that reached the message loop.</summary>
    Public ReadOnly Errores As New List(Of Exception)

    ''' <summary>
    ''' The tests run in the test host's own domain (tests/run.sh turns the separate domain off: Mono
    ''' crashes unloading one that held WinForms), so the settings are not read from
    ''' LorsaNix.Tests.dll.config (src/app.config), and under Mono the first proxy empties
    ''' ConfigurationManager.AppSettings: the proxies the screens create would keep the compiled Url
    ''' and the template would miss ServidorServicios. Make that happen once here, then give both that
    ''' file's values, as LorsaNix.exe reads its own.
    ''' </summary>
    Private Sub Ajustes()
        Dim primero As New LorsaNix.tordaRo.Service1
        Dim archivo = ConfigurationManager.OpenMappedExeConfiguration(New ExeConfigurationFileMap With {.ExeConfigFilename = GetType(UI).Assembly.Location & ".config"}, ConfigurationUserLevel.None)
        Dim ajustes = CType(GetType(LorsaNix.frmPrincipal).Assembly.GetType("LorsaNix.My.MySettings").GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationSettingsBase)
        For Each s As SettingElement In CType(archivo.GetSection("applicationSettings/LorsaNix.My.MySettings"), ClientSettingsSection).Settings
            ajustes(s.Name) = s.Value.ValueXml.InnerText
        Next
        For Each k In archivo.AppSettings.Settings.AllKeys
            ConfigurationManager.AppSettings(k) = archivo.AppSettings.Settings(k).Value
        Next
    End Sub

    Private Sub Arranca()
        If hilo IsNot Nothing Then Return
        Ajustes()
        Dim listo As New ManualResetEvent(False)
        Dim fallo As Exception = Nothing
        hilo = New Thread(Sub()
                              AddHandler Application.ThreadException, Sub(s, e)
                                                                          SyncLock Errores
                                                                              Errores.Add(e.Exception)
                                                                          End SyncLock
                                                                      End Sub
                              Try
                                  ancla = New Form
                                  Dim h = ancla.Handle
                                  Dim vigia As New Windows.Forms.Timer With {.Interval = 150}
                                  AddHandler vigia.Tick, AddressOf Vigila
                                  vigia.Start()
                              Catch ex As Exception
                                  fallo = ex
                              End Try
                              listo.Set()
                              If fallo Is Nothing Then Application.Run()
                          End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        listo.WaitOne()
        ' The test host swallows a thread's unhandled exception, so a failed start is raised here.
        If fallo IsNot Nothing Then
            hilo = Nothing
            Throw New InvalidOperationException("El hilo de la interfaz no arrancó", fallo)
        End If
    End Sub

    ''' <summary>Answers each open message box (MessageBox, the success dialog) with the next queued answer, OK by default.</summary>
    Private Sub Vigila(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim tipo = f.GetType().Name
            If f.Visible AndAlso (tipo = "MessageBoxForm" OrElse tipo = "MessageBoxSucces") Then
                Dim texto = If(tipo = "MessageBoxForm", CStr(Campo(f, "msgbox_text")), String.Join(" ", Todos(f).Select(Function(c) c.Text)))
                Dim r = DialogResult.OK
                SyncLock Mensajes
                    Mensajes.Add(texto)
                    If respuestas.Count > 0 Then r = respuestas.Dequeue()
                End SyncLock
                f.DialogResult = r
            End If
        Next
    End Sub

    ''' <summary>Queues the answers for the next message boxes.</summary>
    Public Sub Responde(ParamArray r() As DialogResult)
        SyncLock Mensajes
            For Each x In r
                respuestas.Enqueue(x)
            Next
        End SyncLock
    End Sub

    ''' <summary>Clears the recorded messages and pending answers.</summary>
    Public Sub Limpia()
        SyncLock Mensajes
            Mensajes.Clear()
            respuestas.Clear()
        End SyncLock
        SyncLock Errores
            Errores.Clear()
        End SyncLock
    End Sub

    Public Function UltimoMensaje() As String
        SyncLock Mensajes
            Return If(Mensajes.Count = 0, "", Mensajes(Mensajes.Count - 1))
        End SyncLock
    End Function

    ''' <summary>Runs on the UI thread and waits for it (modal dialogs opened inside are answered by Vigila).</summary>
    Public Sub Ejecuta(a As Action)
        Arranca()
        ancla.Invoke(a)
    End Sub

    Public Function Ejecuta(Of T)(f As Func(Of T)) As T
        Arranca()
        Return CType(ancla.Invoke(f), T)
    End Function

    ''' <summary>Starts on the UI thread without waiting, for actions that open a dialog the test then drives.</summary>
    Public Sub Lanza(a As Action)
        Arranca()
        ancla.BeginInvoke(a)
    End Sub

    ''' <summary>Waits until the condition, checked on the UI thread, holds.</summary>
    Public Sub Espera(condicion As Func(Of Boolean), Optional segundos As Integer = 30)
        Dim limite = Date.Now.AddSeconds(segundos)
        While Not Ejecuta(condicion)
            If Date.Now > limite Then Throw New TimeoutException("La condición no se cumplió; mensajes: " & String.Join(" | ", Mensajes))
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>The open form of that type, once it shows.</summary>
    Public Function Dialogo(Of T As Form)() As T
        Espera(Function() Application.OpenForms.OfType(Of T).Any(Function(f) f.Visible))
        Return Ejecuta(Function() Application.OpenForms.OfType(Of T).First(Function(f) f.Visible))
    End Function

    ''' <summary>A field or property of the object, public or not.</summary>
    Public Function Campo(obj As Object, nombre As String) As Object
        Dim t = obj.GetType()
        While t IsNot Nothing
            Dim fl = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
            Dim f = t.GetField(nombre, fl)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Dim p = t.GetProperty(nombre, fl)
            If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(obj)
            t = t.BaseType
        End While
        Throw New MissingMemberException(obj.GetType().Name, nombre)
    End Function

    ''' <summary>Calls a method of the object, public or not.</summary>
    Public Function Llama(obj As Object, nombre As String, ParamArray args() As Object) As Object
        Dim m = obj.GetType().GetMethod(nombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return m.Invoke(obj, args)
    End Function

    Public Function Todos(raiz As Control) As IEnumerable(Of Control)
        Dim lista As New List(Of Control)
        For Each c As Control In raiz.Controls
            lista.Add(c)
            lista.AddRange(Todos(c))
        Next
        Return lista
    End Function

    ''' <summary>The control with that Name below raiz.</summary>
    Public Function Control(Of T As Control)(raiz As Control, nombre As String) As T
        Return Todos(raiz).OfType(Of T).First(Function(c) c.Name = nombre)
    End Function

    ''' <summary>Opens the main window as the program does (Load: services, catalogs, sign-in, screens).</summary>
    Public Function Principal() As LorsaNix.frmPrincipal
        Limpia()
        Return Ejecuta(Function()
                           Dim f As New LorsaNix.frmPrincipal
                           f.Show()
                           Return f
                       End Function)
    End Function

    ''' <summary>Clicks the button of the template's bar with that text (screens hold buttons of the same names).</summary>
    Public Sub Boton(frm As Form, texto As String)
        Ejecuta(Sub() Control(Of Button)(CType(Campo(frm, "flpBotones"), Control), "btn" & texto).PerformClick())
    End Sub

    ''' <summary>Closes every form and ends the UI thread's message loop.</summary>
    Public Sub Termina()
        If hilo Is Nothing Then Return
        ancla.Invoke(Sub()
                         For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot ancla).ToList()
                             f.Close()
                         Next
                         Application.ExitThread()
                     End Sub)
        hilo.Join(10000)
    End Sub

    Public Sub Cierra(frm As Form)
        Ejecuta(Sub()
                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot ancla AndAlso x IsNot frm AndAlso x.Owner Is Nothing AndAlso x.Visible).ToList()
                        f.Close()
                    Next
                    frm.Close()
                    frm.Dispose()
                End Sub)
    End Sub
End Module

''' <summary>All tests share one UI thread and one server, so they run one at a time.</summary>
<CollectionDefinition("Programa", DisableParallelization:=True)>
Public Class ColeccionPrograma
    Implements ICollectionFixture(Of FinPrograma)
End Class

''' <summary>After the last test the UI thread's loop ends, so the test host can exit.</summary>
Public Class FinPrograma
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Termina()
    End Sub
End Class
