' Stand-in for the maker's Validaciones.clsValidacion (field rules), written from the program's callers.
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' The rules by field name (Campo) and by kind (TipodeValidacion), shared with ctrValidador.
''' Modulo names the caller's rule set; every module uses the same rules.
''' </summary>
Public Class clsValidacion

    Public Property ConError As Boolean
    Public Property Mensaje As String = ""

    ''' <summary>
    ''' Checks a bare value with the rule of Campo.
    ''' </summary>
    Public Shared Function ValidarVariable(ByVal Valor As String, ByVal Modulo As String, ByVal Campo As String) As clsValidacion
        Dim r As New clsValidacion
        r.Mensaje = Revisar(Valor, Campo, ctrValidador.TipodeValidacion.Ninguna, Nothing)
        r.ConError = r.Mensaje <> ""
        Return r
    End Function

    ''' <summary>
    ''' Returns the error message, or "" when the value passes. Seleccion is the selected index of a
    ''' ComboBox, Nothing for any other control or a bare value.
    ''' </summary>
    Friend Shared Function Revisar(ByVal Valor As String, ByVal Campo As String, ByVal Tipo As ctrValidador.TipodeValidacion, ByVal Seleccion As Integer?) As String
        Dim v As String = If(Valor, "").Trim()
        Select Case Tipo
            Case ctrValidador.TipodeValidacion.Cantidad
                Dim d As Decimal
                If Not Decimal.TryParse(v, NumberStyles.Number, CultureInfo.CurrentCulture, d) OrElse d < 0 Then
                    Return "Cantidad no válida"
                End If
            Case ctrValidador.TipodeValidacion.vbNoVacio_SoloNumeros
                If v = "" Then Return "Campo obligatorio"
                If Not Regex.IsMatch(v, "^[0-9]+$") Then Return "Solo se permiten números"
        End Select

        Select Case If(Campo, "").ToUpperInvariant()
            Case "RFCFISICA"
                If Not Regex.IsMatch(v.ToUpperInvariant(), "^[A-ZÑ&]{4}[0-9]{6}[A-Z0-9]{3}$") OrElse Not FechaValida(v.Substring(4, 6)) Then
                    Return "RFC no válido (persona física: 4 letras, fecha AAMMDD y homoclave de 3 caracteres)"
                End If
            Case "RFCMORAL"
                If Not Regex.IsMatch(v.ToUpperInvariant(), "^[A-ZÑ&]{3}[0-9]{6}[A-Z0-9]{3}$") OrElse Not FechaValida(v.Substring(3, 6)) Then
                    Return "RFC no válido (persona moral: 3 letras, fecha AAMMDD y homoclave de 3 caracteres)"
                End If
            Case "CURP"
                If Not Regex.IsMatch(v.ToUpperInvariant(), "^[A-Z][AEIOUX][A-Z]{2}[0-9]{2}(0[1-9]|1[0-2])(0[1-9]|[12][0-9]|3[01])[HM](AS|BC|BS|CC|CS|CH|CL|CM|DF|DG|GT|GR|HG|JC|MC|MN|MS|NT|NL|OC|PL|QT|QR|SP|SL|SR|TC|TS|TL|VZ|YN|ZS|NE)[B-DF-HJ-NP-TV-Z]{3}[A-Z0-9][0-9]$") Then
                    Return "CURP no válida"
                End If
            Case "EMAIL"
                ' Optional: the format is checked only when a value is given.
                If v <> "" AndAlso Not Regex.IsMatch(v, "^[A-Za-z0-9._%+-]+@[A-Za-z0-9-]+(\.[A-Za-z0-9-]+)*\.[A-Za-z]{2,}$") Then
                    Return "Correo electrónico no válido"
                End If
            Case "CP"
                If Not Regex.IsMatch(v, "^[0-9]{5}$") Then Return "Código postal no válido (5 dígitos)"
            Case "CTAPAGO"
                If Not Regex.IsMatch(v, "^[0-9]{0,4}$") Then Return "Cuenta de pago no válida (hasta 4 dígitos)"
            Case "CUENTAUG"
                If Not Regex.IsMatch(v, "^[0-9]+$") Then Return "Cuenta no válida (solo números)"
            Case "NOMBRE"
                ' A company's name (razón social) goes through this rule too, hence digits and . , & ' -.
                If v = "" Then Return "Campo obligatorio"
                If Not Regex.IsMatch(v, "^[\p{L}0-9 .,&'-]*\p{L}[\p{L}0-9 .,&'-]*$") Then Return "Nombre no válido"
            Case "APELLIDOS"
                If v = "" Then Return "Campo obligatorio"
                If Not Regex.IsMatch(v, "^[\p{L} '-]+$") Then Return "Apellido no válido (solo letras y espacios)"
            Case "CALLE", "COLONIA", "NOEXT"
                If v = "" Then Return "Campo obligatorio"
            Case "TIPOIDENTIFICACION"
                If If(Seleccion.HasValue, Seleccion.Value < 0, v = "") Then Return "Seleccione un tipo de identificación"
        End Select
        Return ""
    End Function

    Private Shared Function FechaValida(ByVal AAMMDD As String) As Boolean
        Dim f As Date
        Return Date.TryParseExact(AAMMDD, "yyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, f)
    End Function

End Class
