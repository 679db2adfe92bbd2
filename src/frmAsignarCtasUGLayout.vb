Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Form that lists the accounts tied to one layout, adds an account once VerificaClienteLayouts
''' allows it, and removes one from the grid's button column. Each change reloads the grid.
''' </summary>
Public Class frmAsignarCtasUGLayout

    Public Property ws As Service1

#Region "Atributos"
    Private Cliente As PELRERA_VerificaCtaUGLayout
    Private validador As New ctrValidador

    ''' <summary>
    ''' Comes from the constructor and is sent with every query, check and insert of this form.
    ''' </summary>
    Private ID_Layout As Integer = 0
    Private NomLayout As String
#End Region
    Public Sub New(ID_Layout As Integer, NomLayout As String)
        InitializeComponent()
        Me.ID_Layout = ID_Layout
        Me.NomLayout = NomLayout
    End Sub

    Private Sub frmAsignarCtasUGLayout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblLayout.Text = "Layout: " & NomLayout
        Cliente = New PELRERA_VerificaCtaUGLayout

        'Agregas control de validacion
        validador.Modulo = "AsignarCtaLayout"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtCta, "CuentaUG", ctrValidador.TipodeValidacion.vbNoVacio_SoloNumeros, True, True, True, False, False, True, True, True)
        LlenarGrid()
    End Sub

    Private Sub LlenarGrid()
        Dim dt As DataTable
        dt = Tools.Tools.ConvertToDataTable(ws.ObtieneRelLayouts(Me.ID_Layout))
        dgvCuentas.DataSource = dt
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        Dim t As DataTable
        Dim fila As DataRow

        ' A blank box returns early. Non-numeric text fails in CInt below and is reported by the
        ' Catch.
        If txtCta.Text = "" Then
            MessageBox.Show("Ingrese el número de la cuenta que desea asignar.")
            Return
        End If

        Try
            Cliente.Clave = CInt(txtCta.Text)
            ' The check needs both the account and the layout, because code 0 means this account
            ' already has this layout.
            Cliente.ID_Layout = Me.ID_Layout
            t = Tools.Tools.ConvertToDataTable(ws.VerificaClienteLayouts(Cliente))
            ' Only the last row is read. Its Clave field carries the verdict code, not an account.
            ' An empty result throws into the Catch, and codes other than 0 to 2 change nothing.
            fila = t.Rows(t.Rows.Count - 1)

            Select Case CInt(fila.Item("Clave"))
                Case 0 'La cuenta ya tiene el layout
                    MessageBox.Show("La cuenta ya está asignada al layout. Verifique por favor.")
                    txtCta.Text = ""
                Case 1 'El cliente no existe
                    MessageBox.Show("La cuenta que ingreso no existe. Verifique por favor.")
                    txtCta.Text = ""
                Case 2 'La cuenta se puede asignar
                    ' Uses the Clave already parsed for the check, so the account inserted is the
                    ' one just verified.
                    ws.AgregarRelLayout(Me.ID_Layout, Cliente.Clave)

                    txtCta.Text = ""
                    LlenarGrid()
                    MessageBox.Show("Cuenta asignada correctamente.")
            End Select

        Catch ex As Exception
            MessageBox.Show("Error al asignar la cuenta: " & ex.Message)
        End Try

    End Sub

    Private Sub dgvCuentas_Desasignar(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCuentas.CellContentClick
        ' Index 3 is the Desasignar button column; cell 0 holds ID_RelLayoutCta.
        If e.ColumnIndex = 3 AndAlso e.RowIndex >= 0 Then 'Boton desasignar
            Try
                ' Cell 0 of the clicked row is passed as-is. The grid is reloaded only if the call
                ' succeeds.
                ws.DesasiganrRelLayout(dgvCuentas.Rows(e.RowIndex).Cells(0).Value)
                LlenarGrid()
                MessageBox.Show("La cuenta se desasigno correctamente")
            Catch ex As Exception
                MessageBox.Show("Ocurrio un error al intentar desasignar la cuenta: " & ex.Message)
            End Try
        End If
    End Sub
End Class
