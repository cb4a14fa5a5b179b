' Business rules for the catalogue of liquidation extras, with storage delegated to
' SqlServer.AdicionalesLiquidacion over the shared DataAccess field da. Insertar, Actualizar and
' Borrar all funnel into EjecutaSP, which wraps each call in a transaction. On an update whose
' ModificaImporte flag is False, EjecutaSP also pushes the new Monto to AdicionalesCamas. Buscar
' and GetAll reshape their raw results with TiparDataTable into a table with fixed names and
' types. GetUno maps a single row into an AdicionalLiquidacion through CargarUno, which also loads
' the linked product.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.CysaBex.SqlServer
Imports Brivitia.Reglas.Base
Imports Brivitia.Entidades

Public Class AdicionalesLiquidacion
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "AdicionalesLiquidacion"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Me.New sets NombreEntidad, and its freshly created DataAccess is then replaced by the
    ''' caller's object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Valor is turned into text with ToString, so a Nothing value throws NullReferenceException
    ''' before the query runs.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return TiparDataTable(New SqlServer.AdicionalesLiquidacion(da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return TiparDataTable(New SqlServer.AdicionalesLiquidacion(da).AdicionalesLiquidacion_GA)
    End Function

    ''' <summary>
    ''' Copies the raw rows into a new table with explicit column types. The value under
    ''' Columnas.IdAdicionalLiquidacion is stored under Columnas.IdAdicional,
    ''' NombreAdicionalLiquidacion under Nombre, and IdProducto under Producto. MontoTotal starts as
    ''' a copy of Monto. Only the columns added here are carried over, and an empty source gives an
    ''' empty table with this schema.
    ''' </summary>
    Private Function TiparDataTable(ByVal dtOrigen As DataTable) As DataTable
        Dim dtDestino As New DataTable
        With dtDestino
            .Columns.Add(AdicionalLiquidacion.Columnas.IdAdicional.ToString, GetType(Integer))
            .Columns.Add(AdicionalLiquidacion.Columnas.Nombre.ToString, GetType(String))
            .Columns.Add(AdicionalLiquidacion.Columnas.Monto.ToString, GetType(Decimal))
            .Columns.Add(AdicionalLiquidacion.Columnas.Activo.ToString, GetType(Boolean))
            .Columns.Add(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString, GetType(Boolean))
            .Columns.Add(AdicionalLiquidacion.Columnas.CantidadMeses.ToString, GetType(Integer))
            .Columns.Add(AdicionalLiquidacion.Columnas.ModificaImporte.ToString, GetType(Boolean))
            .Columns.Add(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString, GetType(Integer))
            .Columns.Add(AdicionalLiquidacion.Columnas.CuotaActual.ToString, GetType(Integer))
            .Columns.Add(AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString, GetType(Decimal))
            .Columns.Add(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString, GetType(Boolean))
            .Columns.Add(AdicionalLiquidacion.Columnas.Producto.ToString, GetType(String))
            .Columns.Add(Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString, GetType(String))
        End With

        Dim drDestino As DataRow

        For Each drOrigen As DataRow In dtOrigen.Rows
            drDestino = dtDestino.NewRow
            ' Numeric and boolean values are read as text and parsed. A boxed Boolean prints True
            ' or False, which Boolean.Parse accepts. A DBNull cell in any unguarded column prints
            ' an empty string and throws FormatException.
            drDestino(AdicionalLiquidacion.Columnas.IdAdicional.ToString) = Integer.Parse(drOrigen(AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString).ToString)
            drDestino(AdicionalLiquidacion.Columnas.Nombre.ToString) = drOrigen(AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).ToString
            drDestino(AdicionalLiquidacion.Columnas.Monto.ToString) = Decimal.Parse(drOrigen(AdicionalLiquidacion.Columnas.Monto.ToString).ToString)
            drDestino(AdicionalLiquidacion.Columnas.Activo.ToString) = Boolean.Parse(drOrigen(AdicionalLiquidacion.Columnas.Activo.ToString).ToString)
            drDestino(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString) = Boolean.Parse(drOrigen(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString).ToString)

            ' CantidadMeses may be null in the source; it stays null here instead of being parsed.
            If Not IsDBNull(drOrigen(AdicionalLiquidacion.Columnas.CantidadMeses.ToString)) Then
                drDestino(AdicionalLiquidacion.Columnas.CantidadMeses.ToString) = Integer.Parse(drOrigen(AdicionalLiquidacion.Columnas.CantidadMeses.ToString).ToString)
            Else
                drDestino(AdicionalLiquidacion.Columnas.CantidadMeses.ToString) = DBNull.Value
            End If

            drDestino(AdicionalLiquidacion.Columnas.ModificaImporte.ToString) = Boolean.Parse(drOrigen(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).ToString)
            drDestino(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString) = Boolean.Parse(drOrigen(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).ToString)

            ' CuotaActual is only examined when CantidadCuotas has a value. Example:
            ' CantidadCuotas null with CuotaActual 3 gives null and null, while CantidadCuotas 6
            ' with CuotaActual 3 gives 6 and 3.
            If IsDBNull(drOrigen(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString)) Then
                drDestino(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString) = DBNull.Value
                drDestino(AdicionalLiquidacion.Columnas.CuotaActual.ToString) = DBNull.Value
            Else
                drDestino(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString) = Integer.Parse(drOrigen(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString).ToString)
                If IsDBNull(drOrigen(AdicionalLiquidacion.Columnas.CuotaActual.ToString)) Then
                    drDestino(AdicionalLiquidacion.Columnas.CuotaActual.ToString) = DBNull.Value
                Else
                    drDestino(AdicionalLiquidacion.Columnas.CuotaActual.ToString) = Integer.Parse(drOrigen(AdicionalLiquidacion.Columnas.CuotaActual.ToString).ToString)
                End If
            End If

            ' MontoTotal is filled from the same source Monto, so a Monto of 150.00 puts 150.00 in
            ' both columns.
            drDestino(AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString) = Decimal.Parse(drOrigen(AdicionalLiquidacion.Columnas.Monto.ToString).ToString)
            ' The product id and name are copied as objects without parsing, so a DBNull product
            ' passes through as null.
            drDestino(AdicionalLiquidacion.Columnas.Producto.ToString) = drOrigen(AdicionalLiquidacion.Columnas.IdProducto.ToString)

            drDestino(Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString) = drOrigen(Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString)

            dtDestino.Rows.Add(drDestino)
        Next

        Return dtDestino
    End Function

    ''' <summary>
    ''' The cast and the SqlServer helper both come before the Try, so a wrong entity type fails
    ''' before the connection opens.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As AdicionalLiquidacion = entidad
        Dim sqlAdicionales As New SqlServer.AdicionalesLiquidacion(da)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Select Case tipo
                Case TipoSP.Insertar
                    sqlAdicionales.AdicionalesLiquidacion_I(o)

                Case TipoSP.Actualizar

                    sqlAdicionales.AdicionalesLiquidacion_U(o)

                    ' The extra AdicionalesCamas write runs inside the same transaction. The
                    ' catalogue update and this follow-up therefore commit together or roll back
                    ' together.
                    If Not o.ModificaImporte Then
                        Call New SqlServer.AdicionalesCamas(da).AdicionalesCamas_U(o.IdAdicionalLiquidacion, o.Monto)
                    End If

                Case TipoSP.Borrar
                    sqlAdicionales.AdicionalesLiquidacion_D(o)

            End Select

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex

        Finally
            da.CloseConection()

        End Try
    End Sub

    ''' <summary>
    ''' Fills the entity using the source column names and the same null rules as TiparDataTable.
    ''' CantidadMeses and CantidadCuotas become Nothing on DBNull. CuotaActual is read only when
    ''' CantidadCuotas has a value; otherwise it is left as the new entity had it.
    ''' </summary>
    Private Sub CargarUno(ByVal o As AdicionalLiquidacion, ByVal dr As DataRow)
        With o
            o.IdAdicionalLiquidacion = Integer.Parse(dr(AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString).ToString)
            o.NombreAdicionalLiquidacion = dr(AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).ToString
            o.Monto = Decimal.Parse(dr(AdicionalLiquidacion.Columnas.Monto.ToString).ToString)
            o.Activo = Boolean.Parse(dr(AdicionalLiquidacion.Columnas.Activo.ToString).ToString)
            o.ImprimeVoucher = Boolean.Parse(dr(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString).ToString)

            If IsDBNull(dr(AdicionalLiquidacion.Columnas.CantidadMeses.ToString)) Then
                .CantidadMeses = Nothing
            Else
                .CantidadMeses = Integer.Parse(dr(AdicionalLiquidacion.Columnas.CantidadMeses.ToString).ToString)
            End If
            o.ModificaImporte = Boolean.Parse(dr(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).ToString)
            o.ModificaCantidad = Boolean.Parse(dr(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).ToString)
            If IsDBNull(dr(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString)) Then
                .CantidadCuotas = Nothing
            Else
                .CantidadCuotas = Integer.Parse(dr(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString).ToString)
                If IsDBNull(dr(AdicionalLiquidacion.Columnas.CuotaActual.ToString)) Then
                    .CuotaActual = Nothing
                Else
                    .CuotaActual = Integer.Parse(dr(AdicionalLiquidacion.Columnas.CuotaActual.ToString).ToString)
                End If
            End If
            If Not IsDBNull(dr(AdicionalLiquidacion.Columnas.IdProducto.ToString)) Then
                ' The product comes from a separate lookup through Reglas.Productos on the same
                ' DataAccess, with the id passed as text. When IdProducto is null, Producto keeps
                ' its initial value.
                .Producto = New Brivitia.Reglas.Productos(da).GetUno(dr(AdicionalLiquidacion.Columnas.IdProducto.ToString).ToString, False, False, AccionesSiNoExisteRegistro.Ninguna)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Unlike Buscar and GetAll, this returns the raw table from AdicionalesLiquidacion_G, without
    ''' TiparDataTable's renaming or typing.
    ''' </summary>
    Public Function GetPorCodigoNombre(ByVal idAdicionalLiquidacion As Integer?, ByVal nombreAdicionalLiquidacion As String) As DataTable
        Return New SqlServer.AdicionalesLiquidacion(da).AdicionalesLiquidacion_G(idAdicionalLiquidacion, nombreAdicionalLiquidacion)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return New SqlServer.AdicionalesLiquidacion(da).GetCodigoMaximo()
    End Function

    ''' <summary>
    ''' Never returns Nothing: with no matching row the caller gets a new, unfilled
    ''' AdicionalLiquidacion. When several rows match, only the first is loaded.
    ''' </summary>
    Public Function GetUno(ByVal idAdicionalLiquidacion As Integer) As AdicionalLiquidacion
        Dim dt As DataTable = New SqlServer.AdicionalesLiquidacion(da).AdicionalesLiquidacion_G1(idAdicionalLiquidacion)
        Dim IA As New AdicionalLiquidacion
        If dt.Rows.Count > 0 Then
            CargarUno(IA, dt.Rows(0))
        End If
        Return IA
    End Function

    ''' <summary>
    ''' Forwards both filters unchanged and returns the raw table, not retyped.
    ''' </summary>
    Public Function GetAdicionalesLiquidacionModificaImporte(ByVal idAdicionalLiquidacion As Integer, ByVal nombreAdicionalLiquidacion As String) As DataTable
        Return New SqlServer.AdicionalesLiquidacion(da).AdicionalesLiquidacionModificaImporte(idAdicionalLiquidacion, nombreAdicionalLiquidacion)
    End Function

End Class
