Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones
Imports System.Text

Public Class Liquidaciones
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
    ''' <summary>
    ''' Values are written as literals, not parameters. The total uses the invariant culture so the
    ''' decimal separator is always a period: 1234.5 stays 1234.5 instead of 1234,5, whose comma
    ''' would split the VALUES list.
    ''' </summary>
    Public Sub Liquidaciones_I(ByVal periodoLiquidacion As Integer, ByVal totalLiquidacion As Decimal, ByVal fechaLiquidacion As Date)
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("INSERT INTO Liquidaciones")
            .AppendFormatLine("           (PeriodoLiquidacion")
            .AppendFormatLine("           ,TotalLiquidacion")
            .AppendFormatLine("           ,FechaLiquidacion")
            .AppendFormatLine("          ) VALUES ")
            .AppendFormatLine("           ( {0} ", periodoLiquidacion)
            .AppendFormatLine("           , {0} ", totalLiquidacion.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormatLine("           ,'{0}'", Me.ObtenerFecha(fechaLiquidacion, True, False))
            .AppendFormatLine(")")
        End With
        Me.Execute(stb.ToString)
        ' Sincroniza_I receives the same statement text and the table name, and is reached only if
        ' Execute returns without throwing.
        Me.Sincroniza_I(stb.ToString, "Liquidaciones")
    End Sub

    ''' <summary>
    ''' Removes every row of the period. A period with no rows deletes nothing and raises no error
    ''' here.
    ''' </summary>
    Public Sub BorraLiquidacion(ByVal periodo As Integer)
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("DELETE FROM Liquidaciones ")
            .AppendFormatLine(" WHERE PeriodoLiquidacion = {0}", periodo)
        End With
        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "Liquidaciones")
    End Sub

    Public Function GetUltimaLiquidacion() As Integer
        Dim stb As New StringBuilder
        Dim ult As Integer
        stb.AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Liquidaciones")
        Dim dt As DataTable = Me.GetDataTable(stb.ToString)
        ' MAX over an empty table yields NULL, and DBNull.ToString gives an empty string, so the
        ' result falls to 0. With periods 5 and 7 stored, it returns 7.
        If Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString) Then
            ult = Integer.Parse(dt.Rows(0).Item("maximo").ToString)
        Else
            ult = 0
        End If

        Return ult
    End Function

    ''' <summary>
    ''' The table holds one PeriodoLiquidacion row per match, so zero rows means the period has no
    ''' liquidation.
    ''' </summary>
    Public Function GetFechaLiqExiste(ByVal periodo As Integer) As DataTable
        Dim stb As New StringBuilder
        With stb
            .AppendFormatLine("SELECT PeriodoLiquidacion FROM Liquidaciones")
            .AppendFormatLine(" WHERE PeriodoLiquidacion = {0}", periodo)
        End With

        Return Me.GetDataTable(stb.ToString)


    End Function

End Class
