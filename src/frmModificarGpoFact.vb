Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Modifica los datos de un grupo de facturación (ModificarGrupoFact); la cuenta maestra no se cambia aquí.
''' </summary>
Public Class frmModificarGpoFact

    Public Property ws As Service1

#Region "Atributos"
    Private GrupoFact As PELRERA_GruposFact
    Private validador As New ctrValidador
#End Region
    Public Sub New(GrupoFact As PELRERA_GruposFact)
        InitializeComponent()
        Me.GrupoFact = GrupoFact
    End Sub

    Private Sub frmModificarGpoFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = "Grupo de facturación: " & GrupoFact.ID_GrupoFact
        'Tipos de pago
        Try
            cboTipoPago.DataSource = ConvertToDataTable(ws.ObtieneTiposPagos)
            cboTipoPago.DisplayMember = "strNombre"
            cboTipoPago.ValueMember = "intTipoPago"
            cboTipoPago.SelectedValue = GrupoFact.intTipoPago
        Catch ex As Exception
            MessageBox.Show("Error al obtener los tipos de pago: " & ex.Message)
        End Try

        With GrupoFact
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
            txtCtaPago.Text = .CtaPago
        End With

        'Agregas control de validacion
        validador.Modulo = "ModGpoFact"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
        validador.AgregarControl_a_Validar(txtCtaPago, "CtaPago")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        If txtNombre.Text.Trim = "" Then
            MessageBox.Show("Ingrese el nombre del grupo de facturación.")
            Return
        End If
        If cboTipoPago.SelectedIndex < 0 Then
            MessageBox.Show("Seleccione el tipo de pago.")
            Return
        End If
        If validador.HayErrores Then
            MessageBox.Show("Hay datos incorrectos. Verifique por favor.")
            Return
        End If

        With GrupoFact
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
            .intTipoPago = cboTipoPago.SelectedValue
            .TipoPago = cboTipoPago.Text
            .CtaPago = txtCtaPago.Text.Trim
        End With

        Try
            ws.ModificarGrupoFact(GrupoFact)
            MessageBox.Show("Grupo de facturación modificado correctamente.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al modificar el grupo de facturación: " & ex.Message)
        End Try

    End Sub
End Class
