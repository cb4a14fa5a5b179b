' Business rules for management records tied to a fine, keyed by the fine's id. Writes run in
' their own transaction on the shared DataAccess: open, begin, call the data layer, commit, or
' roll back and rethrow, then close in Finally. CargarUno turns a row into a GestionMulta and
' loads the fine and notification type with further queries on the same DataAccess. Usuario is
' read and written through the base Entidad type, so loading and saving use the same member.
' Building every data-layer object on the field da keeps nested calls on one connection.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades

Public Class GestionesMultas
    Inherits Base

    Sub New()
        NombreEntidad = "GestionesMultas"
        ' The parameterless constructor owns a fresh DataAccess.
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' The DataAccess made by Me.New() is replaced by the caller's, which this instance then
    ''' shares.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#Region "Metodos Generador"

    ''' <summary>
    ''' The new IdGestion is assigned to the entity inside EjecutaSP, so the caller sees it after
    ''' commit.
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
    ''' Only IdGestion matters for the delete.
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
    ''' Rewrites the record with this IdGestion, so Multa and TipoNotificacion must be set.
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
        ' Me.da is required because the local da hides the field; the search value always goes as
        ' text.
        Dim da As New Dominios.SqlServer.GestionesMultas(Me.da)
        Dim ds As New DataSet
        Buscar = da.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' No connection is opened here, unlike GetDeUnDato.
    ''' </summary>
    Public Overrides Function [GetAll]() As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesMultas(Me.da)
        Return da.GestionesMultas_GA
    End Function

    ''' <summary>
    ''' Restricts the table to the records of one fine.
    ''' </summary>
    Public Overloads Function [GetAll](idMulta As Integer) As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesMultas(Me.da)
        Return da.GestionesMultas_GA(idMulta)
    End Function

    ''' <summary>
    ''' Relies on the caller's open transaction; it commits nothing itself.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)

        Try
            'Cast de la interface entidad al tipo de dato usado en la clase
            Dim e As Dominios.Entidades.GestionMulta = entidad
            Dim da As New Dominios.SqlServer.GestionesMultas(Me.da)

            Select Case tipo
                Case Base.TipoSP.Insertar
                    e.IdGestion = da.GetProximoId      'Saco el próximo ID y lo asigno a la entidad
                    ' DirectCast binds Usuario as declared on Entidad rather than on GestionMulta;
                    ' CargarUno writes it the same way.
                    da.GestionesMultas_I(e.IdGestion, e.Multa.IdMulta, e.FechaRealizado, DirectCast(e, Brivitia.Entidades.Entidad).Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)
                Case Base.TipoSP.Actualizar
                    da.GestionesMultas_U(e.IdGestion, e.Multa.IdMulta, e.FechaRealizado, DirectCast(e, Brivitia.Entidades.Entidad).Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)
                Case Base.TipoSP.Borrar
                    da.GestionesMultas_D(e.IdGestion)
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Cells are parsed from their text; the base columns come from Gestion.Columnas, the fine id
    ''' from GestionMulta.Columnas.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.GestionMulta, ByVal dr As DataRow)
        With o
            .IdGestion = Long.Parse(dr(Dominios.Entidades.Gestion.Columnas.idGestion.ToString).ToString)
            ' Each row runs a separate Multas.GetUno query on the shared DataAccess.
            .Multa = New Multas(da).GetUno(Integer.Parse(dr(Dominios.Entidades.GestionMulta.Columnas.idMulta.ToString).ToString))
            .FechaRealizado = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaRealizado.ToString).ToString)
            DirectCast(o, Brivitia.Entidades.Entidad).Usuario = dr(Dominios.Entidades.Gestion.Columnas.Usuario.ToString).ToString
            .DescripcionGestion = dr(Dominios.Entidades.Gestion.Columnas.DescripcionGestion.ToString).ToString
            ' DBNull.ToString is empty, so a NULL date is skipped and keeps its default.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If
            ' A NULL notification type leaves TipoNotificacion unset, and EjecutaSP needs it set
            ' for an update.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString) Then
                .TipoNotificacion = New TiposNotificaciones(da).GetUno(Integer.Parse(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString))
            End If
        End With
    End Sub

#End Region

#Region "Metodos Sobrecargados"

    ''' <summary>
    ''' Like Insertar, but takes loose values; the generated id is used only for the insert and is
    ''' not returned.
    ''' </summary>
    Public Sub Crear(idMulta As Int32, fechaRealizado As Date, usuario As String, descripcionGestion As String, fechaUltimaModificacion As Date, idTipoNotificacion As Int32)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim rnGestionMulta As New Dominios.SqlServer.GestionesMultas(Me.da)

            ' Read inside the transaction, so the id and the insert commit or roll back together.
            Dim proximoId As Long = rnGestionMulta.GetProximoId()

            rnGestionMulta.GestionesMultas_I(proximoId, idMulta, fechaRealizado, usuario, descripcionGestion, fechaUltimaModificacion, idTipoNotificacion)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' An empty GetAll table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.GestionMulta)

        Dim dt As DataTable = Me.GetAll()
        Dim gtm As Entidades.GestionMulta
        Dim gtms As New List(Of Entidades.GestionMulta)

        For Each dr As DataRow In dt.Rows
            gtm = New Entidades.GestionMulta
            Me.CargarUno(gtm, dr)
            gtms.Add(gtm)
        Next

        Return gtms
    End Function

    ''' <summary>
    ''' Only the first row is used; none raises an Exception.
    ''' </summary>
    Public Function GetUno(idGestion As Long) As Entidades.GestionMulta
        Dim dt As DataTable = New Dominios.SqlServer.GestionesMultas(da).GestionesMultas_G1(idGestion)
        Dim GestionMulta As New Entidades.GestionMulta
        If dt.Rows.Count > 0 Then
            Me.CargarUno(GestionMulta, dt.Rows(0))
        Else
            Throw New Exception("No existe la Gestion.")
        End If
        Return GestionMulta
    End Function

    ''' <summary>
    ''' Devuelve todas las Gestiones de la Multa pasada por parametro.
    ''' </summary>
    Public Function GetDeUnDato(idMultas As Int64) As List(Of Entidades.GestionMulta)

        Try
            da.OpenConection()

            ' Opened without a transaction, the connection stays open for the per-row lookups, and
            ' Finally closes it even if a row fails.
            Dim dt As DataTable = New Dominios.SqlServer.GestionesMultas(da).GestionesMultas_GDeUnDato(idMultas)
            Dim cu As Entidades.GestionMulta
            Dim cus As New List(Of Entidades.GestionMulta)

            For Each dr As DataRow In dt.Rows
                cu = New Entidades.GestionMulta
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
