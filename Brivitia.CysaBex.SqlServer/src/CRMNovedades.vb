' Extends the base CRMNovedades data class with a link to the Embarcaciones table. It updates a
' novedad's IdEmbarcacion and widens the inherited SELECT with CodigoEmbarcacion and
' NombreEmbarcacion through a left join.
Imports Brivitia.Entidades.Extensiones

Public Class CRMNovedades

    Inherits Brivitia.SqlServer.CRMNovedades

    Public Sub New(da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Sets IdEmbarcacion on the novedad matched by type and number. The SET of IdNovedad assigns
    ''' the same value the WHERE clause matches, so only IdEmbarcacion actually changes.
    ''' </summary>
    Public Sub CRMNovedades_U(idTipoNovedad As String,
                              idNovedad As Int64,
                              idEmbarcacion As Int64)

        Dim stb As New Text.StringBuilder
        With stb
            .AppendLine("UPDATE CRMNovedades ")
            .AppendFormat("   SET {0} = '{1}'", Brivitia.Entidades.CRMNovedad.Columnas.IdNovedad.ToString, idNovedad).AppendLine()

            ' Any id of 0 or below clears the link, so -1 writes NULL rather than a negative key.
            If idEmbarcacion > 0 Then
                .AppendFormat("     , {0} =  {1} ", Brivitia.CysaBex.Entidades.CRMNovedad.ColumnasCysaBex.IdEmbarcacion.ToString, idEmbarcacion).AppendLine()
            Else
                .AppendFormat("     , {0} = NULL ", Brivitia.CysaBex.Entidades.CRMNovedad.ColumnasCysaBex.IdEmbarcacion.ToString).AppendLine()
            End If

            .AppendFormat(" WHERE {0} = '{1}'", Brivitia.Entidades.CRMNovedad.Columnas.IdTipoNovedad.ToString, If(idTipoNovedad, String.Empty).Replace("'", "''"))
            .AppendFormat("   AND {0} =  {1} ", Brivitia.Entidades.CRMNovedad.Columnas.IdNovedad.ToString, idNovedad)
        End With

        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Gives the base two callbacks that append to and return the same builder: one adds select
    ''' items after the base columns, the other adds joins. The join assumes N is the base alias for
    ''' the novedad table.
    ''' </summary>
    Protected Overrides Sub SelectTexto(stb As System.Text.StringBuilder, esAuditoria As Boolean, Optional campoCalculado As String = "")
        MyBase.SelectTexto(stb,
                           esAuditoria,
                           Function(stb1)
                               If Not String.IsNullOrWhiteSpace(campoCalculado) Then
                                   stb1.AppendFormatLine(campoCalculado)
                               End If

                               stb1.AppendFormatLine(" , E.CodigoEmbarcacion")
                               stb1.AppendFormatLine(" , E.NombreEmbarcacion")
                               Return stb1
                           End Function,
                           Function(stb1)
                               ' LEFT JOIN keeps novedades with no IdEmbarcacion, returning NULL
                               ' in the two added columns.
                               stb1.AppendFormat("  LEFT JOIN Embarcaciones AS E ON E.IdEmbarcacion = N.IdEmbarcacion")
                               Return stb1
                           End Function)

    End Sub

End Class
