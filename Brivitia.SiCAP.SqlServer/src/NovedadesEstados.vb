' Builds and runs SQL for the NovedadesEstados table, whose rows are keyed by the string
' IdEstadoNovedad and carry a name, a position and a SolicitaUsuario flag. Inserts, updates and
' deletes are sent through the inherited Execute. Every query starts from SelectTexto, which
' rewrites the builder with the shared SELECT, then adds its own filter or ordering before
' GetDataTable runs it. String values have their single quotes doubled before they are placed
' between quotes.
Option Strict On
Option Explicit On
Imports System.Text
Imports Brivitia.Datos


Public Class NovedadesEstados
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Integers and Booleans are joined with &amp;, so posicion appears as a bare number and
    ''' solicitaUsuario as its quoted text, for example 'True'.
    ''' </summary>
    Public Sub NovedadesEstados_I(ByVal idEstadoNovedad As String,
                        ByVal nombreEstadoNovedad As String,
                        ByVal posicion As Integer,
                        ByVal solicitaUsuario As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("INSERT INTO NovedadesEstados")
            .AppendLine("   (IdEstadoNovedad")
            .AppendLine("   ,NombreEstadoNovedad")
            .AppendLine("   ,Posicion")
            .AppendLine("   ,SolicitaUsuario")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Replace(idEstadoNovedad, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(nombreEstadoNovedad, "'", "''") & "'")
            .AppendLine("   ," & posicion)
            .AppendLine("   ,'" & solicitaUsuario & "'")
            .AppendLine(")")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Changes the name, position and flag of the row with the given id, but the id itself cannot
    ''' be changed here. Posicion is sent quoted, for example '3'.
    ''' </summary>
    Public Sub NovedadesEstados_U(ByVal idEstadoNovedad As String,
                        ByVal nombreEstadoNovedad As String,
                        ByVal posicion As Integer,
                        ByVal solicitaUsuario As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE NovedadesEstados SET ")
            .AppendLine("   NombreEstadoNovedad = '" & Replace(nombreEstadoNovedad, "'", "''") & "'")
            .AppendLine("  ,Posicion = '" & posicion & "'")
            .AppendLine("  ,SolicitaUsuario = '" & solicitaUsuario & "'")
            .AppendLine(" WHERE IdEstadoNovedad = '" & Replace(idEstadoNovedad, "'", "''") & "'")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    Public Sub NovedadesEstados_D(ByVal idEstadoNovedad As String)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("DELETE FROM NovedadesEstados")
            .AppendLine(" WHERE IdEstadoNovedad = '" & Replace(idEstadoNovedad, "'", "''") & "'")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT NE.IdEstadoNovedad")
            .AppendLine("      ,NE.NombreEstadoNovedad")
            .AppendLine("      ,NE.Posicion")
            .AppendLine("      ,NE.SolicitaUsuario")
            .AppendLine(" FROM NovedadesEstados NE")
        End With
    End Sub
    ''' <summary>
    ''' Lists all states sorted by Posicion, ascending.
    ''' </summary>
    Public Function NovedadesEstados_GA() As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.Append("  ORDER BY NE.Posicion")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function NovedadesEstados_G1(ByVal idEstadoNovedad As String) As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" WHERE NE.IdEstadoNovedad = '" & Replace(idEstadoNovedad, "'", "''") & "'")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Matches names that contain the given text anywhere and sorts the result by name, so a
    ''' partial name such as Pend finds Pendiente.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreEstadoNovedad As String) As DataTable
        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" WHERE NE.NombreEstadoNovedad LIKE '%" & Replace(nombreEstadoNovedad, "'", "''") & "%'")
        stb.AppendLine(" ORDER BY NE.NombreEstadoNovedad")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' Every selected column comes from the NE alias, so the column is bracketed there with ]
        ' doubled, and Posicion becomes NE.[Posicion].
        columna = "NE.[" + columna.Replace("]", "]]") + "]"
        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        With stb
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return MyBase.GetDataTable(stb.ToString)

    End Function

End Class
