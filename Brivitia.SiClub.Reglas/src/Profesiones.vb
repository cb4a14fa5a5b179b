Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades

''' <summary>
''' Professions of the members (table Profesiones).
''' </summary>
Public Class Profesiones
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Builds its own DataAccess. Socios.ImportarSocios creates Profesiones this way, so those
    ''' lookups do not use the import's DataAccess.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Profesiones"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' CType throws when entidad is not a Profesion. The IdProfesion stored is the one already set
    ''' on the entity, since nothing here assigns it.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As Profesion = CType(entidad, Profesion)
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_I(o.IdProfesion, o.NombreProfesion))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As Profesion = CType(entidad, Profesion)
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_U(o.IdProfesion, o.NombreProfesion))
    End Sub

    ''' <summary>
    ''' Only IdProfesion is used to delete.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As Profesion = CType(entidad, Profesion)
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_D(o.IdProfesion))
    End Sub

    ''' <summary>
    ''' entidad.Valor is converted to text, so a Nothing value throws.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Profesiones(da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_GA())
    End Function

    ''' <summary>The profession; an unknown id throws.</summary>
    Public Function GetUno(ByVal idProfesion As Integer) As Profesion
        ' IdProfesion is read with CInt, so a null Id throws, while a null NombreProfesion becomes
        ' an empty string. Socios.CargarUno calls this only when the member row has an
        ' IdProfesion.
        Return EjecutaConConexion(Function() CargaEntidad(Of Profesion)(New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_G1(idProfesion),
                                            Sub(o, dr)
                                                o.IdProfesion = CInt(dr(Profesion.Columnas.IdProfesion.ToString))
                                                o.NombreProfesion = dr(Profesion.Columnas.NombreProfesion.ToString).ToString
                                            End Sub, Function() New Profesion, AccionesSiNoExisteRegistro.Vacio,
                                            Function() String.Format("No existe la Profesion con Id {0}", idProfesion)))
    End Function

    ''' <summary>
    ''' Socios.ImportarSocios takes Rows(0) of this result, so it fails when no profession matches
    ''' the name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Profesiones(da).GetPorNombre(nombre))
    End Function

    ''' <summary>
    ''' Insertar does not call this. A caller that wants a new Id computes it from this value
    ''' itself.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Profesiones(da).Profesiones_GetIdMaximo())
    End Function

End Class
