' Builds SQL text for the Camas table and its related tables, and runs it through the Execute and
' GetDataTable helpers inherited from the base class. The constructor hands that class a
' DataAccess. Inserts, updates, deletes and state changes first run their statement and then pass
' the same text to Sincroniza_I with the table name "Camas". Most reads share the SELECT written
' by the SelectTexto overloads, which reset the builder and write the columns and joins, so
' callers append only a WHERE or ORDER BY afterward. Values are written straight into the text:
' strings have single quotes doubled, decimals use the invariant culture, and dates use the
' yyyyMMdd HH:mm:ss form.
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports System.Text
Imports Brivitia.Datos

Public Class Camas
    Inherits Brivitia.CysaBex.SqlServer.Comunes

    ''' <summary>
    ''' Every database call in the class goes through base-class members, so the DataAccess given
    ''' here is the only connection this class uses.
    ''' </summary>
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one rack row, taking IdCama from the entity, so the caller must supply an unused id.
    ''' The column list and the VALUES list are matched by position, so a new column needs one line
    ''' at the same place in each list.
    ''' </summary>
    Public Sub Camas_I(en As Cama)

        Dim SQL As New StringBuilder("")

        With SQL
            .Length = 0
            .AppendLine("INSERT INTO Camas ")
            .AppendLine("   (" & Cama.Columnas.IdCama.ToString)
            .AppendLine("   ," & Cama.Columnas.CodigoCama.ToString)
            .AppendLine("   ," & Cama.Columnas.IdNave.ToString)
            .AppendLine("   ," & Cama.Columnas.Lado.ToString)
            .AppendLine("   ," & Cama.Columnas.Fila.ToString)
            .AppendLine("   ," & Cama.Columnas.Columna.ToString)
            .AppendLine("   ," & Cama.Columnas.Posicion.ToString)
            .AppendLine("   ," & Cama.Columnas.M3.ToString)
            .AppendLine("   ," & Cama.Columnas.Estado.ToString)
            .AppendLine("   ," & Cama.Columnas.IdCategoriaCama.ToString)
            .AppendLine("   ," & Cama.Columnas.Coeficiente.ToString)
            .AppendLine("   ," & Cama.Columnas.FechaPosesion.ToString)
            .AppendLine("   ," & Cama.Columnas.SeUtilizaEnCargos.ToString)
            .AppendLine("   ," & Cama.Columnas.ImporteAlquiler.ToString)
            .AppendLine("   ," & Cama.Columnas.PeriodoDesdeImpAlquiler.ToString)
            .AppendLine("   ," & Cama.Columnas.PeriodoHastaImpAlquiler.ToString)
            .AppendLine("   ," & Cama.Columnas.IdGrupoCama.ToString)
            .AppendLine(" ) VALUES (")
            .AppendLine(en.IdCama.ToString)
            .AppendLine("  ,'" & Replace(en.CodigoCama, "'", "''") & "'")
            .AppendLine("  ," & en.IdNave)
            .AppendLine("  ,'" & Replace(en.Lado, "'", "''") & "'")
            .AppendLine("  ,'" & Replace(en.Fila, "'", "''") & "'")
            .AppendLine("  ,'" & Replace(en.Columna, "'", "''") & "'")
            .AppendLine("  ," & en.Posicion)
            ' The invariant culture keeps the decimal separator a dot, so 12.5 is written as 12.5
            ' and not as 12,5, which SQL would read as two values.
            .AppendLine("  ," & en.m3.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("  ,'" & Replace(en.Estado, "'", "''") & "'")
            ' CategoriaCama is dereferenced here, so it must be set even when the category id is
            ' 0.
            .AppendLine("  ,'" & en.CategoriaCama.IdCategoriaCama & "'")
            .AppendLine("  ," & en.Coeficiente.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' A missing possession date is stored as SQL NULL rather than as a default date.
            If en.FechaPosesion.HasValue Then
                .AppendLine("  ,'" & en.FechaPosesion.Value.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("  ,NULL")
            End If
            .AppendLine("  ," & GetStringFromBoolean(en.SeUtilizaEnCargos))
            .AppendLine("  ," & en.ImporteAlquiler.GetStringFromNullable)
            .AppendLine("  ," & en.PeriodoDesdeImpAlquiler.GetStringFromNullable)
            .AppendLine("  ," & en.PeriodoHastaImpAlquiler.GetStringFromNullable)
            ' VB's And evaluates both sides, so GrupoCama is read even when SeUtilizaEnCargos is
            ' False and must not be Nothing. A group is stored only for racks used in charges that
            ' have a nonzero group id. Every other case gets NULL, so 0 never reaches the column.
            If en.SeUtilizaEnCargos And en.GrupoCama.IdGrupoCama <> 0 Then
                .AppendLine("  ," & en.GrupoCama.IdGrupoCama)
            Else
                .AppendLine("  ,NULL")
            End If
            .AppendLine(")")
        End With

        ' Synchronization comes after execution, so if Execute raises an exception, Sincroniza_I
        ' is not reached for this text.
        Execute(SQL.ToString)

        Sincroniza_I(SQL.ToString, "Camas")
    End Sub

    ''' <summary>
    ''' Rewrites every column except IdCama on the row whose id is en.IdCama, formatting values as
    ''' Camas_I does. If no row has that id, nothing changes, but the text is still passed to
    ''' Sincroniza_I.
    ''' </summary>
    Public Sub Camas_U(en As Cama)

        Dim SQL As New StringBuilder("")

        With SQL
            .Length = 0
            .AppendLine("UPDATE Camas ")
            .AppendLine("   SET " & Cama.Columnas.CodigoCama.ToString & " = '" & Replace(en.CodigoCama, "'", "''") & "'")
            .AppendLine("      ," & Cama.Columnas.IdNave.ToString & " = " & en.IdNave.ToString)
            .AppendLine("      ," & Cama.Columnas.Lado.ToString & " = '" & Replace(en.Lado, "'", "''") & "'")
            .AppendLine("      ," & Cama.Columnas.Fila.ToString & " = '" & Replace(en.Fila, "'", "''") & "'")
            .AppendLine("      ," & Cama.Columnas.Columna.ToString & " = '" & Replace(en.Columna, "'", "''") & "'")
            .AppendLine("      ," & Cama.Columnas.Posicion.ToString & " = " & en.Posicion.ToString)
            .AppendLine("      ," & Cama.Columnas.M3.ToString & " = " & en.m3.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("      ," & Cama.Columnas.Estado.ToString & " = '" & Replace(en.Estado, "'", "''") & "'")
            .AppendLine("      ," & Cama.Columnas.IdCategoriaCama.ToString & " = '" & en.CategoriaCama.IdCategoriaCama & "'")
            .AppendLine("      ," & Cama.Columnas.Coeficiente.ToString & " = " & en.Coeficiente.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If en.FechaPosesion.HasValue Then
                .AppendLine("   ," & Cama.Columnas.FechaPosesion.ToString & " = '" & en.FechaPosesion.Value.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine("   ," & Cama.Columnas.FechaPosesion.ToString & " = NULL")
            End If
            .AppendLine("      ," & Cama.Columnas.SeUtilizaEnCargos.ToString & " = " & GetStringFromBoolean(en.SeUtilizaEnCargos))
            .AppendLine("      ," & Cama.Columnas.ImporteAlquiler.ToString & " = " & en.ImporteAlquiler.GetStringFromNullable)
            .AppendLine("      ," & Cama.Columnas.PeriodoDesdeImpAlquiler.ToString & " = " & en.PeriodoDesdeImpAlquiler.GetStringFromNullable)
            .AppendLine("      ," & Cama.Columnas.PeriodoHastaImpAlquiler.ToString & " = " & en.PeriodoHastaImpAlquiler.GetStringFromNullable)
            If en.SeUtilizaEnCargos And en.GrupoCama.IdGrupoCama <> 0 Then
                .AppendLine("   ," & Cama.Columnas.IdGrupoCama.ToString & " = '" & en.GrupoCama.IdGrupoCama.ToString & "'")
            Else
                .AppendLine("   ," & Cama.Columnas.IdGrupoCama.ToString & " = NULL")
            End If
            .AppendLine(" WHERE " & Cama.Columnas.IdCama.ToString & " = " & en.IdCama.ToString)
        End With

        Execute(SQL.ToString)

        Sincroniza_I(SQL.ToString, "Camas")
    End Sub

    ''' <summary>
    ''' Removes a single rack by id and passes the same DELETE text to Sincroniza_I.
    ''' </summary>
    Public Sub Camas_D(idCama As Integer)

        Dim SQL As New StringBuilder("")

        With SQL
            .AppendLine("DELETE FROM Camas ")
            .AppendLine(" WHERE " & Cama.Columnas.IdCama.ToString & " = " & idCama.ToString)
        End With

        Execute(SQL.ToString)

        Sincroniza_I(SQL.ToString, "Camas")

    End Sub

    ''' <summary>
    ''' Default form: no responsible-client columns and no substitute client.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)

        SelectTexto(stb, False)

    End Sub


    ''' <summary>
    ''' Keeps the given flag and passes 0 for the substitute client, which selects the plain client
    ''' join.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder, agregarResponsableCargos As Boolean)

        SelectTexto(stb, agregarResponsableCargos, 0)

    End Sub

    ''' <summary>
    ''' Clears stb before writing, so any text already in it is lost and callers must call this
    ''' before adding conditions. It uses the aliases C, N, Cat and GC, plus CC, CL and CatCli when
    ''' agregarResponsableCargos is True, and caller WHERE clauses must use the same aliases. The
    ''' LEFT JOINs keep racks that lack a category, shed or group, with NULL in the joined columns.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder, agregarResponsableCargos As Boolean, clienteParaSinPosesion As Long)

        With stb
            .Length = 0
            .AppendLine("SELECT C." & Cama.Columnas.IdCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.CodigoCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdNave.ToString)
            .AppendLine("      ,N." & Nave.Columnas.CodigoNave.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Lado.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Fila.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Columna.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Posicion.ToString)
            .AppendLine("      ,C." & Cama.Columnas.M3.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Estado.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdCategoriaCama.ToString)
            .AppendLine("      ,Cat." & CategoriaCama.Columnas.NombreCategoriaCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Coeficiente.ToString)
            .AppendLine("      ,C." & Cama.Columnas.FechaPosesion.ToString)
            .AppendLine("      ,C." & Cama.Columnas.SeUtilizaEnCargos.ToString)
            ' The alias ImporteAlquilerCategoria keeps the category's rental amount apart from the
            ' rack's own ImporteAlquiler column in the result.
            .AppendLine("      ,Cat." & Brivitia.Entidades.CategoriaCama.Columnas.ImporteAlquiler.ToString & " AS " & Brivitia.Entidades.CategoriaCama.Columnas.ImporteAlquiler.ToString & "Categoria")
            .AppendLine("      ,C." & Cama.Columnas.ImporteAlquiler.ToString)
            .AppendLine("      ,C." & Cama.Columnas.PeriodoDesdeImpAlquiler.ToString)
            .AppendLine("      ,C." & Cama.Columnas.PeriodoHastaImpAlquiler.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdGrupoCama.ToString)
            .AppendLine("      ,GC." & GrupoCama.Columnas.NombreGrupoCama.ToString)
            If agregarResponsableCargos Then
                .AppendLine("      ,CL." & CamaCliente.Columnas.IdCliente.ToString)
                .AppendLine("      ,CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)
                ' Racks with no responsible link get 0 instead of NULL for CodigoCliente.
                .AppendLine("      ,ISNULL(CC." & CamaCliente.Columnas.CodigoCliente.ToString & ", 0) AS " & CamaCliente.Columnas.CodigoCliente.ToString)
                .AppendLine("      ,CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString)
                .AppendLine("      ,CatCli." & Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString)
                .AppendLine("      ,CatCli." & Brivitia.CysaBex.Entidades.Categoria.Columnas.ColorCategoria.ToString)
                ' TasaMunicipal comes from the category only for racks whose Estado is 'OCUPADO',
                ' and is NULL for all others.
                .AppendLine("      ,CASE WHEN C.Estado = 'OCUPADO' THEN Cat.TasaMunicipal ELSE NULL END AS TasaMunicipal")
                ' The sharing of a shed's expenses over its racks (CysaBexCompras.CalculoExpensasCamas and
                ' ComprasLiquidacion) reads these of the responsible client.
                .AppendLine("      ,CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & ", CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString)
                .AppendLine("      ,CatCli." & Brivitia.CysaBex.Entidades.Categoria.Columnas.Descripcion.ToString & ", CatCli." & Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString &
                            ", ISNULL(CC." & CamaCliente.Columnas.TieneTasaMunicipal.ToString & ", 0) AS " & CamaCliente.Columnas.TieneTasaMunicipal.ToString & ", N." & Nave.Columnas.NombreNave.ToString)
            End If
            ' The correlated count includes every CamasClientes link of the rack, whether or not
            ' it carries charges.
            .AppendLine("      ,(SELECT COUNT(1) FROM CamasClientes CC1 WHERE CC1.IdCama = C.IdCama) AS CountClientes ")
            .AppendLine("  FROM Camas C")
            .AppendLine("  LEFT JOIN CategoriasCamas Cat ON C." & Cama.Columnas.IdCategoriaCama.ToString & " = Cat." & Brivitia.Entidades.CategoriaCama.Columnas.IdCategoriaCama.ToString)
            .AppendLine("  LEFT JOIN Naves N ON C." & Cama.Columnas.IdNave.ToString & " = N." & Brivitia.Entidades.Nave.Columnas.IdNave.ToString)
            .AppendLine("  LEFT JOIN GruposCamas GC ON C." & Cama.Columnas.IdGrupoCama.ToString & " = GC." & GrupoCama.Columnas.IdGrupoCama.ToString)
            If agregarResponsableCargos Then
                ' Only links flagged Cargos = 1 are joined. A rack with two such links would
                ' appear twice in the result.
                .AppendLine("  LEFT JOIN CamasClientes CC ON CC." & CamaCliente.Columnas.IdCama.ToString & " = C." & Cama.Columnas.IdCama.ToString & "  AND CC.Cargos = 1")
                ' With 0, the client is the one from the charges link. Otherwise, racks with no
                ' possession date are shown under the given client. For example, with 15 and a
                ' NULL FechaPosesion, CL is client 15 even when the rack has no CamasClientes row.
                If clienteParaSinPosesion = 0 Then
                    .AppendLine("  LEFT JOIN Clientes CL ON CC." & CamaCliente.Columnas.IdCliente.ToString & " = CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString)
                Else
                    .AppendLine("  LEFT JOIN Clientes CL ON CL.IdCliente = CASE WHEN C.FechaPosesion IS NULL THEN " & clienteParaSinPosesion.ToString & " ELSE CC.IdCliente END")
                End If

                ' The client category is joined through CL, so it is NULL whenever no client was
                ' found.
                .AppendLine("  LEFT JOIN Categorias CatCli ON CatCli." & Brivitia.CysaBex.Entidades.Categoria.Columnas.IdCategoria.ToString & " = CL." & Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCategoria.ToString)
            End If
        End With
    End Sub


    ''' <summary>
    ''' All racks, without responsible-client columns.
    ''' </summary>
    Public Function Camas_GA() As DataTable

        Return Camas_GA(False)

    End Function
    Public Function Camas_GA(agregarResponsableCargos As Boolean) As DataTable

        Return Camas_GA(agregarResponsableCargos, 0)

    End Function

    ''' <summary>
    ''' Returns every rack ordered by IdCama, with the DataTable named "Camas".
    ''' </summary>
    Public Function Camas_GA(agregarResponsableCargos As Boolean, clienteParaSinPosesion As Long) As DataTable

        Dim SQL As New StringBuilder("")

        With SQL
            SelectTexto(SQL, agregarResponsableCargos, clienteParaSinPosesion)
            .AppendLine(" ORDER BY C." & Cama.Columnas.IdCama.ToString)
        End With

        Dim dt As DataTable = GetDataTable(SQL.ToString)
        dt.TableName = "Camas"

        Return dt

    End Function

    ''' <summary>
    ''' Devuelve el kilos máximo en seco, referidos a la embarcaciones asociadas a la cama.
    ''' </summary>
    ''' <param name="idCama">Identificador de la cama.</param>
    ''' <returns>Si no tiene embarcaciones asociadas o no están cargados los kilos en 
    ''' seco a la embarcación, se devuelve 0.</returns>
    Function GetMaximoPesoEmbarcacionAsignada(idCama As Int64) As Integer
        ' Takes the largest KilosEnSeco among boats whose IdCama matches. The WHERE on CM discards
        ' unmatched rows, so the LEFT JOIN acts as an inner join here.
        Dim sb As New System.Text.StringBuilder("")
        sb.Length = 0
        With sb
            .AppendLine("SELECT Max(E.KilosEnSeco) AS KilosMaximo")
            .AppendLine("  FROM dbo.Embarcaciones E")
            .AppendLine("  LEFT JOIN dbo.Camas CM ON E.IdCama = CM.IdCama")
            .AppendFormat(" WHERE CM.idCama = {0}", idCama)
        End With
        Dim dt As DataTable = GetDataTable(sb.ToString)
        Dim kilos As Integer
        ' MAX without GROUP BY yields one row, holding NULL when no boat matches. DBNull.ToString
        ' gives an empty string, which maps to 0. Integer.Parse throws if the maximum's text is
        ' not a whole number within Integer range.
        If dt.Rows.Count > 0 Then
            If String.IsNullOrEmpty(dt.Rows(0)("KilosMaximo").ToString) Then
                kilos = 0
            Else
                kilos = Integer.Parse(dt.Rows(0)("KilosMaximo").ToString)
            End If
        Else
            kilos = 1
        End If
        Return kilos

    End Function

    Function GetPorEstados(Situacion As String) As DataTable

        Dim Sql As New Text.StringBuilder

        With Sql
            .AppendFormat("SELECT COUNT(IdCama) AS Cantidad, Estado")
            .AppendFormat("  FROM Camas")
            If Situacion <> "TODOS" Then
                .AppendFormat(" WHERE Estado = '" & Replace(Situacion, "'", "''") & "'")
            End If
            .AppendFormat(" GROUP BY Estado")
        End With

        Return GetDataTable(Sql.ToString())

    End Function

    ''' <summary>
    ''' Single rack by id with the basic column set; the table is empty when the id does not exist.
    ''' </summary>
    Public Function Camas_G1(IdCama As Integer) As DataTable

        Dim SQL As New StringBuilder("")

        With SQL
            SelectTexto(SQL)
            .AppendLine(" WHERE C." & Cama.Columnas.IdCama.ToString & " = " & IdCama.ToString)
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' Searches one column by substring match using LIKE with % on both sides, so an empty valor
    ''' matches every non-NULL value.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable

        ' Keeps only letters, digits and underscores, and treats Nothing as empty. For example,
        ' "Codigo Cama;" becomes "CodigoCama".
        columna = New String(If(columna, "").Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c).ToArray())

        ' Category and group names come from the joined tables. Any other name is taken as a Camas
        ' column, so "CodigoCama" becomes "C.CodigoCama".
        If columna = "NombreCategoriaCama" Then
            columna = "Cat." & columna
        ElseIf columna = Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString Then
            columna = "GC." & columna
        Else
            columna = "C." & columna
        End If

        Dim SQL As New StringBuilder("")

        With SQL
            SelectTexto(SQL)
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")
        End With

        Return GetDataTable(SQL.ToString)
    End Function


    Public Function Camas_CodigoYEstado(codigo As String, estado As String, idEmbarcacion As Int64) As DataTable
        'esta función se agregó para que si la cama esta dada de BAJA puedas aparecer en la grilla de Ingreso y el mensaje que la embarcación no tiene camas
        Dim SQL As New StringBuilder("")
        ' Uses the responsible-client column set and matches codigo as a substring of CodigoCama.
        With SQL
            SelectTexto(SQL, True)
            .AppendLine(" WHERE C." & Cama.Columnas.CodigoCama.ToString & " LIKE '%" & Replace(codigo, "'", "''") & "%'")
            If estado <> "TODOS" Then
                ' For "ALTA" with a positive idEmbarcacion, the rack assigned to that boat is also
                ' returned whatever its state. For example, "ALTA" with 42 gives racks in ALTA
                ' plus the rack of boat 42. Any other state, or an id of 0 or less, filters on the
                ' state alone.
                If estado <> "ALTA" Or idEmbarcacion <= 0 Then
                    .AppendFormat("   AND C.{0} = '{1}'", Cama.Columnas.Estado.ToString, Replace(estado, "'", "''"))
                Else
                    .AppendFormat("   AND (C.{0} = '{1}' OR C.IdCama IN (SELECT IdCama FROM Embarcaciones WHERE IdEmbarcacion = '{2}'))", Cama.Columnas.Estado.ToString, Replace(estado, "'", "''"), idEmbarcacion)
                End If
            End If
        End With
        Return GetDataTable(SQL.ToString)

    End Function

    ''' <summary>
    ''' Changes only the Estado of one rack and passes the text to Sincroniza_I.
    ''' </summary>
    Public Sub Camas_UEstado(idCama As Integer, ByVal Estado As String)

        Dim SQL As New StringBuilder("")

        With SQL
            .Length = 0
            .AppendLine("UPDATE Camas")
            .AppendLine(" SET " & Cama.Columnas.Estado.ToString & " = '" & Replace(Estado, "'", "''") & "'")
            .AppendLine(" WHERE " & Cama.Columnas.IdCama.ToString & " = " & idCama.ToString)
        End With

        Execute(SQL.ToString)

        Sincroniza_I(SQL.ToString, "Camas")
    End Sub

    ''' <summary>
    ''' Moves a rack to another shed. This one is not passed to Sincroniza_I.
    ''' </summary>
    Public Sub ActualizarNave(IdCama As Int64, IdNave As Integer)

        Execute("UPDATE Camas SET IdNave = " & IdNave & " WHERE IdCama = " & IdCama)

    End Sub

    ''' <summary>
    ''' Actualiza el coeficiente de todas las camas de la nave
    ''' </summary>
    Sub ActualizaCoeficientes(idNave As Short)

        ' Runs two separate statements. The first zeroes every coefficient in the shed, so racks
        ' not used in charges end at 0. The second sets each charged rack to its category Largo
        ' over the sum of Largo for all charged racks in the shed. For example, lengths 10, 10 and
        ' 20 give a total of 40 and coefficients 0.25, 0.25 and 0.5.
        Dim sql As New Text.StringBuilder("")
        Execute("UPDATE Camas SET Coeficiente = 0 WHERE IdNave = " & idNave.ToString)
        With sql
            .Length = 0
            .AppendLine("UPDATE Camas")
            ' Both operands are converted to decimal so the quotient keeps its fraction instead of
            ' being truncated.
            .AppendLine("   SET Coeficiente = Convert(Decimal, AC.Largo) / Convert(Decimal, AC.LargoTotal)")
            .AppendLine("             FROM (SELECT C.IdCama, CC.Largo,")
            ' The total is the same for every row of AC, because it is computed over the whole
            ' shed and not per rack.
            .AppendFormat("		         (SELECT SUM(CCS.Largo) FROM Camas CS INNER JOIN CategoriasCamas CCS ON CCS.IdCategoriaCama = CS.IdCategoriaCama WHERE CS.IdNave = {0} AND CS.SeUtilizaEnCargos = 1) AS LargoTotal", idNave).AppendLine()
            .AppendLine("				  FROM Camas C INNER JOIN CategoriasCamas CC ON CC.IdCategoriaCama = C.IdCategoriaCama")
            .AppendFormat("				 WHERE C.IdNave = {0} AND C.SeUtilizaEnCargos = 1) AC", idNave).AppendLine()
            ' UPDATE ... FROM pairs each Camas row with its row in the derived table AC, and only
            ' charged racks of the shed have one.
            .AppendLine("WHERE AC.IdCama = Camas.IdCama")
        End With
        Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Trae la cama cuyo código sea completamente igual al pasado por parámetro
    ''' </summary>
    ''' <param name="codigoCama">El código a buscar, debe ser texto completo (puede tener espacios)</param>
    ''' <remarks>Si le pasas un valor nulo o una cadena vacía, devuelve todas las camas</remarks>
    Public Function GetPorCodigoExacto(codigoCama As String) As DataTable

        Dim SQL As StringBuilder = New StringBuilder("")

        With SQL
            SelectTexto(SQL)
            ' IsNullOrWhiteSpace also treats whitespace-only codes as missing, so they return
            ' every rack as well.
            If Not String.IsNullOrWhiteSpace(codigoCama) Then
                .AppendFormat(" WHERE {0} = '{1}'", Cama.Columnas.CodigoCama.ToString, Replace(codigoCama, "'", "''"))
            End If
        End With

        Return GetDataTable(SQL.ToString)

    End Function

    ''' <summary>
    ''' Lists rack-client links with client address data. Each argument left as Nothing drops its
    ''' filter. A rack has one row per link, and a rack with no links appears once with NULL client
    ''' columns.
    ''' </summary>
    Public Function GetCamasClientes(idCama As Nullable(Of Int32), _
                                     idCliente As Nullable(Of Int32), _
                                     responsableCargos As Nullable(Of Boolean)) As DataTable

        Dim SQL = New StringBuilder("")

        With SQL

            .AppendFormat("SELECT  C.{0}", Cama.Columnas.IdCama.ToString).AppendLine()
            .AppendFormat("     ,  C.{0}", Cama.Columnas.CodigoCama.ToString).AppendLine()
            .AppendFormat("     ,  C.{0}", Cama.Columnas.Estado.ToString).AppendLine()
            .AppendFormat("     , CC.{0}", CamaCliente.Columnas.IdCliente.ToString).AppendLine()
            .AppendFormat("     , CC.{0}", CamaCliente.Columnas.Cargos.ToString).AppendLine()
            .AppendFormat("     , CC.{0}", CamaCliente.Columnas.IdCamaCliente.ToString).AppendLine()
            .AppendFormat("     , CC.{0}", CamaCliente.Columnas.CodigoCliente.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.Calle.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.NumeroCalle.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.Barrio.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.Localidad.ToString).AppendLine()
            .AppendFormat("     , CL.{0}", Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoPostal.ToString).AppendLine()

            .AppendFormat("  FROM Camas AS C").AppendLine()
            .AppendFormat("  LEFT JOIN CamasClientes AS CC ON C.IdCama = CC.IdCama").AppendLine()
            .AppendFormat("  LEFT JOIN Clientes AS CL ON CC.IdCliente = CL.IdCliente").AppendLine()
            ' WHERE 1 = 1 lets each optional filter begin with AND whether or not an earlier one
            ' was added.
            .AppendFormat(" WHERE 1 = 1").AppendLine()

            If idCama.HasValue Then
                .AppendFormat("   AND C.{0} = {1}", _
                              Cama.Columnas.IdCama.ToString, _
                              idCama.Value)
            End If
            ' Filtering on CC.IdCliente removes racks that have no link at all.
            If idCliente.HasValue Then
                .AppendFormat("   AND CC.{0} = {1}", _
                              CamaCliente.Columnas.IdCliente.ToString, _
                              idCliente.Value)
            End If
            ' Rows where CC.Cargos is NULL are kept, so racks without any client link still appear
            ' when filtering by the charges flag.
            If responsableCargos.HasValue Then
                .AppendFormat("   AND (CC.{0} = {1} OR CC.{0} IS NULL)", _
                              CamaCliente.Columnas.Cargos.ToString, _
                              GetStringFromBoolean(responsableCargos.Value))
            End If

            .AppendFormat(" ORDER BY C.CodigoCama ASC, CL.NombreCliente ASC").AppendLine()
        End With

        Return GetDataTable(SQL.ToString)
    End Function

End Class
