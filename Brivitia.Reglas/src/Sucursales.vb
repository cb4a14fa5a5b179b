Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Sucursales. cargaRelacionados carga también la localidad completa; si no, sólo su Id.
''' </summary>
Public Class Sucursales
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Sucursales"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' La sucursal de esta instalación (EstoyAca).
    ''' </summary>
    Public Function EstoyEn(ByVal cargaRelacionados As Boolean) As Sucursal
        ' EstoyEn, GetSoyLaCentral and GetUna differ only in the query handed to Cargar and in the
        ' error text. Each passes AccionesSiNoExisteRegistro.Excepcion, so a missing row is an
        ' error carrying that text.
        Return Cargar(Function(s) s.Sucursales_GEstoyAca(), cargaRelacionados, Function() "No hay ninguna sucursal marcada como la de esta instalación.")
    End Function

    ''' <summary>
    ''' La casa central (SoyLaCentral).
    ''' </summary>
    Public Function GetSoyLaCentral(ByVal cargaRelacionados As Boolean) As Sucursal
        Return Cargar(Function(s) s.Sucursales_GSoyLaCentral(), cargaRelacionados, Function() "No hay ninguna sucursal marcada como la central.")
    End Function

    Public Function GetUna(ByVal idSucursal As Integer, ByVal cargaRelacionados As Boolean) As Sucursal
        Return Cargar(Function(s) s.Sucursales_G1(idSucursal), cargaRelacionados, Function() "No existe la sucursal " & idSucursal & ".")
    End Function

    Private Function Cargar(ByVal consulta As Func(Of SqlServer.Sucursales, DataTable), ByVal cargaRelacionados As Boolean, ByVal mensaje As Func(Of String)) As Sucursal
        Return EjecutaConConexion(
            Function()
                Dim sql As New SqlServer.Sucursales(da)
                ' The query and any Localidades lookup use the same da inside EjecutaConConexion.
                ' mensaje is passed as a function, so its text is built only if CargaEntidad asks
                ' for it.
                Return CargaEntidad(consulta(sql), Sub(o As Sucursal, dr As DataRow) CargarUno(o, dr, cargaRelacionados),
                                    Function() New Sucursal, AccionesSiNoExisteRegistro.Excepcion, mensaje)
            End Function)
    End Function

    Private Sub CargarUno(ByVal o As Sucursal, ByVal dr As DataRow, ByVal cargaRelacionados As Boolean)
        o.Id = CInt(dr("IdSucursal"))
        ' Id and IdSucursal both receive the key.
        o.IdSucursal = o.Id
        ' Nullable columns are read only when not DBNull, so the entity keeps its default for
        ' them, e.g. IdEmpresa stays unset.
        If Not IsDBNull(dr("IdEmpresa")) Then o.IdEmpresa = CInt(dr("IdEmpresa"))
        o.Nombre = dr("Nombre").ToString()
        o.Direccion = dr("Direccion").ToString()
        o.Telefono = dr("Telefono").ToString()
        o.Correo = dr("Correo").ToString()
        If Not IsDBNull(dr("FechaInicioActiv")) Then o.FechaInicioActiv = CDate(dr("FechaInicioActiv"))
        ' EstoyAca and SoyLaCentral have no DBNull check, so a null there fails in CBool.
        o.EstoyAca = CBool(dr("EstoyAca"))
        o.SoyLaCentral = CBool(dr("SoyLaCentral"))
        If Not IsDBNull(dr("IdSucursalAsociada")) Then o.IdSucursalAsociada = CInt(dr("IdSucursalAsociada"))
        If Not IsDBNull(dr("ColorSucursal")) Then o.ColorSucursal = CInt(dr("ColorSucursal"))
        If Not IsDBNull(dr("IdLocalidad")) Then
            If cargaRelacionados Then
                ' With cargaRelacionados, each sucursal costs one more query, which fetches the
                ' whole Localidad through Localidades on the same da.
                o.Localidad = New Localidades(da).GetUna(CInt(dr("IdLocalidad")))
            Else
                ' Otherwise only the id is set on the Localidad the Sucursal already holds, which
                ' relies on that object existing.
                o.Localidad.IdLocalidad = CInt(dr("IdLocalidad"))
            End If
        End If
    End Sub

End Class
