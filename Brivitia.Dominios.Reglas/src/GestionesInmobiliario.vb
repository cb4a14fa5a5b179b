' Business rules for management records tied to a property, where a property is keyed by parcel
' number (Partida), tax type and municipality. Each write opens the shared DataAccess, begins a
' transaction and calls the data layer. It commits on success and rolls back then rethrows on any
' exception, and the Finally block closes the connection. Row-based reads go through CargarUno,
' which builds a GestionInmobiliario and fetches its property and notification type with extra
' queries on the same DataAccess. Passing the field da into every data-layer object keeps nested
' lookups on one connection and, during writes, one transaction.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades

Public Class GestionesInmobiliario
    Inherits Base

    Sub New()
        ' Without an injected DataAccess, the instance creates and owns its own.
        NombreEntidad = "GestionesInmobiliario"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' The DataAccess created by Me.New() is replaced right away, so all work shares the caller's
    ''' connection and transaction.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#Region "Metodos Generador"

    ''' <summary>
    ''' Insertion happens in EjecutaSP, which also stores the new IdGestion on the passed entity.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try

            da.OpenConection()
            da.BeginTransaction()

            'Grabo en la entidad principal
            EjecutaSP(entidad, Base.TipoSP.Insertar)

            'Grabo la transacción 
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Deletion needs only IdGestion; the other fields of the entity are ignored.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)

        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, Base.TipoSP.Borrar)

            'Hago el commit!
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' The whole row is overwritten with the entity's values, so Inmobiliario and TipoNotificacion
    ''' must not be Nothing.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, Base.TipoSP.Actualizar)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        ' The local da hides the field, so Me.da is needed to pass the shared DataAccess. Valor is
        ' converted to text before the search.
        Dim da As New Dominios.SqlServer.GestionesInmobiliario(Me.da)
        Dim ds As New DataSet
        Buscar = da.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Does not open the connection, unlike GetDeUnDato; GetTodos builds on this table.
    ''' </summary>
    Public Overrides Function [GetAll]() As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesInmobiliario(Me.da)
        Return da.GestionesInmobiliario_GA
    End Function

    ''' <summary>
    ''' Narrows the result to one property key instead of every record.
    ''' </summary>
    Public Overloads Function [GetAll](Partida As Long, IdTipoImpuesto As Int32, IdMunicipio As Int32) As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesInmobiliario(Me.da)
        Return da.GestionesInmobiliario_GA(Partida, IdTipoImpuesto, IdMunicipio)
    End Function

    ''' <summary>
    ''' Must run inside a transaction begun by the caller, because it neither opens nor commits.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)

        Try
            'Cast de la interface entidad al tipo de dato usado en la clase
            Dim e As Dominios.Entidades.GestionInmobiliario = entidad
            Dim da As New Dominios.SqlServer.GestionesInmobiliario(Me.da)

            Select Case tipo
                Case Base.TipoSP.Insertar
                    ' Getting the id inside the open transaction means a failed insert also
                    ' discards the id lookup.
                    e.IdGestion = da.GetProximoId      'Saco el próximo ID y lo asigno a la entidad
                    da.GestionesInmobiliario_I(e.IdGestion, e.Inmobiliario.Partida, e.Inmobiliario.IdTipoImpuesto, e.Inmobiliario.IdMunicipio, e.FechaRealizado, e.Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)
                Case Base.TipoSP.Actualizar
                    da.GestionesInmobiliario_U(e.IdGestion, e.Inmobiliario.Partida, e.Inmobiliario.IdTipoImpuesto, e.Inmobiliario.IdMunicipio, e.FechaRealizado, e.Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)
                Case Base.TipoSP.Borrar
                    da.GestionesInmobiliario_D(e.IdGestion)
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Values are read as text and parsed; the base columns come from Gestion.Columnas, the
    ''' property key from GestionInmobiliario.Columnas.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.GestionInmobiliario, ByVal dr As DataRow)
        With o
            .IdGestion = Long.Parse(dr(Dominios.Entidades.Gestion.Columnas.idGestion.ToString).ToString)
            ' An Inmobiliario.GetUno query runs for every row loaded, on the same DataAccess.
            .Inmobiliario = New Inmobiliario(da).GetUno(Long.Parse(dr(Dominios.Entidades.GestionInmobiliario.Columnas.Partida.ToString).ToString), Integer.Parse(dr(Dominios.Entidades.GestionInmobiliario.Columnas.IdTipoImpuesto.ToString).ToString), Integer.Parse(dr(Dominios.Entidades.GestionInmobiliario.Columnas.IdMunicipio.ToString).ToString))
            .FechaRealizado = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaRealizado.ToString).ToString)
            .Usuario = dr(Dominios.Entidades.Gestion.Columnas.Usuario.ToString).ToString
            .DescripcionGestion = dr(Dominios.Entidades.Gestion.Columnas.DescripcionGestion.ToString).ToString
            ' A NULL cell becomes an empty string through DBNull.ToString, so this check leaves
            ' the date at its default.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If
            ' When IdTipoNotificacion is NULL, TipoNotificacion stays unset, and EjecutaSP cannot
            ' update such an entity until it is assigned.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString) Then
                .TipoNotificacion = New TiposNotificaciones(da).GetUno(Integer.Parse(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString))
            End If
        End With
    End Sub

#End Region

#Region "Metodos Sobrecargados"

    ''' <summary>
    ''' Works like Insertar, but takes raw values; the id it generates is not returned to the
    ''' caller.
    ''' </summary>
    Public Sub Crear(Partida As Long, IdTipoImpuesto As Int32, IdMunicipio As Int32, fechaRealizado As Date, usuario As String, descripcionGestion As String, fechaUltimaModificacion As Date, idTipoNotificacion As Int32)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim rnGestionInmobiliario As New Dominios.SqlServer.GestionesInmobiliario(Me.da)

            ' Fetched after BeginTransaction, so the id and the insert share one transaction.
            Dim proximoId As Long = rnGestionInmobiliario.GetProximoId()

            rnGestionInmobiliario.GestionesInmobiliario_I(proximoId, Partida, IdTipoImpuesto, IdMunicipio, fechaRealizado, usuario, descripcionGestion, fechaUltimaModificacion, idTipoNotificacion)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Converts each GetAll row into an entity; an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.GestionInmobiliario)

        Dim dt As DataTable = Me.GetAll()
        Dim gti As Entidades.GestionInmobiliario
        Dim gtis As New List(Of Entidades.GestionInmobiliario)

        For Each dr As DataRow In dt.Rows
            gti = New Entidades.GestionInmobiliario
            Me.CargarUno(gti, dr)
            gtis.Add(gti)
        Next

        Return gtis
    End Function

    ''' <summary>
    ''' Uses the first row only; an empty result raises an Exception with a fixed message.
    ''' </summary>
    Public Function GetUno(idGestion As Long) As Entidades.GestionInmobiliario
        Dim dt As DataTable = New Dominios.SqlServer.GestionesInmobiliario(da).GestionesInmobiliario_G1(idGestion)
        Dim GestionInmobiliario As New Entidades.GestionInmobiliario
        If dt.Rows.Count > 0 Then
            Me.CargarUno(GestionInmobiliario, dt.Rows(0))
        Else
            Throw New Exception("No existe la Gestion.")
        End If
        Return GestionInmobiliario
    End Function

    ''' <summary>
    ''' Devuelve todos los Gestiones que tiene la Cuenta, Impuesto y Comuna pasadas por parametro.
    ''' </summary>
    Public Function GetDeUnDato(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As List(Of Entidades.GestionInmobiliario)

        Try
            da.OpenConection()

            ' The first argument is sent as the first key of the query, the parcel number. The
            ' connection opened above has no transaction and stays open for the per-row lookups.
            Dim dt As DataTable = New Dominios.SqlServer.GestionesInmobiliario(da).GestionesInmobiliario_GDeUnDato(Cuenta, IdTipoImpuesto, IdMunicipio)
            Dim cu As Entidades.GestionInmobiliario
            Dim cus As New List(Of Entidades.GestionInmobiliario)

            For Each dr As DataRow In dt.Rows
                cu = New Entidades.GestionInmobiliario
                Me.CargarUno(cu, dr)
                cus.Add(cu)
            Next

            Return cus
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

#End Region

End Class
