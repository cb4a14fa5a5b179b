' Builds and runs SQL text for CamasClientes, which links camas to clientes with Tipo, Cargos and
' UsuarioEmbarcacion. Column names mostly come from the Columnas enums of the entities. Single
' inserts and deletes are executed and then passed to Sincroniza_I. The grabar routines replace
' all links of one cliente or one cama. Reads share one SELECT from SelectTexto joining camas,
' categorias, naves and clientes, to which each query appends its filter.
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class CamasClientes
    Inherits Comunes

#Region "   constructor"
    Public Sub New(da As Datos.DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "   insert - update - delete"
    ''' <summary>
    ''' Ids and booleans go in unquoted, with the booleans turned into 1/0 through IIf. Tipo is
    ''' quoted with its single quotes doubled. The column list and the VALUES list must stay in the
    ''' same order.
    ''' </summary>
    Public Sub CamasClientes_I(en As CamaCliente)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("INSERT INTO CamasClientes ")
            .AppendFormat("   ({0}, {1}, {2}, {3}, {4})", _
                CamaCliente.Columnas.IdCama.ToString, CamaCliente.Columnas.IdCliente.ToString, _
                CamaCliente.Columnas.Tipo.ToString, CamaCliente.Columnas.Cargos.ToString, _
                CamaCliente.Columnas.UsuarioEmbarcacion.ToString).AppendLine()
            .Append("   VALUES (")
            .AppendFormat("{0}, {1}, '{2}', {3}, {4}", en.IdCama, en.IdCliente, Replace(en.Tipo, "'", "''"), IIf(en.Cargos, 1, 0).ToString, IIf(en.UsuarioEmbarcacion, 1, 0).ToString)
            .AppendLine(")")

            Execute(.ToString)
            Sincroniza_I(.ToString, "CamasClientes")
        End With
    End Sub

    Public Sub CamasClientes_U(entidadU As CamaCliente, entidadD As CamaCliente)
        '' no hay update
    End Sub

    ''' <summary>
    ''' Deletes by the pair (IdCama, IdCliente) taken from the entity, then syncs the same text.
    ''' </summary>
    Public Sub CamasClientes_D(en As CamaCliente)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("DELETE FROM CamasClientes ")
            .AppendLine(" WHERE IdCama = " & en.IdCama.ToString)
            .AppendLine("   AND idCliente = " & en.IdCliente.ToString)

            Execute(.ToString)
            Sincroniza_I(.ToString, "CamasClientes")
        End With
    End Sub
#End Region

#Region "   select"

    ''' <summary>
    ''' Resets the builder, so callers must call it first. The LEFT JOINs keep camas that have no
    ''' categoria or nave, with those columns returned as NULL. The INNER JOINs keep only camas that
    ''' have at least one cliente link.
    ''' </summary>
    Private Shadows Sub SelectTexto(stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT C." & Cama.Columnas.IdCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.CodigoCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdNave.ToString)
            .AppendLine("      ,N." & Brivitia.Entidades.Nave.Columnas.NombreNave.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdTipoCama.ToString)
            .AppendLine("      ,C." & Cama.Columnas.EsMamaSanta.ToString)
            .AppendLine("      ,C." & Cama.Columnas.LimiteCredito.ToString)
            .AppendLine("      ,C." & Cama.Columnas.Estado.ToString)
            .AppendLine("      ,C." & Cama.Columnas.IdCategoriaCama.ToString)
            .AppendLine("      ,Cat." & Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoria.ToString)
            .AppendLine("      ,CAMCLI." & CamaCliente.Columnas.Tipo.ToString)
            .AppendLine("      ,CAMCLI." & CamaCliente.Columnas.Cargos.ToString)
            .AppendLine("      ,CAMCLI." & CamaCliente.Columnas.UsuarioEmbarcacion.ToString)
            '' cliente
            .AppendLine("       , CLI.IdCliente")
            .AppendLine("       , CLI.CodigoCliente")
            .AppendLine("       , CLI.NombreCliente")
            .AppendLine("       , CLI.TipoDocCliente")
            .AppendLine("       , CLI.NroDocCliente")
            .AppendLine("  FROM Camas C")
            .AppendLine("  LEFT JOIN CategoriasCamas Cat ON C." & Cama.Columnas.IdCategoriaCama.ToString & " = Cat." & Brivitia.Entidades.CategoriaCama.Columnas.IdCategoriaCama.ToString)
            .AppendLine("  LEFT JOIN Naves N ON C." & Cama.Columnas.IdNave.ToString & " = N." & Brivitia.Entidades.Nave.Columnas.IdNave.ToString)
            .AppendLine("  INNER JOIN CamasClientes CAMCLI ON C.IdCama = CAMCLI.IdCama")
            .AppendLine("  INNER JOIN Clientes CLI ON CAMCLI.IdCliente = CLI.IdCliente")
        End With
    End Sub
    Public Function AccionesClientes_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY C.NroCama, CLI.NombreCliente")

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' The first parameter is compared with CAMCLI.IdCama.
    ''' </summary>
    Public Function AccionesClientes_G1(IdAccion As Long, IdCliente As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE CAMCLI.IdCama = " & IdAccion.ToString)
            .AppendLine("   AND CAMCLI.IdCliente = " & IdCliente.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

    Private Shared Function CitarColumna(nombre As String) As String
        Return "[" & Replace(nombre, "]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The column is always read from CAMCLI, bracket-quoted, and the value is matched anywhere
    ''' with quotes doubled.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        columna = "CAMCLI." & CitarColumna(columna)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' The titular here is the link with Cargos = 1 for the given cama. The two fragments have no
    ''' line break between them, and the leading spaces keep the keywords apart.
    ''' </summary>
    Public Function BuscaTitular(IdCama As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE CAMCLI.{0} = 1", CamaCliente.Columnas.Cargos)
            .AppendFormat("   AND CAMCLI.{0} = {1}", CamaCliente.Columnas.IdCama, IdCama)

            Return GetDataTable(.ToString)
        End With
    End Function

    ''' <summary>
    ''' Filters on IdCama with the value passed as IdAccion, so it gives the same result as
    ''' GetPorCama.
    ''' </summary>
    Public Function GetPorAccion(IdAccion As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE CAMCLI.IdCama = " & IdAccion.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

    Public Function GetPorCliente(idCliente As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE CAMCLI.IdCliente = " & idCliente.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

    Public Function GetPorCama(idCama As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE CAMCLI.IdCama = " & idCama.ToString)

            Return GetDataTable(.ToString)
        End With
    End Function

#End Region

#Region "   Grabados Padres"

    ''' <summary>
    ''' Removes every cama link of the cliente through Execute only, with no Sincroniza_I call.
    ''' </summary>
    Public Sub BorrarPorCliente(en As Cliente)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("DELETE CamasClientes")
            .AppendLine(" WHERE " & CamaCliente.Columnas.IdCliente.ToString & " = " & en.IdCliente.ToString)

            Execute(.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Each inserted row uses the IdCama and IdCliente stored in its own CamaCliente, not
    ''' en.IdCliente, so the items must already carry the cliente id.
    ''' </summary>
    Public Sub GrabarPorCliente(en As Cliente)
        BorrarPorCliente(en)

        Dim czCC As New CamasClientes(_da)

        For Each e As CamaCliente In en.Camas
            CamasClientes_I(e)
        Next
    End Sub

    Public Sub BorrarPorCama(en As Cama)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("DELETE CamasClientes")
            .AppendLine(" WHERE " & CamaCliente.Columnas.IdCama.ToString & " = " & en.IdCama.ToString)

            Execute(.ToString)
        End With
    End Sub

    ''' <summary>
    ''' Works like GrabarPorCliente, keyed by cama. Each entry in en.Clientes must hold its own
    ''' IdCama, because CamasClientes_I reads the ids from the entity.
    ''' </summary>
    Public Sub GrabarPorCama(en As Cama)
        BorrarPorCama(en)

        Dim czCC As New CamasClientes(_da)

        For Each e As CamaCliente In en.Clientes
            CamasClientes_I(e)
        Next
    End Sub
#End Region

End Class
