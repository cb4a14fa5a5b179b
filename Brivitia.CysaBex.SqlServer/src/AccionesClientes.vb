' Builds and runs SQL text for the AccionesClientes table, which links acciones to clientes with a
' Tipo code ('T' marks the titular). Single-row writes send the same SQL to Execute and then to
' Sincroniza_I. The grabar routines replace every link of one accion or one cliente and keep
' related counters and states in step: Clientes.AccionesAdquiridas/SaldoAcciones for titulares,
' and Acciones.Estado. Reads share one SELECT built by SelectTexto, to which each query adds its
' own WHERE or ORDER BY.
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class AccionesClientes
    Inherits Comunes

#Region "   constructor"
    Public Sub New(da As Datos.DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "   insert - update - delete"
    ''' <summary>
    ''' Ids go into the SQL as numbers and Tipo is quoted with its single quotes doubled.
    ''' Sincroniza_I gets the same statement text, and it runs only after Execute returns.
    ''' </summary>
    Public Sub AccionesClientes_I(IdAccion As Long, idCliente As Long, Tipo As String)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("INSERT INTO AccionesClientes ")
            .AppendLine("   (IdAccion")
            .AppendLine("   ,IdCliente")
            .AppendLine("   ,Tipo")
            .AppendLine(" ) VALUES (")
            .AppendLine(IdAccion.ToString)
            .AppendLine("  ," & idCliente.ToString)
            .AppendLine("  ,'" & Replace(Tipo, "'", "''") & "'")
            .AppendLine(")")

            Execute(.ToString)
            Sincroniza_I(.ToString, "AccionesClientes")
        End With
    End Sub

    ''' <summary>
    ''' The row key is (IdAccion, IdCliente), so an update deletes the old key from entidadD and
    ''' inserts entidadU. Each step is executed and synced on its own, so the key itself can change.
    ''' </summary>
    Public Sub AccionesClientes_U(entidadU As AccionCliente, entidadD As AccionCliente)
        AccionesClientes_D(entidadD.IdAccion, entidadD.IdCliente)
        AccionesClientes_I(entidadU.IdAccion, entidadU.IdCliente, entidadU.Tipo)
    End Sub

    Public Sub AccionesClientes_D(IdAccion As Long, idCliente As Long)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("DELETE FROM AccionesClientes ")
            .AppendLine(" WHERE IdAccion = " & IdAccion.ToString)
            .AppendLine("   AND idCliente = " & idCliente.ToString)

            Execute(.ToString)
            Sincroniza_I(.ToString, "AccionesClientes")
        End With
    End Sub
#End Region

#Region "   select"

    ''' <summary>
    ''' Shadows hides the base member with this name. Length is reset to 0, so any text already in
    ''' the builder is lost, and callers must call this before appending their clauses. NombreTipo
    ''' returns the 'T' responsibility name when Tipo is 'T', and the 'A' name for every other
    ''' value. The inner joins drop links whose accion, cliente or categoria row is missing.
    ''' </summary>
    Private Shadows Sub SelectTexto(stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT AC.IdAccion")
            .AppendLine("      ,AC.IdCliente")
            .AppendLine("      ,A.CodigoAccion")
            .AppendLine("      ,CA.NombreCategoriaAccion")
            .AppendLine("      ,A.SeUtilizaEnCargos")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,AC.Tipo")
            .AppendLine("      ,(CASE WHEN AC.Tipo = '" & AccionCliente.TipoCliente.T.ToString & "' THEN '" & AccionCliente.getTipoResponsabilidad(AccionCliente.TipoCliente.T.ToString) & "' ELSE '" & AccionCliente.getTipoResponsabilidad(AccionCliente.TipoCliente.A.ToString) & "' END) AS NombreTipo")
            .AppendLine("  FROM AccionesClientes AC")
            .AppendLine("	INNER JOIN Acciones A ON AC.IdAccion = A.IdAccion")
            .AppendLine("	INNER JOIN Clientes C ON AC.IdCliente = C.IdCliente")
            .AppendLine("	INNER JOIN CategoriasAcciones CA ON A.IdCategoriaAccion = CA.IdCategoriaAccion")
        End With
    End Sub
    Public Function AccionesClientes_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY A.CodigoAccion, C.NombreCliente")

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' Filters on the full key, so the result has at most one row unless the table holds duplicate
    ''' pairs.
    ''' </summary>
    Public Function AccionesClientes_G1(IdAccion As Long, IdCliente As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE AC.IdAccion = " & IdAccion.ToString)
            .AppendLine("   AND AC.IdCliente = " & IdCliente.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' Wraps a name as a bracketed SQL Server identifier and doubles any ']', so "Nombre]x" becomes
    ''' "[Nombre]]x]".
    ''' </summary>
    Private Shared Function CitarColumna(nombre As String) As String
        Return "[" & Replace(nombre, "]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The column is always taken from AC (AccionesClientes). The value is matched anywhere in the
    ''' text with quotes doubled, but '%' and '_' in it still act as LIKE wildcards.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        columna = "AC." & CitarColumna(columna)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' A Nothing value for bscCoTitular counts as False in the If test, so only True adds the
    ''' titular filter.
    ''' </summary>
    Public Function GetPorAccion(IdAccion As Long, bscCoTitular As Boolean?) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE AC.IdAccion = " & IdAccion.ToString)

            If bscCoTitular Then
                .AppendFormatLine("  AND AC.TIPO = 'T' ")
            End If

            Return GetDataTable(.ToString)
        End With
    End Function

    Public Function GetPorCliente(idCliente As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE AC.IdCliente = " & idCliente.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' An id of 0 or less leaves out its filter, so BuscaTitular(0, 0) returns every titular link.
    ''' </summary>
    Public Function BuscaTitular(IdAccion As Long, idCliente As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE AC.Tipo = '" & AccionCliente.TipoCliente.T.ToString & "'")
            If IdAccion > 0 Then .AppendLine("   AND AC.IdAccion = " & IdAccion.ToString)
            If idCliente > 0 Then .AppendLine("   AND AC.IdCliente = " & idCliente.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

#End Region

#Region "   Grabados Padres"
    ''' <summary>
    ''' The counters must be decremented first, while the titular rows still exist for the EXISTS
    ''' test. Each titular cliente of the accion loses 1 from both counters. The delete then removes
    ''' all links of the accion, and neither statement is passed to Sincroniza_I.
    ''' </summary>
    Public Sub BorrarPorAccion(IdAccion As Long)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("UPDATE Clientes")
            .AppendLine("   SET AccionesAdquiridas = AccionesAdquiridas - 1")
            .AppendLine("      ,SaldoAcciones = SaldoAcciones - 1")
            .AppendLine(" WHERE EXISTS (SELECT IdCliente FROM AccionesClientes")
            .AppendLine("                WHERE IdCliente = Clientes.IdCliente AND Tipo = '" & AccionCliente.TipoCliente.T.ToString & "'")
            .AppendLine("                  AND IdAccion = " & IdAccion.ToString & ")")

            Execute(.ToString)

            .Length = 0
            .AppendLine("DELETE AccionesClientes")
            .AppendLine(" WHERE " & AccionCliente.Columnas.IdAccion.ToString & " = " & IdAccion.ToString)

            Execute(.ToString)
        End With
    End Sub
    ''' <summary>
    ''' BorrarPorAccion removes every link and its counters, then each cliente in en.Clientes is
    ''' inserted and the titulares of the accion get +1 again. For example, if cliente 4 stays
    ''' titular, it goes -1 then +1 and ends unchanged. If titular cliente 9 is replaced by 12,
    ''' cliente 9 ends at -1 and cliente 12 at +1. The increment has to run after the inserts so the
    ''' EXISTS test sees the new rows.
    ''' </summary>
    Public Sub GrabarPorAccion(en As Accion)
        BorrarPorAccion(en.IdAccion)

        Dim czA As New Acciones(_da)

        For Each e As AccionCliente In en.Clientes
            AccionesClientes_I(en.IdAccion, e.IdCliente, e.Tipo)
        Next

        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("UPDATE Clientes")
            .AppendLine("   SET AccionesAdquiridas = AccionesAdquiridas + 1")
            .AppendLine("      ,SaldoAcciones = SaldoAcciones + 1")
            .AppendLine(" WHERE EXISTS (SELECT IdCliente FROM AccionesClientes")
            .AppendLine("                WHERE IdCliente = Clientes.IdCliente AND Tipo = '" & AccionCliente.TipoCliente.T.ToString & "'")
            .AppendLine("                  AND IdAccion = " & en.IdAccion.ToString & ")")

            Execute(.ToString)
        End With
    End Sub


    ''' <summary>
    ''' An accion goes back to ALTA only if this cliente is linked to it and no accion row has more
    ''' than one link, meaning this cliente is its only one. This update has to run before the
    ''' delete, because both subqueries read the links that are about to be removed.
    ''' </summary>
    Public Sub BorrarPorCliente(IdCliente As Long)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("UPDATE Acciones SET Estado = '" & TipoEstadoAccion.ALTA.ToString & "'")
            .AppendLine(" WHERE EXISTS (SELECT IdAccion FROM AccionesClientes")
            .AppendLine("                WHERE IdAccion = Acciones.IdAccion AND IdCliente = " & IdCliente.ToString & ")")
            .AppendLine("    AND NOT EXISTS (SELECT IdAccion, COUNT(*) FROM AccionesClientes")
            .AppendLine("                     WHERE IdAccion = Acciones.IdAccion")
            .AppendLine("                     GROUP BY IdAccion HAVING COUNT(*) > 1)")

            Execute(.ToString)

            .Length = 0
            .AppendLine("DELETE AccionesClientes")
            .AppendLine(" WHERE " & AccionCliente.Columnas.IdCliente.ToString & " = " & IdCliente.ToString)

            Execute(.ToString)
        End With
    End Sub
    ''' <summary>
    ''' After the old links are cleared, each accion in en.Acciones is linked to en.IdCliente, which
    ''' overrides any IdCliente inside the items, and its state is set to "ASIGNADA" through
    ''' Acciones_UEstado.
    ''' </summary>
    Public Sub GrabarPorCliente(en As Cliente)
        BorrarPorCliente(en.IdCliente)

        Dim czA As New Acciones(_da)

        For Each e As AccionCliente In en.Acciones
            AccionesClientes_I(e.IdAccion, en.IdCliente, e.Tipo)

            czA.Acciones_UEstado(e.IdAccion, "ASIGNADA".ToString)
        Next
    End Sub

#End Region
    ''' <summary>
    ''' Obtiene el maximo numero de clientes por accion
    ''' </summary>
    Public Function GetMaximaCantidadDeClientes(buscar As Brivitia.Entidades.Buscar) As Integer
        ' Counts clients per accion and keeps the largest count. With no filter it looks at all
        ' links.
        Dim MaximaCantidadClientes As Integer

        Dim stb As New System.Text.StringBuilder("")
        Dim dt As DataTable
        With stb
            .Length = 0
            .AppendLine("SELECT MAX(Tab.cant) Cant FROM")
            .AppendLine(" (")
            .AppendLine(" SELECT Count(AC.IdCliente) cant")
            .AppendLine(" FROM AccionesClientes AC ")
            .AppendLine(" LEFT JOIN Acciones A ON AC.IdAccion = A.IdAccion")
            .AppendLine(" LEFT JOIN Clientes C ON AC.IdCliente = C.IdCliente")
            Dim tabla As String = "A"
            ' The search column picks its table alias: Tipo uses AC, CodigoCliente and
            ' NombreCliente use C, and any other column uses A. The value is matched anywhere as a
            ' LIKE pattern.
            If Not IsNothing(buscar) Then
                Select Case buscar.Columna.ToString
                    Case "Tipo"
                        tabla = "AC"
                    Case "CodigoCliente", "NombreCliente"
                        tabla = "C"
                End Select
                .AppendFormat(" WHERE ({0}.{1} like '%{2}%')", tabla, CitarColumna(buscar.Columna.ToString), Replace(Convert.ToString(buscar.Valor), "'", "''")).AppendLine
            End If
            .AppendLine(" GROUP BY AC.IdAccion")
            .AppendLine(" ) ")
            .AppendLine(" TAB")
            dt = GetDataTable(stb.ToString)
            ' MAX over no groups returns one row with NULL, which turns into an empty string, so
            ' both the empty and no-row cases give 1. For example, accion 5 with 3 links and
            ' accion 7 with 1 give 3.
            If dt.Rows.Count > 0 Then
                If String.IsNullOrEmpty(dt.Rows(0).Item("Cant").ToString) Then
                    MaximaCantidadClientes = 1
                Else
                    MaximaCantidadClientes = Integer.Parse(dt.Rows(0).Item("Cant").ToString)
                End If
            Else
                MaximaCantidadClientes = 1
            End If
        End With

        Return MaximaCantidadClientes
    End Function

    ''' <summary>
    ''' The count comes from the number of returned rows, not from COUNT(*). When seUtilizaEnCargos
    ''' has no value, acciones are counted whatever their SeUtilizaEnCargos flag is.
    ''' </summary>
    Public Function GetCantidadAccioneAdquiridasTitular(idCliente As Long, seUtilizaEnCargos As Boolean?) As Integer
        Dim cant As Integer = 0
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("SELECT AC.* FROM AccionesClientes AS AC")
            .AppendLine(" INNER JOIN Acciones A ON A.IdAccion = AC.IdAccion")
            .AppendLine(" WHERE AC.Tipo = 'T'")
            .AppendFormat("   AND AC.IdCliente = {0}", idCliente).AppendLine()
            If seUtilizaEnCargos.HasValue Then .AppendLine("   AND A.SeUtilizaEnCargos = " & If(seUtilizaEnCargos.Value, "1", "0"))
            cant = GetDataTable(.ToString).Rows.Count
        End With

        Return cant
    End Function
End Class
