Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class Empleados
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Empleados"
        Me.da = accesoDatos
    End Sub

    Protected Sub CargarUno(ByVal o As Empleado, ByVal dr As DataRow)
        o.IdEmpleado = CInt(dr(Empleado.Columnas.IdEmpleado.ToString))
        o.NombreEmpleado = dr(Empleado.Columnas.NombreEmpleado.ToString).ToString
        o.IdBanco = If(IsDBNull(dr(Empleado.Columnas.IdBanco.ToString)), 0, CInt(dr(Empleado.Columnas.IdBanco.ToString)))
        o.NombreBanco = dr(Empleado.Columnas.NombreBanco.ToString).ToString
        If dr.Table.Columns.Contains(Empleado.Columnas.NroDocEmpleado.ToString) AndAlso Not IsDBNull(dr(Empleado.Columnas.NroDocEmpleado.ToString)) Then
            o.TipoDocEmpleado = dr(Empleado.Columnas.TipoDocEmpleado.ToString).ToString
            o.NroDocEmpleado = CLng(dr(Empleado.Columnas.NroDocEmpleado.ToString))
        End If
    End Sub

    ''' <summary>The employee, or an empty one when the id does not exist.</summary>
    Public Function GetUno(ByVal idEmpleado As Integer) As Empleado
        Return EjecutaConConexion(Function() CargaEntidad(Of Empleado)(New Brivitia.SqlServer.Empleados(da).Empleados_G1(idEmpleado), AddressOf CargarUno,
                                                                    Function() New Empleado, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    ''' <summary>Every employee (IdEmpleado, NombreEmpleado, IdBanco, NombreBanco), by name.</summary>
    ''' <summary>The employee with that document (type and number); an empty one where none has it.</summary>
    Public Function GetUno(ByVal tipoDocEmpleado As String, ByVal nroDocEmpleado As String) As Empleado
        Return EjecutaConConexion(Function() CargaEntidad(Of Empleado)(New Brivitia.SqlServer.Empleados(da).Empleados_G(tipoDocEmpleado, CLng(Val(nroDocEmpleado))), AddressOf CargarUno,
                                                                    Function() New Empleado, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Empleados(da).Empleados_GA())
    End Function

    ''' <summary>The collectors that take direct debits (the employees that name a bank), by name.</summary>
    Public Function GetDebitosDirectos() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Empleados(da).GetDebitosDirectos())
    End Function

    ''' <summary>The employee that the user is, as a table (no row when the user is no employee).</summary>
    Public Function GetPorUsuario(ByVal idUsuario As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Empleados(da).GetPorUsuario(idUsuario))
    End Function

    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Empleados(da).GetPorNombreExacto(nombre))
    End Function

    ''' <summary>The id of the first collector (employee of type Cobrador), or 0 when there is none.</summary>
    Public Function GetTop1Cobrador() As Integer
        Return EjecutaConConexion(Function() CInt(If(New SqlServer.Comunes(da).ExecuteScalar("SELECT MIN(IdEmpleado) FROM Empleados WHERE TipoEmpleado = '" & Brivitia.Entidades.Publicos.TiposEmpleados.Cobrador.ToString() & "'"), 0)))
    End Function

End Class
