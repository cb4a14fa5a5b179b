' Business rules for alerts tied to a fine, identified by IdMulta. The class follows the same
' pattern as the account alerts. Writes run in a transaction on da that commits, or rolls back and
' rethrows, and the connection always closes in Finally. Insertar, Actualizar and Borrar go
' through EjecutaSP. Reads either return DataTables or are mapped to AlertaMulta objects by
' CargarUno, which also loads the fine and the notification type through other rule classes on the
' same da.
Imports System.Text
Imports Brivitia.Dominios.Entidades


Public Class AlertasMultas
    Inherits Base


#Region "Constructores"
    Public Sub New()
        Me.NombreEntidad = "AlertasMultas"
        Me.da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so the work joins its open connection and transaction.
    ''' CargarUno builds related rule classes the same way.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.NombreEntidad = "AlertasMultas"
        Me.da = accesoDatos
    End Sub
#End Region

#Region "CRUD"

#Region "Insert"
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' The next id and the insert run in one transaction, so a failed insert also discards the id
    ''' read.
    ''' </summary>
    Public Sub Crear(ByVal fechaAlerta As DateTime, ByVal motivoAlerta As String, ByVal desactivar As Boolean, ByVal idMulta As Int32, ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dominio As New Dominios.SqlServer.AlertasMultas(da)
            Dim idAlerta = dominio.GetProximoId
            dominio.AlertasMultas_I(idAlerta, fechaAlerta, motivoAlerta, desactivar, idMulta, prioridadAlta, idTipoNotificacion)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region

#Region "Delete"
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region

#Region "Update"
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region

#Region "Buscar"
    ''' <summary>
    ''' Doubles single quotes in the value and brackets the column name before building the LIKE
    ''' '%value%' text. For example, Valor can't becomes LIKE '%can''t%'.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim builder As New StringBuilder("")
        With builder
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(Me.NombreEntidad)
            .Append("  WHERE ")
            .Append(NombreColumna(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(builder.ToString)
    End Function

    ''' <summary>
    ''' Doubles any inner closing bracket, so a]b becomes [a]]b].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Return "[" & columna.Replace("]", "]]") & "]"
    End Function
#End Region

