' Stand-in for the maker's RG.Controls.usrCollapsePanel (collapsible titled panel), written from the program's callers.
Namespace Controls
    Public Class usrCollapsePanel

        Public Enum Tipo_Estilo
            Default_1
        End Enum

        Private _Colapsado As Boolean = False
        Private _Contenido As Control

        Public Sub New()
            InitializeComponent()
        End Sub

#Region "Propiedades"
        Public Property Titulo As String
            Get
                Return lblTitulo.Text
            End Get
            Set(ByVal value As String)
                lblTitulo.Text = value
            End Set
        End Property

        ''' <summary>
        ''' True leaves only the header: the panel shrinks to it and clips the body.
        ''' </summary>
        Public Property Panel_Colapsado As Boolean
            Get
                Return _Colapsado
            End Get
            Set(ByVal value As Boolean)
                _Colapsado = value
                AjustarAltura()
            End Set
        End Property

        Public Property ColorFondo As Color
            Get
                Return lblTitulo.BackColor
            End Get
            Set(ByVal value As Color)
                lblTitulo.BackColor = value
            End Set
        End Property

        Public Property ColorLetra As Color
            Get
                Return lblTitulo.ForeColor
            End Get
            Set(ByVal value As Color)
                lblTitulo.ForeColor = value
            End Set
        End Property

        Public Property FuenteLetra As Font
            Get
                Return lblTitulo.Font
            End Get
            Set(ByVal value As Font)
                lblTitulo.Font = value
            End Set
        End Property

        Public Property Estilo As Tipo_Estilo = Tipo_Estilo.Default_1
#End Region

#Region "Metodos"
        ''' <summary>
        ''' Places c in the body, docked to its top; the panel grows to its height when expanded.
        ''' </summary>
        Public Sub AgregarControl(ByVal c As Control)
            If _Contenido IsNot Nothing Then RemoveHandler _Contenido.SizeChanged, AddressOf Contenido_SizeChanged
            pnlCuerpo.Controls.Clear()
            _Contenido = c
            c.Dock = DockStyle.Top
            pnlCuerpo.Controls.Add(c)
            AddHandler c.SizeChanged, AddressOf Contenido_SizeChanged
            AjustarAltura()
        End Sub

        Private Sub AjustarAltura()
            Dim alto As Integer = lblTitulo.Height
            If Not _Colapsado AndAlso _Contenido IsNot Nothing Then alto += _Contenido.Height
            Me.Height = alto
        End Sub

        Private Sub Contenido_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
            AjustarAltura()
        End Sub

        Private Sub lblTitulo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblTitulo.Click
            Panel_Colapsado = Not Panel_Colapsado
        End Sub
#End Region
    End Class
End Namespace
