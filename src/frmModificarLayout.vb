Imports LorsaNix.tordaRo
''' <summary>
''' Modifica un layout (ModificarLayout); la extensión se elige por Tipo (ID_Extension).
''' Usa la forma y las validaciones de frmAgregarLayout.
''' </summary>
Public Class frmModificarLayout
    Inherits frmAgregarLayout

#Region "Atributos"
    Private Layout As PELRERA_ObtieneLayouts
#End Region
    Public Sub New(Layout As PELRERA_ObtieneLayouts)
        Me.Layout = Layout
        Me.Name = "frmModificarLayout"
        Me.Text = "Modificar Layout"
    End Sub

    ''' <summary>
    ''' Después de la carga de frmAgregarLayout: muestra los datos del layout.
    ''' </summary>
    Private Sub frmModificarLayout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = "Layout: " & Layout.ID_Layout
        cboExtension.SelectedValue = Layout.Tipo
        txtNombre.Text = Layout.Nombre
        txtProcedimiento.Text = Layout.ProcedimientoSP

        validador.Modulo = "ModLayout"
    End Sub

    ''' <summary>
    ''' Guarda los cambios en el mismo layout.
    ''' </summary>
    Protected Overrides Sub Guardar()
        LlenaLayout(Layout)

        Try
            ws.ModificarLayout(Layout)
            MessageBox.Show("Layout modificado correctamente.")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al modificar el layout: " & ex.Message)
        End Try
    End Sub
End Class
