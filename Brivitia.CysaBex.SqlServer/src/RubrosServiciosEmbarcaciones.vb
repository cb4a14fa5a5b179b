' Builds SQL text for a table of boat-service categories and runs it through methods inherited
' from Comunes. Insert, update and delete each build one statement by concatenating values and
' pass it to Execute. The read method returns every category, sorted by name, through
' GetDataTable. The class has no fields of its own; the DataAccess given to the constructor goes
' to the base class.
Imports System.Text
Imports Brivitia.Datos

Public Class RubrosServiciosEmbarcaciones
    Inherits Brivitia.CysaBex.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#Region "Metodos INSERT/UPDATE/DELETE"
    Sub RubrosServiciosEmbarcaciones_I(ByVal idRubroServicioEmbarcacion As Integer,
                                       ByVal nombreRubroServicioEmbarcacion As String)
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("INSERT INTO RubrosServiciosEmbarcaciones  ")
            .AppendLine("  (IdRubroServicioEmbarcacion, ")
            .AppendLine("   NombreRubroServicioEmbarcacion)  ")
            .AppendLine(" VALUES (")
            .AppendLine(idRubroServicioEmbarcacion & ", ")
            ' Single quotes in the name are doubled, so a name like it's is written as 'it''s' and
            ' the string literal stays closed. The id needs no quotes because it is an Integer.
            .AppendLine("'" & Replace(nombreRubroServicioEmbarcacion, "'", "''") & "') ")
        End With

        Execute(strSQL.ToString)

    End Sub
    Sub RubrosServiciosEmbarcaciones_U(ByVal idRubroServicioEmbarcacion As Integer,
                                       ByVal nombreRubroServicioEmbarcacion As String)
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("UPDATE RubrosServiciosEmbarcaciones SET ")
            .AppendLine("   nombreRubroServicioEmbarcacion = '" & Replace(nombreRubroServicioEmbarcacion, "'", "''") & "' ")
            ' Only the id is matched. If no row has that id, the UPDATE changes nothing and the
            ' statement itself raises no error.
            .AppendLine(" WHERE idRubroServicioEmbarcacion = " & idRubroServicioEmbarcacion)
        End With

        Execute(strSQL.ToString)

    End Sub

    Sub RubrosServiciosEmbarcaciones_D(ByVal idRubroServicioEmbarcacion As Integer)
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("DELETE FROM RubrosServiciosEmbarcaciones  ")
            ' Removes at most the one row with this id, assuming the id is unique in the table.
            .AppendLine(" WHERE idRubroServicioEmbarcacion = " & idRubroServicioEmbarcacion)
        End With

        Execute(strSQL.ToString)

    End Sub

#End Region

    ''' <summary>
    ''' Returns the id and name of every category, ordered alphabetically by name.
    ''' </summary>
    Function RubrosServiciosEmbarcaciones_GA() As DataTable
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT R.IdRubroServicioEmbarcacion, ")
            .AppendLine("       R.NombreRubroServicioEmbarcacion ")
            .AppendLine("  FROM RubrosServiciosEmbarcaciones R ")
            .AppendLine(" ORDER BY R.NombreRubroServicioEmbarcacion ")
        End With

        Return GetDataTable(strSQL.ToString)

    End Function

End Class
