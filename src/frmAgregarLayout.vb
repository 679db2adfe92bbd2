Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Agrega un layout o reporte personalizado (AgregarLayouts); Tipo es el ID_Extension elegido.
''' </summary>
Public Class frmAgregarLayout

    ''' <summary>
    ''' Set by the caller before Load; used for the extension list and for AgregarLayouts.
    ''' </summary>
    Public Property ws As Service1

#Region "Atributos"
    Protected validador As New ctrValidador
#End Region

    Private Sub frmAgregarLayout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Extensiones
        Try
            cboExtension.DataSource = ConvertToDataTable(ws.ObtieneExtensionesLayout)
            cboExtension.DisplayMember = "Descripcion"
            cboExtension.ValueMember = "ID_Extension"
            ' Starting with no extension selected makes the check in btnGuardar_Click require an
            ' explicit choice.
            cboExtension.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show("Error al obtener las extensiones: " & ex.Message)
        End Try

        'Agregas control de validacion
        validador.Modulo = "AddLayout"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtNombre, "Nombre")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        ' The stored procedure is only checked for being non-blank; its name goes to the server as
        ' typed, trimmed.
        If txtNombre.Text.Trim = "" Or txtProcedimiento.Text.Trim = "" Then
            MessageBox.Show("Ingrese el nombre y el procedimiento almacenado del layout.")
            Return
        End If
        If cboExtension.SelectedIndex < 0 Then
            MessageBox.Show("Seleccione la extensión del layout.")
            Return
        End If
        ' This runs only after the blank checks, so the message here refers to the name validated
        ' in Load.
        If validador.HayErrores Then
            MessageBox.Show("El nombre del layout no es válido. Verifique por favor.")
            Return
        End If

        Guardar()

    End Sub

    ''' <summary>
    ''' Da de alta el layout con los datos capturados.
    ''' </summary>
    Protected Overridable Sub Guardar()
        ' FechaAlta is filled after LlenaLayout, so an overriding Guardar that calls LlenaLayout
        ' must set it too.
        Dim Layout As New PELRERA_ObtieneLayouts
        LlenaLayout(Layout)
        Layout.FechaAlta = Date.Now

        Try
            ws.AgregarLayouts(Layout)
            MessageBox.Show("Layout agregado correctamente.")
            ' OK closes the modal form and signals the caller. On failure the form stays open for
            ' another try.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error al agregar el layout: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pasa los datos capturados al layout.
    ''' </summary>
    Protected Sub LlenaLayout(Layout As PELRERA_ObtieneLayouts)
        With Layout
            .Nombre = txtNombre.Text.Trim
            .ProcedimientoSP = txtProcedimiento.Text.Trim
            ' SelectedValue is the ID_Extension of the chosen row. Extension keeps its Descripcion
            ' text.
            .Tipo = cboExtension.SelectedValue
            .Extension = cboExtension.Text
        End With
    End Sub
End Class
