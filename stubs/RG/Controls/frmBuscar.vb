' Stand-in for the maker's RG.Controls.frmBuscar (modal search dialog), written from the program's callers.
Namespace Controls
    Public Class frmBuscar
        ''' <summary>
        ''' The user asked for a search: Filtro is the typed text, Tipo the index of the chosen filter.
        ''' </summary>
        Public Event Buscar(ByVal Filtro As String, ByVal Tipo As Integer)

        Private _Columna_Esconder As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

#Region "Propiedades"
        ''' <summary>
        ''' Meaning unknown; the program always sets False and it changes nothing here.
        ''' </summary>
        Public Property FiltroActivos As Boolean

        Public WriteOnly Property Filtros As List(Of String)
            Set(ByVal value As List(Of String))
                cboFiltros.Items.Clear()
                If value IsNot Nothing Then
                    For Each f In value
                        cboFiltros.Items.Add(f)
                    Next
                End If
                If cboFiltros.Items.Count > 0 Then cboFiltros.SelectedIndex = 0
            End Set
        End Property

        ''' <summary>
        ''' Column whose cell, in the chosen row, becomes Valor.
        ''' </summary>
        Public Property Campo_Retorno As String = ""

        Public Property Columna_Esconder As String
            Get
                Return _Columna_Esconder
            End Get
            Set(ByVal value As String)
                _Columna_Esconder = value
                EsconderColumna()
            End Set
        End Property

        Public Property Valor As String = ""

        Public WriteOnly Property Datos As DataTable
            Set(ByVal value As DataTable)
                dgvDatos.DataSource = value
                EsconderColumna()
            End Set
        End Property

        ''' <summary>
        ''' Shows that rows are on their way.
        ''' </summary>
        Public WriteOnly Property Cargando As Boolean
            Set(ByVal value As Boolean)
                lblCargando.Visible = value
                Me.UseWaitCursor = value
            End Set
        End Property
#End Region

#Region "Metodos"
        Private Sub EsconderColumna()
            If _Columna_Esconder <> "" AndAlso dgvDatos.Columns.Contains(_Columna_Esconder) Then
                dgvDatos.Columns(_Columna_Esconder).Visible = False
            End If
        End Sub

        Private Sub PedirBusqueda()
            RaiseEvent Buscar(txtFiltro.Text, cboFiltros.SelectedIndex)
        End Sub

        ''' <summary>
        ''' Takes the current row's Campo_Retorno cell as Valor and closes with OK; without a row nothing happens.
        ''' </summary>
        Private Sub Aceptar()
            Dim fila As DataGridViewRow = dgvDatos.CurrentRow
            If fila Is Nothing Then Exit Sub
            Dim drv As DataRowView = TryCast(fila.DataBoundItem, DataRowView)
            If drv IsNot Nothing AndAlso drv.Row.Table.Columns.Contains(Campo_Retorno) Then
                Valor = Convert.ToString(drv.Row(Campo_Retorno))
            ElseIf dgvDatos.Columns.Contains(Campo_Retorno) Then
                Valor = Convert.ToString(fila.Cells(Campo_Retorno).Value)
            Else
                Exit Sub
            End If
            Me.DialogResult = DialogResult.OK
        End Sub
#End Region

#Region "Eventos"
        Private Sub frmBuscar_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            txtFiltro.Focus()
        End Sub

        Private Sub txtFiltro_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFiltro.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                PedirBusqueda()
            End If
        End Sub

        Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscar.Click
            PedirBusqueda()
        End Sub

        Private Sub dgvDatos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvDatos.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                Aceptar()
            End If
        End Sub

        Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
            If e.RowIndex >= 0 Then Aceptar()
        End Sub

        Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
            Aceptar()
        End Sub

        Private Sub dgvDatos_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgvDatos.DataBindingComplete
            EsconderColumna()
        End Sub

        ''' <summary>
        ''' Enter on the grid picks the row before the grid can move to the next one.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso dgvDatos.ContainsFocus Then
                Aceptar()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub frmBuscar_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            End If
        End Sub
#End Region
    End Class
End Namespace
