Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Together with the partial declaration that holds GetAll, this forms one class.
''' </summary>
Public Class Localidades
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Localidades"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Shared row mapping for GetUna and _GetTodas; IdProvincia is kept as text.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Localidad, ByVal dr As DataRow)
        o.IdLocalidad = CInt(dr("IdLocalidad"))
        o.NombreLocalidad = dr("NombreLocalidad").ToString
        o.IdProvincia = dr("IdProvincia").ToString
    End Sub

    ''' <summary>
    ''' Runs in a transaction of its own; _Insertar is the variant for a transaction the caller
    ''' already holds.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        Dim l As Localidad = CType(entidad, Localidad)
        EjecutaConTransaccion(Sub() Call New Brivitia.SqlServer.Localidades(da).Localidades_I(l.IdLocalidad, l.NombreLocalidad, l.IdProvincia))
    End Sub

    ''' <summary>The locality, or an empty one when the id does not exist.</summary>
    Public Function GetUna(ByVal idLocalidad As Integer) As Localidad
        ' With Vacio, an unknown id gives a new Localidad instead of an exception.
        Return EjecutaConConexion(Function() CargaEntidad(Of Localidad)(New Brivitia.SqlServer.Localidades(da).Localidades_G1(idLocalidad), AddressOf CargarUna,
                                                                     Function() New Localidad, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    ''' <summary>
    ''' Same Localidades_G1 query as GetUna, returned as the raw table.
    ''' </summary>
    Public Function GetPorCodigo(ByVal idLocalidad As Integer) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Localidades(da).Localidades_G1(idLocalidad))
    End Function

    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Localidades(da).GetPorNombre(nombre))
    End Function

    ''' <summary>Every locality, on the caller's connection.</summary>
    Public Function _GetTodas() As List(Of Localidad)
        ' The underscore methods skip EjecutaConConexion and EjecutaConTransaccion and use da as
        ' it stands, so the caller must have the connection, and for inserts the transaction,
        ' already open.
        Return CargaLista(Of Localidad)(da.GetDataTable("SELECT * FROM Localidades ORDER BY NombreLocalidad"), AddressOf CargarUna, Function() New Localidad)
    End Function

    ''' <summary>Inserts the locality on the caller's connection and transaction.</summary>
    Public Sub _Insertar(ByVal entidad As Localidad)
        ' The parameters go as name and value pairs, one per column.
        SqlServer.EjecutarConParametros(da, "INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (@IdLocalidad, @NombreLocalidad, @IdProvincia)",
                                        "@IdLocalidad", entidad.IdLocalidad, "@NombreLocalidad", entidad.NombreLocalidad, "@IdProvincia", entidad.IdProvincia)
    End Sub

End Class
