Imports Validaciones
Imports LorsaNix.tordaRo
''' <summary>
''' Form that lists the billing groups tied to one major group, adds a group once VerificaGrupoFact
''' allows it, and unties one from the grid's button column. Each change reloads the grid from the
''' server.
''' </summary>
Public Class frmAddGposFactGposMayor

    ''' <summary>
    ''' Must be set by the caller before the form is shown, because Load already calls the service
    ''' through LlenarGrid.
    ''' </summary>
    Public Property ws As Service1

#Region "Atributos"
    Private GrupoFact As PELRERA_VerifcaGrupoFact
    Private validador As New ctrValidador

    ''' <summary>
    ''' Set only by the constructor; every server call of the form passes it to scope the work to
    ''' this major group.
    ''' </summary>
    Private ID_GrupoMayor As Integer = 0
    Private NomGpoMayor As String
#End Region
    Public Sub New(ID_GrupoMayor As Integer, NomGpoMayor As String)
        InitializeComponent()
        Me.ID_GrupoMayor = ID_GrupoMayor
        Me.NomGpoMayor = NomGpoMayor
    End Sub

    Private Sub frmAddGposFactGposMayor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblGrupoMayor.Text = "Grupo mayor: " & NomGpoMayor
        ' One instance is reused for every check; only ID_GrupoFact is rewritten on each click.
        GrupoFact = New PELRERA_VerifcaGrupoFact

        'Agregas control de validacion
        validador.Modulo = "AddGpoFactGpoMayor"
        validador.Validar_al_Final = False
        validador.AgregarControl_a_Validar(txtGpoFact, "", ctrValidador.TipodeValidacion.vbNoVacio_SoloNumeros, True, True, True, False, False, True, True, True)
        LlenarGrid()
    End Sub

    Private Sub LlenarGrid()
        Dim dt As DataTable
        dt = Tools.Tools.ConvertToDataTable(ws.ObtieneRelGposFactGposMayo(Me.ID_GrupoMayor))
        dgvGruposFact.DataSource = dt
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click

        validador.Validar_al_Final = True
        validador.ValidarTodo()

        Dim t As DataTable
        Dim fila As DataRow

        ' Only a blank box stops here. Text that CInt cannot convert throws inside the Try below
        ' and is shown as an error.
        If txtGpoFact.Text = "" Then
            MessageBox.Show("Ingrese el número del grupo de facturación que desea añadir.")
            Return
        End If

        Try
            GrupoFact.ID_GrupoFact = CInt(txtGpoFact.Text)
            t = Tools.Tools.ConvertToDataTable(ws.VerificaGrupoFact(GrupoFact))
            ' The answer is taken from the last row. Its ID_GrupoFact field holds a verdict code
            ' (0, 1 or 2), not a group id. An empty table makes the index -1 and throws into the
            ' Catch. Any other code does nothing.
            fila = t.Rows(t.Rows.Count - 1)

            Select Case CInt(fila.Item("ID_GrupoFact"))
                Case 0 'El grupo ya pertenece a un grupo mayor
                    MessageBox.Show("El grupo de facturación ya pertenece a un grupo mayor. Verifique por favor.")
                    txtGpoFact.Text = ""
                Case 1 'El grupo no existe
                    MessageBox.Show("El grupo de facturación que ingreso no existe. Verifique por favor.")
                    txtGpoFact.Text = ""
                Case 2 'El grupo se puede añadir
                    ' The tie is written only after the check returned 2. Clearing the box and
                    ' reloading the grid shows the new row at once.
                    ws.AnadirGpoFactGpoMayor(Me.ID_GrupoMayor, CInt(txtGpoFact.Text))

                    txtGpoFact.Text = ""
                    LlenarGrid()
                    MessageBox.Show("Grupo de facturación añadido correctamente.")
            End Select

        Catch ex As Exception
            MessageBox.Show("Error al añadir el grupo de facturación: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' RowIndex &gt;= 0 keeps clicks on the header row from reaching the server.
    ''' </summary>
    Private Sub dgvGruposFact_Desagrupar(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGruposFact.CellContentClick
        ' Index 3 is the Desagrupar button column; cell 0 holds ID_RelGposFactGposMayo.
        If e.ColumnIndex = 3 AndAlso e.RowIndex >= 0 Then 'Boton desagrupar
            Try
                ws.DesagruparGpoFactGpoMayo(dgvGruposFact.Rows(e.RowIndex).Cells(0).Value)
                LlenarGrid()
                MessageBox.Show("El grupo de facturación se desagrupo correctamente")
            Catch ex As Exception
                MessageBox.Show("Ocurrio un error al intentar desagrupar el grupo de facturación: " & ex.Message)
            End Try
        End If
    End Sub
End Class
