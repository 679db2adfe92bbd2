' Stand-in for the maker's RG.Functions.FConverts (conversions), written from the program's callers.
Imports System.IO

Namespace Functions
    Public Class FConverts
        ''' <summary>
        ''' Reads the XML text into a DataSet and returns its table number Indice.
        ''' </summary>
        Public Shared Function XmltoDT(ByVal Xml As String, ByVal Indice As Integer) As DataTable
            Dim ds As New DataSet
            Using sr As New StringReader(Xml)
                ds.ReadXml(sr)
            End Using
            ' A document without rows reads as no table: an empty one is returned.
            Return If(Indice < ds.Tables.Count, ds.Tables(Indice), New DataTable)
        End Function
    End Class
End Namespace
