' Manages MarcaVehiculo records, each an IdMarcaVehiculo with a NombreMarcaVehiculo, through
' SqlServer.MarcasVehiculos on the shared DataAccess. Insertar, Actualizar and Borrar all go
' through EjecutaSP. EjecutaSP wraps one stored-procedure call in open, begin, commit (or rollback
' and rethrow) and close. Reads return either raw DataTables or entities filled by CargarUna.
Option Explicit On 
Option Strict On
Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades

Public Class MarcasVehiculos
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "MarcasVehiculos"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' The given DataAccess replaces the one Me.New() created, after NombreEntidad has been set.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As System.Data.DataTable
        ' Me.da is needed because the local of the same name hides the field. A null entidad.Valor
        ' makes ToString throw before the search runs.
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Return da.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Return da.MarcasVehiculos_GA()
    End Function

    ''' <summary>
    ''' The cast runs before the Try, so a non-MarcaVehiculo entity fails without touching the
    ''' connection. Any error in the call is rolled back and rethrown, and Finally closes the
    ''' connection either way.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim ent As MarcaVehiculo = CType(entidad, MarcaVehiculo)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
            Select Case tipo
                Case TipoSP._I
                    sql.MarcasVehiculos_I(ent.IdMarcaVehiculo, ent.NombreMarcaVehiculo)
                Case TipoSP._U
                    sql.MarcasVehiculos_U(ent.IdMarcaVehiculo, ent.NombreMarcaVehiculo)
                Case TipoSP._D
                    sql.MarcasVehiculos_D(ent.IdMarcaVehiculo)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Private Sub CargarUna(ByVal o As MarcaVehiculo, ByVal dr As DataRow)
        With o
            .IdMarcaVehiculo = Int32.Parse(dr(MarcaVehiculo.Columnas.IdMarcaVehiculo.ToString).ToString)
            .NombreMarcaVehiculo = dr(MarcaVehiculo.Columnas.NombreMarcaVehiculo.ToString).ToString
        End With
    End Sub

    ''' <summary>
    ''' Maps every row of GetAll into a new MarcaVehiculo. An empty table gives an empty list, never
    ''' Nothing.
    ''' </summary>
    Public Function GetTodos() As List(Of MarcaVehiculo)
        Dim dt As DataTable = GetAll()
        Dim o As MarcaVehiculo
        Dim lista As New List(Of MarcaVehiculo)
        For Each dr As DataRow In dt.Rows
            o = New MarcaVehiculo()
            CargarUna(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Unlike Get1, which returns the raw table, this throws when no row matches. Otherwise it
    ''' fills the entity from the first row only.
    ''' </summary>
    Public Function GetUna(ByVal IdMarcaVehiculo As Int32) As MarcaVehiculo
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Dim dt As DataTable = da.MarcasVehiculos_G1(IdMarcaVehiculo)
        Dim o As New MarcaVehiculo
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Marca de Vehiculo.")
        End If
        Return o
    End Function

    Public Function Get1(ByVal IdMarcaVehiculo As Int32) As DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Return da.MarcasVehiculos_G1(IdMarcaVehiculo)
    End Function

    Public Function GetPorNombre(ByVal nombreMarcaVehiculo As String) As DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Return da.GetPorNombre(nombreMarcaVehiculo)
    End Function

    ''' <summary>
    ''' Returns 0 when the table has no rows or when the maximo cell is empty or DBNull, whose
    ''' ToString is empty. A cell holding 7 gives 7.
    ''' </summary>
    Public Function GetIdMaximo() As Int32
        Dim da As New Brivitia.SiCAP.SqlServer.MarcasVehiculos(Me.da)
        Dim dt As DataTable = da.MarcasVehiculos_GetIdMaximo()
        Dim id As Integer = 0
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                id = Int32.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If
        Return id
    End Function
End Class
