Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Sucursales.
''' </summary>
Public Class Sucursales
    Inherits Comunes

    ''' <summary>
    ''' This column set is shared by all three reads, so they return the same shape.
    ''' </summary>
    Private Const Columnas As String = "SELECT S.IdSucursal, S.IdEmpresa, S.Nombre, S.Direccion, S.IdLocalidad, S.Telefono, S.Correo," &
                                       " S.FechaInicioActiv, S.EstoyAca, S.SoyLaCentral, S.IdSucursalAsociada, S.ColorSucursal FROM Sucursales S"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Sucursales_G1(ByVal idSucursal As Integer) As DataTable
        Return Consultar(_da, Columnas & " WHERE S.IdSucursal = @id", "@id", idSucursal)
    End Function

    Public Function Sucursales_GEstoyAca() As DataTable
        ' The flag value is a literal because it never changes. Sorting by IdSucursal means that
        ' when several rows are flagged, the first row is the lowest id.
        Return GetDataTable(Columnas & " WHERE S.EstoyAca = 1 ORDER BY S.IdSucursal")
    End Function

    Public Function Sucursales_GSoyLaCentral() As DataTable
        ' Works like Sucursales_GEstoyAca but on the SoyLaCentral flag. More than one branch may
        ' come back, lowest id first.
        Return GetDataTable(Columnas & " WHERE S.SoyLaCentral = 1 ORDER BY S.IdSucursal")
    End Function

End Class
