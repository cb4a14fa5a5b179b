Imports System.Data.Common
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

''' <summary>
''' Builds and runs SQL against per-period snapshot tables, named "Liquidaciones" plus a base table
''' name and keyed by PeriodoLiquidacion and TipoLiquidacion, through the GetDataTable, Execute and
''' ExecuteReadear helpers it calls.
''' </summary>
Public Class LiquidacionesTablas
    Inherits Brivitia.SqlServer.Comunes


    ''' <summary>
    ''' Hands the data access object to the base class; no state of its own is kept here.
    ''' </summary>
    Public Sub New(da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Returns True when the snapshot table Liquidaciones+Tabla holds at least one row for the
    ''' given period. When tipoLiquidacion is blank, every type counts. Example: Tabla "Clientes"
    ''' with NroLiquidacion 12 queries LiquidacionesClientes for period 12.
    ''' </summary>
    Public Function LiquidacionesTablas_Existe(Tabla As String, NroLiquidacion As Int32, tipoLiquidacion As String) As Boolean
        Dim sql As New StringBuilder
        With sql
            .AppendFormat("SELECT TOP 1 *")
            ' These fragments have no line breaks, so each one starts with spaces to keep the
            ' words apart in the final statement.
            .AppendFormat("  FROM  Liquidaciones" & Tabla & " C")
            .AppendFormat(" WHERE C.PeriodoLiquidacion = {0}", NroLiquidacion)
            ' tipoLiquidacion is pasted as the body of an IN list, so it must already be a SQL
            ' list of quoted values, such as 'A','B'.
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then .AppendFormat("   AND C.TipoLiquidacion IN ({0})", tipoLiquidacion)
        End With
        ' TOP 1 caps the fetch at one row, so the count can only be 0 or 1.
        Return GetDataTable(sql.ToString).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Copies every row of the live table Tabla into Liquidaciones+Tabla and stamps each copy with
    ''' NroLiquidacion and tipoLiquidacion. The target must have PeriodoLiquidacion, TipoLiquidacion
    ''' and a column of the same name for each source column.
    ''' </summary>
    Public Sub LiquidacionesTablas_I(Tabla As String, NroLiquidacion As Int32, tipoLiquidacion As String)
        Dim listado As DbDataReader
        Dim columnas As String = String.Empty
        Dim sql As String
        ' Column names come from INFORMATION_SCHEMA for the unprefixed source table. Doubling the
        ' quotes keeps a name that contains an apostrophe inside the string literal.
        sql = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS "
        sql &= "where TABLE_NAME='" & Replace(Tabla, "'", "''") & "'"
        listado = Me.ExecuteReadear(sql)
        Dim Lista As New List(Of String)
        While listado.Read()
            ' Each name is prefixed with ", " so the whole string can follow the two fixed columns
            ' directly. For columns A and B it becomes ", A, B". If no columns are found, it stays
            ' empty, and only the period and type are inserted for each source row.
            columnas &= ", " & listado.GetString(0)
        End While
        ' The reader is closed before the INSERT is issued.
        listado.Close()

        Dim stInsert As New System.Text.StringBuilder("")
        With stInsert
            .Length = 0
            .AppendLine("INSERT INTO Liquidaciones" & Tabla)
            .AppendLine("      (PeriodoLiquidacion")
            .AppendLine("      ,TipoLiquidacion")
            ' The same columnas string feeds both the INSERT column list and the SELECT list, so
            ' the columns line up position by position.
            .AppendLine("      " & columnas & ")")
            .AppendLine("SELECT " & NroLiquidacion)
            ' Here the type is a single value written as a quoted literal with its apostrophes
            ' doubled, unlike the IN lists that the other methods expect. No line break follows,
            ' so the column list continues on this same line.
            .AppendFormat("  ,'{0}'", Replace(tipoLiquidacion, "'", "''"))
            .AppendLine("    " & columnas)
            .AppendLine("  FROM " & Tabla)
        End With
        ' The copy runs as one INSERT ... SELECT statement, so all source rows are taken in a
        ' single command.
        Me.Execute(stInsert.ToString)
    End Sub

    ''' <summary>
    ''' Removes the snapshot rows of Liquidaciones+tabla for one period and the listed types, taking
    ''' away what LiquidacionesTablas_I copies for that same period and type.
    ''' </summary>
    Public Sub LiquidacionesTablas_D(tabla As String, nroLiquidacion As Int32, tipos As String)
        Dim sql As New StringBuilder
        With sql
            .AppendLine("DELETE FROM Liquidaciones" & tabla)
            .AppendLine("  WHERE PeriodoLiquidacion = " & nroLiquidacion)
            ' The IN filter is always added, so tipos must hold at least one quoted value such as
            ' 'A'. This method has no path that deletes every type for a period.
            .AppendFormat("    AND TipoLiquidacion IN ({0})", tipos)
        End With
        Execute(sql.ToString)
    End Sub


    ''' <summary>
    ''' Returns the client snapshot rows for periods PeriodoDesde through PeriodoHasta inclusive,
    ''' with names added from the live lookup tables. Example: 3 and 5 return periods 3, 4 and 5,
    ''' while a Desde greater than Hasta returns nothing.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosClientes(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT PeriodoLiquidacion , C.CodigoCliente")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.IdCategoria")
            .AppendLine("      ,CT.NombreCategoria")
            .AppendLine("      ,C.IdTipoPersona")
            .AppendLine("      ,C.AccionesAdquiridas")
            .AppendLine("      ,C.CamasAsignadas")
            .AppendLine("      ,C.SaldoAcciones")
            .AppendLine("      ,C.FechaFirmaMandato")
            .AppendLine("      ,C.ApellidoMaterno")

            .AppendLine("      ,C.IdCategoriaFiscal")
            .AppendLine("		 ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,CFC.LetraFiscal")

            .AppendLine("      ,C.IdTipoSociedad")
            .AppendLine("      ,TS.NombreTipoSociedad")

            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,C.Direccion")
            .AppendLine("		 ,C.IdLocalidad")
            .AppendLine("		 ,L.NombreLocalidad")
            .AppendLine("      ,C.Telefono")
            .AppendLine("      ,C.Celular")
            .AppendLine("      ,C.CorreoElectronico")
            .AppendLine("      ,C.FechaNacimiento")
            .AppendLine("      ,C.TipoDocCliente")
            .AppendLine("      ,C.NroDocCliente")
            .AppendLine("      ,C.CUIT")
            .AppendLine("		 ,C.IdEstadoCivil")
            .AppendLine("		 ,EC.NombreEstadoCivil")
            .AppendLine("		 ,C.IdNacionalidad")
            .AppendLine("		 ,N.NombreNacionalidad")
            .AppendLine("      ,C.IdClienteConyuge")
            .AppendLine("		 ,C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine("		 ,C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine("		 ,C.IdTipoTimonel")
            .AppendLine("		 ,TT.NombreTipoTimonel")
            .AppendLine("		 ,C.NumeroCarnetTimonel")
            .AppendLine("		 ,C.FechaEstatuto")
            .AppendLine("		 ,C.FechaActaDistribucionCargos")
            .AppendLine("		 ,C.FechaPoder")
            .AppendLine("		 ,C.FechaContratoSocial")
            .AppendLine("		 ,C.FechaDesignacionGerente")
            .AppendLine("      ,C.Observacion")
            .AppendLine("      ,C.Notificacion")
            .AppendLine("      ,C.ClaveWeb")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdBanco")
            .AppendLine("      ,C.IdCuentaBancariaClase")
            .AppendLine("      ,C.NumeroCuentaBancaria")
            .AppendLine("      ,C.FechaAlta")
            .AppendLine("      ,C.Estado")
            .AppendLine("      ,C.Activo")
            .AppendLine("      ,C.IdCobrador")
            .AppendLine("      ,CO.NombreEmpleado")

            .AppendLine("      ,C.IngresosBrutos")
            .AppendLine("      ,C.IdCondicionIngresosBrutos")
            .AppendLine("      ,C.IdCondicionGanancias")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CG.NombreCondicionGanancias")

            .AppendLine("      ,C.InscriptoIBStaFe")
            .AppendLine("      ,C.LocalIB")
            .AppendLine("      ,C.ConvMultilateralIB")
            .AppendLine("      ,C.IdTarjeta")
            .AppendLine("      ,C.NroTarjeta")
            .AppendLine("      ,C.IdTipoComprobante")
            .AppendLine("      ,C.IdTipoDeExension")
            .AppendLine("      ,C.AnioExension")
            .AppendLine("      ,C.NroCertExension")
            .AppendLine("      ,C.NroCertPropio")

            .AppendLine("           ,C.IdVendedor")
            .AppendLine("           ,C.IdListaPrecios")
            .AppendLine("           ,C.IdZonaGeografica")
            .AppendLine("           ,C.LimiteDeCredito")
            .AppendLine("           ,C.DescuentoRecargoPorc")
            .AppendLine("           ,C.DescuentoRecargoPorc2")
            .AppendLine("           ,C.IdClienteCtaCte")
            .AppendLine("           ,C3.CodigoCliente AS CodigoClienteCtaCte")
            .AppendLine("           ,C3.NombreCliente as NombreClienteCtaCte")
            .AppendLine("           ,C.CuitCtaBancaria")
            .AppendLine("           ,C.TipoLiquidacion")
            .AppendLine("  FROM  Liquidaciones" & Tabla & " C")
            ' The INNER JOINs here and to Categorias and Empleados drop any snapshot row whose
            ' locality, fiscal category, category or collector has no match.
            .AppendLine("	INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine("	INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            ' The parameter row is picked for the company of the current user's branch. A CROSS
            ' JOIN with an empty set yields no rows at all, so without that Parametros entry the
            ' whole query returns nothing.
            .AppendFormatLine(" CROSS JOIN (SELECT * FROM Parametros WHERE IdParametro = 'CATEGORIAFISCALEMPRESA' AND IdEmpresa = {0}) PAR", Usuario.Actual.Sucursal.IdEmpresa)
            ' The fiscal letter depends on the pair of client and company fiscal categories. A
            ' null parameter value is compared as 0, and a missing configuration leaves
            ' LetraFiscal null.
            .AppendFormatLine("  LEFT JOIN CategoriasFiscalesConfiguraciones CFC ON CFC.IdCategoriaFiscalCliente = CF.IdCategoriaFiscal AND CFC.IdCategoriaFiscalEmpresa = ISNULL(PAR.ValorParametro, 0)")

            .AppendLine("	INNER JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine("  INNER JOIN Empleados CO ON CO.IdEmpleado = C.IdCobrador")
            .AppendLine("	LEFT OUTER JOIN EstadosCiviles EC ON EC.IdEstadoCivil = C.IdEstadoCivil")
            .AppendLine("	LEFT OUTER JOIN Nacionalidades N ON N.IdNacionalidad = C.IdNacionalidad")
            .AppendLine("	LEFT OUTER JOIN TiposTimoneles TT ON TT.IdTipoTimonel = C.IdTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN TiposSociedades TS ON TS.IdTipoSociedad = C.IdTipoSociedad")
            .AppendLine("  LEFT OUTER JOIN CondicionesIngresosBrutos CIB ON CIB.IdCondicionIngresosBrutos = C.IdCondicionIngresosBrutos")
            .AppendLine("  LEFT OUTER JOIN CondicionesGanancias CG ON CG.IdCondicionGanancias = C.IdCondicionGanancias")
            ' The spouse and current-account client names come from the live Clientes table, not
            ' from the period snapshot.
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = C.IdClienteConyuge")
            .AppendLine("	LEFT OUTER JOIN Clientes C3 ON C3.IdCliente = C.IdClienteCtaCte")
            .AppendLine(" WHERE PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            ' This filter follows the same raw IN-list contract as LiquidacionesTablas_Existe; a
            ' blank value means all types.
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then .AppendFormat("   AND C.TipoLiquidacion IN ({0})", tipoLiquidacion)
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns boat snapshot rows for the period range together with their category, brand and
    ''' model names. These are inner joins, so boats lacking any of them drop out. The bed, ship and
    ''' responsible client are optional.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosEmbarcaciones(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT E.PeriodoLiquidacion, E.CodigoEmbarcacion")
            .AppendLine("      ,E.IdEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,E.IdCategoriaEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,E.IdCama")
            .AppendLine("      ,Ca.CodigoCama")
            .AppendLine("      ,N.NombreNave")
            .AppendLine("      ,E.IdMarcaEmbarcacion")
            .AppendLine("      ,MaE.NombreMarcaEmbarcacion")
            .AppendLine("      ,E.IdModeloEmbarcacion")
            .AppendLine("      ,MoE.NombreModeloEmbarcacion")
            .AppendLine("      ,E.Color")
            .AppendLine("      ,E.Anio")
            .AppendLine("      ,E.Eslora")
            .AppendLine("      ,E.Manga")
            .AppendLine("      ,E.Puntal")
            .AppendLine("      ,E.AlturaTotal")
            .AppendLine("      ,ImporteAdicionalEslora")
            .AppendLine("      ,ImporteAdicionalAlturaTotal")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescAlquiler")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,E.NumeroSerieCasco")
            .AppendLine("      ,E.Observacion")
            .AppendLine("      ,E.EnMantenimiento")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.KilosEnSeco")
            .AppendLine("      ,E.Situacion")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.FechaRetiro")
            .AppendLine("      ,E.Estado")
            .AppendLine("      ,E.FechaAlta")
            .AppendLine("      ,E.Activo")
            .AppendLine("      ,E.TipoLiquidacion")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("  FROM  Liquidaciones" & Tabla & " E")
            .AppendLine("  INNER JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("	INNER JOIN MarcasEmbarcaciones MaE ON E.IdMarcaEmbarcacion = MaE.IdMarcaEmbarcacion")
            .AppendLine("	INNER JOIN ModelosEmbarcaciones MoE ON E.IdModeloEmbarcacion = MoE.IdModeloEmbarcacion")
            .AppendLine("	LEFT OUTER JOIN Camas Ca ON E.IdCama = Ca.IdCama")
            .AppendLine("	LEFT OUTER JOIN Naves N ON Ca.IdNave = N.IdNave")
            ' Only the link row flagged ResponsableCargos = 'True' for the same boat, period and
            ' type is joined. A boat with several such rows appears once per row, and a boat with
            ' none keeps null client columns.
            .AppendLine(" 	LEFT OUTER JOIN LiquidacionesEmbarcacionesClientes EC ON EC.IdEmbarcacion = E.IdEmbarcacion AND EC.PeriodoLiquidacion = E.PeriodoLiquidacion AND EC.TipoLiquidacion = E.TipoLiquidacion AND EC.ResponsableCargos = 'True'")
            ' The client's code, name and category id are read from the LiquidacionesClientes
            ' snapshot of that same period and type. The category name then comes from the live
            ' Categorias table.
            .AppendLine("  LEFT OUTER JOIN LiquidacionesClientes C ON C.IdCliente = EC.IdCliente AND C.PeriodoLiquidacion = EC.PeriodoLiquidacion AND C.TipoLiquidacion = EC.TipoLiquidacion")
            .AppendLine("  LEFT OUTER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND E.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Lists the boat-client links stored in LiquidacionesEmbarcacionesClientes for the period
    ''' range. Boat and client names are taken from the snapshots of the same period and type.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosEmbarcacionesClientes(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT EC.PeriodoLiquidacion")
            .AppendLine("      ,EC.TipoLiquidacion")
            .AppendLine("      ,EC.IdEmbarcacion")
            .AppendLine("      ,EC.IdCliente")
            .AppendLine("      ,EC.Tipo")
            .AppendLine("      ,EC.ResponsableCargos")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("  FROM LiquidacionesEmbarcacionesClientes EC")
            ' The LEFT JOINs keep each link row even when the matching boat or client snapshot is
            ' missing; its name columns are then null.
            .AppendLine("  LEFT JOIN LiquidacionesEmbarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion AND E.PeriodoLiquidacion = EC.PeriodoLiquidacion AND E.TipoLiquidacion = EC.TipoLiquidacion")
            .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = EC.IdCliente AND C.PeriodoLiquidacion = EC.PeriodoLiquidacion AND C.TipoLiquidacion = EC.TipoLiquidacion")
            .AppendLine(" WHERE EC.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND EC.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND EC.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns the category snapshot rows from LiquidacionesCategorias for the range. The voucher
    ''' type description and the interest name are read from live lookup tables.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosCategorias(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As System.Data.DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT C.PeriodoLiquidacion")
            .AppendLine("      ,C.TipoLiquidacion")
            .AppendLine("      ,C.IdCategoria")
            .AppendLine("      ,C.NombreCategoria")
            .AppendLine("      ,C.FirmaMandato")
            .AppendLine("      ,C.AdquiereAcciones")
            .AppendLine("      ,C.PideConyuge")
            .AppendLine("      ,C.TPFisicaDatosAdicionales")
            .AppendLine("      ,C.PideEmbarcacion")
            .AppendLine("      ,C.PagaAlquiler")
            .AppendLine("      ,C.PagaExpensas")
            .AppendLine("      ,C.ImporteGastosAdmin")
            .AppendLine("      ,C.IdCaja")
            .AppendLine("      ,C.DescuentoRecargo")
            .AppendLine("      ,C.IdTipoComprobante")
            .AppendLine("      ,TC.Descripcion")
            .AppendLine("      ,C.AdquiereCamas")
            .AppendLine("      ,C.IdCategoriaInversionista")
            .AppendLine("      ,C.IdCuenta")
            .AppendLine("      ,C.IdInteres")
            .AppendLine("      ,I.NombreInteres")
            .AppendLine("      ,C.IdCuentaSecundaria")
            .AppendLine("      ,C.PertenecealComplejo")
            .AppendLine("      ,C.LimiteMesesDeudaBotado")
            .AppendLine("  FROM LiquidacionesCategorias C")
            ' Both lookups are LEFT JOINs, so a category with no voucher type or interest still
            ' appears, with nulls in those columns.
            .AppendLine("  LEFT JOIN TiposComprobantes TC on C.IdTipoComprobante = TC.IdTipoComprobante")
            .AppendLine("  LEFT JOIN Intereses I on C.IdInteres = I.IdInteres")
            .AppendLine(" WHERE C.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND C.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND C.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns the action snapshot rows for the range together with the feet (Pies) of their action
    ''' category, taken from the same period and type.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosAcciones(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT A.PeriodoLiquidacion")
            .AppendLine("      ,A.TipoLiquidacion")
            .AppendLine("      ,A.IdAccion")
            .AppendLine("      ,A.CodigoAccion")
            .AppendLine("      ,A.Estado")
            .AppendLine("      ,CA.Pies")
            .AppendLine("      ,A.SeUtilizaEnCargos")
            .AppendLine("  FROM LiquidacionesAcciones A")
            ' The INNER JOIN needs the category snapshot of the same period and type; actions
            ' without it are left out.
            .AppendLine(" INNER JOIN LiquidacionesCategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion AND CA.PeriodoLiquidacion = A.PeriodoLiquidacion AND CA.TipoLiquidacion = A.TipoLiquidacion")
            .AppendLine(" WHERE A.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND A.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND A.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns the action-client links for the range. Name and CUIT come from the live Clientes
    ''' table, so they show current values rather than those of the period.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosAccionesClientes(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT A.PeriodoLiquidacion")
            .AppendLine("      ,A.TipoLiquidacion")
            .AppendLine("      ,A.IdAccion")
            .AppendLine("      ,A.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,A.Tipo")
            .AppendLine("      ,C.CUIT")
            .AppendLine("  FROM LiquidacionesAccionesClientes A")
            ' The LEFT JOIN keeps links whose client has no row in Clientes, with null name and
            ' CUIT.
            .AppendLine("  LEFT JOIN Clientes C on A.IdCliente = C.IdCliente")
            .AppendLine(" WHERE A.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND A.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND A.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns boat category snapshot rows for the range, with the boat type name from the live
    ''' TiposEmbarcaciones table. A missing type leaves the name null.
    ''' </summary>
    Public Function LiquidacionesTablas_GetxPeriodosCategoriasEmbarcaciones(Tabla As String, PeriodoDesde As Integer, PeriodoHasta As Integer, tipoLiquidacion As String) As System.Data.DataTable
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT CE.PeriodoLiquidacion")
            .AppendLine("      ,CE.TipoLiquidacion")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CE.IdTipoEmbarcacion")
            .AppendLine("      ,TE.NombreTipoEmbarcacion")
            .AppendLine("      ,CE.ImporteExpensas")
            .AppendLine("      ,CE.ImporteAlquiler")
            .AppendLine("      ,CE.PorcDescAlquiler")
            .AppendLine("      ,CE.ImporteGastosAdmin")
            .AppendLine("      ,CE.ImporteGastosIntermAlq")
            .AppendLine("      ,CE.ExpensasRelacionCategoria")
            .AppendLine("  FROM LiquidacionesCategoriasEmbarcaciones CE")
            .AppendLine("  LEFT JOIN TiposEmbarcaciones TE ON CE.IdTipoEmbarcacion = TE.IdTipoEmbarcacion")
            .AppendLine(" WHERE CE.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("   AND CE.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If Not String.IsNullOrWhiteSpace(tipoLiquidacion) Then
                .AppendFormat("   AND CE.TipoLiquidacion IN ({0})", tipoLiquidacion)
            End If
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns at most one row of Liquidaciones+Tabla that matches condicion, which is pasted
    ''' verbatim as the body of the WHERE clause.
    ''' </summary>
    Public Function LiquidacionesTablas_G1(Tabla As String, condicion As String) As System.Data.DataTable
        If String.IsNullOrWhiteSpace(condicion) Then
            ' A blank condition becomes an always-true test, so the chosen row is taken from the
            ' whole table.
            condicion = " 1 = 1 "
        End If
        ' Ordering by type ascending and then by period descending picks the latest period of the
        ' first type. Example: rows (A,5), (A,7) and (B,9) return (A,7).
        Return GetDataTable(String.Format("SELECT TOP(1) * FROM Liquidaciones{0} WHERE {1} ORDER BY TipoLiquidacion, PeriodoLiquidacion DESC", Tabla, condicion))
    End Function


End Class
