' Stand-in for the maker's Tools.Tools module (helpers), written from the program's callers.
Imports System.IO
Imports System.Reflection

Public Module Tools

#Region "Conversiones"
    ''' <summary>
    ''' An array becomes one row per element, with one column per public property of the array's
    ''' element type; any other object becomes a one-row table of its own properties.
    ''' </summary>
    Public Function ConvertToDataTable(ByVal obj As Object) As DataTable
        Dim arreglo As Array = TryCast(obj, Array)
        Dim props() As PropertyInfo
        If arreglo IsNot Nothing Then
            props = arreglo.GetType().GetElementType().GetProperties()
        Else
            props = obj.GetType().GetProperties()
        End If
        Dim dt As New DataTable
        For Each prop As PropertyInfo In props
            Dim tipo As Type = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
            dt.Columns.Add(prop.Name, tipo)
        Next
        If arreglo IsNot Nothing Then
            For Each elemento In arreglo
                AgregarFila(props, dt, elemento)
            Next
        Else
            AgregarFila(props, dt, obj)
        End If
        Return dt
    End Function

    Private Sub AgregarFila(ByVal props() As PropertyInfo, ByVal dt As DataTable, ByVal obj As Object)
        Dim dr As DataRow = dt.NewRow
        For Each prop As PropertyInfo In props
            Dim v As Object = prop.GetValue(obj, Nothing)
            dr(prop.Name) = If(v, DBNull.Value)
        Next
        dt.Rows.Add(dr)
    End Sub
#End Region

#Region "Archivos"
    ''' <summary>
    ''' Writes the bytes to Ruta, creating its folder first.
    ''' </summary>
    Public Sub ConstruyeArchivo(ByVal Ruta As String, ByVal Bytes() As Byte)
        Dim carpeta As String = Path.GetDirectoryName(Ruta)
        If carpeta <> "" AndAlso Not Directory.Exists(carpeta) Then
            Directory.CreateDirectory(carpeta)
        End If
        File.WriteAllBytes(Ruta, Bytes)
    End Sub
#End Region

#Region "MessageBoxSucces"
    ''' <summary>
    ''' Small success dialog: the message and an Aceptar button that closes it with OK.
    ''' </summary>
    Public Class MessageBoxSucces
        Inherits Form

        Friend WithEvents lblMensaje As Label
        Friend WithEvents btnAceptar As Button

        Public Sub New(ByVal Mensaje As String)
            Me.lblMensaje = New Label()
            Me.btnAceptar = New Button()
            Me.SuspendLayout()
            Me.lblMensaje.Dock = DockStyle.Fill
            Me.lblMensaje.Name = "lblMensaje"
            Me.lblMensaje.Font = New Font("Arial", 11.0!, FontStyle.Bold)
            Me.lblMensaje.ForeColor = Color.SeaGreen
            Me.lblMensaje.TextAlign = ContentAlignment.MiddleCenter
            Me.lblMensaje.Text = Mensaje
            Me.btnAceptar.Dock = DockStyle.Bottom
            Me.btnAceptar.Name = "btnAceptar"
            Me.btnAceptar.Text = "Aceptar"
            Me.btnAceptar.DialogResult = DialogResult.OK
            Me.AcceptButton = Me.btnAceptar
            Me.BackColor = Color.White
            Me.ClientSize = New Size(320, 110)
            Me.Controls.Add(Me.lblMensaje)
            Me.Controls.Add(Me.btnAceptar)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "MessageBoxSucces"
            Me.ShowInTaskbar = False
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Text = "Éxito"
            Me.ResumeLayout(False)
        End Sub
    End Class
#End Region

End Module
