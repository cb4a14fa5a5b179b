' Applies the business rules for entry and exit records of people and vehicles on top of the
' SqlServer.IngresosEgresos and SqlServer.Vehiculos classes, which both run on the DataAccess held
' in da. Insertar, Actualizar, Borrar and IndicarSalida all pass through EjecutaSP. EjecutaSP
' opens the connection, begins a transaction, runs the matching calls, then commits or rolls back
' and closes. The query methods return either raw DataTables or entities filled by CargarUno,
' which fetches related people, vehicles, gates and access types through other rule classes. Some
' queries wrap their call in open, begin, commit and close, while others call SqlServer directly
' without touching the connection. The second constructor lets a caller pass in its own DataAccess
' so this class shares that connection and transaction.
Imports System.Collections.Generic
Public Class IngresosEgresos
    Inherits Brivitia.SiCAP.Reglas.Base

#Region "Constructores"

    ''' <summary>
    ''' Instancia la DataAccess
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base constructor runs first. After it, this instance gets its own DataAccess, so the
        ' connection and transaction calls made here do not touch any other instance.
        MyBase.new()
        NombreEntidad = "IngresosEgresos"
        da = New Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Usar esta palabra cuando se instancia desde un proceso existente, se le pasa el DataAccess,
    ''' y que es compartido Por varios procesos en una misma transaccion
    ''' </summary>
    ''' <param name="IngresoEgresoDatos"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IngresoEgresoDatos As Datos.DataAccess)
        ' Me.New() runs the default constructor, which builds a DataAccess of its own. The next
        ' line replaces it with the caller's DataAccess, so that first one is never used.
        Me.New()
        da = IngresoEgresoDatos
    End Sub
#End Region

    ''' <summary>
    ''' Gives the record the next free number and also stores the vehicle as inside. Both writes
    ''' happen in one transaction inside EjecutaSP.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    ''' <summary>
    ''' Goes through the update branch with EsSalida False. That branch makes no stored-procedure
    ''' call, so the transaction opens and commits with no writes.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    ''' <summary>
    ''' Deletes by NumeroIngresoEgreso alone; no other field of the entity is read.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' Returns the same result as GetAll2(1, True). GetTodos depends on this fixed window.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.IngresosEgresos(da).IngresosEgresos_GA(1, True)
    End Function

    ''' <summary>
    ''' Hands meses and Contratistas straight to the data layer without opening or closing the
    ''' connection.
    ''' </summary>
    Public Function GetAll2(ByVal meses As Integer, ByVal Contratistas As Boolean) As DataTable
        Return New SqlServer.IngresosEgresos(da).IngresosEgresos_GA(meses, Contratistas)
    End Function

    ''' <summary>
    ''' entidad.Valor must not be Nothing, because calling ToString on it would throw
    ''' NullReferenceException.
    ''' </summary>
    Public Function Buscar2(entidad As Entidades.Buscar, ByVal meses As Integer) As System.Data.DataTable
        Return New SqlServer.IngresosEgresos(da).Buscar(entidad.Columna, entidad.Valor.ToString(), meses)
    End Function

    ''' <summary>
    ''' The DirectCast on the next line runs before the Try. A non-IngresoEgreso entity therefore
    ''' throws InvalidCastException before any connection is opened or any transaction begins.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As TipoSP, Optional EsSalida As Boolean = False)
        Dim o As Entidades.IngresoEgreso = DirectCast(entidad, Entidades.IngresoEgreso)
        Try
            ' The connection is opened and the transaction begun before the SqlServer objects are
            ' built from da. This way every call in the chosen branch runs inside the same
            ' transaction.
            da.OpenConection()
            da.BeginTransaction()
            Dim SpIngresosEgresos As New SqlServer.IngresosEgresos(da)
            Dim SpVehiculos As New SqlServer.Vehiculos(da)
            Select Case tipo
                Case TipoSP._I
                    ' Example: if maximo is 41 the new number is 42. An empty table, or a maximo
                    ' column holding DBNull (which ToString turns into ""), gives 1.
                    Dim t = SpIngresosEgresos.IngresosEgresos_GetIdMaximo()
                    Dim NumeroMayor As Integer = 0
                    If t.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(t.Rows(0).Item("maximo").ToString()) Then
                        NumeroMayor = Integer.Parse(t.Rows(0).Item("maximo").ToString())
                    End If
                    ' The number is written back to the caller's object, so after Insertar returns
                    ' the caller can read which number was assigned.
                    o.NumeroIngresoEgreso = NumeroMayor + 1

                    ' PersonaResponsable, PorteriaIngreso, TipoAcceso, Entrevistante and
                    ' Autorizante are all dereferenced here. If any of them is Nothing,
                    ' NullReferenceException is thrown and the Catch rolls back. The vehicle call
                    ' that follows then marks the entry plate as inside.
                    SpIngresosEgresos.IngresosEgresos_I(o.NumeroIngresoEgreso, o.FechaIngreso, o.TipoDocPersona, o.NroDocPersona, o.CaminandoIngreso, o.PatenteVehiculoIngreso, o.PersonaResponsable.TipoDocPersona.TipoDocumento, o.PersonaResponsable.NroDocPersona, o.FechaEgreso, o.CaminandoEgreso, o.PatenteVehiculoEgreso, o.Comentarios, o.AccesoPermitido, o.LogIngreso, o.IdUsuario, o.PorteriaIngreso.IdPorteria, o.IdAreaComun, o.CantidadPersonas, o.IdPorteriaEgreso, o.TipoAcceso.IdTipoAcceso, o.Carga, o.NroRemito, o.Entrevistante.TipoDocPersona.TipoDocumento, o.Entrevistante.NroDocPersona, o.Autorizante.TipoDocPersona.TipoDocumento, o.Autorizante.NroDocPersona, o.Kilos, o.IdCliente)

                    '----- Guardo estaAdentro en el nuevo sistema
                    SpVehiculos.Vehiculos_EstaAdentroI(o.PatenteVehiculoIngreso, o.FechaIngreso, o.VencimientoSeguro, True, o.TipoDocPersona, o.NroDocPersona)

                ' Only the exit path writes anything. When EsSalida is False, nothing is called
                ' between begin and commit.
                Case TipoSP._U
                    If EsSalida Then 'Borra los datos relacionados a Ingreso y deja solo los datos de egreso.
                        SpIngresosEgresos.IngresosEgresos_Salida(o.NumeroIngresoEgreso, o.Comentarios, o.FechaEgreso, o.CaminandoEgreso, o.PatenteVehiculoEgreso)
                        ' Runs after IngresosEgresos_Salida, so the stored exit keeps the values
                        ' the caller gave. When the entry had a plate, the vehicle status call
                        ' gets the entry plate instead, and the caller's object keeps that
                        ' replaced plate afterward.
                        If Not String.IsNullOrEmpty(o.PatenteVehiculoIngreso) Then
                            o.PatenteVehiculoEgreso = o.PatenteVehiculoIngreso
                        End If

                        SpVehiculos.Vehiculos_EstaAdentroS(o.PatenteVehiculoEgreso, o.FechaEgreso, o.VencimientoSeguro, False)
                    End If


                ' Removes the record by its number only, and leaves vehicle presence untouched.
                Case TipoSP._D
                    SpIngresosEgresos.IngresosEgresos_D(o.NumeroIngresoEgreso)

            End Select
            ' Reached only when every call in the chosen branch has succeeded. That is how the
            ' entry or exit row and the vehicle status are committed together.
            da.CommitTransaction()
        Catch ex As Exception
            ' Any failure, including a cast or null error raised while reading the entity, undoes
            ' the writes of this call before the exception is rethrown.
            da.RollbakTransaction()
            Throw ex
        Finally
            ' Runs after a commit and after a rethrow alike. When da came from the second
            ' constructor, the shared connection is closed here as well.
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the entity from one row. Columns are looked up through the names of the
    ''' IngresoEgreso.Columnas enum members. Related data is loaded through newly built Personas,
    ''' Vehiculos, Porterias and TiposAccesos instances, not through this instance's da, so each
    ''' loaded row leads to several further lookups.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Entidades.IngresoEgreso, ByVal dr As System.Data.DataRow)
        With o
            ' A DBNull cell turns into "", and Parse then throws FormatException. Columns parsed
            ' without an IsNullOrEmpty check, like this one, must therefore always hold a value.
            .NumeroIngresoEgreso = Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NumeroIngresoEgreso.ToString()).ToString())
            .FechaIngreso = DateTime.Parse(dr(Entidades.IngresoEgreso.Columnas.FechaIngreso.ToString()).ToString())
            .TipoDocPersona = dr(Entidades.IngresoEgreso.Columnas.TipoDocPersona.ToString()).ToString()
            .NroDocPersona = Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NroDocPersona.ToString()).ToString())
            'Traer datos Persona
            Dim personaIngreso As Entidades.Persona = (New Personas()).GetUno(o.TipoDocPersona, o.NroDocPersona)
            ' The person fetched here is reused further down for Celular, Direccion and Telefono.
            .NombrePersona = personaIngreso.NombrePersona
            .CaminandoIngreso = Boolean.Parse(dr(Entidades.IngresoEgreso.Columnas.CaminandoIngreso.ToString()).ToString())
            ' Vehicle color, insurance expiry, make and model are loaded only when the row has an
            ' entry plate. Otherwise those properties keep whatever the new entity started with.
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.PatenteVehiculoIngreso.ToString()).ToString()) Then
                .PatenteVehiculoIngreso = dr(Entidades.IngresoEgreso.Columnas.PatenteVehiculoIngreso.ToString()).ToString()
                Dim x As Entidades.Vehiculo = (New Vehiculos).GetUno(.PatenteVehiculoIngreso)
                .Color = x.Color
                .VencimientoSeguro = x.VencimientoSeguro
                .NombreMarcaVehiculo = x.ModeloVehiculo.MarcaVehiculo.NombreMarcaVehiculo
                .NombreModeloVehiculo = x.ModeloVehiculo.NombreModeloVehiculo
            End If
            .Celular = personaIngreso.Celular
            .Direccion = personaIngreso.Direccion
            .Telefono = personaIngreso.Telefono
            .Comentarios = dr(Entidades.IngresoEgreso.Columnas.Comentarios.ToString()).ToString()
            ' The responsible person is loaded only when a document type is present. In that case
            ' the matching document number must parse as a Long.
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.TipoDocResponsable.ToString()).ToString()) Then
                .PersonaResponsable = (New Personas()).GetUno(dr(Entidades.IngresoEgreso.Columnas.TipoDocResponsable.ToString()).ToString(), Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NroDocResponsable.ToString()).ToString()))
            End If

            ' The exit fields are filled only when FechaEgreso is present. A row with an exit date
            ' is expected to also hold a parseable CaminandoEgreso.
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.FechaEgreso.ToString()).ToString()) Then
                .FechaEgreso = DateTime.Parse(dr(Entidades.IngresoEgreso.Columnas.FechaEgreso.ToString()).ToString())
                .CaminandoEgreso = Boolean.Parse(dr(Entidades.IngresoEgreso.Columnas.CaminandoEgreso.ToString()).ToString())
                .PatenteVehiculoEgreso = dr(Entidades.IngresoEgreso.Columnas.PatenteVehiculoEgreso.ToString()).ToString()
            End If

            ' Boolean.Parse accepts only "True" or "False" text, case-insensitive, so a null or
            ' other value in this column throws.
            .AccesoPermitido = Boolean.Parse(dr(Entidades.IngresoEgreso.Columnas.AccesoPermitido.ToString()).ToString())
            .LogIngreso = dr(Entidades.IngresoEgreso.Columnas.LogIngreso.ToString()).ToString()
            .IdUsuario = dr(Entidades.IngresoEgreso.Columnas.IdUsuario.ToString()).ToString()
            .PorteriaIngreso = (New Porterias()).GetUna(dr(Entidades.IngresoEgreso.Columnas.IdPorteriaIngreso.ToString()).ToString())
            .IdPorteriaEgreso = dr(Entidades.IngresoEgreso.Columnas.IdPorteriaEgreso.ToString()).ToString()

            .IdAreaComun = dr(Entidades.IngresoEgreso.Columnas.IdAreaComun.ToString()).ToString()


            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.IdPorteriaEgreso.ToString()).ToString()) Then
                .IdPorteriaEgreso = dr(Entidades.IngresoEgreso.Columnas.IdPorteriaEgreso.ToString()).ToString()
            End If
            .TipoAcceso = (New TiposAccesos()).GetUno(dr(Entidades.IngresoEgreso.Columnas.IdTipoAcceso.ToString()).ToString())
            ' Depends on NumeroIngresoEgreso having already been parsed from the row above. Moving
            ' this line above that parse would query with the wrong number.
            .Personas = (New Personas()).GetPersonasPorAcceso(.NumeroIngresoEgreso)
            .Carga = dr(Entidades.IngresoEgreso.Columnas.Carga.ToString()).ToString()
            ' NroRemito, Kilos and IdCliente are optional. When empty, each one keeps its initial
            ' value instead of failing the parse.
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.NroRemito.ToString()).ToString()) Then
                .NroRemito = Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NroRemito.ToString()).ToString())
            End If
            .IdAreaComun = dr(Entidades.IngresoEgreso.Columnas.IdAreaComun.ToString()).ToString()
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.TipoDocEntrevistante.ToString()).ToString()) Then
                .Entrevistante = (New Personas()).GetUno(dr(Entidades.IngresoEgreso.Columnas.TipoDocEntrevistante.ToString()).ToString(), Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NroDocEntrevistante.ToString()).ToString()))
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.TipoDocAutorizante.ToString()).ToString()) Then
                .Autorizante = (New Personas()).GetUno(dr(Entidades.IngresoEgreso.Columnas.TipoDocAutorizante.ToString()).ToString(), Long.Parse(dr(Entidades.IngresoEgreso.Columnas.NroDocAutorizante.ToString()).ToString()))
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.Kilos.ToString()).ToString()) Then
                .Kilos = Decimal.Parse(dr(Entidades.IngresoEgreso.Columnas.Kilos.ToString()).ToString())
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.IngresoEgreso.Columnas.idCliente.ToString()).ToString()) Then
                .IdCliente = Long.Parse(dr(Entidades.IngresoEgreso.Columnas.idCliente.ToString()).ToString())
            End If

        End With
    End Sub

    ''' <summary>
    ''' Reads the same maximo value that EjecutaSP uses, but returns it unchanged. Example: maximo
    ''' 41 returns 41, not 42. An empty result returns 0.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim dt = New SqlServer.IngresosEgresos(da).IngresosEgresos_GetIdMaximo()
        Dim NumeroMayor As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
            NumeroMayor = Integer.Parse(dt.Rows(0).Item("maximo").ToString())
        End If
        Return NumeroMayor
    End Function

    ''' <summary>
    ''' Sets EsSalida to True, which is the only path through EjecutaSP that records an exit and
    ''' marks the vehicle as outside.
    ''' </summary>
    Public Sub IndicarSalida(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U, True)
    End Sub

    ''' <summary>
    ''' All exits share one transaction, so one failing row rolls back every exit in the list.
    ''' Unlike IndicarSalida, each vehicle is marked outside with the exit plate exactly as given,
    ''' not the entry plate. An empty list opens and commits a transaction that does nothing.
    ''' </summary>
    Public Sub SalidaMasiva(salidas As List(Of Entidades.IngresoEgreso))
        Try
            da.OpenConection()
            da.BeginTransaction()
            ' New SqlServer objects are built for every item, but all of them run on the same da
            ' and therefore in the same transaction.
            For Each salida As Entidades.IngresoEgreso In salidas
                Dim spIngresosEgresos = New SqlServer.IngresosEgresos(da)
                Dim spVehiculos As New SqlServer.Vehiculos(da)
                spIngresosEgresos.IngresosEgresos_Salida(salida.NumeroIngresoEgreso, salida.Comentarios, salida.FechaEgreso, salida.CaminandoEgreso, salida.PatenteVehiculoEgreso)
                spVehiculos.Vehiculos_EstaAdentroS(salida.PatenteVehiculoEgreso, salida.FechaEgreso, salida.VencimientoSeguro, False)
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Turns the area list into a quoted IN fragment and runs the read inside its own transaction.
    ''' Any failure rolls back and is rethrown.
    ''' </summary>
    Public Function GetTodosEnElInterior(areasComunes As List(Of String), ByVal Contratistas As Boolean) As DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim AreasIN As String = GetAreasParaIN(areasComunes)
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetTodosEnElInterior(AreasIN, Contratistas)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Wraps each area in single quotes, doubles any quote inside it, and joins the areas with
    ''' commas. Example: A and O'B give 'A','O''B'. An empty list gives "", and a Nothing list
    ''' throws NullReferenceException at the For Each.
    ''' </summary>
    Public Function GetAreasParaIN(areasComunes As List(Of String)) As String
        Dim areas As New Text.StringBuilder("")
        For Each area As String In areasComunes
            areas.Append("'" & Replace(area, "'", "''") & "',")
        Next
        If areas.Length > 0 Then
            ' Drops the comma left after the last area. The length check keeps an empty list from
            ' calling Remove at index -1.
            areas.Remove(areas.Length - 1, 1)
        End If
        Return areas.ToString()
    End Function

    ''' <summary>
    ''' The read runs inside a transaction that is committed right after it. On error it rolls back
    ''' and rethrows, and the connection is always closed.
    ''' </summary>
    Public Function GetTodosTodos(FechaDesde As Date) As DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetTodosTodos(FechaDesde)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Follows the same open, begin, commit, close pattern as GetTodosTodos, but with no filter
    ''' arguments.
    ''' </summary>
    Public Function GetNoAutorizados() As DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetNoAutorizados()
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' The dia argument is passed straight through, so whether only its date part counts is decided
    ''' by the data layer.
    ''' </summary>
    Public Function GetIngresoPorPersona(dia As DateTime, TipoDocPersona As String, NroDocPersona As Long) As DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetIngresosPorPersona(dia, TipoDocPersona, NroDocPersona)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetIngresoPorPersona, this method does not open, wrap or close the connection around
    ''' its call.
    ''' </summary>
    Public Function GetIngresoPorPersonaEnPlanta(TipoDocPersona As String, NroDocPersona As Long) As DataTable
        Return New SqlServer.IngresosEgresos(da).GetIngresosPorPersonaEnPlanta(TipoDocPersona, NroDocPersona)
    End Function

    ''' <summary>
    ''' With no rows, it returns a new IngresoEgreso with nothing loaded, not Nothing. Callers must
    ''' check its fields to tell that no entry was found.
    ''' </summary>
    Public Function GetUltimoIngresoPorPersona(TipoDocPersona As String, NroDocPersona As Long) As Entidades.IngresoEgreso
        Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetUltimoIngresosPorPersona(TipoDocPersona, NroDocPersona)
        Dim i As Entidades.IngresoEgreso = New Entidades.IngresoEgreso()
        If dt.Rows.Count > 0 Then
            CargarUno(i, dt.Rows(0))
        End If
        Return i
    End Function

    Public Function GetIngresoEgresos(Desde As Date, Hasta As Date, TipoDocPersona As String, NroDocPersona As Long, TipoDocProveedor As String, NroDocProveedor As Long, caminandoIngreso As Boolean, caminandoEgreso As Boolean, PatenteIngreso As String, PatenteEgreso As String, Contratistas As Boolean) As DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetIngresosEgresos(Desde, Hasta, TipoDocPersona, NroDocPersona, TipoDocProveedor, NroDocProveedor, caminandoIngreso, caminandoEgreso, PatenteIngreso, PatenteEgreso, Contratistas)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Builds one entity per row of GetAll, meaning meses 1 and Contratistas True. Each row goes
    ''' through CargarUno and its related lookups.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.IngresoEgreso)
        Dim dt As DataTable = GetAll()
        Dim i As Entidades.IngresoEgreso
        Dim lista = New List(Of Entidades.IngresoEgreso)()
        For Each dr As DataRow In dt.Rows
            i = New Entidades.IngresoEgreso()
            CargarUno(i, dr)
            lista.Add(i)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Unlike the other single-record getters, this one throws when no row matches, rather than
    ''' returning an empty entity.
    ''' </summary>
    Public Function GetUno(numeroIngresoEgreso As Long) As Entidades.IngresoEgreso
        Dim dt As DataTable = New SqlServer.IngresosEgresos(da).IngresosEgresos_G1(numeroIngresoEgreso)
        Dim i As Entidades.IngresoEgreso = New Entidades.IngresoEgreso()
        If dt.Rows.Count > 0 Then
            CargarUno(i, dt.Rows(0))
        Else
            Throw New Exception("No existe el IngresoEgreso.")
        End If
        Return i
    End Function

    ''' <summary>
    ''' With no rows, it returns an empty entity, just like GetUltimoIngresoPorPersona does.
    ''' </summary>
    Public Function GetUltimoIngresoEgresoVehiculo(patenteVehiculo As String) As Entidades.IngresoEgreso
        Dim dt As DataTable = New SqlServer.IngresosEgresos(da).IngresosEgresos_GUltimoIngresoEgresoVehiculo(patenteVehiculo)

        Dim i As Entidades.IngresoEgreso = New Entidades.IngresoEgreso()
        If dt.Rows.Count > 0 Then
            CargarUno(i, dt.Rows(0))
        End If
        Return i
    End Function

    ''' <summary>
    ''' Returns an empty entity when the plate has no record without an exit.
    ''' </summary>
    Public Function GetVehiculoSinEgreso(patenteVehiculo As String) As Entidades.IngresoEgreso
        Dim dt As DataTable = New SqlServer.IngresosEgresos(da).IngresosEgresos_GVehiculoSinEgreso(patenteVehiculo)

        Dim i As Entidades.IngresoEgreso = New Entidades.IngresoEgreso()
        If dt.Rows.Count > 0 Then
            CargarUno(i, dt.Rows(0))
        End If
        Return i
    End Function

    ''' <summary>
    ''' The optional filters default to "" and 0 and are passed through as they are. Whether those
    ''' values mean "no filter" is decided by the data layer.
    ''' </summary>
    Public Function GetPorRangoFechas(FechaIngresoDesde As Date, FechaIngresoHasta As Date, ByVal Contratistas As Boolean,
                                      Optional PatenteVehiculo As String = "", Optional Porteria As String = "", Optional TipoIngresoEgreso As String = "",
                                      Optional TipoDocVisitante As String = "", Optional NroDocVisitante As Long = 0, Optional idCliente As Long = 0) As System.Data.DataTable
        Dim dt As DataTable = New SqlServer.IngresosEgresos(da).IngresosEgresos_GPorRangoFechas(FechaIngresoDesde,
                                                                                                FechaIngresoHasta,
                                                                                                Contratistas,
                                                                                                PatenteVehiculo,
                                                                                                Porteria,
                                                                                                TipoIngresoEgreso,
                                                                                                TipoDocVisitante,
                                                                                                NroDocVisitante,
                                                                                                idCliente
                                                                                                )
        Return dt
    End Function

    ''' <summary>
    ''' Wraps the read in open, begin, commit and close. Any failure rolls back and is rethrown.
    ''' </summary>
    Public Function GetIngresoNoAutorizados(Desde As Date, Hasta As Date, TipoDocPersona As String, NroDocPersona As Long, TipoDocProveedor As String, NroDocProveedor As Long) As System.Data.DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetIngresosNoAutorizados(Desde, Hasta, TipoDocPersona, NroDocPersona, TipoDocProveedor, NroDocProveedor)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Quotes the areas through GetAreasParaIN just as GetTodosEnElInterior does. An empty list is
    ''' sent as an empty fragment.
    ''' </summary>
    Public Function GetEgresosPorDiaYArea(dia As DateTime, areasComunes As List(Of String)) As System.Data.DataTable
        Try
            da.OpenConection
            da.BeginTransaction
            Dim AreasIN As String = GetAreasParaIN(areasComunes)
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetEgresosPorDiaYArea(dia, AreasIN)
            da.CommitTransaction
            Return dt
        Catch ex As Exception
            da.RollbakTransaction
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Opens the connection but begins no transaction. The Finally closes it even after the Return
    ''' has already produced the table.
    ''' </summary>
    Public Function GetPersonasPorAcceso(ByVal numeroAcceso As Long) As DataTable
        Try
            da.OpenConection
            Return New SqlServer.IngresosEgresos(da).GetPersonasPorAcceso(numeroAcceso)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes the connection around a single read with no transaction. Errors are
    ''' rethrown unchanged.
    ''' </summary>
    Public Function GetHorasIngresosEgresos(fechaDesde As Date, fechaHasta As Date,
                                            tipoDocProveedor As String, nroDocProveedor As Long,
                                            tipoDocPersona As String, nroDocPersona As Long,
                                            tipoAcceso As String) As System.Data.DataTable
        Try
            da.OpenConection
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetHorasIngresosEgresos(fechaDesde, fechaHasta,
                                                                                            tipoDocProveedor, nroDocProveedor, tipoDocPersona, nroDocPersona, tipoAcceso)
            Return dt
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection
        End Try
    End Function

    ''' <summary>
    ''' Adds Horas, a decimal copy of Tiempo, and HorasMostrar, an hh:mm text, to every row. Tiempo
    ''' is treated as hours and must convert to Decimal. A DBNull value makes Convert.ToDecimal
    ''' throw InvalidCastException.
    ''' </summary>
    Public Function GetHorasIngresosEgresosResumido(fechaDesde As Date, fechaHasta As Date,
                                                    tipoDocProveedor As String, nroDocProveedor As Long,
                                                    tipoDocPersona As String, nroDocPersona As Long,
                                                    tipoAcceso As String) As System.Data.DataTable
        Try
            da.OpenConection
            Dim dt As DataTable = New SqlServer.IngresosEgresos(da).GetHorasIngresosEgresosResumido(fechaDesde, fechaHasta,
                                                                                            tipoDocProveedor, nroDocProveedor,
                                                                                            tipoDocPersona, nroDocPersona, tipoAcceso)
            ' Both columns are added before the loop. The rows that already exist get DBNull in
            ' them until the loop fills them.
            dt.Columns.Add("HorasMostrar", GetType(String))
            dt.Columns.Add("Horas", GetType(Decimal))
            For Each dr As DataRow In dt.Rows
                Dim horasDecimal = Convert.ToDecimal(dr("Tiempo"))
                dr("Horas") = horasDecimal

                ' The time is rounded to whole minutes first, so sixty minutes carry into the
                ' next hour. Truncate then keeps the whole hours and the rest are the minutes.
                Dim totalMinutos = Math.Round(horasDecimal * 60, MidpointRounding.AwayFromZero)
                Dim enteros = Math.Truncate(totalMinutos / 60)
                Dim decimales = totalMinutos - enteros * 60
                ' Example: 1.9999 hours gives 119.994 minutes, which rounds to 120 and is shown as
                ' 02:00. 2.5 gives 150 minutes, shown as 02:30. The 00 format pads with zeros but
                ' keeps extra digits, so 125 hours shows as 125:00.
                dr("HorasMostrar") = String.Format("{0:00}:{1:00}", enteros, decimales)
            Next
            Return dt
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection
        End Try
    End Function
End Class
