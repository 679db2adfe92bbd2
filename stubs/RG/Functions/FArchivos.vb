' Stand-in for the maker's RG.Functions.FArchivos (file helpers), written from the program's callers.
Imports System.IO
Imports System.Text

Namespace Functions
    Public Class FArchivos
        ''' <summary>
        ''' Writes each item of Lineas as one line of a UTF-8 text file, creating its folder first.
        ''' </summary>
        Public Sub Guardar_Archivo_Utf8(ByVal Lineas As ArrayList, ByVal Ruta As String)
            Dim carpeta As String = Path.GetDirectoryName(Ruta)
            If carpeta <> "" AndAlso Not Directory.Exists(carpeta) Then
                Directory.CreateDirectory(carpeta)
            End If
            Using sw As New StreamWriter(Ruta, False, New UTF8Encoding(False))
                For Each linea In Lineas
                    sw.WriteLine(Convert.ToString(linea))
                Next
            End Using
        End Sub
    End Class
End Namespace
