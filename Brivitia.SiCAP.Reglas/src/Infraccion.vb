' Holds three rule classes over the infraction tables: Infracciones for the infraction catalogue
' with its type, TiposInfracciones for the types, and MovimientosInfracciones for recorded
' movements with their detail lines and visitors. Each private EjecutaSP wraps writes in
' OpenConection, BeginTransaction and CommitTransaction, rolling back and rethrowing on error and
' closing in Finally. Reads either delegate to matching SqlServer classes or build SQL text in a
' StringBuilder, doubling single quotes in literal values and bracketing column names through
' NombreColumna. Reading a movement calls Infracciones.GetUno on the same da once for each detail
' line.
Option Strict On
Option Explicit On

Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer
Imports System.Text
Imports Brivitia.Reglas
Public Class Infracciones
    Inherits Base


    Public Sub New()
        Me.NombreEntidad = "Infracciones"
        Me.da = New DataAccess()
    End Sub
    ''' <summary>
    ''' Me.New() runs first so NombreEntidad is set; its DataAccess is then replaced by the
    ''' caller's.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        Me.da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim stb As New StringBuilder("")
        Select Case entidad.Columna
            Case "NombreTipoInfraccion"
                entidad.Columna = "T." + entidad.Columna
            Case Else
                entidad.Columna = "I." + entidad.Columna
        End Select

        With stb
            .Length = 0
            .AppendLine("SELECT I.IdInfraccion")
            .AppendLine("      ,I.NombreInfraccion")
            .AppendLine("      ,I.IdTipoInfraccion")
            .AppendLine("      ,T.NombreTipoInfraccion")
            .AppendLine("      ,I.Precio")
            .AppendLine("      ,I.Activo")
            .AppendLine("  FROM Infracciones I")
            .AppendLine("  INNER JOIN TiposInfracciones T ON T.IdTipoInfraccion = I.IdTipoInfraccion")
            ' With Columna NombreInfraccion and Valor it's, the clause becomes WHERE
            ' [I].[NombreInfraccion] LIKE '%it''s%'. The quote is doubled so it stays inside the
            ' literal, and the match is by substring anywhere in the column.
            .AppendLine("  WHERE " + NombreColumna(entidad.Columna) + " LIKE '%" + entidad.Valor.ToString().Replace("'", "''") + "%'")
        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Splits on dots, trims each part, doubles any closing bracket, wraps each part in brackets
    ''' and rejoins: I.Precio gives [I].[Precio], a]b gives [a]]b]. A Nothing column becomes one
    ''' empty part and yields [].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Dim partes As String() = If(columna, "").Split("."c)
        For i As Integer = 0 To partes.Length - 1
            partes(i) = "[" & partes(i).Trim().Replace("]", "]]") & "]"
        Next
        Return String.Join(".", partes)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Infracciones(Me.da).Infracciones_GA
    End Function

    ''' <summary>
    ''' Insert and update read ent.TipoInfraccion.IdTipoInfraccion, so the entity's TipoInfraccion
    ''' must be set; delete needs only IdInfraccion. A non-Infraccion entity fails the CType cast
    ''' before OpenConection is called.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad, ByVal Tipo As Brivitia.SiCAP.Reglas.Base.TipoSP)

        Dim ent As Brivitia.SiCAP.Entidades.Infraccion = CType(entidad, Brivitia.SiCAP.Entidades.Infraccion)

        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()
            Dim accesoDatos As New Brivitia.SiCAP.SqlServer.Infracciones(Me.da)
            Select Case Tipo
                Case TipoSP._I
                    accesoDatos.Infracciones_I(ent.IdInfraccion, ent.NombreInfraccion, ent.TipoInfraccion.IdTipoInfraccion, ent.Precio, ent.Activo)
                Case TipoSP._U
                    accesoDatos.Infracciones_U(ent.IdInfraccion, ent.NombreInfraccion, ent.TipoInfraccion.IdTipoInfraccion, ent.Precio, ent.Activo)
                Case TipoSP._D
                    accesoDatos.Infracciones_D(ent.IdInfraccion)
            End Select
            Me.da.CommitTransaction()

        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Same effect as Insertar; Actualiza below likewise matches Actualizar.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Sub Actualiza(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._U)
    End Sub


    ''' <summary>
    ''' A codigo of zero or less skips the WHERE and returns every row ordered by name. A codigo of
    ''' 7 appends a tab, WHERE IdInfraccion = 7, another tab and ORDER BY NombreInfraccion; the tabs
    ''' keep the fragments apart.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigo As Int32) As DataTable

        Dim stb As New StringBuilder("")
        With stb
            .Append("SELECT IdInfraccion,")
            .Append(vbTab & "NombreInfraccion,")
            .Append("   IdTipoInfraccion,  ")
            .Append("   Precio,  ")
            .Append("   Activo  ")
            .Append("  FROM Infracciones")
            If codigo > 0 Then
                .Append(vbTab & "WHERE IdInfraccion = " + codigo.ToString())
            End If
            .Append(vbTab & "ORDER BY NombreInfraccion")
        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' A Nothing nombre becomes an empty string, so the pattern is '%%' and matches every non-null
    ''' name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable


        Dim stb As New StringBuilder("")
        With stb
            .Append("SELECT IdInfraccion,")
            .Append(vbTab & "NombreInfraccion,")
            .Append("   IdTipoInfraccion,  ")
            .Append("   Precio,  ")
            .Append("   Activo  ")
            .Append("  FROM Infracciones")
            .Append(vbTab & "WHERE NombreInfraccion LIKE '%")
            .Append(If(nombre, "").Replace("'", "''"))
            .Append("%' ")
            .Append(vbTab & "ORDER BY NombreInfraccion")

        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    Public Function GetCodigoMaximo() As Int32
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .Append("SELECT MAX(IdInfraccion) as maximo ")
            .Append(" FROM Infracciones")
        End With
        ' MAX with no GROUP BY yields one row. A DBNull maximo turns into an empty string and
        ' leaves codigo at 0; otherwise a value such as 15 is returned.
        Dim tabla As DataTable = da.GetDataTable(stb.ToString)
        Dim codigo As Int32 = 0
        If tabla.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(tabla.Rows(0)("maximo").ToString) Then
                codigo = Integer.Parse(tabla.Rows(0)("maximo").ToString)
            End If
        End If
        Return codigo
    End Function

    ''' <summary>
    ''' Unlike Canchas.GetUna, a missing id returns a new, default Infraccion instead of throwing.
    ''' Only the type's id is filled in, written through ent.TipoInfraccion, which must already be
    ''' non-Nothing on a new Infraccion. CType on the Activo text accepts True or False.
    ''' </summary>
    Public Function GetUno(ByVal idInfraccion As Integer) As Brivitia.SiCAP.Entidades.Infraccion
        Dim stb As New StringBuilder("")
        Me.SelectFiltrado(stb)
        ' SelectFiltrado leaves the text ending at FROM Infracciones, and the leading spaces here
        ' separate WHERE from the table name.
        stb.AppendLine("  WHERE IdInfraccion = " + idInfraccion.ToString)
        Dim dt As DataTable = Me.da.GetDataTable(stb.ToString)
        Dim ent As New Brivitia.SiCAP.Entidades.Infraccion
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ent.IdInfraccion = Integer.Parse(dt.Rows(0)("IdInfraccion").ToString)
                ent.NombreInfraccion = dt.Rows(0)("NombreInfraccion").ToString
                With ent.TipoInfraccion
                    .IdTipoInfraccion = Integer.Parse(dt.Rows(0)("IdTipoInfraccion").ToString)
                End With
                ent.Precio = Decimal.Parse(dt.Rows(0)("Precio").ToString)
                ent.Activo = CType(dt.Rows(0)("Activo").ToString, Boolean)
            End With
        End If
        Return ent
    End Function

    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            ' Clearing Length discards whatever the caller's builder held, so the query is always
            ' started from scratch.
            .Length = 0
            .Append("SELECT IdInfraccion,")
            .Append(vbTab & "NombreInfraccion,")
            .Append("   IdTipoInfraccion,  ")
            .Append("   Precio,  ")
            .Append("   Activo  ")
            .Append("  FROM Infracciones")

        End With
    End Sub
    Public Function BuscarActivosDT(ByVal entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        ' Delegates to BuscarActivos with the column unchanged and the value as text; a Nothing
        ' Valor throws in ToString.
        Return New Brivitia.SiCAP.SqlServer.Infracciones(Me.da).BuscarActivos(entidad.Columna, entidad.Valor.ToString)
    End Function

End Class


''' <summary>
''' Its Insertar takes a MovimientoInfraccion directly and declares no Overrides, unlike the
''' Entidad-based members of the other two classes.
''' </summary>
Public Class MovimientosInfracciones
    Inherits Brivitia.Reglas.Base

    Public Sub New()

        NombreEntidad = "MovimientosInfracciones"
        da = New DataAccess()

    End Sub

    ''' <summary>
    ''' Does not chain to Me.New(), so it sets NombreEntidad itself and never creates its own
    ''' DataAccess.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "MovimientosInfracciones"
        da = accesoDatos
    End Sub

    Public Sub Insertar(ByVal entidad As Brivitia.SiCAP.Entidades.MovimientoInfraccion)
        EjecutaSP(entidad)
    End Sub

    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal idCliente As Int64) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.MovimientosInfracciones(Me.da).GetPorRangoFechas(Desde, Hasta, Periodo, idCliente)
    End Function

    Public Function GetParaLiquidacion(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal idCliente As Int64) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.MovimientosInfracciones(Me.da).GetParaLiquidacion(Desde, Hasta, Periodo, idCliente)
    End Function

    Public Function GetProximoCodigoMovimientoInfraccion() As Integer
        ' One more than the value GetUltimoNroMovimiento returns, so 41 yields 42.
        Return New Brivitia.SiCAP.SqlServer.MovimientosInfracciones(Me.da).GetUltimoNroMovimiento + 1
    End Function

    Public Function ValidarCodigoMovimientoInfraccion(ByVal nroMovimientoInfraccion As Integer) As Boolean
        Return New Brivitia.SiCAP.SqlServer.MovimientosInfracciones(Me.da).ValidarNroMovimiento(nroMovimientoInfraccion)
    End Function

    ''' <summary>
    ''' tipo defaults to insert, and Insertar relies on that default. The update and delete branches
    ''' are empty, so those values just open and commit a transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal ent As Brivitia.SiCAP.Entidades.MovimientoInfraccion, Optional ByVal tipo As Brivitia.Reglas.Base.TipoSP = TipoSP._I)

        Try

            Me.da.OpenConection()
            Me.da.BeginTransaction()

            Select Case tipo
                Case TipoSP._I

                    Dim sqlAcceso As New Brivitia.SiCAP.SqlServer.MovimientosInfracciones(Me.da)
                    Dim sqlAccesoDetalles As New Brivitia.SiCAP.SqlServer.MovimientosInfraccionesDetalles(Me.da)
                    Dim sqlAccesoVisitante As New Brivitia.SiCAP.SqlServer.MovimientosInfraccionesVisitantes(Me.da)

                    ' The header goes first, then each detail line and each visitor under the same
                    ' IdMovimientoInfraccion. All of them share one transaction, so a failure on
                    ' any line reaches the Catch and RollbakTransaction covers the header as well.
                    sqlAcceso.MovimientosInfracciones_I(ent.IdMovimientoInfraccion, ent.Fecha, ent.idCliente, ent.ImporteTotal,
                                                ent.TipoDocVisitante, ent.NroDocVisitante, ent.PatenteVehiculo, ent.Ubicacion,
                                                ent.Observacion)

                    For Each ent_detalle As MovimientoInfraccionDetalle In ent.MovimientosInfraccionesDetalles
                        sqlAccesoDetalles.MovimientosInfraccionDetalle_I(ent.IdMovimientoInfraccion,
                                                                 ent_detalle.Infraccion.IdInfraccion,
                                                                 ent_detalle.Cantidad, ent_detalle.ImporteUnitario,
                                                                 ent_detalle.ImporteTotal)
                    Next

                    For Each entVisitante As MovimientoInfraccionVisitante In ent.MovimientosInfraccionesVisitantes
                        sqlAccesoVisitante.MovimientosInfraccionesVisitantes_I(ent.IdMovimientoInfraccion,
                                                                 entVisitante.TipoDocVisitante,
                                                                  entVisitante.NroDocVisitante)

                    Next

                Case TipoSP._U
                    '' no hay update por ahora
                Case TipoSP._D
                    '' no hay Delete por ahora

            End Select

            Me.da.CommitTransaction()

        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()

        End Try

    End Sub

    Public Function GetUno(ByVal IdMovimientoInfraccion As Int32) As Brivitia.SiCAP.Entidades.MovimientoInfraccion
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT *  ")
            .AppendLine(" FROM MovimientosInfracciones")
            .AppendLine(" WHERE IdMovimientoInfraccion = " + IdMovimientoInfraccion.ToString)
        End With
        Dim dt As DataTable = da.GetDataTable(stb.ToString)
        Dim ent As New Brivitia.SiCAP.Entidades.MovimientoInfraccion
        ' A missing movement raises an exception, unlike Infracciones.GetUno, which returns an
        ' empty object.
        If dt.Rows.Count > 0 Then
            With ent
                .IdMovimientoInfraccion = Integer.Parse(dt.Rows(0)("IdMovimientoInfraccion").ToString)
                .Fecha = Date.Parse(dt.Rows(0)("Fecha").ToString)
                .idCliente = Long.Parse(dt.Rows(0)("idCliente").ToString)
                .ImporteTotal = Decimal.Parse(dt.Rows(0)("ImporteTotal").ToString)
                ' Only TipoDocVisitante is tested for null. When it is null the visitor fields
                ' become an empty string and -1; otherwise NroDocVisitante is parsed and must hold
                ' a number.
                If dt.Rows(0).IsNull("TipoDocVisitante") Then
                    .TipoDocVisitante = ""
                    .NroDocVisitante = -1
                Else
                    .TipoDocVisitante = dt.Rows(0)("TipoDocVisitante").ToString
                    .NroDocVisitante = Integer.Parse(dt.Rows(0)("NroDocVisitante").ToString)
                End If
                If dt.Rows(0).IsNull("PatenteVehiculo") Then
                    .PatenteVehiculo = ""
                Else
                    .PatenteVehiculo = dt.Rows(0)("PatenteVehiculo").ToString
                End If
                .Ubicacion = dt.Rows(0)("Ubicacion").ToString


            End With
            With stb
                ' The same builder is cleared and reused for the detail query.
                .Length = 0
                .AppendLine("SELECT *  ")
                .AppendLine(" FROM MovimientosInfraccionesDetalles")
                .AppendLine(" WHERE IdMovimientoInfraccion = " + IdMovimientoInfraccion.ToString)
            End With
            Dim tabladetalles As DataTable = da.GetDataTable(stb.ToString)
            For Each dr As DataRow In tabladetalles.Rows
                Dim det As New Brivitia.SiCAP.Entidades.MovimientoInfraccionDetalle
                With det
                    ' Each detail line issues a further query through Infracciones.GetUno on the
                    ' same da. An IdInfraccion with no matching row gives a default Infraccion
                    ' rather than an error.
                    .Infraccion = New Infracciones(Me.da).GetUno(Integer.Parse(dr("IdInfraccion").ToString))
                    .Cantidad = Decimal.Parse(dr("Cantidad").ToString)
                    .ImporteUnitario = Decimal.Parse(dr("ImporteUnitario").ToString)
                    .ImporteTotal = Decimal.Parse(dr("ImporteTotal").ToString)
                End With
                ent.MovimientosInfraccionesDetalles.Add(det)
            Next
        Else
            Throw New Exception("No Existe el Comprobante de Infraccion")
        End If
        Return ent
    End Function

End Class


Public Class TiposInfracciones
    Inherits Base

    Public Sub New()

        Me.NombreEntidad = "TiposInfracciones"
        Me.da = New DataAccess()

    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        Me.da = accesoDatos
    End Sub


    Public Overrides Sub Insertar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' No alias prefix is added here; NombreColumna brackets the column as given, so
    ''' NombreTipoInfraccion and R.NombreTipoInfraccion both resolve. The value's quotes are doubled
    ''' inside the LIKE pattern.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Append("SELECT ")
            .Append(" R.IdTipoInfraccion ")
            .Append(", R.NombreTipoInfraccion ")
            .Append(" FROM  ")
            .Append("TiposInfracciones R ")
            .Append("  WHERE ")
            .Append(NombreColumna(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Same bracketing as Infracciones.NombreColumna, repeated here because that one is Private.
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Dim partes As String() = If(columna, "").Split("."c)
        For i As Integer = 0 To partes.Length - 1
            partes(i) = "[" & partes(i).Trim().Replace("]", "]]") & "]"
        Next
        Return String.Join(".", partes)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.TiposInfracciones(Me.da).TiposInfracciones_GA
    End Function


    ''' <summary>
    ''' The Rubro argument picks the operation. A non-TipoInfraccion entity fails the cast before
    ''' OpenConection is called, and delete uses only IdTipoInfraccion.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad, ByVal Rubro As Brivitia.SiCAP.Reglas.Base.TipoSP)

        Dim ent As Brivitia.SiCAP.Entidades.TipoInfraccion = CType(entidad, Brivitia.SiCAP.Entidades.TipoInfraccion)

        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()
            Dim accesoDatos As New Brivitia.SiCAP.SqlServer.TiposInfracciones(Me.da)
            Select Case Rubro
                Case TipoSP._I
                    accesoDatos.TiposInfracciones_I(ent.IdTipoInfraccion, ent.NombreTipoInfraccion)
                Case TipoSP._U
                    accesoDatos.TiposInfracciones_U(ent.IdTipoInfraccion, ent.NombreTipoInfraccion)
                Case TipoSP._D
                    accesoDatos.TiposInfracciones_D(ent.IdTipoInfraccion)
            End Select
            Me.da.CommitTransaction()

        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Same effect as Insertar, as Actualiza is for Actualizar.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Sub Actualiza(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP._U)
    End Sub


    Public Function GetPorCodigo(ByVal codigo As Int32) As DataTable

        Dim stb As New StringBuilder("")
        With stb
            .Append("SELECT IdTipoInfraccion,")
            .Append(vbTab & "NombreTipoInfraccion")
            .Append("  FROM TiposInfracciones")
            If codigo > 0 Then
                ' Append(codigo) writes the integer's text, so 3 gives WHERE IdTipoInfraccion= 3;
                ' zero or less lists every type ordered by name.
                .Append(vbTab & "WHERE IdTipoInfraccion= ")
                .Append(codigo)
            End If
            .Append(vbTab & "ORDER BY NombreTipoInfraccion")
        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    Public Function GetPorNombre(ByVal nombre As String) As DataTable


        Dim stb As New StringBuilder("")
        With stb
            .Append("SELECT IdTipoInfraccion,")
            .Append(vbTab & "NombreTipoInfraccion")
            .Append("  FROM TiposInfracciones")
            .Append(vbTab & "WHERE NombreTipoInfraccion LIKE '%")
            ' A Nothing nombre matches every non-null type name through the pattern '%%'.
            .Append(If(nombre, "").Replace("'", "''"))
            .Append("%' ")
            .Append(vbTab & "ORDER BY NombreTipoInfraccion")

        End With
        Return da.GetDataTable(stb.ToString)
    End Function

    Public Function GetCodigoMaximo() As Int32
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .Append("SELECT MAX(IdTipoInfraccion) as maximo ")
            .Append(" FROM TiposInfracciones")

        End With
        ' Same rule as Infracciones.GetCodigoMaximo: no row or a null maximum returns 0.
        Dim tabla As DataTable = da.GetDataTable(stb.ToString)
        Dim codigo As Int32 = 0
        If tabla.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(tabla.Rows(0)("maximo").ToString) Then
                codigo = Integer.Parse(tabla.Rows(0)("maximo").ToString)
            End If
        End If
        Return codigo
    End Function

    Public Function GetUno(ByVal idTipoInfraccion As Integer) As Brivitia.SiCAP.Entidades.TipoInfraccion
        Dim stb As New System.Text.StringBuilder("")
        Me.SelectFiltrado(stb)
        stb.AppendLine("  WHERE IdTipoInfraccion = " + idTipoInfraccion.ToString)
        Dim dt As DataTable = Me.da.GetDataTable(stb.ToString)
        Dim ent As New Brivitia.SiCAP.Entidades.TipoInfraccion
        ' A missing id returns a default TipoInfraccion rather than throwing.
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ent.IdTipoInfraccion = Integer.Parse(dt.Rows(0)("IdTipoInfraccion").ToString)
                ent.NombreTipoInfraccion = dt.Rows(0)("NombreTipoInfraccion").ToString


            End With
        End If
        Return ent
    End Function

    Private Sub SelectFiltrado(ByRef stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .Append("SELECT IdTipoInfraccion,")
            .Append(vbTab & "NombreTipoInfraccion")
            .Append("  FROM TiposInfracciones")

        End With
    End Sub

End Class
