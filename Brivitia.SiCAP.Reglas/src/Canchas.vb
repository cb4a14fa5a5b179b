' Business rules for courts. All writes go through one private routine that wraps a single
' SqlServer.Canchas call in a transaction. Reads either return that class's DataTables directly or
' turn rows into Cancha objects through CargarUna. Every public method builds a fresh
' SqlServer.Canchas around the same da, so all calls share whatever state da holds. Insertar,
' Actualizar and Borrar differ only in the TipoSP value they pass.
Option Strict On
Option Explicit On

Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer
Imports Brivitia.Entidades

Public Class Canchas
    Inherits Base

#Region "métodos generador"

    Public Sub New()

        Me.NombreEntidad = "Cancha"
        da = New DataAccess()

    End Sub

    ''' <summary>
    ''' Chaining to Me.New() first sets NombreEntidad and creates a DataAccess, which the next line
    ''' replaces with the caller's instance.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)

        Me.New()
        da = accesoDatos

    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)

        Me.EjecutaSP(entidad, TipoSP._I)

    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)

        Me.EjecutaSP(entidad, TipoSP._U)

    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)

        Me.EjecutaSP(entidad, TipoSP._D)

    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.SiCAP.Entidades.Buscar) As DataTable

        ' Passes the column name unchanged and the value as text; a Nothing Valor makes ToString
        ' throw before any query runs.
        Return New SqlServer.Canchas(da).Buscar(entidad.Columna, entidad.Valor.ToString)

    End Function

    Public Overrides Function GetAll() As DataTable

        Return New SqlServer.Canchas(da).Cancha_GA(False)

    End Function

    Public Function GetAllHabilitadas() As DataTable

        ' Differs from GetAll only in the True flag passed to Cancha_GA.
        Return New SqlServer.Canchas(da).Cancha_GA(True)

    End Function
    Public Function GetAllHabilitadasXTipo(ByVal tipo As Int32) As DataTable

        Return New SqlServer.Canchas(da).CanchaXTipo(tipo)

    End Function

#End Region

#Region "metodos personalizados"

    ''' <summary>
    ''' The CType cast runs before OpenConection is called, so a non-Cancha entity fails with
    ''' InvalidCastException without touching da. A TipoSP value other than the three handled falls
    ''' through the Select and still commits.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)

        '//Entidad
        Dim ent As Cancha = CType(entidad, Cancha)
        Try
            da.OpenConection()
            da.BeginTransaction()

            '//objeto acceso DB
            Dim accesoDatos As New SqlServer.Canchas(da)

            Select Case tipo
                Case TipoSP._I
                    accesoDatos.Cancha_I(ent.idCancha, ent.NombreCancha, ent.capacidad, ent.habilitada, ent.idTipoCancha, ent.horausoDesde, ent.horausoHasta)
                Case TipoSP._U
                    accesoDatos.Cancha_U(ent.idCancha, ent.NombreCancha, ent.capacidad, ent.habilitada, ent.idTipoCancha, ent.horausoDesde, ent.horausoHasta)
                Case TipoSP._D
                    accesoDatos.Cancha_D(ent.idCancha)
            End Select

            da.CommitTransaction()

        Catch ex As Exception
            ' RollbakTransaction undoes the partial work and the exception is rethrown to the
            ' caller, while Finally calls CloseConection on both the success and failure paths.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Column names come from the Cancha.Columnas enum member names via ToString, so renaming a
    ''' member changes the column looked up. A DBNull in a numeric or boolean column gives an empty
    ''' string and Parse throws FormatException.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Cancha, ByVal dr As DataRow)

        With o

            .idCancha = Int32.Parse(dr(Cancha.Columnas.idCancha.ToString).ToString)
            .NombreCancha = dr(Cancha.Columnas.NombreCancha.ToString).ToString
            .capacidad = Int32.Parse(dr(Cancha.Columnas.capacidad.ToString).ToString)
            .habilitada = Boolean.Parse(dr(Cancha.Columnas.habilitada.ToString).ToString)
            .idTipoCancha = Int32.Parse(dr(Cancha.Columnas.idTipoCancha.ToString).ToString)
            .NombreTipoCancha = dr(Cancha.Columnas.NombreTipoCancha.ToString).ToString
            .horausoDesde = dr(Cancha.Columnas.horausoDesde.ToString).ToString
            .horausoHasta = dr(Cancha.Columnas.horausoHasta.ToString).ToString

        End With

    End Sub

    ''' <summary>
    ''' Builds from GetAll, so the False flag applies; an empty table gives an empty list rather
    ''' than Nothing.
    ''' </summary>
    Public Function GetTodos() As List(Of Cancha)

        Dim dt As DataTable = Me.GetAll
        Dim ent As Cancha
        Dim Lista As New List(Of Cancha)

        For Each dr As DataRow In dt.Rows

            ent = New Cancha
            Me.CargarUna(ent, dr)
            Lista.Add(ent)

        Next

        '//retorna lista de entidades
        Return Lista

    End Function

    Public Function GetUna(ByVal idCancha As Integer) As SiCAP.Entidades.Cancha

        Dim dt As DataTable = New SqlServer.Canchas(da).Cancha_G1(idCancha)
        Dim ent As New Cancha

        ' Unlike Get1, which returns the raw table, a missing id raises an exception instead of
        ' returning an empty Cancha.
        If dt.Rows.Count > 0 Then
            Me.CargarUna(ent, dt.Rows(0))
        Else
            Throw New Exception("No existe la Cancha")
        End If
        Return ent

    End Function


    Public Function Get1(ByVal idCancha As Int32) As DataTable
        '//consulta por SP
        Return New SqlServer.Canchas(da).Cancha_G1(idCancha)
    End Function

    Public Function GetPorNombre(ByVal NombreCancha As String) As DataTable
        Return New SqlServer.Canchas(da).GetPorNombre(NombreCancha)
    End Function

    Public Function GetIdMaximo() As Integer

        Dim dt As DataTable = New SqlServer.Canchas(da).Cancha_GetIdMaximo
        Dim id As Integer = 0

        ' A DBNull maximo converts to an empty string, so no row or a null maximum both leave id
        ' at 0; a maximo of 12 returns 12.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            id = Integer.Parse(dt.Rows(0)("maximo").ToString)
        End If

        Return id

    End Function

    Public Function TieneTurnosAsociados(ByVal idCancha As Integer) As Boolean
        Return New SqlServer.Canchas(da).TieneTurnosAsociados(idCancha)
    End Function

    Public Function GetRangoHorario(ByVal idCancha As Integer) As String
        Return New SqlServer.Canchas(da).GetRangoHorario(idCancha)
    End Function

#End Region

End Class
