' Stand-in for the maker's Validaciones.ctrValidador (form field validator), written from the program's callers.
Imports System.ComponentModel

''' <summary>
''' Keeps a rule per control and marks failing controls with an ErrorProvider. With Validar_al_Final
''' False each control is checked as it loses focus; ValidarTodo checks them all.
''' </summary>
Public Class ctrValidador
    Inherits Component

    Public Enum TipodeValidacion
        Ninguna = 0
        Cantidad
        vbNoVacio_SoloNumeros
    End Enum

    Private Class Regla
        Public Campo As String
        Public Tipo As TipodeValidacion
    End Class

    Private ReadOnly _Reglas As New Dictionary(Of Control, Regla)
    Private ReadOnly _Errores As New HashSet(Of Control)
    Private ReadOnly _Marcas As New ErrorProvider()

    Public Sub New()
        _Marcas.BlinkStyle = ErrorBlinkStyle.NeverBlink
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' Names the caller's rule set; every module uses the same rules.
    ''' </summary>
    Public Property Modulo As String = ""

    ''' <summary>
    ''' True: controls are checked only by ValidarTodo. False: each control is also checked when it loses focus.
    ''' </summary>
    Public Property Validar_al_Final As Boolean

    Public ReadOnly Property HayErrores As Boolean
        Get
            Return _Errores.Count > 0
        End Get
    End Property
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Registers Control with the rule of Campo and/or Tipo. The eight flags' meaning is not known and
    ''' they change nothing.
    ''' </summary>
    Public Sub AgregarControl_a_Validar(ByVal Control As Control, Optional ByVal Campo As String = "", Optional ByVal Tipo As TipodeValidacion = 0,
                                        Optional ByVal b1 As Boolean = False, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = False,
                                        Optional ByVal b4 As Boolean = False, Optional ByVal b5 As Boolean = False, Optional ByVal b6 As Boolean = False,
                                        Optional ByVal b7 As Boolean = False, Optional ByVal b8 As Boolean = False)
        QuitaControl_a_Validar(Control)
        _Reglas(Control) = New Regla With {.Campo = Campo, .Tipo = Tipo}
        AddHandler Control.Validating, AddressOf Control_Validating
    End Sub

    Public Sub QuitaControl_a_Validar(ByVal Control As Control)
        If _Reglas.Remove(Control) Then
            RemoveHandler Control.Validating, AddressOf Control_Validating
        End If
        Marcar(Control, "")
    End Sub

    ''' <summary>
    ''' Checks every registered control, marks the failing ones and sets HayErrores.
    ''' </summary>
    Public Sub ValidarTodo()
        For Each c In _Reglas.Keys
            Validar(c)
        Next
    End Sub

    Public Sub LimpiarValidaciones()
        For Each c In _Errores.ToArray()
            Marcar(c, "")
        Next
        _Marcas.Clear()
    End Sub

    Private Sub Validar(ByVal c As Control)
        Dim r As Regla = _Reglas(c)
        Dim cbo As ComboBox = TryCast(c, ComboBox)
        Marcar(c, clsValidacion.Revisar(c.Text, r.Campo, r.Tipo, If(cbo Is Nothing, CType(Nothing, Integer?), cbo.SelectedIndex)))
    End Sub

    Private Sub Marcar(ByVal c As Control, ByVal Mensaje As String)
        If Mensaje = "" Then
            _Errores.Remove(c)
        Else
            _Errores.Add(c)
        End If
        _Marcas.SetError(c, Mensaje)
    End Sub

    Private Sub Control_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        If Not Validar_al_Final AndAlso _Reglas.ContainsKey(sender) Then Validar(sender)
    End Sub
#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then _Marcas.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
