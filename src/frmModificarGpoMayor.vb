Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Agrega un grupo mayor: sólo se captura su nombre (AgregaGrupoMayor).
''' </summary>
Public Class frmModificarGpoMayor

    ''' <summary>
    ''' Service client that the caller must set before Guardar is clicked, since btnGuardar_Click
    ''' calls AgregaGrupoMayor on it.
    ''' </summary>
    Public Property ws As Service1

#Region "Atributos"
    Private validador As New ctrValidador
#End Region

    Private Sub frmModificarGpoMayor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Agregas control de validacion
        validador.Modulo = "AddGpoMayor"
        validador.Validar_al_Final = False
        ' Only txtNombre is registered, under module "AddGpoMayor", with final mode off.
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        ' Final mode is switched on before ValidarTodo so HayErrores covers the form. The
        ' blank-name check runs first, so an empty name gets its own message rather than the
        ' generic one.
        validador.Validar_al_Final = True
        validador.ValidarTodo()

        If txtNombre.Text.Trim = "" Then
            MessageBox.Show("Ingrese el nombre del grupo mayor.")
            Return
        End If
        If validador.HayErrores Then
            MessageBox.Show("El nombre del grupo mayor no es válido. Verifique por favor.")
            Return
        End If

        Try
            ' The name is sent trimmed, so "  Norte " goes as "Norte". DialogResult OK is set only
            ' after the call returns. On an exception the form stays open with its text intact.
            ws.AgregaGrupoMayor(txtNombre.Text.Trim)
            MessageBox.Show("Grupo mayor agregado correctamente.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al agregar el grupo mayor: " & ex.Message)
        End Try

    End Sub
End Class
