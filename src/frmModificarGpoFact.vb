Imports LorsaNix.tordaRo
''' <summary>
''' Modifica los datos de un grupo de facturación (ModificarGrupoFact); la cuenta maestra no se cambia aquí.
''' Usa la forma y las validaciones de frmAgregarGpoFact.
''' </summary>
Public Class frmModificarGpoFact
    Inherits frmAgregarGpoFact

#Region "Atributos"
    Private GrupoFact As PELRERA_GruposFact
#End Region
    Public Sub New(GrupoFact As PELRERA_GruposFact)
        Me.GrupoFact = GrupoFact
        Me.Name = "frmModificarGpoFact"
        Me.Text = "Modificar Grupo de Facturación"
    End Sub

    ''' <summary>
    ''' Después de la carga de frmAgregarGpoFact: muestra los datos del grupo.
    ''' </summary>
    Private Sub frmModificarGpoFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = "Grupo de facturación: " & GrupoFact.ID_GrupoFact
        cboTipoPago.SelectedValue = GrupoFact.intTipoPago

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

        validador.Modulo = "ModGpoFact"
    End Sub

    ''' <summary>
    ''' Guarda los cambios en el mismo grupo de facturación.
    ''' </summary>
    Protected Overrides Sub Guardar()
        LlenaGrupoFact(GrupoFact)

        Try
            ws.ModificarGrupoFact(GrupoFact)
            MessageBox.Show("Grupo de facturación modificado correctamente.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al modificar el grupo de facturación: " & ex.Message)
        End Try
    End Sub
End Class
