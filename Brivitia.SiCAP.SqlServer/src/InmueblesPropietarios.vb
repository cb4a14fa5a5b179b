' Builds SQL text for the InmueblesPropietarios table, which pairs a property id with a client id
' and an Expensas flag. It runs that text through the Execute and GetDataTable members inherited
' from Comunes, using the DataAccess given to the constructor. Each reader first calls
' SelectTexto, which writes the shared SELECT joined to Clientes, then appends its own WHERE or
' ORDER BY before running the query.
Option Strict On
Option Explicit On
Imports System.Text
Imports Brivitia.Datos

Public Class InmueblesPropietarios
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Both ids are written as bare numbers with ToString, and the Expensas literal comes from
    ''' GetStringFromBoolean in the base class.
    ''' </summary>
    Public Sub InmueblesPropietarios_I(ByVal idInmueble As Integer, ByVal idCliente As Long, ByVal expensas As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("INSERT INTO InmueblesPropietarios")
            .AppendLine("   (IdInmueble")
            .AppendLine("   ,idCliente")
            .AppendLine("   ,Expensas")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idInmueble.ToString)
            .AppendLine("   ," & idCliente.ToString)
            .AppendFormat(" ,{0}", GetStringFromBoolean(expensas))
            .AppendLine(")")
        End With

        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes only the row matching both the property and the client, so the pair works as the key
    ''' for the link.
    ''' </summary>
    Public Sub InmueblesPropietarios_D(ByVal idInmueble As Integer, ByVal idCliente As Long)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("DELETE FROM InmueblesPropietarios")
            .AppendLine(" WHERE idInmueble = " & idInmueble.ToString)
            .AppendLine("   AND idCliente = " & idCliente.ToString)
        End With

        MyBase.Execute(stb.ToString)

    End Sub
    Public Sub InmueblesPropietarios_U(ByVal idInmueble As Integer, ByVal idCliente As Long, ByVal expensas As Boolean)
        Dim stb As New StringBuilder
        With stb
            .AppendLine("UPDATE InmueblesPropietarios SET")
            ' Writes the Boolean's ToString text in quotes, for example Expensas = 'True'.
            .AppendLine("Expensas = '" & expensas.ToString & "'")
            .AppendLine(" WHERE IdInmueble = " & idInmueble.ToString)
            .AppendLine(" AND idCliente = " & idCliente.ToString)
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Clears the builder before writing, so any text already in it is lost and callers must append
    ''' their clauses afterwards. The LEFT JOIN keeps links whose client has no Clientes row, and
    ''' NombreCliente is then Null.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT PP.IdInmueble")
            .AppendLine("      ,PP.idCliente")
            .AppendLine("      ,P.NombreCliente")
            .AppendLine(" FROM InmueblesPropietarios PP")
            .AppendLine(" LEFT JOIN Clientes P ON P.idCliente = PP.idCliente")
        End With
    End Sub
    Public Function InmueblesPropietarios_GA() As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.Append("  ORDER BY PP.IdInmueble")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function InmueblesPropietarios_G1(ByVal IdInmueble As Integer) As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" WHERE IdInmueble = " & IdInmueble.ToString)

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' Wraps the caller's column in brackets under the PP alias and doubles any ], so Nombre]x
        ' becomes PP.[Nombre]]x] and stays one identifier.
        columna = "PP.[" & columna.Replace("]", "]]") & "]"
        ' Only the exact names NombrePropietario and NombreCliente are searched on the Clientes
        ' alias P. The comparison uses the bracketed form built above.
        If columna = "PP.[NombrePropietario]" OrElse columna = "PP.[NombreCliente]" Then columna = columna.Replace("PP.", "P.")

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        With stb
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            ' Doubling quotes keeps the value inside the literal, so O'Brien becomes LIKE
            ' '%O''Brien%', a substring match.
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return MyBase.GetDataTable(stb.ToString)

    End Function

End Class
