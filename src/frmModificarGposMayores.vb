Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Modifica los datos de un grupo mayor (ModificarGrupoMayor).
''' </summary>
Public Class frmModificarGposMayores

    ''' <summary>
    ''' Must be set by the caller before saving, because btnGuardar_Click calls ModificarGrupoMayor
    ''' on it.
    ''' </summary>
    Public Property ws As Service1

#Region "Atributos"
    ''' <summary>
    ''' This is the instance passed to New. Load reads from it, and the save writes the edited
    ''' values back into this same object, so the caller's reference sees them.
    ''' </summary>
    Private GrupoMayor As PELRERA_GruposMayores
    Private validador As New ctrValidador
#End Region
    ''' <summary>
    ''' InitializeComponent runs first so the controls exist. Passing Nothing fails later, when Load
    ''' reads GrupoMayor.ID_GrupoMayor.
    ''' </summary>
    Public Sub New(GrupoMayor As PELRERA_GruposMayores)
        InitializeComponent()
        Me.GrupoMayor = GrupoMayor
    End Sub

    Private Sub frmModificarGposMayores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = "Grupo mayor: " & GrupoMayor.ID_GrupoMayor
        With GrupoMayor
            txtNombre.Text = .Nombre
            txtRazonSocial.Text = .RazonSocial
            txtRFC.Text = .RFC
            txtCalle.Text = .Calle
            txtNumeroExt.Text = .NumeroExt
            txtNumeroInt.Text = .NumeroInt
            txtColonia.Text = .Colonia
            txtCodPos.Text = .CodPos
            txtCiudad.Text = .Ciudad
            txtEstado.Text = .Estado
            txtPais.Text = .Pais
            txtTel1.Text = .Tel1
            txtTel2.Text = .Tel2
        End With

        'Agregas control de validacion
        validador.Modulo = "ModGpoMayor"
        ' Validation is registered only after the boxes are filled, under module "ModGpoMayor",
        ' with final mode off until saving.
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        ' A blank or whitespace-only name stops the save before HayErrores is checked, and before
        ' anything is written into GrupoMayor.
        If txtNombre.Text.Trim = "" Then
            MessageBox.Show("Ingrese el nombre del grupo mayor.")
            Return
        End If
        If validador.HayErrores Then
            MessageBox.Show("El nombre del grupo mayor no es válido. Verifique por favor.")
            Return
        End If

        ' Every field is trimmed as it is copied. The copy happens before the service call, so if
        ' the call throws, GrupoMayor already holds the new values.
        With GrupoMayor
            .Nombre = txtNombre.Text.Trim
            .RazonSocial = txtRazonSocial.Text.Trim
            .RFC = txtRFC.Text.Trim
            .Calle = txtCalle.Text.Trim
            .NumeroExt = txtNumeroExt.Text.Trim
            .NumeroInt = txtNumeroInt.Text.Trim
            .Colonia = txtColonia.Text.Trim
            .CodPos = txtCodPos.Text.Trim
            .Ciudad = txtCiudad.Text.Trim
            .Estado = txtEstado.Text.Trim
            .Pais = txtPais.Text.Trim
            .Tel1 = txtTel1.Text.Trim
            .Tel2 = txtTel2.Text.Trim
        End With

        Try
            ws.ModificarGrupoMayor(GrupoMayor)
            MessageBox.Show("Grupo mayor modificado correctamente.")
            ' Set only after ModificarGrupoMayor returns without an exception. On failure the
            ' message is shown and the dialog stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al modificar el grupo mayor: " & ex.Message)
        End Try

    End Sub
End Class
