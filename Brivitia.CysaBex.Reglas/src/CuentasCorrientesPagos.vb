Imports Brivitia.Reglas

''' <summary>
''' Rules over current-account payments. The query work is done by the SqlServer layer on the
''' same DataAccess.
''' </summary>
Public Class CuentasCorrientesPagos
    Inherits Base

    Public Sub New()
        MyBase.New()

        Me.NombreEntidad = "CuentasCorrientesPagos"
        da = New Datos.DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()

        Me.NombreEntidad = "CuentasCorrientesPagos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' A Nothing tipo is passed on unchanged to the data layer.
    ''' </summary>
    Public Function GetPagos(Periodo As Integer, tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientesPagos(Me.da)
        Return lCta.GetPagos(Periodo, tipo)
    End Function
    Public Function GetPagosInversionistas(Periodo As Integer) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientesPagos(Me.da)
        Return lCta.GetPagosInversionistas(Periodo)
    End Function

    ''' <summary>
    ''' The current-account balance (Saldo) of a branch, a client, a client category or a boat (each
    ''' one left out when Nothing), on the caller's connection. IMPORTE2 is the third-party cheques still
    ''' held, which these programs do not keep: it is always empty.
    ''' </summary>
    Public Function _GetSaldosCtaCte(ByVal idSucursal As Integer?, ByVal idCliente As Long?, ByVal idCategoria As Integer?, ByVal idEmbarcacion As Long?) As DataTable
        Return New SqlServer.CuentasCorrientes(da).GetSaldosCtaCte(idSucursal, idCliente, idCategoria, idEmbarcacion)
    End Function
End Class
