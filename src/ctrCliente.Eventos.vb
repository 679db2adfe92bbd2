' Event handlers for a client-editing user control. A background save worker reports its stages as
' fixed percentage codes, which update the text of the Cargando progress display, and closes that
' display when it finishes. Pressing Enter in the client RFC box starts a lookup, but only for new
' clients. Caught errors are passed on through the Mensaje event.
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub BuscarEmpresaEventHandler(ByVal NoEmpresa As Integer)
    Public Delegate Sub BuscarEventHandler()
    Public Delegate Sub ConsultarEventHandler()
    Public Delegate Sub EdoInicioEventHandler()
    Public Delegate Sub MensajeEventHandler(ByVal msg As String)
    Public Delegate Sub NuevoEventHandler()

#Region "Eventos"

    Private Sub backGuardando_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles backGuardando.ProgressChanged
        ' Percentages act as stage codes, not fractions: 10 to 40 set the status text, 99 reports
        ' errors, and any other value is ignored.
        Select Case e.ProgressPercentage
            Case 10
                Cargando.Texto = "Guardando Datos Cliente..."
            Case 20
                Cargando.Texto = "Guardando Datos Anexo..."
            Case 30
                Cargando.Texto = "Guardando Datos Apoderado..."
            Case 40
                Cargando.Texto = "Guardando Correos..."
            ' Code 99 raises Mensaje with whatever MensajesErrores holds at that moment.
            Case 99
                RaiseEvent Mensaje(MensajesErrores)
        End Select
    End Sub

    ''' <summary>
    ''' Runs after every finish, including failure or cancellation, so the progress display is
    ''' closed in each case.
    ''' </summary>
    Private Sub backGuardando_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backGuardando.RunWorkerCompleted
        Cargando.Cerrar()
    End Sub

    Private Sub txtRFC_CL_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtRFC_CL.KeyDown
        Try
            ' Compares the whole KeyData, so Shift+Enter or Ctrl+Enter does not match.
            If e.KeyData = Keys.Enter Then
                If NuevoCliente Then
                    BuscaClienteRFC(txtRFC_CL.Text)
                End If
            End If
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

#End Region

#Region "Apoderados"

    Private Sub txtRFC_apo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRFC_apo.GotFocus
        Try
            ' Runs each time the box gains focus and overwrites any typed text with the trimmed
            ' result built from the three name boxes and dtp_apo's date.
            txtRFC_apo.Text = Trim(wsUG.ObtieneRFC(txtNombre_Apo.Text, txtApP_apo.Text, txtApM_apo.Text, dtp_apo.Value))
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

#End Region

#Region "Mossweb"

    Private Sub ctrCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

#End Region

End Class
