' Holds application-wide state as module fields, and reflection helpers that turn objects into
' DataTables. Both ConvertToDataTable overloads read public properties. They build one typed
' column per property through CreateDataTable, then add rows through FillData: one per array
' element, or a single row for one object.
Option Explicit On

Imports System.Reflection

Module modGlobal
    Public cfg As New Config
    Public LetraFolio As String = ""
    Public NumeroEstacion As Integer = 0
    Public BitTodasLetras As Boolean?

    Public PantallaSaldos As Boolean
    Public PantallaReporte As Boolean
    Public PantallaPoliza As Boolean
    Public PantallaClientes As Boolean
    Public PantallaReimpresion As Boolean
    Public PantallaCatGposMayores As Boolean
    Public PantallaCatGpoFact As Boolean
    Public PantallaCatLayout As Boolean
    Public PantallaFact As Boolean
    Public PantallaExtractor As Boolean
    Public PantallaFacturasRealizadas As Boolean

    Public SeleccionSaldos As Boolean
    Public SeleccionReporte As Boolean
    Public SeleccionPoliza As Boolean
    Public SeleccionClientes As Boolean
    Public SeleccionReimpresion As Boolean
    Public SeleccionCatGposMayores As Boolean
    Public SeleccionCatGpoFact As Boolean
    Public SeleccionCatLayout As Boolean
    Public SeleccionFacturacion As Boolean
    Public SeleccionExtractor As Boolean
    Public SeleccionPanatallaFacturasRealizadas As Boolean

    Public Function ConvertToDataTable(ByVal array() As Object) As DataTable
        ' Columns come from the array's declared element type, not from its items, so an Object()
        ' array yields no columns even when its items have properties.
        Dim obtieneProps() As PropertyInfo = array.GetType().GetElementType().GetProperties()

        Dim dTable As DataTable = CreateDataTable(obtieneProps)

        ' Nothing converts to 0 here, so an empty array returns a table with columns and no rows.
        If array.Length <> Nothing Then
            For Each obj In array
                FillData(obtieneProps, dTable, obj)
            Next
        End If

        Return dTable
    End Function

    ''' <summary>
    ''' Uses the runtime type of obj, so the table has one column per public property and exactly
    ''' one row.
    ''' </summary>
    Public Function ConvertToDataTable(ByVal obj As Object)
        Dim obtieneProps() As PropertyInfo = obj.GetType().GetProperties()
        Dim dTable As DataTable
        dTable = CreateDataTable(obtieneProps)
        FillData(obtieneProps, dTable, obj)

        Return dTable
    End Function

    Private Function CreateDataTable(ByVal propiedades() As PropertyInfo)
        Dim dt As New DataTable
        Dim col As DataColumn
        For Each prop As PropertyInfo In propiedades
            col = New DataColumn
            col.ColumnName = prop.Name
            ' DataColumn.DataType rejects Nullable property types, so the underlying type is used.
            col.DataType = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
            dt.Columns.Add(col)
        Next

        Return dt
    End Function

    Private Sub FillData(ByVal Propiedades() As PropertyInfo, ByRef dt As DataTable, ByVal obj As Object)
        Dim dr As DataRow
        dr = dt.NewRow
        For Each prop As PropertyInfo In Propiedades
            ' A property returning Nothing is stored as DBNull.Value, which a DataRow accepts for
            ' any column type.
            dr(prop.Name) = If(prop.GetValue(obj, Nothing), DBNull.Value)
        Next
        dt.Rows.Add(dr)
    End Sub

End Module
