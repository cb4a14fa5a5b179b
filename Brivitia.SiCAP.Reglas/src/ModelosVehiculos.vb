Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Datos

''' <summary>
''' Vehicle models of each make: the list and detail screens, the model combo of a vehicle (by make) and the
''' model of a vehicle read with it.
''' </summary>
Public Class ModelosVehiculos
    Inherits Base

    Public Sub New()
        ' The parameterless constructor delegates here with a new DataAccess, so both constructors
        ' set NombreEntidad and da the same way.
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "ModelosVehiculos"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        Dim o As ModeloVehiculo = CType(entidad, ModeloVehiculo)
        ' The cast runs before the lambda is built, so an entity that is not a ModeloVehiculo
        ' fails before any data call. The SqlServer object is created inside the lambda, only when
        ' it runs. MarcaVehiculo must not be Nothing, since its id is read.
        EjecutaConTransaccion(Sub() Call New SqlServer.ModelosVehiculos(da).ModelosVehiculos_I(o.IdModeloVehiculo, o.NombreModeloVehiculo, o.MarcaVehiculo.IdMarcaVehiculo))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        Dim o As ModeloVehiculo = CType(entidad, ModeloVehiculo)
        EjecutaConTransaccion(Sub() Call New SqlServer.ModelosVehiculos(da).ModelosVehiculos_U(o.IdModeloVehiculo, o.NombreModeloVehiculo, o.MarcaVehiculo.IdMarcaVehiculo))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        Dim o As ModeloVehiculo = CType(entidad, ModeloVehiculo)
        ' Delete passes only the model id and reads nothing from MarcaVehiculo.
        EjecutaConTransaccion(Sub() Call New SqlServer.ModelosVehiculos(da).ModelosVehiculos_D(o.IdModeloVehiculo))
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As DataTable
        ' entidad.Valor.ToString is evaluated inside the lambda, so a Nothing Valor fails only
        ' when the lambda runs.
        Return EjecutaConConexion(Function() New SqlServer.ModelosVehiculos(da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.ModelosVehiculos(da).ModelosVehiculos_GA())
    End Function

    ''' <summary>The highest model number, 0 when there is none (the detail screen numbers a new model with the next one).</summary>
    Public Function GetIdMaximo() As Integer
        Return EjecutaConConexion(Function() New SqlServer.ModelosVehiculos(da).ModelosVehiculos_GetIdMaximo())
    End Function

    Public Function GetAllPorMarca(ByVal idMarcaVehiculo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.ModelosVehiculos(da).ModelosVehiculos_GPorMarca(idMarcaVehiculo))
    End Function

    ''' <summary>The model with its make; throws when it does not exist.</summary>
    Public Function GetUna(ByVal idModeloVehiculo As Integer) As ModeloVehiculo
        ' Unlike the other members, the G1 query runs directly as an argument, before CargaEntidad
        ' is called, rather than inside a lambda.
        Return CargaEntidad(Of ModeloVehiculo)(New SqlServer.ModelosVehiculos(da).ModelosVehiculos_G1(idModeloVehiculo),
                                               Sub(o, dr)
                                                   ' CInt on a DBNull id throws InvalidCastException,
                                                   ' while ToString turns a DBNull name into an empty
                                                   ' string. The make fields are written through
                                                   ' o.MarcaVehiculo, so the New ModeloVehiculo factory
                                                   ' must produce an instance that already holds one.
                                                   o.IdModeloVehiculo = CInt(dr("IdModeloVehiculo"))
                                                   o.NombreModeloVehiculo = dr("NombreModeloVehiculo").ToString
                                                   o.MarcaVehiculo.IdMarcaVehiculo = CInt(dr("IdMarcaVehiculo"))
                                                   o.MarcaVehiculo.NombreMarcaVehiculo = dr("NombreMarcaVehiculo").ToString
                                               End Sub, Function() New ModeloVehiculo, AccionesSiNoExisteRegistro.Excepcion,
                                               Function() "No existe el Modelo de Vehiculo.")
    End Function

End Class
