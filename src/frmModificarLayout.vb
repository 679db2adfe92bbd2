Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Modifica un layout (ModificarLayout); la extensión se elige por Tipo (ID_Extension).
''' </summary>
Public Class frmModificarLayout

    Public Property ws As Service1

#Region "Atributos"
    Private Layout As PELRERA_ObtieneLayouts
    Private validador As New ctrValidador
#End Region
    Public Sub New(Layout As PELRERA_ObtieneLayouts)
        InitializeComponent()
        Me.Layout = Layout
    End Sub

    Private Sub frmModificarLayout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = "Layout: " & Layout.ID_Layout
        'Extensiones
        Try
            cboExtension.DataSource = ConvertToDataTable(ws.ObtieneExtensionesLayout)
            cboExtension.DisplayMember = "Descripcion"
            cboExtension.ValueMember = "ID_Extension"
            cboExtension.SelectedValue = Layout.Tipo
        Catch ex As Exception
            MessageBox.Show("Error al obtener las extensiones: " & ex.Message)
        End Try
        txtNombre.Text = Layout.Nombre
        txtProcedimiento.Text = Layout.ProcedimientoSP

        'Agregas control de validacion
        validador.Modulo = "ModLayout"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        If txtNombre.Text.Trim = "" Or txtProcedimiento.Text.Trim = "" Then
            MessageBox.Show("Ingrese el nombre y el procedimiento almacenado del layout.")
            Return
        End If
        If cboExtension.SelectedIndex < 0 Then
            MessageBox.Show("Seleccione la extensión del layout.")
            Return
        End If
        If validador.HayErrores Then
            MessageBox.Show("El nombre del layout no es válido. Verifique por favor.")
            Return
        End If

        With Layout
            .Nombre = txtNombre.Text.Trim
            .ProcedimientoSP = txtProcedimiento.Text.Trim
            .Tipo = cboExtension.SelectedValue
            .Extension = cboExtension.Text
        End With

        Try
            ws.ModificarLayout(Layout)
            MessageBox.Show("Layout modificado correctamente.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al modificar el layout: " & ex.Message)
        End Try

    End Sub
End Class
