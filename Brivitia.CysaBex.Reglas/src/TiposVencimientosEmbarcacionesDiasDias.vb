' Rules for TipoVencimientoEmbarcacionDia records, each keyed by IdTipoVencimientoEmbarcacion and
' DiaMes. The overridden Insertar, Actualizar and Borrar cast the entity and pass through the
' public underscore methods into EjecutaSP. EjecutaSP calls the matching procedure without opening
' a connection or transaction, so the caller controls both through da. Reads load DataTables
' through the SqlServer wrapper and turn them into entities with the base CargaLista and
' CargaEntidad helpers plus CargarUno. AgregarFechasAEmbarcaciones is the one method that manages
' its own transaction.
Imports Brivitia.Reglas

Public Class TiposVencimientosEmbarcacionesDiasDias
    Inherits Brivitia.Reglas.Base

#Region "Constructors"

    ''' <summary>
    ''' Delegates to the other constructor with a fresh DataAccess, so NombreEntidad is set on one
    ''' path only.
    ''' </summary>
    Public Sub New()
        Me.New(New Datos.DataAccess)
    End Sub

    Public Sub New(accesoDatos As Brivitia.Datos.DataAccess)
        NombreEntidad = "TiposVencimientosEmbarcacionesDias"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        _Insertar(CType(entidad, Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia))
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        _Actualizar(CType(entidad, Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia))
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        _Borrar(CType(entidad, Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia))
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return (New SqlServer.TiposVencimientosEmbarcacionesDias(da)).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return (New SqlServer.TiposVencimientosEmbarcacionesDias(da)).TiposVencimientosEmbarcacionesDias_GA()
    End Function

    Public Overloads Function [GetAll](idTipoVencimientoEmbarcacionDia As Integer) As DataTable
        Return (New SqlServer.TiposVencimientosEmbarcacionesDias(da)).TiposVencimientosEmbarcacionesDias_GA(idTipoVencimientoEmbarcacionDia)
    End Function

    ''' <summary>
    ''' Only the type id and DiaMes reach the procedures; update receives the same two values as
    ''' insert and delete.
    ''' </summary>
    Private Sub EjecutaSP(en As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim sp = New SqlServer.TiposVencimientosEmbarcacionesDias(da)
        Select Case tipo
            Case Brivitia.Reglas.Base.TipoSP.Insertar
                sp.TiposVencimientosEmbarcacionesDias_I(en.IdTipoVencimientoEmbarcacion, en.DiaMes)
            Case Brivitia.Reglas.Base.TipoSP.Actualizar
                sp.TiposVencimientosEmbarcacionesDias_U(en.IdTipoVencimientoEmbarcacion, en.DiaMes)
            Case Brivitia.Reglas.Base.TipoSP.Borrar
                sp.TiposVencimientosEmbarcacionesDias_D(en.IdTipoVencimientoEmbarcacion, en.DiaMes)
        End Select
    End Sub

    ''' <summary>
    ''' DiaMes is read back through its text form and DateTime.Parse, so it relies on the current
    ''' culture parsing what ToString produced. DBNull yields an empty string and makes either Parse
    ''' throw FormatException.
    ''' </summary>
    Private Sub CargarUno(o As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia, dr As DataRow)
        With o
            .IdTipoVencimientoEmbarcacion = Integer.Parse(dr(Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia.Columnas.IdTipoVencimientoEmbarcacion.ToString).ToString)
            .DiaMes = DateTime.Parse(dr(Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString).ToString)
        End With
    End Sub

    Public Sub _Insertar(entidad As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Sub _Actualizar(entidad As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    Public Sub _Borrar(entidad As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Copies the parent's IdTipoVencimientoEmbarcacion onto each day before inserting, so the
    ''' parent id must already be set. Each insert is separate, so a failure partway leaves earlier
    ''' days inserted unless the caller wraps the loop in a transaction.
    ''' </summary>
    Public Sub _InsertarDesdeTipo(tipo As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion)
        For Each en As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia In tipo.Dias
            en.IdTipoVencimientoEmbarcacion = tipo.IdTipoVencimientoEmbarcacion
            _Insertar(en)
        Next
    End Sub

    ''' <summary>
    ''' Uses the day delete procedure with Nothing as the day argument instead of looping over
    ''' tipo.Dias.
    ''' </summary>
    Public Sub _BorrarDesdeTipo(tipo As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion)
        Dim sp = New SqlServer.TiposVencimientosEmbarcacionesDias(da)
        sp.TiposVencimientosEmbarcacionesDias_D(tipo.IdTipoVencimientoEmbarcacion, Nothing)
    End Sub

#End Region

#Region "Metodos Personalizados"
    'Aca va el resto de los Metodos

    Function GetTodos() As List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        ' Loads every row through GetAll, with CargarUno filling one new entity per row.
        Return CargaLista(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)(GetAll, AddressOf CargarUno, Function() New Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
    End Function

    Function GetTodos(idTipoVencimientoEmbarcacion As Integer) As List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        Return CargaLista(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)(GetAll(idTipoVencimientoEmbarcacion), AddressOf CargarUno, Function() New Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
    End Function

    ''' <summary>
    ''' Defaults to retornaNulo when the row is missing.
    ''' </summary>
    Public Function GetUno(idTipoVencimientoEmbarcacionDia As Integer, diaMes As Date) As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia
        Return GetUno(idTipoVencimientoEmbarcacionDia, diaMes, AccionesSiNoExisteRegistro.retornaNulo)
    End Function

    ''' <summary>
    ''' The message lambda is only evaluated if the base helper needs it; its text shows diaMes as
    ''' day, month and year together with the id.
    ''' </summary>
    Public Function GetUno(idTipoVencimientoEmbarcacionDia As Integer, diaMes As Date, accion As AccionesSiNoExisteRegistro) As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia
        Return CargaEntidad(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)(
            (New SqlServer.TiposVencimientosEmbarcacionesDias(da)).TiposVencimientosEmbarcacionesDias_G1(idTipoVencimientoEmbarcacionDia, diaMes),
            AddressOf CargarUno, Function() New Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia,
            accion,
            Function() String.Format("Dia {0:dd/MM/yyyy} para Tipo de Vencimiento {1} no existe. Por favor verifique.", diaMes, idTipoVencimientoEmbarcacionDia))
    End Function

    ''' <summary>
    ''' Builds, without saving, one entry per day in tipo.Dias, keeping each stored month and day
    ''' and replacing the year with anio. A stored February 29 with a non-leap anio makes the Date
    ''' constructor throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Function GetFechasParaAgregar(anio As Integer, tipo As CysaBex.Entidades.TipoVencimientoEmbarcacion) As List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        Dim listDias = New List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia)
        For Each d In tipo.Dias
            listDias.Add(New Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia() With {.IdTipoVencimientoEmbarcacion = tipo.IdTipoVencimientoEmbarcacion,
                         .DiaMes = New Date(anio, d.DiaMes.Month, d.DiaMes.Day)})
        Next
        Return listDias
    End Function

    ''' <summary>
    ''' Runs the optional delete and the inserts in one transaction. EmbarcacionesVencimientos gets
    ''' the same da, so _BorrarPorPeriodo joins that transaction and a failed insert also undoes the
    ''' delete. tipo and anio matter only when borrar is True.
    ''' </summary>
    Public Sub AgregarFechasAEmbarcaciones(tipo As CysaBex.Entidades.TipoVencimientoEmbarcacion, anio As Integer, dias As List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacionDia), borrar As Boolean)
        Try
            da.OpenConection()
            da.BeginTransaction()
            If borrar Then
                Dim TipoVencimientoEmbarcacionProcesos = New EmbarcacionesVencimientos(da)
                TipoVencimientoEmbarcacionProcesos._BorrarPorPeriodo(tipo.IdTipoVencimientoEmbarcacion, anio)
            End If
            Dim spEV = New SqlServer.TiposVencimientosEmbarcacionesDias(da)
            spEV.AgregarFechasAEmbarcaciones(dias)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            ' Throw without an operand rethrows the original exception after the rollback.
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

End Class
