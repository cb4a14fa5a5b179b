''' <summary>
''' Rules for identification cards assigned to persons, keyed by document type, document number,
''' card id and FechaValidaDesde. Writes go through EjecutaSP, which in one transaction stamps the
''' current user's name as the alta or baja user and, when the card being saved is active, first
''' calls InactivarTarjetasViejas for the same person. The SQL command object and the entity come
''' from the overridable NewSql and NewEntidad factories, so subclasses can substitute them.
''' CargarUno copies the loaded Activa into Activa_Actual, so a later update can detect an
''' active-to-inactive change.
''' </summary>
Public Class PersonasTarjetas
    Inherits SiCAP.Reglas.Base

#Region "Constructors"

    Public Sub New()

        MyBase.new()
        Me.NombreEntidad = "PersonasTarjetas"
        da = New Brivitia.Datos.DataAccess

    End Sub

    ''' <summary>
    ''' Unlike the parameterless path, this overload does not chain to New(), so no default
    ''' DataAccess is created before the caller's one is assigned.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)

        MyBase.new()
        Me.NombreEntidad = "PersonasTarjetas"
        Me.da = accesoDatos

    End Sub

#End Region 'Constructors

#Region "BRModeloCS"

    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(entidad As SiCAP.Entidades.Buscar) As System.Data.DataTable

        Dim dt As New DataTable
        Dim o As New SiCAP.SqlServer.PersonasTarjetas(da)
        Return dt

    End Function

    ''' <summary>
    ''' Factory for the command object used by EjecutaSP, GetUno, PersonasTarjetas_GetAll,
    ''' GetAll_TarjetaVencidas and the inactivation methods. GetTodos and GetTarjetaActiva construct
    ''' SqlServer.PersonasTarjetas directly, so an override does not reach them.
    ''' </summary>
    Protected Overridable Function NewSql(da As Datos.DataAccess) As SiCAP.SqlServer.PersonasTarjetas
        Return New SiCAP.SqlServer.PersonasTarjetas(da)
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As TipoSP)

        Try

            Dim o As Entidades.PersonasTarjetas = DirectCast(entidad, Entidades.PersonasTarjetas)

            da.OpenConection()
            da.BeginTransaction()

            Dim Sql As SqlServer.PersonasTarjetas = NewSql(da)
            Select Case tipo

                Case SiCAP.Reglas.Base.TipoSP._I
                    ' On insert the alta user is always the current user. An inactive card is
                    ' stamped with a baja user at once, while an active one instead triggers
                    ' deactivation of the person's older cards before the new row is written, in
                    ' the same transaction.
                    o.IdUsuarioAlta = Brivitia.Entidades.Usuario.Actual.Nombre

                    If Not o.Activa Then
                        o.IdUsuarioBaja = Brivitia.Entidades.Usuario.Actual.Nombre
                    Else
                        InactivarTarjetasViejas(o.TipoDocPersona, o.NroDocPersona)
                    End If

                    Sql.PersonasTarjetas_I(o.TipoDocPersona, o.NroDocPersona, o.IdTarjetaIdentificacion, o.FechaValidaDesde, o.FechaValidaHasta, o.Activa, o.IdUsuarioAlta, o.IdUsuarioBaja, o.Observacion)

                Case SiCAP.Reglas.Base.TipoSP._U

                    ' The baja user is stamped only on the change from active to inactive.
                    ' Activa_Actual holds the value loaded by CargarUno, so loaded True and now
                    ' False stamps it, while a card that was already inactive keeps its existing
                    ' IdUsuarioBaja.
                    If o.Activa_Actual = True And o.Activa = False Then
                        o.IdUsuarioBaja = Brivitia.Entidades.Usuario.Actual.Nombre
                    End If

                    ' Re-saving an active card also deactivates the older ones first, so the
                    ' update and the deactivation commit or roll back together.
                    If o.Activa Then InactivarTarjetasViejas(o.TipoDocPersona, o.NroDocPersona)

                    Sql.PersonasTarjetas_U(o.TipoDocPersona, o.NroDocPersona, o.IdTarjetaIdentificacion, o.FechaValidaDesde, o.FechaValidaHasta, o.Activa, o.IdUsuarioAlta, o.IdUsuarioBaja, o.Observacion)

                Case SiCAP.Reglas.Base.TipoSP._D
                    ' The delete key is the four-part composite: document type and number, card id
                    ' and FechaValidaDesde.
                    Sql.PersonasTarjetas_D(o.TipoDocPersona, o.NroDocPersona, o.IdTarjetaIdentificacion, o.FechaValidaDesde)

            End Select

            da.CommitTransaction()

        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Boolean.Parse accepts only text such as True or False, so Activa must come back as a bit or
    ''' boolean. IdUsuarioBaja and Observacion take whatever ToString gives, which is an empty
    ''' string for DBNull.
    ''' </summary>
    Protected Overridable Sub CargarUno(o As Entidades.PersonasTarjetas, dr As DataRow)

        With o
            .TipoDocPersona = dr(Entidades.PersonasTarjetas.Columnas.TipoDocPersona.ToString).ToString
            .NroDocPersona = Long.Parse(dr(Entidades.PersonasTarjetas.Columnas.NroDocPersona.ToString).ToString)
            .IdTarjetaIdentificacion = dr(Entidades.PersonasTarjetas.Columnas.IdTarjetaIdentificacion.ToString).ToString
            .FechaValidaDesde = Date.Parse(dr(Entidades.PersonasTarjetas.Columnas.FechaValidaDesde.ToString).ToString)
            .FechaValidaHasta = Date.Parse(dr(Entidades.PersonasTarjetas.Columnas.FechaValidaHasta.ToString).ToString)
            .Activa = Boolean.Parse(dr(Entidades.PersonasTarjetas.Columnas.Activa.ToString).ToString)
            .Activa_Actual = .Activa

            .IdUsuarioAlta = dr(Entidades.PersonasTarjetas.Columnas.IdUsuarioAlta.ToString).ToString
            .IdUsuarioBaja = dr(Entidades.PersonasTarjetas.Columnas.IdUsuarioBaja.ToString).ToString
            .Observacion = dr(Entidades.PersonasTarjetas.Columnas.Observacion.ToString).ToString
        End With

    End Sub

    ''' <summary>
    ''' Lists a person's cards with no date range (Nothing, Nothing, Rango False), and passes
    ''' activas through as a nullable filter. Row mapping is handed to the inherited CargaLista
    ''' together with the CargarUno and NewEntidad delegates, so overrides of either apply here.
    ''' </summary>
    Public Function GetTodos(tipoDocPersona As String, nroDocPersona As Long, activas As Boolean?) As System.Collections.Generic.List(Of Entidades.PersonasTarjetas)

        Dim dt As DataTable = New SqlServer.PersonasTarjetas(da).PersonasTarjetas_GetAll(tipoDocPersona, nroDocPersona, Nothing, Nothing, False, activas)

        Return CargaLista(dt, AddressOf CargarUno, AddressOf NewEntidad)

    End Function

    Protected Overridable Function NewEntidad() As Entidades.PersonasTarjetas
        Return New Entidades.PersonasTarjetas
    End Function
    ''' <summary>
    ''' When no row matches, the new entity is returned unfilled instead of raising an error.
    ''' </summary>
    Public Function GetUno(tipoDocPersona As String, nroDocPersona As Long, idTarjetaIdentificacion As String, fechaValidaDesde As Date) As Entidades.PersonasTarjetas

        Dim dt As DataTable = NewSql(da).PersonasTarjetas_G1(tipoDocPersona, nroDocPersona, idTarjetaIdentificacion, fechaValidaDesde)
        Dim o As Entidades.PersonasTarjetas = NewEntidad()

        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dt.Rows(0))
        End If

        Return o

    End Function

    Public Function PersonasTarjetas_GetAll(tipoDocPersona As String, nroDocPersona As Long, FechaValidaDesde As Date, FechaValidaHasta As Date, Rango As Boolean) As System.Data.DataTable
        Return NewSql(da).PersonasTarjetas_GetAll(tipoDocPersona, nroDocPersona, FechaValidaDesde, FechaValidaHasta, Rango, Nothing)
    End Function

    ''' <summary>
    ''' Returns True if any returned row has a first column that parses to a positive integer, for
    ''' example a count of 1. An empty table gives False, and a non-numeric first column throws
    ''' FormatException.
    ''' </summary>
    Public Function GetTarjetaActiva(tipoDocPersona As String, nroDocPersona As Long, idTarjetaIdentificacion As String) As Boolean

        Dim Activa As Boolean = False

        Dim dt As DataTable = New SqlServer.PersonasTarjetas(da).GetTarjetaActiva(tipoDocPersona, nroDocPersona, idTarjetaIdentificacion)

        For Each row As DataRow In dt.Rows
            If Integer.Parse(row(0).ToString) > 0 Then Activa = True
        Next

        Return Activa

    End Function

    ''' <summary>
    ''' Sets display captions on the result. Every named column must be present, because
    ''' DataColumnCollection returns Nothing for an unknown name and setting Caption on it throws
    ''' NullReferenceException.
    ''' </summary>
    Public Function GetAll_TarjetaVencidas() As DataTable

        Dim dt As DataTable = NewSql(da).TarjetasVencidas_GetAll()

        dt.Columns("NumeroIngresoEgreso").Caption = "# Ingreso"
        dt.Columns("FechaIngreso").Caption = "Ingreso"
        dt.Columns("TipoDocPersona").Caption = "Tipo Doc."
        dt.Columns("NroDocPersona").Caption = "Nro Doc."
        dt.Columns("NombrePersona").Caption = "Persona"
        dt.Columns("IdTarjetaIdentificacion").Caption = "Tarjeta"
        dt.Columns("FechaValidaDesde").Caption = "Válida Desde"
        dt.Columns("FechaValidaHasta").Caption = "Válida Hasta"
        dt.Columns("Activa").Caption = "Activa"
        dt.Columns("Observacion").Caption = "Observación"

        Return dt

    End Function

    Private Sub InactivarTarjetasViejas(tipoDocPersona As String, nroDocPersona As Long)
        NewSql(da).InactivarTarjetasViejas(tipoDocPersona, nroDocPersona, Brivitia.Entidades.Usuario.Actual.Nombre)
    End Sub

    Public Sub InactivaTarjeta(tarjeta As Entidades.PersonasTarjetas)
        InactivaTarjeta(tarjeta.TipoDocPersona, tarjeta.NroDocPersona, tarjeta.IdTarjetaIdentificacion, tarjeta.FechaValidaDesde)
    End Sub


    ''' <summary>
    ''' Wraps the inactivation in its own open, transaction, commit and close, rolling back and
    ''' rethrowing on error.
    ''' </summary>
    Public Sub InactivaTarjeta(tipoDocPersona As String, nroDocPersona As Long, idTarjetaIdentificacion As String, fechaValidaDesde As Date)

        Try

            da.OpenConection()
            da.BeginTransaction()

            _InactivaTarjeta(tipoDocPersona, nroDocPersona, idTarjetaIdentificacion, fechaValidaDesde)

            da.CommitTransaction()

        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try


    End Sub

    ''' <summary>
    ''' Runs the statement on da with no connection or transaction handling, so it can be called
    ''' from code that has already opened da and begun a transaction.
    ''' </summary>
    Public Sub _InactivaTarjeta(tipoDocPersona As String, nroDocPersona As Long, idTarjetaIdentificacion As String, fechaValidaDesde As Date)

        NewSql(da).PersonasTarjetas_U_Inactiva(tipoDocPersona, nroDocPersona, idTarjetaIdentificacion, fechaValidaDesde)

    End Sub
#End Region

End Class
