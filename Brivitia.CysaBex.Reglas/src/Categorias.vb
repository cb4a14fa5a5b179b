' Implements business rules for categories on top of a DataAccess object held in the inherited da
' field. Insert, update and delete all go through EjecutaSP, which opens the connection, runs one
' stored procedure call in a transaction and always closes it. Reads are delegated to
' SS.Categorias built over the same da, and CargarUno turns each returned DataRow into an
' SE.Categoria, fetching the linked accounts and interest with other rule classes.
' GetPorNombreExacto opens and closes the connection only when it finds it closed, so it can run
' inside work a caller has already opened.
Imports Brivitia.Entidades
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports SE = Brivitia.CysaBex.Entidades
Imports SS = Brivitia.CysaBex.SqlServer

''' <summary>
''' Passing False to Obsolete makes any use of this class a compiler warning rather than an error.
''' </summary>
<Obsolete("", False)>
Public Class Categorias
    Inherits Brivitia.Reglas.Base

#Region " Constructores "
    ''' <summary>
    ''' Constructor básico. Crea una instancia de la clase DataAccess.
    ''' </summary>
    Public Sub New()
        ' NombreEntidad is set the same way in both constructors; this one builds a DataAccess of
        ' its own.
        Me.NombreEntidad = "Categorias"
        Me.da = New DataAccess
    End Sub

    ''' <summary>
    ''' Constructor con administrador de acceso a datos.
    ''' Permite usar este objeto Categorias con un DataAccess pasado como parámetro.
    ''' </summary>
    ''' <param name="accesoDatos">Un DataAccess instanciado que será utilizado por el objeto</param>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        ' Uses the caller's DataAccess, so this object's calls share that connection and any
        ' transaction on it.
        Me.NombreEntidad = "Categorias"
        Me.da = accesoDatos
    End Sub
#End Region

#Region " Metodos Generador "

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        ' Insertar, Actualizar and Borrar differ only in the TipoSP value they pass to EjecutaSP.
        Me.EjecutaSP(entidad, Base.TipoSP.Insertar)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Actualizar)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Borrar)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        ' The search value is turned into a string before it is sent with the column name.
        Return (New SS.Categorias(Me.da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return (New SS.Categorias(Me.da).Categorias_GA())
    End Function

    Public Function GetCodigoMaximo() As Integer
        Dim sql As New System.Text.StringBuilder("")
        Dim dt As DataTable
        Dim codigo As Integer = 0

        sql.Length = 0
        With sql
            ' MAX returns NULL on an empty table, so the single row read below then holds DBNull.
            .Append("SELECT MAX(IdCategoria) AS " & "Maximo")
            .Append(" FROM " & "Categorias")
        End With

        dt = Me.da.GetDataTable(sql.ToString)

        If dt.Rows.Count > 0 Then
            ' DBNull.ToString gives an empty string, so an empty table returns 0. With a highest
            ' IdCategoria of 17, the result is 17.
            If Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString) Then
                codigo = Integer.Parse(dt.Rows(0)("Maximo").ToString)
            End If
        End If

        Return codigo

    End Function

    Public Function GetPorNombreExacto(nombre As String) As DataTable
        ' The connection state is recorded up front, so the Finally block closes only a connection
        ' this method opened itself.
        Dim abre As Boolean = Me.da.Connection.State <> ConnectionState.Open
        Dim resp As DataTable

        Try

            If abre Then
                Me.da.OpenConection()
            End If

            resp = (New SS.Categorias(Me.da).GetPorNombreExacto(nombre))

        Finally

            If abre Then
                Me.da.CloseConection()
            End If

        End Try

        ' resp is assigned only inside Try. Any failure propagates from there, so the method never
        ' returns an unassigned table.
        Return resp

    End Function

#End Region

#Region " Metodos Propios "

    ''' <summary>
    ''' Unlike GetPorNombreExacto, this opens and closes the connection every time, without checking
    ''' its current state.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        Try

            ' The cast throws if the entity is not an SE.Categoria, and the Catch block below then
            ' runs.
            Dim cat As SE.Categoria = CType(entidad, SE.Categoria)
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            Dim sa As New SS.Categorias(Me.da)
            ' Missing primary or secondary accounts are sent as id 0.
            Dim idCuenta As Long = 0
            Dim idCuentaSec As Long = 0
            If Not cat.Cuenta Is Nothing Then
                idCuenta = cat.Cuenta.IdCuenta
            End If
            If Not cat.CuentaSecundaria Is Nothing Then
                idCuentaSec = cat.CuentaSecundaria.IdCuenta
            End If


            Select Case tipo
                Case Base.TipoSP.Insertar
                    ' On insert, DescuentoRecargo is forced to 0 on the entity itself before it is
                    ' sent, so the caller's object also changes.
                    cat.DescuentoRecargo = 0
                    sa.Categorias_I(cat.IdCategoria, cat.NombreCategoria, cat.FirmaMandato, cat.AdquiereAcciones, cat.AdquiereCamas, cat.PideConyuge, cat.TPFisicaDatosAdicionales, cat.PideEmbarcacion, cat.PagaExpensas, cat.PagaAlquiler, cat.ImporteGastosAdmin, cat.IdCaja, cat.DescuentoRecargo, cat.IdTipoComprobante, cat.IdCategoriaInversionista, idCuenta, cat.IdInteres, idCuentaSec, cat.PerteneceAlComplejo, cat.LimiteMesesDeudaBotado, cat.NivelAutorizacion)

                Case Base.TipoSP.Actualizar
                    sa.Categorias_U(cat.IdCategoria, cat.NombreCategoria, cat.FirmaMandato, cat.AdquiereAcciones, cat.AdquiereCamas, cat.PideConyuge, cat.TPFisicaDatosAdicionales, cat.PideEmbarcacion, cat.PagaExpensas, cat.PagaAlquiler, cat.ImporteGastosAdmin, cat.IdCaja, cat.DescuentoRecargo, cat.IdTipoComprobante, cat.IdCategoriaInversionista, idCuenta, cat.IdInteres, idCuentaSec, cat.PerteneceAlComplejo, cat.LimiteMesesDeudaBotado, cat.NivelAutorizacion)

                Case Base.TipoSP.Borrar
                    sa.Categorias_D(cat.IdCategoria)

            End Select

            ' The commit runs only once the chosen procedure returns; any exception goes to the
            ' rollback instead.
            Me.da.CommitTransaction()

        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Fields are parsed from text. Boolean.Parse needs "True" or "False", and DBNull gives an
    ''' empty string, so the unchecked columns must be non-null or parsing throws.
    ''' </summary>
    Friend Sub CargarUno(ByVal o As SE.Categoria, ByVal dr As System.Data.DataRow)

        With o
            .IdCategoria = Integer.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString).ToString)
            .NombreCategoria = dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString).ToString
            .FirmaMandato = Boolean.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.FirmaMandato.ToString).ToString)
            .AdquiereAcciones = dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.AdquiereAcciones.ToString).ToString
            .AdquiereCamas = dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.AdquiereCamas.ToString).ToString
            .PideConyuge = Boolean.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.PideConyuge.ToString).ToString)
            .TPFisicaDatosAdicionales = Boolean.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.TPFisicaDatosAdicionales.ToString).ToString)
            .PideEmbarcacion = dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.PideEmbarcacion.ToString()).ToString
            .PagaExpensas = Boolean.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.PagaExpensas.ToString).ToString)
            .PagaAlquiler = Boolean.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.PagaAlquiler.ToString).ToString)
            ' This column name is taken from CategoriaEmbarcacion.Columnas, not
            ' Categoria.Columnas.
            .ImporteGastosAdmin = Decimal.Parse(dr(Brivitia.Entidades.CategoriaEmbarcacion.Columnas.ImporteGastosAdmin.ToString).ToString)

            ' When IdCaja or IdTipoComprobante is null, the property keeps whatever value the
            ' entity already had.
            If Not IsDBNull(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCaja.ToString)) Then
                .IdCaja = Integer.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCaja.ToString).ToString)
            End If

            If Not IsDBNull(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdTipoComprobante.ToString)) Then
                .IdTipoComprobante = dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdTipoComprobante.ToString).ToString
            End If

            If IsDBNull(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCategoriaInversionista.ToString)) Then
                .IdCategoriaInversionista = Nothing
            Else
                .IdCategoriaInversionista = CInt(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCategoriaInversionista.ToString))
            End If

            If Not IsDBNull(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCuenta.ToString)) Then
                ' The account is loaded through a ContabilidadCuentas built on this object's da,
                ' so it uses the same connection.
                .Cuenta = New Brivitia.Reglas.ContabilidadCuentas(Me.da)._GetUna(CLng(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCuenta.ToString)))
            End If


            ' A blank-string test covers both DBNull and empty text before the interest record is
            ' fetched.
            If Not String.IsNullOrWhiteSpace(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdInteres.ToString).ToString) Then
                .Interes = New Brivitia.Reglas.Intereses(Me.da).GetUno(Integer.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdInteres.ToString).ToString))
            End If

            If Not IsDBNull(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCuentaSecundaria.ToString)) Then
                ' This lookup uses a ContabilidadCuentas built with no DataAccess argument.
                .CuentaSecundaria = (New Brivitia.Reglas.ContabilidadCuentas())._GetUna(CLng(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCuentaSecundaria.ToString)))
            End If

            .PerteneceAlComplejo = CBool(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.PerteneceAlComplejo.ToString))

            ' A blank limit is stored as Nothing; otherwise the text must parse as an integer.
            If Not String.IsNullOrWhiteSpace(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.LimiteMesesDeudaBotado.ToString).ToString) Then
                .LimiteMesesDeudaBotado = Integer.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.LimiteMesesDeudaBotado.ToString).ToString)
            Else
                .LimiteMesesDeudaBotado = Nothing
            End If

            .DescuentoRecargo = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.DescuentoRecargo.ToString).ToString)
            ' A non-numeric value, including DBNull's empty string, leaves NivelAutorizacion
            ' unset.
            If (Not IsNumeric(dr(SE.Categoria.Columnas.NivelAutorizacion.ToString).ToString)) Then
                ' Los que estaban en null provocaban error al deserializar en el JS y no renderizaba las rows(filas) en la tabla
            Else
                .NivelAutorizacion = Int16.Parse(dr(SE.Categoria.Columnas.NivelAutorizacion.ToString).ToString)
            End If
        End With


    End Sub

    ''' <summary>
    ''' When no row matches, a new empty SE.Categoria is returned rather than Nothing.
    ''' </summary>
    Public Function GetUno(ByVal idCategoria As Integer) As Brivitia.CysaBex.Entidades.Categoria

        Dim dt As DataTable = (New SS.Categorias(Me.da).Categorias_G1(idCategoria))

        Dim o As New SE.Categoria
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dt.Rows(0))
        End If
        Return o

    End Function

    ''' <summary>
    ''' Each row gives one entity, and CargarUno may run extra account and interest queries for
    ''' every row.
    ''' </summary>
    Public Function GetTodas() As System.Collections.Generic.List(Of Brivitia.CysaBex.Entidades.Categoria)

        Dim dt As DataTable = Me.GetAll()
        Dim o As SE.Categoria
        Dim l As New System.Collections.Generic.List(Of Brivitia.CysaBex.Entidades.Categoria)

        For Each dr As DataRow In dt.Rows
            o = New SE.Categoria
            CargarUno(o, dr)
            l.Add(o)
        Next

        Return l

    End Function


    Public Function GetLiquidacionesCategorias(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            Dim rLiquidaciones = New SqlServer.LiquidacionesTablas(da)
            Dim tipoCondicion As String = String.Empty
            ' Maps the settlement type to a quoted letter, for example Expensas gives "'E'". When
            ' tipo is Nothing, or any other value, an empty string is passed.
            If tipo.HasValue Then
                If tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    tipoCondicion = "'A'"
                ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    tipoCondicion = "'E'"
                ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Unificada Then
                    tipoCondicion = "'U'"
                End If
            End If
            Dim liquidaciones As DataTable = rLiquidaciones.LiquidacionesTablas_GetxPeriodosCategorias(Tabla, PeriodoDesde, PeriodoHasta, tipoCondicion)

            ' The read is committed before the table is returned. Any failure is rolled back, and
            ' Throw re-raises it with its original stack trace.
            Me.da.CommitTransaction()
            Return liquidaciones
        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw
        Finally
            Me.da.CloseConection()
        End Try
    End Function


#End Region

End Class