#Region "GetAll"
    ''' <summary>
    ''' Opens no connection itself and uses whatever state da is in.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim dominio As New Dominios.SqlServer.AlertasMultas(Me.da)
        Return dominio.AlertasMultas_GA
    End Function
    ''' <summary>
    ''' The optional flag is True when the caller omits it.
    ''' </summary>
    Public Overloads Function GetAll(ByVal idMulta As Int32, Optional ByVal ocultarFuturasPromesasDePago As Boolean = True) As System.Data.DataTable
        Dim dominio As New Dominios.SqlServer.AlertasMultas(Me.da)
        Return dominio.AlertasMultas_GA(idMulta, ocultarFuturasPromesasDePago)
    End Function
#End Region

#End Region

#Region "Metodos Generador"


    ''' <summary>
    ''' The entity must convert to AlertaMulta. On insert, the id taken from GetProximoId is stored
    ''' back into the caller's object. Insert and update read the fine id from oAlerta.Multa and the
    ''' type id from oAlerta.TipoNotificacion, so both must be set.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Reglas.Base.TipoSP)
        Dim oAlerta As AlertaMulta = entidad
        Dim dominio As New Dominios.SqlServer.AlertasMultas(da)
        Select Case tipo
            Case Reglas.Base.TipoSP.Insert
                'Obtiene el proimo id
                oAlerta.IdAlerta = dominio.GetProximoId()
                dominio.AlertasMultas_I(oAlerta.IdAlerta, oAlerta.FechaAlerta, oAlerta.MotivoAlerta, oAlerta.Desactivar, oAlerta.Multa.IdMulta, oAlerta.PrioridadAlta, oAlerta.TipoNotificacion.IdTipoNotificacion)
            Case Reglas.Base.TipoSP.Update
                dominio.AlertasMultas_U(oAlerta.IdAlerta, oAlerta.FechaAlerta, oAlerta.MotivoAlerta, oAlerta.Desactivar, oAlerta.Multa.IdMulta, oAlerta.PrioridadAlta, oAlerta.TipoNotificacion.IdTipoNotificacion)
            Case Reglas.Base.TipoSP.Delete
                dominio.AlertasMultas_D(oAlerta.IdAlerta)
        End Select
    End Sub

    ''' <summary>
    ''' IdAlerta is parsed without an emptiness check and throws if missing. Other fields are set
    ''' only when their text is not empty.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.AlertaMulta, ByVal dr As System.Data.DataRow)
        With o
            .IdAlerta = Int32.Parse(dr(Dominios.Entidades.AlertaMulta.Columnas.IdAlerta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaMulta.Columnas.FechaAlerta.ToString).ToString) Then .FechaAlerta = DateTime.Parse(dr(Dominios.Entidades.AlertaMulta.Columnas.FechaAlerta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaMulta.Columnas.MotivoAlerta.ToString).ToString) Then .MotivoAlerta = dr(Dominios.Entidades.AlertaMulta.Columnas.MotivoAlerta.ToString).ToString
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaMulta.Columnas.Desactivar.ToString).ToString) Then .Desactivar = Boolean.Parse(dr(Dominios.Entidades.AlertaMulta.Columnas.Desactivar.ToString).ToString)
            ' The fine's id comes under the name the SQL gives it, IdMulta.
            If Not String.IsNullOrEmpty(dr("IdMulta").ToString) Then
                .Multa = New Brivitia.Dominios.Reglas.Multas(Me.da).GetUno(Int32.Parse(dr("IdMulta").ToString))
            Else
                ' A row with no fine id still yields a blank Multa object instead of Nothing.
                .Multa = New Dominios.Entidades.Multa
            End If
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaMulta.Columnas.PrioridadAlta.ToString).ToString) Then .PrioridadAlta = Boolean.Parse(dr(Dominios.Entidades.AlertaMulta.Columnas.PrioridadAlta.ToString).ToString)
            ' Each row adds lookups of the fine and notification type on the same DataAccess,
            ' up to 2N extra calls for N rows.
            ' The type's id comes under the name the SQL gives it, IdTipoNotificacion.
            If Not String.IsNullOrEmpty(dr("IdTipoNotificacion").ToString) Then .TipoNotificacion = New Brivitia.Dominios.Reglas.TiposNotificaciones(Me.da).GetUno(Int32.Parse(dr("IdTipoNotificacion").ToString))
        End With
    End Sub
    Public Function GetTodos() As List(Of Dominios.Entidades.AlertaMulta)
        Dim lista As System.Data.DataTable = Me.GetAll
        Dim o As Dominios.Entidades.AlertaMulta
        Dim objetos As New List(Of Dominios.Entidades.AlertaMulta)
        For Each dr As System.Data.DataRow In lista.Rows
            o = New Dominios.Entidades.AlertaMulta
            Me.CargarUno(o, dr)
            objetos.Add(o)
        Next
        Return objetos
    End Function
    ''' <summary>
    ''' Throws when no row matches instead of returning an empty AlertaMulta. Only the first row is
    ''' read.
    ''' </summary>
    Public Function GetUno(ByVal idAlerta As Int64) As Dominios.Entidades.AlertaMulta
        Dim tabla As System.Data.DataTable = New Dominios.SqlServer.AlertasMultas(Me.da).AlertasMultas_G1(idAlerta)
        Dim o As New Dominios.Entidades.AlertaMulta
        If tabla.Rows.Count > 0 Then
            CargarUno(o, tabla.Rows(0))
        Else
            Throw New Exception("No existe el Alerta.")
        End If
        Return o
    End Function
#End Region

#Region "Metodos Nuevos"

    ''' <summary>
    ''' Filters by the origin id, the date range and the notification type. It opens the connection
    ''' without a transaction because it only reads, and Finally closes the connection after the
    ''' list is built or an error is rethrown.
    ''' </summary>
    Public Function GetTodasLasActivasALaFecha(ByVal idOrigen As String, ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal idTipoNotificacion As Integer) As List(Of Dominios.Entidades.AlertaMulta)
        Try
            da.OpenConection()
            Dim dominio As New Dominios.SqlServer.AlertasMultas(Me.da)
            Dim lista As System.Data.DataTable = dominio.AlertasMultas_GActivas(idOrigen, fechaDesde, fechaHasta, idTipoNotificacion)
            Dim o As Dominios.Entidades.AlertaMulta
            Dim objetos As New List(Of Dominios.Entidades.AlertaMulta)
            For Each dr As System.Data.DataRow In lista.Rows
                o = New Dominios.Entidades.AlertaMulta
                Me.CargarUno(o, dr)
                objetos.Add(o)
            Next
            Return objetos

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Returns the alerts of one fine, mapped through CargarUno. A fine with no alerts gives an
    ''' empty list.
    ''' </summary>
    Public Function GetDeUnaMulta(ByVal idMulta As Int32) As List(Of Dominios.Entidades.AlertaMulta)
        Try
            da.OpenConection()
            Dim dominio As New Dominios.SqlServer.AlertasMultas(Me.da)
            Dim lista As System.Data.DataTable = dominio.AlertasMultas_GDeUnaMulta(idMulta)
            Dim o As Dominios.Entidades.AlertaMulta
            Dim objetos As New List(Of Dominios.Entidades.AlertaMulta)
            For Each dr As System.Data.DataRow In lista.Rows
                o = New Dominios.Entidades.AlertaMulta
                Me.CargarUno(o, dr)
                objetos.Add(o)
            Next
            Return objetos

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function


#End Region

End Class
