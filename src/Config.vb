''' <summary>
''' Simple data holders: a reports path, and a folio with a numeric client.
''' </summary>
Public Class Config

    Public Property RutaReportes As String

End Class

Public Class Referencia

    Public Property Folio As String
    Public Property Cliente As Integer

End Class
