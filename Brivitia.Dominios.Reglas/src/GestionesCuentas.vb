' Business rules for management records tied to an account, where an account is identified by
' account number, tax type and municipality. Writes open the shared DataAccess, begin a
' transaction and run the matching data-layer procedure through EjecutaSP or directly. They then
' commit, or roll back and rethrow on any exception, and close the connection in Finally. Reads
' return raw DataTables or turn each row into a GestionCuenta through CargarUno, which loads the
' related account and notification type with further lookups. Every data-layer object is built on
' the field da, so nested calls share its connection and transaction.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades

Public Class GestionesCuentas
    Inherits Base

    Sub New()
        ' Built this way, the instance owns a separate DataAccess and connection of its own.
        NombreEntidad = "GestionesCuentas"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() sets NombreEntidad and creates a DataAccess that the next line replaces, so this
    ''' instance then works on the caller's connection and transaction.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#Region "Metodos Generador"

    ''' <summary>
    ''' EjecutaSP writes the generated IdGestion back into the entity, so the caller can read the
    ''' new id after this returns.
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
    ''' Only the entity's IdGestion is used to delete.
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
    ''' Every column of the record with this IdGestion is rewritten, so Cuenta and TipoNotificacion
    ''' must both be set.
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
        ' The local da shadows the field, and Me.da is the shared DataAccess. The search value is
        ' always sent as text.
        Dim da As New Dominios.SqlServer.GestionesCuentas(Me.da)
        Dim ds As New DataSet
        Buscar = da.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' No connection is opened here, unlike in GetDeUnDato.
    ''' </summary>
    Public Overrides Function [GetAll]() As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesCuentas(Me.da)
        Return da.GestionesCuentas_GA
    End Function

    Public Overloads Function [GetAll](Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As System.Data.DataTable
        Dim da As New Dominios.SqlServer.GestionesCuentas(Me.da)
        Return da.GestionesCuentas_GA(Cuenta, IdTipoImpuesto, IdMunicipio)
    End Function

    ''' <summary>
    ''' Opens and commits nothing itself, so it relies on the transaction already begun by Insertar,
    ''' Actualizar or Borrar.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)

        Try
            'Cast de la interface entidad al tipo de dato usado en la clase
            Dim e As Dominios.Entidades.GestionCuenta = entidad
            Dim da As New Dominios.SqlServer.GestionesCuentas(Me.da)

            Select Case tipo
                Case Base.TipoSP.Insertar
                    ' The id lookup and the insert run on the same DataAccess, so they commit or
                    ' roll back together.
                    e.IdGestion = da.GetProximoId      'Saco el próximo ID y lo asigno a la entidad
                    da.GestionesCuentas_I(e.IdGestion, e.Cuenta.Cuenta, e.Cuenta.IdTipoImpuesto, e.Cuenta.IdMunicipio, e.FechaRealizado, e.Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)

                Case Base.TipoSP.Actualizar
                    da.GestionesCuentas_U(e.IdGestion, e.Cuenta.Cuenta, e.Cuenta.IdTipoImpuesto, e.Cuenta.IdMunicipio, e.FechaRealizado, e.Usuario, e.DescripcionGestion, e.FechaUltimaModificacion, e.TipoNotificacion.IdTipoNotificacion)

                Case Base.TipoSP.Borrar
                    da.GestionesCuentas_D(e.IdGestion)
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each cell is parsed from its text form; shared columns are named by Gestion.Columnas and the
    ''' account key by GestionCuenta.Columnas.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.GestionCuenta, ByVal dr As DataRow)
        With o
            .IdGestion = Long.Parse(dr(Dominios.Entidades.Gestion.Columnas.idGestion.ToString).ToString)
            ' Each row costs a separate Cuentas.GetUno query on the shared DataAccess.
            .Cuenta = New Cuentas(da).GetUno(Long.Parse(dr(Dominios.Entidades.GestionCuenta.Columnas.Cuenta.ToString).ToString), Integer.Parse(dr(Dominios.Entidades.GestionCuenta.Columnas.IdTipoImpuesto.ToString).ToString), Integer.Parse(dr(Dominios.Entidades.GestionCuenta.Columnas.IdMunicipio.ToString).ToString))
            .FechaRealizado = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaRealizado.ToString).ToString)
            .Usuario = dr(Dominios.Entidades.Gestion.Columnas.Usuario.ToString).ToString
            .DescripcionGestion = dr(Dominios.Entidades.Gestion.Columnas.DescripcionGestion.ToString).ToString
            ' DBNull.ToString gives an empty string, so a NULL column is skipped and the property
            ' keeps its default value.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = DateTime.Parse(dr(Dominios.Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If
            ' A row with a NULL IdTipoNotificacion leaves TipoNotificacion unset, and EjecutaSP
            ' needs it set before the entity can be updated.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString) Then
                .TipoNotificacion = New TiposNotificaciones(da).GetUno(Integer.Parse(dr(Dominios.Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString))
            End If
        End With
    End Sub

#End Region

#Region "Metodos Sobrecargados"

    ''' <summary>
    ''' Same transaction pattern as Insertar, but it takes loose values and does not return the
    ''' generated id.
    ''' </summary>
    Public Sub Crear(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32, fechaRealizado As Date, usuario As String, descripcionGestion As String, fechaUltimaModificacion As Date, idTipoNotificacion As Int32)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim rnGestionCuenta As New Dominios.SqlServer.GestionesCuentas(Me.da)

            Dim proximoId As Long = rnGestionCuenta.GetProximoId()

            rnGestionCuenta.GestionesCuentas_I(proximoId, Cuenta, IdTipoImpuesto, IdMunicipio, fechaRealizado, usuario, descripcionGestion, fechaUltimaModificacion, idTipoNotificacion)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' An empty table yields an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.GestionCuenta)

        Dim dt As DataTable = Me.GetAll()
        Dim gtc As Entidades.GestionCuenta
        Dim gtcs As New List(Of Entidades.GestionCuenta)

        For Each dr As DataRow In dt.Rows
            gtc = New Entidades.GestionCuenta
            Me.CargarUno(gtc, dr)
            gtcs.Add(gtc)
        Next

        Return gtcs
    End Function

    ''' <summary>
    ''' Only the first row is read, and no rows raises an Exception instead of returning Nothing.
    ''' </summary>
    Public Function GetUno(idGestion As Long) As Entidades.GestionCuenta
        Dim dt As DataTable = New Dominios.SqlServer.GestionesCuentas(da).GestionesCuentas_G1(idGestion)
        Dim GestionCuenta As New Entidades.GestionCuenta
        If dt.Rows.Count > 0 Then
            Me.CargarUno(GestionCuenta, dt.Rows(0))
        Else
            Throw New Exception("No existe la Gestion.")
        End If
        Return GestionCuenta
    End Function

    ''' <summary>
    ''' Devuelve todos los Gestiones que tiene la Cuenta, Impuesto y Comuna pasadas por parametro.
    ''' </summary>
    Public Function GetDeUnDato(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As List(Of Entidades.GestionCuenta)

        Try
            da.OpenConection()

            ' Opened without a transaction, the connection stays open for the lookups CargarUno
            ' makes per row.
            Dim dt As DataTable = New Dominios.SqlServer.GestionesCuentas(da).GestionesCuentas_GDeUnDato(Cuenta, IdTipoImpuesto, IdMunicipio)
            Dim cu As Entidades.GestionCuenta
            Dim cus As New List(Of Entidades.GestionCuenta)

            For Each dr As DataRow In dt.Rows
                cu = New Entidades.GestionCuenta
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
