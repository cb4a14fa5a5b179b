Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' Writes and lists the branches (table Sucursales) for Dominios' rules. A new branch belongs to
''' the company of the branches already there.
''' </summary>
Public Class Sucursales
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one branch using the caller's IdSucursal. The values travel to EjecutarConParametros
    ''' as name and value pairs, so they are sent as parameters rather than spliced into the SQL
    ''' text.
    ''' </summary>
    Public Sub Sucursales_I(ByVal IdSucursal As Integer, ByVal Nombre As String, ByVal Direccion As String, ByVal IdLocalidad As Integer, ByVal Telefono As String, ByVal Correo As String,
                            ByVal FechaInicioActiv As Date, ByVal EstoyAca As Boolean, ByVal SoyLaCentral As Boolean, ByVal IdSucursalAsociada As Integer, ByVal ColorSucursal As Integer)
        ' An INSERT SELECT using MIN with no GROUP BY yields exactly one row even on an empty
        ' table, so one branch row is inserted. COALESCE gives the first branch IdEmpresa 1, and
        ' each later branch takes the smallest IdEmpresa already present.
        EjecutarConParametros(_da, "INSERT INTO Sucursales (IdSucursal, IdEmpresa, Nombre, Direccion, IdLocalidad, Telefono, Correo, FechaInicioActiv, EstoyAca, SoyLaCentral, IdSucursalAsociada, ColorSucursal)" &
                              " SELECT @IdSucursal, COALESCE(MIN(IdEmpresa), 1), @Nombre, @Direccion, @IdLocalidad, @Telefono, @Correo, @FechaInicioActiv, @EstoyAca, @SoyLaCentral, @IdSucursalAsociada, @ColorSucursal FROM Sucursales",
                              "@IdSucursal", IdSucursal, "@Nombre", Nombre, "@Direccion", Direccion, "@IdLocalidad", IdLocalidad, "@Telefono", Telefono, "@Correo", Correo,
                              "@FechaInicioActiv", FechaInicioActiv, "@EstoyAca", EstoyAca, "@SoyLaCentral", SoyLaCentral, "@IdSucursalAsociada", IdSucursalAsociada, "@ColorSucursal", ColorSucursal)
    End Sub

    Public Sub Sucursales_U(ByVal IdSucursal As Integer, ByVal Nombre As String, ByVal Direccion As String, ByVal IdLocalidad As Integer, ByVal Telefono As String, ByVal Correo As String,
                            ByVal FechaInicioActiv As Date, ByVal EstoyAca As Boolean, ByVal SoyLaCentral As Boolean, ByVal IdSucursalAsociada As Integer, ByVal ColorSucursal As Integer)
        ' IdEmpresa is not in the SET, so an update keeps the company chosen at insert time;
        ' IdSucursal only selects the row.
        EjecutarConParametros(_da, "UPDATE Sucursales SET Nombre = @Nombre, Direccion = @Direccion, IdLocalidad = @IdLocalidad, Telefono = @Telefono, Correo = @Correo, FechaInicioActiv = @FechaInicioActiv," &
                              " EstoyAca = @EstoyAca, SoyLaCentral = @SoyLaCentral, IdSucursalAsociada = @IdSucursalAsociada, ColorSucursal = @ColorSucursal WHERE IdSucursal = @IdSucursal",
                              "@Nombre", Nombre, "@Direccion", Direccion, "@IdLocalidad", IdLocalidad, "@Telefono", Telefono, "@Correo", Correo, "@FechaInicioActiv", FechaInicioActiv,
                              "@EstoyAca", EstoyAca, "@SoyLaCentral", SoyLaCentral, "@IdSucursalAsociada", IdSucursalAsociada, "@ColorSucursal", ColorSucursal, "@IdSucursal", IdSucursal)
    End Sub

    Public Sub Sucursales_D(ByVal IdSucursal As Integer)
        ' Removes only the Sucursales row that has this IdSucursal.
        EjecutarConParametros(_da, "DELETE FROM Sucursales WHERE IdSucursal = @IdSucursal", "@IdSucursal", IdSucursal)
    End Sub

    Public Function Sucursales_GA() As DataTable
        ' Returns all columns of every branch, sorted by Nombre.
        Return GetDataTable("SELECT S.* FROM Sucursales S ORDER BY S.Nombre")
    End Function

End Class
