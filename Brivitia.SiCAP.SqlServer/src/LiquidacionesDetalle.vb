Imports Brivitia.Datos

''' <summary>
''' Data-access class for the LiquidacionesDetalle table. It builds each SQL statement as text with
''' the values written straight in, then runs it through the Execute and GetDataTable members
''' inherited from Comunes, which wraps the DataAccess passed to the constructor.
''' </summary>
Public Class LiquidacionesDetalle
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The VALUES list follows the column list, not the parameter list, so IdConcepto is written
    ''' before IdRubroConcepto even though the parameters arrive the other way round. Keep both
    ''' lists in the same order when adding a column.
    ''' </summary>
    Public Sub LiquidacionesDetalle_I(ByVal PeriodoLiquidacion As Integer _
                                    , ByVal IdRubroConcepto As Integer _
                                    , ByVal IdConcepto As Integer _
                                    , ByVal IdProveedor As Long _
                                    , ByVal ImporteConcepto As Decimal _
                                    , ByVal NombreConcepto As String _
                                    , ByVal NombreRubroConcepto As String _
                                    , ByVal NombreProveedor As String _
, ByVal imprimeProveedor As Boolean)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO LiquidacionesDetalle")
            .AppendLine("           (PeriodoLiquidacion")
            .AppendLine("           ,IdConcepto")
            .AppendLine("           ,IdRubroConcepto")
            .AppendLine("           ,IdProveedor")
            .AppendLine("           ,ImporteConcepto")
            .AppendLine("           ,NombreConcepto")
            .AppendLine("           ,NombreRubroConcepto")
            .AppendLine("           ,NombreProveedor")
            .AppendLine("          ,ImprimeProveedor ")
            .AppendLine(") VALUES ")
            .AppendLine(" ( " & PeriodoLiquidacion.ToString)
            .AppendLine(" , " & IdConcepto.ToString)
            .AppendLine(" , '" & IdRubroConcepto & "'")
            .AppendLine(" , " & IdProveedor)
            ' The invariant culture always writes the decimal separator as a dot. For example,
            ' 1234.5 becomes "1234.5"; under a comma culture it would become "1234,5", which the
            ' server would read as two separate values.
            .AppendLine(" , " & ImporteConcepto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' Each single quote in the text is doubled so it stays inside the literal. For
            ' example, a'b is sent as 'a''b'. The same is done for the other two names.
            .AppendLine(" , '" & Replace(NombreConcepto, "'", "''") & "'")
            .AppendLine(" , '" & Replace(NombreRubroConcepto, "'", "''") & "'")
            .AppendLine(" , '" & Replace(NombreProveedor, "'", "''") & "'")
            ' Boolean.ToString gives "True" or "False", so the flag is stored as that text.
            ' GetLiquidacion depends on comparing it with the exact literal 'True'.
            .AppendLine(" , '" & imprimeProveedor.ToString & "' ")
            .Append(")")

        End With
        ' The statement runs first, and then the identical text and the table name go to
        ' Sincroniza_I. BorraLiqDetalle follows the same two-step sequence.
        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "LiquidacionesDetalle")
    End Sub

    ''' <summary>
    ''' Deletes every detail row of one period in a single statement. Nothing else limits which rows
    ''' are removed.
    ''' </summary>
    Public Sub BorraLiqDetalle(ByVal periodo As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM LiquidacionesDetalle ")
            .AppendLine(" WHERE PeriodoLiquidacion = " & periodo.ToString)
        End With
        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "LiquidacionesDetalle")
    End Sub

    ''' <summary>
    ''' Returns one row per category, concept and visible supplier, with the amounts summed. When
    ''' the flag is not 'True', the supplier columns become NULL, so rows from different suppliers
    ''' fall into the same group. For example, concept 5 with flag False for suppliers 100 (10.00)
    ''' and 200 (15.00) gives one row with Importe 25.00 and a NULL supplier. With flag True the
    ''' result is two rows.
    ''' </summary>
    Public Function GetLiquidacion(ByVal Periodo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT LD.IdRubroConcepto ")
            .AppendLine("      ,LD.NombreRubroConcepto Rubro")
            .AppendLine("      ,LD.IdConcepto")
            .AppendLine("      ,LD.NombreConcepto Concepto")
            .AppendLine("      ,(CASE WHEN LD.ImprimeProveedor='True' THEN LD.idProveedor ELSE NULL END) AS NroDocProveedor")
            .AppendLine("      ,(CASE WHEN LD.ImprimeProveedor='True' THEN LD.NombreProveedor ELSE NULL END) AS Proveedor")
            .AppendLine("      ,LD.ImprimeProveedor")
            .AppendLine("      ,SUM(LD.ImporteConcepto) Importe")
            .AppendLine(" FROM LiquidacionesDetalle LD ")
            .AppendLine(" WHERE LD.PeriodoLiquidacion = " & Periodo.ToString)
            ' SQL Server requires the GROUP BY to repeat the same CASE expressions used in the
            ' SELECT. If one side is changed, the other must be changed too, or the query fails.
            .AppendLine(" GROUP BY LD.IdRubroConcepto, LD.NombreRubroConcepto, LD.IdConcepto, LD.NombreConcepto ")
            .AppendLine("       , (CASE WHEN LD.ImprimeProveedor='True' THEN LD.idProveedor ELSE NULL END) ")
            .AppendLine("       , (CASE WHEN LD.ImprimeProveedor='True' THEN LD.NombreProveedor ELSE NULL END), LD.ImprimeProveedor  ")
            .AppendLine(" ORDER BY LD.NombreRubroConcepto, LD.NombreConcepto")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function


End Class
