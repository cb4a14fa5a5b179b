Imports Brivitia.Datos

''' <summary>
''' Rules of the purchases (supplier vouchers) and of the sharing out of their expenses over the
''' common areas of a complex. A program adds its own sharing (by rack, by share...) by inheriting.
''' </summary>
Public Class Compras
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Compras"
        da = accesoDatos
    End Sub

    ''' <summary>The table of the expenses by common area: the area, whether it is a shed and which, and its amounts.</summary>
    Public Shared Function CreaTablaExpensasAreaComun() As DataTable
        Dim dt As New DataTable("ExpensasAreaComun")
        dt.Columns.Add(Entidades.AreaComun.Columnas.IdAreaComun.ToString(), GetType(String))
        dt.Columns.Add(Entidades.AreaComun.Columnas.NombreAreaComun.ToString(), GetType(String))
        dt.Columns.Add("nave", GetType(Boolean))
        dt.Columns.Add(Entidades.AreaComun.Columnas.IdNave.ToString(), GetType(Short))
        dt.Columns.Add("importe", GetType(Decimal))
        dt.Columns.Add("importeTasaMunicipal", GetType(Decimal))
        Return dt
    End Function

    ''' <summary>How the voucher is shared out over the common areas (one row per area, with the amount in "importe").</summary>
    Public Function GetExpensas(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                ByVal numeroComprobante As Long, ByVal idProveedor As Long) As DataTable
        Dim dt As DataTable = CreaTablaExpensasAreaComun()
        For Each dr As DataRow In New SqlServer.ComprasDistribucionExpensas(da).GetPorComprobante(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, idProveedor).Rows
            Dim nuevo As DataRow = GetDrExpensasAreaComun(dt, dr)
            nuevo("importe") = CDec(nuevo("importe")) + CDec(dr("Importe"))
        Next
        Return dt
    End Function

    ''' <summary>The expenses by common area that a voucher's sharing gives, one row per area, amounts added up.</summary>
    Public Function CalculoExpensasAreasComunes(ByVal dtExpensas As DataTable) As DataTable
        Dim dt As DataTable = CreaTablaExpensasAreaComun()
        For Each dr As DataRow In dtExpensas.Rows
            Dim nuevo As DataRow = GetDrExpensasAreaComun(dt, dr)
            nuevo("importe") = CDec(nuevo("importe")) + CDec(dr("importe"))
            If dr.Table.Columns.Contains("importeTasaMunicipal") AndAlso Not IsDBNull(dr("importeTasaMunicipal")) Then
                nuevo("importeTasaMunicipal") = CDec(nuevo("importeTasaMunicipal")) + CDec(dr("importeTasaMunicipal"))
            End If
        Next
        Return dt
    End Function

    ''' <summary>The row of the area of dr in dt, added with no amounts when dt does not hold it yet.</summary>
    Public Function GetDrExpensasAreaComun(ByVal dt As DataTable, ByVal dr As DataRow) As DataRow
        Dim idArea As String = dr(Entidades.AreaComun.Columnas.IdAreaComun.ToString()).ToString()
        For Each fila As DataRow In dt.Rows
            If fila(Entidades.AreaComun.Columnas.IdAreaComun.ToString()).ToString() = idArea Then Return fila
        Next
        Dim nuevo As DataRow = dt.NewRow()
        nuevo(Entidades.AreaComun.Columnas.IdAreaComun.ToString()) = idArea
        nuevo(Entidades.AreaComun.Columnas.NombreAreaComun.ToString()) = dr(Entidades.AreaComun.Columnas.NombreAreaComun.ToString())
        nuevo("nave") = Not IsDBNull(dr("nave")) AndAlso CBool(dr("nave"))
        nuevo(Entidades.AreaComun.Columnas.IdNave.ToString()) = dr(Entidades.AreaComun.Columnas.IdNave.ToString())
        nuevo("importe") = 0D
        nuevo("importeTasaMunicipal") = 0D
        dt.Rows.Add(nuevo)
        Return nuevo
    End Function

End Class
