' Business rules for torneo types, each stored as an id, a name and a HandicapAl85 flag. Insertar,
' Actualizar and Borrar each open the data-access object, wrap the single gateway call chosen by
' EjecutaSP in a transaction and close the connection afterwards, rolling back on failure. Reads
' map gateway rows to TipoTorneo objects through CargarUno; the Friend constructor and _GetUno let
' other rules classes reuse an already open DataAccess.
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports System.Data.SqlClient
Imports Brivitia.Entidades

Public Class TiposTorneos
    Inherits Base

#Region "Constructores"

    Public Sub New()
        Me.NombreEntidad = "TiposTorneos"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess so _GetUno can run on a connection the caller already opened.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "TiposTorneos"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Borrar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New SqlServer.TiposTorneos(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.TiposTorneos(da).TiposTorneos_GA
    End Function

    ''' <summary>
    ''' Each operation is a single gateway call with no child rows; a non-TipoTorneo entity fails
    ''' the cast and the caller rolls back.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)
        Dim o As TipoTorneo = DirectCast(entidad, TipoTorneo)
        Dim oDB As SqlServer.TiposTorneos = New SqlServer.TiposTorneos(da)

        Select Case tipo
            Case TipoSP.Insert
                oDB.TiposTorneos_I(o.IdTipoTorneo, o.NombreTipoTorneo, o.HandicapAl85)

            Case TipoSP.Update
                oDB.TiposTorneos_U(o.IdTipoTorneo, o.NombreTipoTorneo, o.HandicapAl85)

            Case TipoSP.Borrar
                oDB.TiposTorneos_D(o.IdTipoTorneo)

        End Select
    End Sub

    ''' <summary>
    ''' Name and HandicapAl85 are set only when their column text is non-empty, so DBNull leaves the
    ''' defaults. HandicapAl85 goes through Boolean.Parse on the text, which accepts the True or
    ''' False text a boolean column produces.
    ''' </summary>
    Private Sub CargarUno(ByVal o As TipoTorneo, ByVal dr As DataRow)
        With o
            .IdTipoTorneo = Integer.Parse(dr(TipoTorneo.Columnas.IdTipoTorneo.ToString).ToString)
            If (Not String.IsNullOrEmpty(dr(TipoTorneo.Columnas.NombreTipoTorneo.ToString).ToString)) Then
                .NombreTipoTorneo = dr(TipoTorneo.Columnas.NombreTipoTorneo.ToString).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(TipoTorneo.Columnas.HandicapAl85.ToString).ToString)) Then
                .HandicapAl85 = Boolean.Parse(dr(TipoTorneo.Columnas.HandicapAl85.ToString).ToString)
            End If
        End With
    End Sub

#End Region

#Region "Otros Metodos"

    ''' <summary>
    ''' Unlike TarifasGolf.GetTodos, the read runs inside a transaction that is committed only after
    ''' every row has been mapped; a parse error rolls it back and rethrows.
    ''' </summary>
    Public Function GetTodos() As List(Of TipoTorneo)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = Me.GetAll
            Dim valor As TipoTorneo
            Dim lista As List(Of TipoTorneo) = New List(Of TipoTorneo)
            For Each dr As DataRow In dt.Rows
                valor = New TipoTorneo
                CargarUno(valor, dr)
                lista.Add(valor)
            Next
            da.CommitTransaction()
            Return lista
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetUno(ByVal idTipoTorneo As Integer) As TipoTorneo
        Try
            da.OpenConection()
            Return _GetUno(idTipoTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Needs an open connection; throws when the id has no row and maps only the first row
    ''' returned.
    ''' </summary>
    Friend Function _GetUno(ByVal idTipoTorneo As Integer) As TipoTorneo
        Dim dt As DataTable = New SqlServer.TiposTorneos(da).TiposTorneos_G1(idTipoTorneo)
        Dim item As TipoTorneo = New TipoTorneo
        If (dt.Rows.Count > 0) Then
            CargarUno(item, dt.Rows(0))
        Else
            Throw New Exception("No existe el TipoTorneo.")
        End If
        Return item
    End Function

    ''' <summary>
    ''' Highest stored id plus one, e.g. a maximum of 4 gives 5; no transaction is begun here, and
    ''' the connection is closed before the value reaches the caller.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Try
            da.OpenConection()
            Return (New SqlServer.TiposTorneos(da).GetIdMaximo + 1)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region


End Class
