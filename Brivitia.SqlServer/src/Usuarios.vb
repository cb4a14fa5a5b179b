Imports Brivitia.Datos

''' <summary>
''' SQL de usuarios, roles y funciones (menú). Un usuario tiene roles por sucursal
''' (UsuariosRoles) y cada rol concede funciones (RolesFunciones).
''' </summary>
Public Class Usuarios
    Inherits Comunes

    Private Const FuncionesDelUsuario As String =
        "SELECT RF.IdFuncion FROM RolesFunciones RF" &
        " INNER JOIN UsuariosRoles UR ON UR.IdRol = RF.IdRol" &
        " WHERE UPPER(UR.IdUsuario) = UPPER(@usuario) AND UR.IdSucursal = @idSucursal"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Usuarios_G1(ByVal usuario As String) As DataTable
        Return Consultar(_da, "SELECT Id, Nombre, Clave, Activo, NivelAutorizacion FROM Usuarios WHERE UPPER(Id) = UPPER(@usuario)",
                         "@usuario", usuario)
    End Function

    Public Function Usuarios_GA() As DataTable
        Return GetDataTable("SELECT Id, Nombre, Activo, NivelAutorizacion FROM Usuarios ORDER BY Nombre")
    End Function

    Public Function Usuarios_GTodos() As DataTable
        Return GetDataTable("SELECT Id AS Usuario, Nombre FROM Usuarios ORDER BY Id")
    End Function

    ''' <summary>
    ''' Las funciones que los roles del usuario le conceden en la sucursal, hijas de padre
    ''' (las de primer nivel si padre es Nothing), en el orden de Posicion.
    ''' </summary>
    Public Function Funciones_GPorUsuario(ByVal usuario As String, ByVal idSucursal As Integer, ByVal padre As String) As DataTable
        Dim sql As String = "SELECT F.Id, F.Nombre, F.EsMenu, F.Descripcion, F.Enabled, F.Visible, F.EsBoton, F.Archivo, F.Pantalla, F.Icono" &
                            " FROM Funciones F" &
                            " WHERE F.Id IN (" & FuncionesDelUsuario & ")" &
                            If(padre Is Nothing, " AND F.IdPadre IS NULL", " AND F.IdPadre = @padre") &
                            " ORDER BY F.Posicion, F.Id"
        Return Consultar(_da, sql, "@usuario", usuario, "@idSucursal", idSucursal, "@padre", padre)
    End Function

    Public Function Funciones_GPorUsuarioYFuncion(ByVal usuario As String, ByVal idSucursal As Integer, ByVal funcion As String) As DataTable
        Return Consultar(_da, "SELECT F.Id FROM Funciones F WHERE F.Id = @funcion AND F.Id IN (" & FuncionesDelUsuario & ")",
                         "@funcion", funcion, "@usuario", usuario, "@idSucursal", idSucursal)
    End Function

End Class
