Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Agrega un grupo de facturación (AgregaGrupoFact); la cuenta maestra se asigna después en frmAddCtasGpoFact.
''' </summary>
Public Class frmAgregarGpoFact

    ''' <summary>
    ''' Set by the caller before the form loads; used for the payment types and for the save.
    ''' </summary>
    Public Property ws As Service1

#Region "Atributos"
    ''' <summary>
    ''' Protected so that a derived form overriding Guardar can use the same validation state.
    ''' </summary>
    Protected validador As New ctrValidador
#End Region

    Private Sub frmAgregarGpoFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Tipos de pago
        Try
            cboTipoPago.DataSource = ConvertToDataTable(ws.ObtieneTiposPagos)
            cboTipoPago.DisplayMember = "strNombre"
            cboTipoPago.ValueMember = "intTipoPago"
            ' Index -1 leaves no payment type chosen, so the check in btnGuardar_Click makes the
            ' user pick one.
            cboTipoPago.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show("Error al obtener los tipos de pago: " & ex.Message)
        End Try

        'Agregas control de validacion
        validador.Modulo = "AddGpoFact"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
        validador.AgregarControl_a_Validar(txtCtaPago, "CtaPago")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        ' The blank name and missing payment type are tested before HayErrores, so those cases get
        ' their own message instead of the general one.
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

        ' Guardar is Overridable, so a derived form can change the save step and still reuse these
        ' checks.
        Guardar()

    End Sub

    ''' <summary>
    ''' Da de alta el grupo de facturación con los datos capturados.
    ''' </summary>
    Protected Overridable Sub Guardar()
        Dim GrupoFact As New PELRERA_GruposFact
        LlenaGrupoFact(GrupoFact)
        ' The registration date is taken from this machine's clock at save time, not from the
        ' server.
        GrupoFact.FechaAlta = Date.Now

        Try
            ws.AgregaGrupoFact(GrupoFact)
            MessageBox.Show("Grupo de facturación agregado correctamente.")
            ' Setting DialogResult closes a form opened with ShowDialog and tells the caller to
            ' refresh. After an error the form stays open with the data kept, so the user can
            ' retry.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al agregar el grupo de facturación: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pasa los datos capturados al grupo de facturación.
    ''' </summary>
    Protected Sub LlenaGrupoFact(GrupoFact As PELRERA_GruposFact)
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
            ' SelectedValue is the intTipoPago of the bound row. TipoPago stores the shown name
            ' alongside it.
            .intTipoPago = cboTipoPago.SelectedValue
            .TipoPago = cboTipoPago.Text
            .CtaPago = txtCtaPago.Text.Trim
        End With
    End Sub
End Class
