''' <summary>
''' Business rules for boat due-date records, turning entity objects into calls on the SqlServer
''' EmbarcacionesVencimientos data class built over this instance's `da`. The public Insertar,
''' Actualizar and Borrar wrap the underscore methods in EjecutaConTransaccion. The underscore
''' methods call EjecutaSP directly with no transaction of their own, which lets a caller group
''' several of them inside one outer transaction. Every write goes through EjecutaSP, which picks
''' the stored procedure by TipoSP. Reads pass DataTables with CargarUno to the base CargaLista or
''' CargaEntidad helpers. The year-based methods turn a year N into the range 1 January N to 31
''' December N.
''' </summary>
Public Class EmbarcacionesVencimientos
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        ' Creates its own DataAccess. The next constructor takes one from the caller, so these
        ' rules can share a connection with other rule classes.
        Me.New(New Brivitia.Datos.DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "EmbarcacionesVencimientos"
        Me.da = accesoDatos
    End Sub

#Region "Override"

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' The base-typed entity is narrowed to EmbarcacionVencimiento when it is passed to
        ' _Insertar. Any other entity type raises an InvalidCastException. The same holds for
        ' Actualizar and Borrar.
        EjecutaConTransaccion(Sub() Me._Insertar(entidad))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() Me._Actualizar(entidad))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() Me._Borrar(entidad))
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        ' The search value is always sent as text, whatever the column's type.
        Return New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(Me.da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(Me.da).EmbarcacionesVencimientos_GA()
    End Function

    ''' <summary>
    ''' This overload limits the result to a single boat's due dates. GetTodos(idEmbarcacion) builds
    ''' on it.
    ''' </summary>
    Public Overloads Function GetAll(ByVal idEmbarcacion As Long) As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(Me.da).EmbarcacionesVencimientos_GA(idEmbarcacion)
    End Function

    ''' <summary>
    ''' Insert, update and merge send the full record. Delete sends only the boat, the type and the
    ''' due date, so those three values act as the row key. There is no Case Else, so a TipoSP value
    ''' not listed here does nothing.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As Entidades.EmbarcacionVencimiento, ByVal tipo As TipoSP)

        Dim _SqlDatosGenerales As New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(da)
        With en
            Select Case tipo
                Case Base.TipoSP.nuevo
                    _SqlDatosGenerales.EmbarcacionesVencimientos_I(.IdEmbarcacion, .IdTipoVencimientoEmbarcacion, .FechaVencimiento, .Pagado, .IdUsuarioPagado, .FechaPagado)
                Case Base.TipoSP.modificacion
                    _SqlDatosGenerales.EmbarcacionesVencimientos_U(.IdEmbarcacion, .IdTipoVencimientoEmbarcacion, .FechaVencimiento, .Pagado, .IdUsuarioPagado, .FechaPagado)
                Case Base.TipoSP.merge
                    _SqlDatosGenerales.EmbarcacionesVencimientos_M(.IdEmbarcacion, .IdTipoVencimientoEmbarcacion, .FechaVencimiento, .Pagado, .IdUsuarioPagado, .FechaPagado)
                Case Base.TipoSP.eliminacion
                    _SqlDatosGenerales.EmbarcacionesVencimientos_D(.IdEmbarcacion, .IdTipoVencimientoEmbarcacion, .FechaVencimiento)
            End Select
        End With
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' With cargaRelacionados True, each row costs one extra query through
    ''' TiposVencimientosEmbarcaciones.GetUno. With False, a light type is built from the same row,
    ''' which then must include the NombreTipoVencimientoEmbarcacion column. Values are parsed from
    ''' their ToString text, so a DBNull in IdEmbarcacion, FechaVencimiento or Pagado becomes an
    ''' empty string and makes Parse throw a FormatException.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Entidades.EmbarcacionVencimiento, ByVal dr As DataRow, ByVal cargaRelacionados As Boolean)
        With o

            .IdEmbarcacion = Long.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.IdEmbarcacion.ToString).ToString)
            If cargaRelacionados Then
                .TipoVencimiento = New Brivitia.CysaBex.Reglas.TiposVencimientosEmbarcaciones(da).GetUno(Integer.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.IdTipoVencimientoEmbarcacion.ToString).ToString))
            Else
                .TipoVencimiento = New Entidades.TipoVencimientoEmbarcacion With
                {.IdTipoVencimientoEmbarcacion = Integer.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.IdTipoVencimientoEmbarcacion.ToString).ToString),
                .NombreTipoVencimientoEmbarcacion = dr(Entidades.TipoVencimientoEmbarcacion.Columnas.NombreTipoVencimientoEmbarcacion.ToString).ToString}
            End If
            ' DateTime.Parse reads the text with the current culture's date format.
            .FechaVencimiento = DateTime.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.FechaVencimiento.ToString).ToString)
            .Pagado = Boolean.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.Pagado.ToString).ToString)
            ' Taken as text, so a DBNull here becomes an empty string rather than an error.
            .IdUsuarioPagado = dr(Entidades.EmbarcacionVencimiento.Columnas.IdUsuarioPagado.ToString).ToString
            ' The IsDate check lets a row with no payment date load without a parse error.
            If IsDate(dr(Entidades.EmbarcacionVencimiento.Columnas.FechaPagado.ToString)) Then
                .FechaPagado = DateTime.Parse(dr(Entidades.EmbarcacionVencimiento.Columnas.FechaPagado.ToString).ToString)
            Else
                .FechaPagado = Nothing
            End If
        End With
    End Sub

    ''' <summary>
    ''' These four methods run on whatever connection state `da` already has and start no
    ''' transaction. They are the pieces the public overrides and the batch methods below build on.
    ''' </summary>
    Public Sub _Insertar(ByVal entidad As Entidades.EmbarcacionVencimiento)
        EjecutaSP(entidad, Base.TipoSP.nuevo)
    End Sub

    Public Sub _Actualizar(ByVal entidad As Entidades.EmbarcacionVencimiento)
        EjecutaSP(entidad, Base.TipoSP.modificacion)
    End Sub

    Public Sub _Merge(ByVal entidad As Entidades.EmbarcacionVencimiento)
        EjecutaSP(entidad, Base.TipoSP.merge)
    End Sub

    Public Sub _Borrar(ByVal entidad As Entidades.EmbarcacionVencimiento)
        EjecutaSP(entidad, Base.TipoSP.eliminacion)
    End Sub

    ''' <summary>
    ''' The boat's id is copied onto every due date before merging, so each row is tied to this boat
    ''' whatever id the child carried. A Nothing list is skipped. Rows in the database that are
    ''' missing from the list are left untouched, since only merges run.
    ''' </summary>
    Public Sub _MergeDesdeEmbarcacion(ByVal embarcacion As Entidades.IEmbarcacionConVencimientos)
        If Not embarcacion.Vencimientos Is Nothing Then
            For Each eVencimiento In embarcacion.Vencimientos
                eVencimiento.IdEmbarcacion = embarcacion.IdEmbarcacion
                Me._Merge(eVencimiento)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Elimina de la base de datos, todos los vencimientos que esten presentes en la lista proporcionada
    ''' </summary>
    ''' <param name="list">Lista de vencimientos que se borrarán de la BD</param>
    Public Sub _Borrar(ByVal list As List(Of Entidades.EmbarcacionVencimiento))

        ' Each item is deleted on its own through the three-key delete. Nothing here opens a
        ' transaction.
        For Each venc As Entidades.EmbarcacionVencimiento In list
            Me._Borrar(venc)
        Next

    End Sub

    ''' <summary>
    ''' Elimina de la base de datos todos los vencimientos del periodo proporcionado
    ''' </summary>
    ''' <param name="idTipoVencimientoEmbarcacion">ID Del tipo de vencimiento a eliminar</param>
    ''' <param name="anio">Año donde se buscaran los vencimientos a eliminar</param>
    Public Sub _BorrarPorPeriodo(ByVal idTipoVencimientoEmbarcacion As Long, ByVal anio As Integer)

        ' Calls the delete overload that takes a type and a date range, not the three-key one. A
        ' year outside 1 to 9999 makes the Date constructor throw an ArgumentOutOfRangeException.
        Dim _dal As New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(da)
        _dal.EmbarcacionesVencimientos_D(idTipoVencimientoEmbarcacion,
                                         New Date(anio, 1, 1),
                                         New Date(anio, 12, 31))

    End Sub

    ''' <summary>
    ''' Carga una lista de Vencimientos de embarcaciones
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.EmbarcacionVencimiento)
        ' Related types are loaded for every row, so a table of n rows costs n further queries.
        Return MyBase.CargaLista(Of Entidades.EmbarcacionVencimiento)(GetAll,
                                                                      Sub(o, dr) Me.CargarUno(o, dr, True),
                                                                      Function() New Entidades.EmbarcacionVencimiento)
    End Function
    ''' <summary>
    ''' Carga una lista de Vencimientos de embarcaciones
    ''' </summary>
    Public Function GetTodos(ByVal idEmbarcacion As Long) As List(Of Entidades.EmbarcacionVencimiento)
        Return MyBase.CargaLista(Of Entidades.EmbarcacionVencimiento)(GetAll(idEmbarcacion),
                                                                      Sub(o, dr) Me.CargarUno(o, dr, True),
                                                                      Function() New Entidades.EmbarcacionVencimiento)
    End Function
    ''' <summary>
    ''' Uses AccionesSiNoExisteRegistro.Nula when the record is not found. TiposCombustibles.GetUno
    ''' defaults to DevuelveNothing instead.
    ''' </summary>
    Public Function GetUno(ByVal idEmbarcacion As Long, ByVal idTipoVencimientoEmbarcacion As Integer, ByVal fechaVencimiento As Date) As Entidades.EmbarcacionVencimiento
        Return GetUno(idEmbarcacion, idTipoVencimientoEmbarcacion, fechaVencimiento, AccionesSiNoExisteRegistro.Nula)
    End Function

    Public Function GetUno(ByVal idEmbarcacion As Long, ByVal idTipoVencimientoEmbarcacion As Integer, ByVal fechaVencimiento As Date, ByVal accion As AccionesSiNoExisteRegistro) As Entidades.EmbarcacionVencimiento

        Dim dt As DataTable = New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(da).EmbarcacionesVencimientos_G1(idEmbarcacion, idTipoVencimientoEmbarcacion, fechaVencimiento)
        ' The not-found message is passed as a function, so CargaEntidad decides when to build it.
        ' It names the three key values and shows the date as dd/MM/yyyy.
        Return MyBase.CargaEntidad(Of Entidades.EmbarcacionVencimiento)(dt, Sub(o, dr) Me.CargarUno(o, dr, True),
                                                              Function() New Entidades.EmbarcacionVencimiento,
                                                              accion,
                                                              Function() String.Format("El vencimiento para la embarcación Id: {0}, Tipo: {1} y Fecha {2:dd/MM/yyyy} no existe. Por favor verifique.", idEmbarcacion, idTipoVencimientoEmbarcacion, fechaVencimiento))
    End Function


#End Region

#Region "Obtencion de Vencimientos para Período"

    ''' <summary>
    ''' When cargaRelacionados is False, the type name must come from the period query's own
    ''' columns.
    ''' </summary>
    Public Function GetTodosPorPeriodo(ByVal anio As Integer, ByVal cargaRelacionados As Boolean) As List(Of Entidades.EmbarcacionVencimiento)

        Return MyBase.CargaLista(Of Entidades.EmbarcacionVencimiento)(GetAllPorPeriodo(anio),
                                                                      Sub(o, dr)
                                                                          Me.CargarUno(o, dr, cargaRelacionados)
                                                                      End Sub,
                                                                      Function() New Entidades.EmbarcacionVencimiento)
    End Function

    Public Function GetAllPorPeriodo(ByVal anio As Integer) As DataTable
        ' The same whole-year range as _BorrarPorPeriodo, so reading and deleting a year cover the
        ' same dates.
        Return New Brivitia.CysaBex.SqlServer.EmbarcacionesVencimientos(da).EmbarcacionesVencimientos_GA(New Date(anio, 1, 1), New Date(anio, 12, 31))
    End Function

    Public Function ExisteParaPeriodo(ByVal anio As Integer) As Boolean
        ' Fetches the whole year's table just to test whether it has any row.
        Return Me.GetAllPorPeriodo(anio).Rows.Count > 0
    End Function

#End Region

End Class
