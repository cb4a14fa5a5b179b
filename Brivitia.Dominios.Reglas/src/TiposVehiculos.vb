Imports Brivitia.Dominios.Entidades
Imports Brivitia.SqlServer

''' <summary>
''' The vehicle types (table TiposVehiculos) that the vehicle screens filter by.
''' </summary>
Public Class TiposVehiculos
    Inherits Base

    ''' <summary>
    ''' Shared by GetAll and GetUno, which append their own ORDER BY or WHERE clause, so this text
    ''' must hold neither.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT IdTipoVehiculo, NombreTipoVehiculo FROM TiposVehiculos"

    Public Sub New()
        ' Delegating here means both constructors set NombreEntidad and da in one place.
        Me.New(New Brivitia.Datos.DataAccess)
    End Sub

    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.NombreEntidad = "TiposVehiculos"
        Me.da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() da.GetDataTable(SelectTexto & " ORDER BY NombreTipoVehiculo"))
    End Function

    Public Function GetTodos() As List(Of TipoVehiculo)
        ' The rows come from GetAll, so the list keeps its name order. Each row is filled by
        ' CargarUno into a new TipoVehiculo from the factory.
        Return CargaLista(Of TipoVehiculo)(GetAll(), AddressOf CargarUno, Function() New TipoVehiculo)
    End Function

    ''' <summary>The type with the id; an unknown one gives an empty type.</summary>
    Public Function GetUno(ByVal idTipoVehiculo As Integer) As TipoVehiculo
        ' The id is bound as the @Id parameter rather than formatted into the SQL text.
        ' AccionesSiNoExisteRegistro.Vacio is what turns a missing row into the empty type.
        Return EjecutaConConexion(Function() CargaEntidad(Of TipoVehiculo)(ConsultarConParametros(da, SelectTexto & " WHERE IdTipoVehiculo = @Id", "@Id", idTipoVehiculo),
                                                                         AddressOf CargarUno, Function() New TipoVehiculo, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    Private Sub CargarUno(ByVal o As TipoVehiculo, ByVal dr As DataRow)
        o.IdTipoVehiculo = CInt(dr(TipoVehiculo.Columnas.IdTipoVehiculo.ToString))
        ' The column names come from the TipoVehiculo.Columnas enum names, so renaming an enum
        ' member changes the column that is read.
        o.NombreTipoVehiculo = dr(TipoVehiculo.Columnas.NombreTipoVehiculo.ToString).ToString
    End Sub

End Class
