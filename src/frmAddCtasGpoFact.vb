' Lets a user manage the accounts of one billing group, given by the id, master account and group
' name passed to the constructor. On load it centres the form, shows the master account's name,
' registers input validation and fills the grid of the group's accounts. Adding an account,
' ungrouping a grid row and confirming a master account each call the web service in ws and branch
' on the numeric code it returns. After a change, LlenarGrid reloads the grid. The ws property
' must be set before the form loads, because Load already queries it.
Imports RG.Functions
Imports Validaciones
Imports LorsaNix.tordaRo
Public Class frmAddCtasGpoFact

    Public Property ws As Service1

#Region "Atributos"
    ''' <summary>
    ''' Created once in Load and reused by every add, so btnAgregar only works after Load has run.
    ''' </summary>
    Private Cliente As PELRERA_VerificaCtaUG
    Private validador As New ctrValidador

    Private ID_GrupoFact As Integer = 0
    Private CtaMaestra As Integer = 0
    Private NomGpoFact As String
#End Region
    ''' <summary>
    ''' The three values are only stored here; Load and the handlers read them later.
    ''' </summary>
    Public Sub New(ID_GrupoFact As Integer, CtaMaestra As Integer, NomGpoFact As String)
        InitializeComponent()
        Me.ID_GrupoFact = ID_GrupoFact
        Me.NomGpoFact = NomGpoFact
        Me.CtaMaestra = CtaMaestra
    End Sub

    Private Sub frmAddCtasGpoFact_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Centrando form
        Dim rect As Rectangle
        Dim x As Integer
        Dim y As Integer

        ' Centres on the parent's client area when there is one, otherwise on the primary screen.
        ' For example, a 1920-pixel-wide working area and an 800-pixel form give x = (1920 - 800)
        ' / 2 = 560.
        If Me.Parent IsNot Nothing Then
            rect = Me.Parent.ClientRectangle
            x = rect.Width - Me.Width + Me.Parent.Left
            y = rect.Height - Me.Height + Me.Parent.Top
        Else
            rect = Screen.PrimaryScreen.WorkingArea
            x = rect.Width - Me.Width
            y = rect.Height - Me.Height
        End If

        ' The division gives a Double, and assigning it back to an Integer rounds it, so odd
        ' differences lose half a pixel.
        x = x / 2
        y = y / 2

        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(x, y)

        ' Fin
        lblGrupoFact.Text = "Grupo de facturación: " & NomGpoFact


        'Obtener los datos de la cuenta maestra
        txtCtaMaestra.Text = CtaMaestra
        Dim dtClientes As DataTable
        ' The client query runs even when the master account is 0; the check below only decides
        ' whether a name is shown.
        dtClientes = ConvertToDataTable(ws.ObtieneCliente(CInt(txtCtaMaestra.Text)))
        If txtCtaMaestra.Text <> 0 Then

            ' If several rows come back, the name from the last row is the one that stays.
            For Each dr As DataRow In dtClientes.Rows
                txtNomCtaMaestra.Text = dr.Item("NOMBRE")
            Next
        End If
        Cliente = New PELRERA_VerificaCtaUG

        'Agregas control de validacion
        validador.Modulo = "AddCtaGpoFact"
        validador.Validar_al_Final = False
        ' Both account boxes get the same non-empty, digits-only rule, so CInt on their text
        ' normally gets a number.
        validador.AgregarControl_a_Validar(txtCta, "CuentaUG", ctrValidador.TipodeValidacion.vbNoVacio_SoloNumeros, True, True, True, False, False, True, True, True)
        validador.AgregarControl_a_Validar(txtCtaMaestra, "CuentaUG", ctrValidador.TipodeValidacion.vbNoVacio_SoloNumeros, True, True, True, False, False, True, True, True)
        LlenarGrid()
    End Sub

    Private Sub LlenarGrid()
        Dim dt As DataTable
        ' Rebinding replaces the whole data source, so the grid always shows the server's current
        ' list for this group.
        dt = Tools.Tools.ConvertToDataTable(ws.ObtieneRelCtasGpos(Me.ID_GrupoFact))
        dgvAnadirCuentas.DataSource = dt
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click

        ' Switching to end-of-form validation here marks every registered control before the add
        ' goes ahead.
        validador.Validar_al_Final = True
        validador.ValidarTodo()

        Dim t As DataTable
        Dim fila As DataRow
        Dim CuentaUG As Integer

        If txtCta.Text = "" Then
            MessageBox.Show("Ingrese el número de la cuenta que desea añadir.")
            Return
        End If

        Try
            Cliente.Clave = CInt(txtCta.Text)
            t = Tools.Tools.ConvertToDataTable(ws.VerificaCliente(Cliente))
            ' Only the last returned row is read for the status code.
            fila = t.Rows(t.Rows.Count - 1)

            ' The code maps as 0 for already in a group, 1 for no such client and 2 for allowed.
            ' Any other value does nothing.
            Select Case CInt(fila.Item("Clave"))
                Case 0 'La cuenta ya pertenece a un grupo
                    MessageBox.Show("La cuenta ya pertenece a un grupo de facturación. Verifique por favor.")
                    txtCta.Text = ""
                Case 1 'El cliente no existe
                    MessageBox.Show("La cuenta que ingreso no existe. Verifique por favor.")
                    txtCta.Text = ""
                Case 2 'La cuenta se puede añadir al grupo
                    CuentaUG = Cliente.Clave

                    ' The grid is reloaded only after the insert call returns without an
                    ' exception.
                    ws.AnadirCtaGpoFact(Me.ID_GrupoFact, CuentaUG)

                    txtCta.Text = ""
                    LlenarGrid()
                    MessageBox.Show("Cuenta añadida correctamente.")
            End Select

        Catch ex As Exception
            MessageBox.Show("Error al añadir la cuenta: " & ex.Message)
        End Try

    End Sub

    Private Sub dgvAnadirCuentas_Desagrupar(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAnadirCuentas.CellContentClick
        Dim colIndex As Integer = e.ColumnIndex 'Obtiene el indice de la columna presionada
        Dim result As Integer

        ' Column 3 is the ungroup button; the RowIndex test skips clicks on the header row, which
        ' has index -1.
        If colIndex = 3 AndAlso e.RowIndex >= 0 Then 'Boton desagrupar  

            Dim ri As Integer = e.RowIndex
            Dim selRow As DataGridViewRow
            selRow = dgvAnadirCuentas.Rows(ri)
            ' Cells(0) is the hidden ID_RelCtasGposFact column, which holds the relation id, not
            ' the account number.

            Try
                result = ws.DesagruparCtaGpoFact(selRow.Cells(0).Value)
                ' Code 1 means the row is the master account. Code 2 means success. Other codes
                ' show no message.
                If result = 1 Then
                    MessageBox.Show("No es posible desagrupar una cuenta maestra.")
                    Return
                ElseIf result = 2 Then
                    LlenarGrid()
                    MessageBox.Show("La cuenta se desagrupo correctamente")
                End If
            Catch ex As Exception
                'Error al desagrupar al cliente
                MessageBox.Show("Ocurrio un error al intentar desagrupar la cuenta: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box empty skips the check entirely.
    ''' </summary>
    Private Sub txtCtaMaestra_LostFocus(sender As Object, e As EventArgs) Handles txtCtaMaestra.LostFocus
        Dim dtClientes As DataTable
        If Not txtCtaMaestra.Text = "" Then
            Dim result As Object
            result = ws.VerificaCtaMaestra(CInt(txtCtaMaestra.Text), Me.ID_GrupoFact)
            ' The service answers 1 for unknown, 2 for valid and 3 for not in this group.
            If result = 1 Then
                MessageBox.Show("La cuenta no existe.")
                txtNomCtaMaestra.Text = ""
            ElseIf result = 2 Then
                dtClientes = ConvertToDataTable(ws.ObtieneCliente(CInt(txtCtaMaestra.Text)))
                For Each dr As DataRow In dtClientes.Rows
                    txtNomCtaMaestra.Text = dr.Item("NOMBRE")
                    Try
                        ws.InsertaCtaMaestra(Me.ID_GrupoFact, CInt(txtCtaMaestra.Text))
                        ' On a modal form, setting DialogResult closes the form once the handler
                        ' returns, so a successful save ends the dialog.
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    Catch ex As Exception
                        MessageBox.Show("Error al intentar guardar la Cuenta Maestra. " & ex.Message)
                    End Try
                Next
            ElseIf result = 3 Then
                MessageBox.Show("La cuenta no pertenece al grupo.")
                txtNomCtaMaestra.Text = ""
            End If
        End If


    End Sub
End Class
