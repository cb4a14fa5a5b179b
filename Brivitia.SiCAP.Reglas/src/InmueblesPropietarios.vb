' Business rules for links between properties and clients, where each link carries an Expensas
' value. Insert, update and delete run through EjecutaSP inside one transaction on the DataAccess.
' Delete is keyed by both the property id and the client id. Search and GetAll return the data
' class's tables directly. The three query methods build SQL text filtered by one property id.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Datos
Imports Brivitia.Datos
Imports Brivitia.SiCAP.SqlServer
Imports System.Text

Public Class InmueblesPropietarios
    Inherits Base

#Region "Constructor"

    Public Sub New()
        NombreEntidad = "InmueblesPropietarios"
        da = New DataAccess

    End Sub

    Public Sub New(accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "AbstractosN2"

    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Function Buscar(entidad As Entidades.Buscar) As DataTable
        Return New Brivitia.SiCAP.SqlServer.InmueblesPropietarios(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New Brivitia.SiCAP.SqlServer.InmueblesPropietarios(da).InmueblesPropietarios_GA
    End Function

#End Region

#Region "Aplicar SP"

    ''' <summary>
    ''' Casts to InmueblePropietario, so another entity type throws before any connection opens. On
    ''' failure the transaction is rolled back and the exception rethrown, and Finally closes the
    ''' connection in every case.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidades.Entidad, tipo As TipoSP)
        Dim esimp As InmueblePropietario = DirectCast(entidad, InmueblePropietario)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daIPs As New Brivitia.SiCAP.SqlServer.InmueblesPropietarios(da)
            Select Case tipo
                Case TipoSP._I
                    daIPs.InmueblesPropietarios_I(esimp.IdInmueble, esimp.idCliente, esimp.Expensas)
                Case TipoSP._D
                    daIPs.InmueblesPropietarios_D(esimp.IdInmueble, esimp.idCliente)
                Case TipoSP._U
                    daIPs.InmueblesPropietarios_U(esimp.IdInmueble, esimp.idCliente, esimp.Expensas)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Loads only the two ids and leaves Expensas unread; both values must parse as numbers.
    ''' </summary>
    Private Sub CargarUno(o As InmueblePropietario, dr As DataRow)
        With o
            o.IdInmueble = Integer.Parse(dr(InmueblePropietario.Columnas.IdInmueble.ToString).ToString)
            .idCliente = Long.Parse(dr(InmueblePropietario.Columnas.idCliente.ToString).ToString)
        End With
    End Sub

#End Region

#Region "Otros Metodos"

    ''' <summary>
    ''' Lists the owners of one property with their client code and name, joined on IdCliente and
    ''' ordered by it. The integer id is appended to the SQL text as digits, and the query runs
    ''' through DataServer rather than the instance's da.
    ''' </summary>
    Public Function GetPropietariosPorInmueble(idInmueble As Integer) As DataTable

        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb

            .AppendLine("SELECT IP.IdInmueble")
            .AppendLine("      ,IP.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,IP.Expensas")
            .AppendLine(" FROM InmueblesPropietarios IP, Clientes C")
            .AppendLine(" WHERE IP.IdCliente = C.IdCliente")
            .AppendLine("   AND IP.IdInmueble = " & idInmueble.ToString)
            .AppendLine(" ORDER BY IP.IdCliente")

        End With
        Return DataServer.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Keeps only links whose Expensas is 1 and returns the client name under the alias
    ''' NombrePropietario; unlike the other two queries, this one runs through the instance's da.
    ''' </summary>
    Public Function GetPropietario(ByVal idInmueble As Integer) As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT IP.IdInmueble, IP.idCliente, P.NombreCliente AS NombrePropietario")
            .AppendLine(" FROM InmueblesPropietarios IP ")
            .AppendLine(" INNER JOIN  Clientes P on P.idCliente = IP.idCliente ")
            .AppendLine(" WHERE IP.idInmueble = " & idInmueble.ToString)
            .AppendLine(" AND IP.Expensas = 1 ")
        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Uses the same Expensas = 1 filter as GetPropietario but has no client join, so only the ids
    ''' and the flag come back. An empty table means no owner of that property has the flag set.
    ''' </summary>
    Public Function GetPropExpensas(ByVal idInmueble As Integer) As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" SELECT IP.IdInmueble, IP.idCliente, IP.Expensas ")
            .AppendLine(" FROM InmueblesPropietarios IP ")
            .AppendLine(" WHERE IP.IdInmueble = " & idInmueble.ToString)
            .AppendLine(" AND IP.Expensas = 1 ")
            .AppendLine(" ORDER BY IP.IdInmueble")
        End With
        Return DataServer.GetDataTable(stb.ToString)
    End Function

#End Region

End Class
