Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Ingreso al sistema y permisos: qué funciones (menú, pantallas, permisos) conceden al usuario
''' los roles que tiene en una sucursal.
''' </summary>
Public Class Usuarios
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Usuarios"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' True si el usuario existe, está activo y la clave es la suya.
    ''' </summary>
    Public Function EsValido(ByVal usuario As String, ByVal password As String) As Boolean
        Dim dt As DataTable = EjecutaConConexion(Function() New SqlServer.Usuarios(da).Usuarios_G1(usuario))
        If dt.Rows.Count = 0 Then Return False
        Dim dr As DataRow = dt.Rows(0)
        Return CBool(dr("Activo")) AndAlso String.Equals(dr("Clave").ToString(), password, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' El usuario con la sucursal de esta instalación (la marcada EstoyAca), para Usuario.Actual.
    ''' </summary>
    Public Function GetUno(ByVal usuario As String) As Usuario
        Return EjecutaConConexion(
            Function()
                Return CargaEntidad(New SqlServer.Usuarios(da).Usuarios_G1(usuario),
                                    Sub(o As Usuario, dr As DataRow)
                                        o.Id = dr("Id").ToString()
                                        o.Nombre = dr("Id").ToString()
                                        If Not IsDBNull(dr("NivelAutorizacion")) Then o.NivelAutorizacion = CShort(dr("NivelAutorizacion"))
                                        o.Sucursal = New Sucursales(da).EstoyEn(False)
                                        o.Sucursal.Usuario = o.Nombre
                                        o.Usuario = o.Nombre
                                    End Sub,
                                    Function() New Usuario,
                                    AccionesSiNoExisteRegistro.Excepcion,
                                    Function() "No existe el usuario " & usuario & ".")
            End Function)
    End Function

    ''' <summary>
    ''' Las funciones que el usuario tiene en la sucursal bajo padre (Nothing: las de primer
    ''' nivel), con Id, Nombre, EsMenu, Descripcion, Enabled, Visible, EsBoton, Archivo, Pantalla e Icono.
    ''' </summary>
    Public Function ObtenerFunciones(ByVal usuario As String, ByVal idSucursal As Integer, ByVal padre As String) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Usuarios(da).Funciones_GPorUsuario(usuario, idSucursal, padre))
    End Function

    ''' <summary>
    ''' True si alguno de los roles del usuario en la sucursal le concede la función.
    ''' </summary>
    Public Function TienePermisos(ByVal usuario As String, ByVal idSucursal As Integer, ByVal funcion As String) As Boolean
        Return EjecutaConConexion(Function() New SqlServer.Usuarios(da).Funciones_GPorUsuarioYFuncion(usuario, idSucursal, funcion)).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Los usuarios con su Id en la columna Usuario.
    ''' </summary>
    Public Function GetTodos() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Usuarios(da).Usuarios_GTodos())
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Usuarios(da).Usuarios_GA())
    End Function

End Class
