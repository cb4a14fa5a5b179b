Imports Brivitia.SqlServer
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports System.Text
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Entidades.Cuit
Imports Brivitia.SiCAP.Imagenes

''' <summary>
''' Builds SQL text for the settlement-period queries and the owner-status update, and runs it
''' through the GetDataTable and Execute methods inherited from Comunes, which work over the
''' DataAccess passed to the constructor.
''' </summary>
Public Class Pasar_a_SIGA
    Inherits Brivitia.SqlServer.Comunes


	Public Sub New(da As DataAccess)
		MyBase.New(da)
	End Sub

    ''' <summary>
    ''' Returns receipts paid against expenses of one settlement period, linked to the expense
    ''' through NumeroComprobante2; a periodo of 5 gives "WHERE E.PeriodoLiquidacion = 5".
    ''' </summary>
    Public Function GetPagos(ByVal periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT * FROM CuentasCorrientesPagos CCPP ")
            .AppendLine(" INNER JOIN Expensas E ON E.IdExpensa = CCPP.NumeroComprobante2")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & periodo.ToString)
            .AppendLine("   AND CCPP.IdTipoComprobante = 'RECIBO'")
            .AppendLine("   AND CCPP.IdTipoComprobante2 = 'EXPENSA'")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Unlike GetPagos, links payments to expenses through NumeroComprobante and leaves out any
    ''' comprobante type whose group is CONVENIO.
    ''' </summary>
    Public Function CtaCtePagosaBorrar(ByVal periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT *")
            .AppendLine("  FROM CuentasCorrientesPagos CCP ")
            .AppendLine(" INNER JOIN Expensas E ON E.IdExpensa = CCP.NumeroComprobante")
            .AppendLine(" INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CCP.IdTipoComprobante")
            .AppendFormat(" WHERE PeriodoLiquidacion = {0}", periodo).AppendLine()
            .AppendLine("   AND TC.Grupo <> 'CONVENIO'")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    Public Sub Propietarios_UEstado(ByVal idCliente As Int64, ByVal activo As Boolean)
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Propietarios SET ")
            ' Boolean.ToString writes the quoted text 'True' or 'False' into Activo.
            .AppendLine("   Activo = '" & activo.ToString & "'")
            .AppendLine(" WHERE  idCliente = " & idCliente.ToString)
        End With
        Execute(stb.ToString)
    End Sub
End Class
